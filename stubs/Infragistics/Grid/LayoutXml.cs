// Stand-in for the Infragistics grid: saves and loads a layout as XML, keeping each column's order, width, visibility and caption, the sort and the column filters.
using System;
using System.Globalization;
using System.IO;
using System.Linq;
using System.Xml.Linq;

namespace Infragistics.Win.UltraWinGrid
{
    internal static class LayoutXml
    {
        public static void Save(UltraGridLayout layout, Stream stream)
        {
            var root = new XElement("GridLayout", new XAttribute("version", "1"));
            foreach (UltraGridBand band in layout.Bands.items)
            {
                var be = new XElement("Band", new XAttribute("key", band.Key ?? ""));
                foreach (UltraGridColumn c in band.Columns.items)
                {
                    var ce = new XElement("Column",
                        new XAttribute("key", c.Key),
                        new XAttribute("position", c.Header.VisiblePosition),
                        new XAttribute("width", c.Width),
                        new XAttribute("hidden", c.Hidden));
                    if (c.Header.HasCaption) ce.Add(new XAttribute("caption", c.Header.Caption));
                    int si = band.SortedColumns.IndexOf(c);
                    if (si >= 0) { ce.Add(new XAttribute("sort", c.SortIndicator)); ce.Add(new XAttribute("sortIndex", si)); }
                    else if (c.SortIndicator == SortIndicator.Disabled) ce.Add(new XAttribute("sort", c.SortIndicator));
                    be.Add(ce);
                }
                foreach (var f in band.ColumnFilters.Active())
                {
                    var fe = new XElement("Filter", new XAttribute("column", f.Column.Key), new XAttribute("logical", f.LogicalOperator));
                    foreach (FilterCondition cond in f.FilterConditions.items)
                    {
                        var v = cond.CompareValue;
                        var ce = new XElement("Condition", new XAttribute("op", cond.ComparisionOperator));
                        if (v is SpecialFilterOperand sp) ce.Add(new XAttribute("special", sp.Name));
                        else if (v == null || v is DBNull) ce.Add(new XAttribute("type", "DBNull"));
                        else { ce.Add(new XAttribute("type", v.GetType().FullName)); ce.Add(new XAttribute("value", Convert.ToString(v, CultureInfo.InvariantCulture))); }
                        fe.Add(ce);
                    }
                    be.Add(fe);
                }
                root.Add(be);
            }
            new XDocument(root).Save(stream);
        }

        public static void Load(UltraGridLayout layout, Stream stream)
        {
            var doc = XDocument.Load(stream);
            if (doc.Root == null || doc.Root.Name != "GridLayout") throw new InvalidDataException("The file holds no grid layout.");
            int bi = 0;
            foreach (var be in doc.Root.Elements("Band"))
            {
                var key = (string)be.Attribute("key");
                var band = layout.Bands.Find(key) ?? (bi < layout.Bands.Count ? layout.Bands[bi] : null);
                if (band == null) { band = new UltraGridBand(key, -1); layout.Bands.AddBand(band); }
                bi++;
                var sorted = new System.Collections.Generic.List<Tuple<int, UltraGridColumn, SortIndicator>>();
                foreach (var ce in be.Elements("Column"))
                {
                    var ckey = (string)ce.Attribute("key");
                    var c = band.Columns.Find(ckey);
                    if (c == null) { c = new UltraGridColumn(ckey); band.Columns.Attach(c); }
                    c.Header.VisiblePosition = (int)ce.Attribute("position");
                    c.Width = (int)ce.Attribute("width");
                    c.Hidden = (bool)ce.Attribute("hidden");
                    if (ce.Attribute("caption") != null) c.Header.Caption = (string)ce.Attribute("caption");
                    var sort = ce.Attribute("sort") == null ? SortIndicator.None : (SortIndicator)Enum.Parse(typeof(SortIndicator), (string)ce.Attribute("sort"));
                    c.SetSort(sort == SortIndicator.Disabled ? sort : SortIndicator.None);
                    if (ce.Attribute("sortIndex") != null) sorted.Add(Tuple.Create((int)ce.Attribute("sortIndex"), c, sort));
                }
                band.SortedColumns.items.Clear();
                foreach (var s in sorted.OrderBy(t => t.Item1)) { s.Item2.SetSort(s.Item3); band.SortedColumns.items.Add(s.Item2); }

                foreach (UltraGridColumn c in band.Columns.items) band.ColumnFilters[c].FilterConditions.items.Clear();
                foreach (var fe in be.Elements("Filter"))
                {
                    var c = band.Columns.Find((string)fe.Attribute("column"));
                    if (c == null) continue;
                    var f = band.ColumnFilters[c];
                    f.LogicalOperatorSilently((FilterLogicalOperator)Enum.Parse(typeof(FilterLogicalOperator), (string)fe.Attribute("logical")));
                    foreach (var ce in fe.Elements("Condition"))
                    {
                        var op = (FilterComparisionOperator)Enum.Parse(typeof(FilterComparisionOperator), (string)ce.Attribute("op"));
                        object v;
                        var special = (string)ce.Attribute("special");
                        var type = (string)ce.Attribute("type");
                        if (special != null) v = typeof(SpecialFilterOperands).GetField(special)?.GetValue(null);
                        else if (type == "DBNull") v = DBNull.Value;
                        else
                        {
                            var t = Type.GetType(type) ?? typeof(string);
                            var text = (string)ce.Attribute("value");
                            v = t == typeof(string) ? text : Convert.ChangeType(text, t, CultureInfo.InvariantCulture);
                        }
                        f.FilterConditions.items.Add(new FilterCondition(c, op, v));
                    }
                }
            }
            layout.Grid?.ReapplySortAndFilters();
        }
    }
}
