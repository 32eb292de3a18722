// Stand-in for the Infragistics grid: summaries (sums, counts, extremes over the rows not filtered out) and column filters with their conditions, evaluated on the rows.
using System;
using System.Collections;
using System.Collections.Generic;
using System.Globalization;
using Infragistics.Win;

namespace Infragistics.Win.UltraWinGrid
{
    public class SummarySettings
    {
        private readonly string sourceKey, positionKey;
        private UltraGridColumn sourceColumn, positionColumn;
        private Appearance appearance, groupByAppearance;
        private string displayFormat;

        /// <summary>
        /// This constructor keeps only the key, summary type, source column key, position and
        /// position column key; the custom calculator and the index and band arguments are ignored,
        /// unlike Infragistics, where a custom calculator supplies the value of a custom summary.
        /// </summary>
        public SummarySettings(string key, SummaryType summaryType, object customSummaryCalculator, string sourceColumnKey, int sourceColumnIndex, bool sourceColumnIsInBand,
            string bandKey, int bandIndex, SummaryPosition summaryPosition, string summaryPositionColumnKey, int summaryPositionColumnIndex, bool summaryPositionColumnIsInBand)
        {
            Key = key; SummaryType = summaryType; sourceKey = sourceColumnKey; SummaryPosition = summaryPosition; positionKey = summaryPositionColumnKey;
        }

        internal SummarySettings(string key, SummaryType summaryType, UltraGridColumn source, SummaryPosition position)
        {
            Key = key; SummaryType = summaryType; sourceColumn = source; SummaryPosition = position;
        }

        public string Key { get; set; }
        public SummaryType SummaryType { get; set; }
        public SummaryPosition SummaryPosition { get; set; }
        public UltraGridBand Band { get; internal set; }
        public UltraGridColumn SourceColumn
        {
            get { if (sourceColumn == null && Band != null && sourceKey != null) sourceColumn = Band.Columns.Find(sourceKey); return sourceColumn; }
            set => sourceColumn = value;
        }
        public UltraGridColumn SummaryPositionColumn
        {
            get { if (positionColumn == null && Band != null && positionKey != null) positionColumn = Band.Columns.Find(positionKey); return positionColumn ?? SourceColumn; }
            set { positionColumn = value; Band?.Changed(); }
        }
        public string DisplayFormat { get => displayFormat; set { displayFormat = value; Band?.Changed(); } }
        public Appearance Appearance { get => appearance ?? (appearance = new Appearance()); set { appearance = value; Band?.Changed(); } }
        internal Appearance PeekAppearance => appearance;
        public Appearance GroupBySummaryValueAppearance { get => groupByAppearance ?? (groupByAppearance = new Appearance()); set => groupByAppearance = value; }
        public SummaryDisplayAreas SummaryDisplayArea { get; set; }
        public bool Hidden { get; set; }
        public object Tag { get; set; }

        /// <summary>The summary over the rows that are not filtered out.</summary>
        public object Value => Band?.Grid == null || SourceColumn == null ? null : Compute(Band.Grid.Rows.List);

        internal object Compute(IList<UltraGridRow> rows)
        {
            var col = SourceColumn;
            decimal sum = 0; int count = 0; object best = null;
            foreach (var r in rows)
            {
                if (r.IsFilteredOut || r.Hidden) continue;
                var v = r.Cells[col].Value;
                if (v == null || v is DBNull) continue;
                count++;
                switch (SummaryType)
                {
                    case SummaryType.Sum:
                    case SummaryType.Average:
                        try { sum += Convert.ToDecimal(v, CultureInfo.CurrentCulture); } catch (Exception) { count--; }
                        break;
                    case SummaryType.Maximum:
                    case SummaryType.Minimum:
                        if (best == null) best = v;
                        else if (v is IComparable c)
                        {
                            int cmp;
                            try { cmp = c.CompareTo(best); } catch (ArgumentException) { cmp = string.Compare(v.ToString(), best.ToString(), StringComparison.CurrentCulture); }
                            if ((SummaryType == SummaryType.Maximum && cmp > 0) || (SummaryType == SummaryType.Minimum && cmp < 0)) best = v;
                        }
                        break;
                }
            }
            switch (SummaryType)
            {
                case SummaryType.Sum: return sum;
                case SummaryType.Average: return count == 0 ? null : sum / count;
                case SummaryType.Count: return count;
                case SummaryType.Maximum:
                case SummaryType.Minimum: return best;
                // A custom summary type yields null in this stub because no calculator is kept,
                // unlike Infragistics, which takes the value from the custom summary calculator.
                default: return null;
            }
        }

        internal string FormatValue(object value)
        {
            var fmt = string.IsNullOrEmpty(displayFormat) ? DefaultFormat() : displayFormat;
            try { return string.Format(CultureInfo.CurrentCulture, fmt, value); }
            catch (FormatException) { return Convert.ToString(value, CultureInfo.CurrentCulture); }
        }

        private string DefaultFormat()
        {
            var f = SourceColumn?.Format;
            switch (SummaryType)
            {
                case SummaryType.Count: return "{0}";
                default: return string.IsNullOrEmpty(f) ? "{0:#,##0.00}" : "{0:" + f + "}";
            }
        }
    }

    public class SummarySettingsCollection : KeyedItems<SummarySettings>
    {
        private readonly UltraGridBand band;
        internal SummarySettingsCollection(UltraGridBand band) { this.band = band; }
        protected override string KeyOf(SummarySettings s) => s.Key;

        public SummarySettings Add(SummaryType summaryType, UltraGridColumn sourceColumn) => Add(null, summaryType, sourceColumn, SummaryPosition.UseSummaryPositionColumn);
        public SummarySettings Add(SummaryType summaryType, UltraGridColumn sourceColumn, SummaryPosition position) => Add(null, summaryType, sourceColumn, position);
        public SummarySettings Add(string key, SummaryType summaryType, UltraGridColumn sourceColumn, SummaryPosition position)
        {
            var s = new SummarySettings(key ?? ("Summary" + items.Count), summaryType, sourceColumn, position);
            Attach(s);
            return s;
        }
        public void AddRange(SummarySettings[] summaries) { foreach (var s in summaries) Attach(s); }
        private void Attach(SummarySettings s) { s.Band = band; items.Add(s); band.Changed(); }
        public void Remove(SummarySettings s) { items.Remove(s); band.Changed(); }
        public void Clear() { items.Clear(); band.Changed(); }
        public IEnumerator GetEnumerator() => items.GetEnumerator();
    }

    public class ColumnFiltersCollection : IEnumerable
    {
        private readonly UltraGridBand band;
        private readonly Dictionary<UltraGridColumn, ColumnFilter> filters = new Dictionary<UltraGridColumn, ColumnFilter>();
        internal ColumnFiltersCollection(UltraGridBand band) { this.band = band; }

        public ColumnFilter this[string key] => this[band.Columns[key]];
        public ColumnFilter this[int index] => this[band.Columns[index]];
        public ColumnFilter this[UltraGridColumn column]
        {
            get
            {
                if (!filters.TryGetValue(column, out var f)) { f = new ColumnFilter(column); filters[column] = f; }
                return f;
            }
        }
        public int Count => band.Columns.Count;
        public UltraGridBand Band => band;

        public void ClearAllFilters()
        {
            foreach (var f in filters.Values) f.FilterConditions.items.Clear();
            band.Grid?.RefilterAndRefresh();
        }

        internal IEnumerable<ColumnFilter> Active()
        {
            foreach (var f in filters.Values) if (f.FilterConditions.Count > 0 && band.Columns.Contains(f.Column)) yield return f;
        }

        internal void Forget(UltraGridColumn c) { filters.Remove(c); }

        IEnumerator IEnumerable.GetEnumerator()
        {
            foreach (UltraGridColumn c in band.Columns.items) yield return this[c];
        }
    }

    public class ColumnFilter
    {
        private FilterLogicalOperator logicalOperator;
        internal ColumnFilter(UltraGridColumn column) { Column = column; FilterConditions = new FilterConditionsCollection(this); }
        public UltraGridColumn Column { get; }
        public FilterConditionsCollection FilterConditions { get; }
        public FilterLogicalOperator LogicalOperator { get => logicalOperator; set { logicalOperator = value; Changed(); } }
        public void ClearFilterConditions() { FilterConditions.Clear(); }
        internal void LogicalOperatorSilently(FilterLogicalOperator op) { logicalOperator = op; }
        internal void Changed() { Column.Band?.Grid?.RefilterAndRefresh(); }

        public bool MeetsCriteria(UltraGridRow row)
        {
            if (FilterConditions.Count == 0) return true;
            bool or = logicalOperator == FilterLogicalOperator.Or;
            foreach (FilterCondition c in FilterConditions.items)
            {
                bool ok = c.MeetsCriteria(row);
                if (or && ok) return true;
                if (!or && !ok) return false;
            }
            return !or;
        }
    }

    public class FilterConditionsCollection : IEnumerable
    {
        private readonly ColumnFilter filter;
        internal readonly List<FilterCondition> items = new List<FilterCondition>();
        internal FilterConditionsCollection(ColumnFilter filter) { this.filter = filter; }
        public int Count => items.Count;
        public FilterCondition this[int index] => items[index];
        public FilterCondition Add(FilterComparisionOperator op, object compareValue) => Add(new FilterCondition(filter.Column, op, compareValue));
        public FilterCondition Add(FilterCondition condition) { items.Add(condition); filter.Changed(); return condition; }
        public void Remove(FilterCondition condition) { items.Remove(condition); filter.Changed(); }
        public void Clear() { items.Clear(); filter.Changed(); }
        public IEnumerator GetEnumerator() => items.GetEnumerator();
    }

    public class FilterCondition
    {
        public FilterCondition(UltraGridColumn column, FilterComparisionOperator comparisionOperator, object compareValue)
        {
            Column = column; ComparisionOperator = comparisionOperator; CompareValue = compareValue;
        }
        public FilterCondition(FilterComparisionOperator comparisionOperator, object compareValue) : this(null, comparisionOperator, compareValue) { }
        public UltraGridColumn Column { get; internal set; }
        public FilterComparisionOperator ComparisionOperator { get; set; }
        public object CompareValue { get; set; }

        public bool MeetsCriteria(UltraGridRow row)
        {
            var cell = row.Cells[Column];
            return Test(cell.Value, cell.Text);
        }

        internal bool Test(object value, string text)
        {
            var op = ComparisionOperator;
            if (CompareValue is SpecialFilterOperand sp)
            {
                bool inRange = sp.Contains(value);
                return op == FilterComparisionOperator.NotEquals ? !inRange : inRange;
            }
            string cmpText = CompareValue == null || CompareValue is DBNull ? "" : Convert.ToString(CompareValue, CultureInfo.CurrentCulture);
            bool isEmpty = value == null || value is DBNull || (value is string s && s.Length == 0);
            text = text ?? "";
            var ci = CultureInfo.CurrentCulture.CompareInfo;
            switch (op)
            {
                case FilterComparisionOperator.Equals: return Equal(value, isEmpty, text, cmpText);
                case FilterComparisionOperator.NotEquals: return !Equal(value, isEmpty, text, cmpText);
                case FilterComparisionOperator.Contains: return ci.IndexOf(text, cmpText, CompareOptions.IgnoreCase) >= 0;
                case FilterComparisionOperator.DoesNotContain: return ci.IndexOf(text, cmpText, CompareOptions.IgnoreCase) < 0;
                case FilterComparisionOperator.StartsWith: return ci.IsPrefix(text, cmpText, CompareOptions.IgnoreCase);
                case FilterComparisionOperator.DoesNotStartWith: return !ci.IsPrefix(text, cmpText, CompareOptions.IgnoreCase);
                case FilterComparisionOperator.EndsWith: return ci.IsSuffix(text, cmpText, CompareOptions.IgnoreCase);
                case FilterComparisionOperator.DoesNotEndWith: return !ci.IsSuffix(text, cmpText, CompareOptions.IgnoreCase);
                case FilterComparisionOperator.Like: return LikeMatch(text, cmpText);
                case FilterComparisionOperator.NotLike: return !LikeMatch(text, cmpText);
                case FilterComparisionOperator.Match: return System.Text.RegularExpressions.Regex.IsMatch(text, cmpText);
                case FilterComparisionOperator.DoesNotMatch: return !System.Text.RegularExpressions.Regex.IsMatch(text, cmpText);
                default:
                    if (isEmpty) return false;
                    int c = Compare(value, CompareValue);
                    switch (op)
                    {
                        case FilterComparisionOperator.LessThan: return c < 0;
                        case FilterComparisionOperator.LessThanOrEqualTo: return c <= 0;
                        case FilterComparisionOperator.GreaterThan: return c > 0;
                        case FilterComparisionOperator.GreaterThanOrEqualTo: return c >= 0;
                    }
                    return true;
            }
        }

        private bool Equal(object value, bool isEmpty, string text, string cmpText)
        {
            bool cmpEmpty = CompareValue == null || CompareValue is DBNull || cmpText.Length == 0;
            if (cmpEmpty || isEmpty) return cmpEmpty && isEmpty;
            if (Compare(value, CompareValue) == 0) return true;
            return string.Equals(text, cmpText, StringComparison.CurrentCultureIgnoreCase);
        }

        internal static int Compare(object a, object b)
        {
            if (a == null || a is DBNull) return (b == null || b is DBNull) ? 0 : -1;
            if (b == null || b is DBNull) return 1;
            if (IsNumber(a) || IsNumber(b))
            {
                if (TryDecimal(a, out var da) && TryDecimal(b, out var db)) return da.CompareTo(db);
            }
            if (a is DateTime || b is DateTime)
            {
                if (TryDate(a, out var ta) && TryDate(b, out var tb)) return ta.CompareTo(tb);
            }
            if (a is bool || b is bool)
            {
                try { return Convert.ToBoolean(a).CompareTo(Convert.ToBoolean(b)); } catch (Exception) { }
            }
            if (a.GetType() == b.GetType() && a is IComparable ca) return ca.CompareTo(b);
            return string.Compare(Convert.ToString(a, CultureInfo.CurrentCulture), Convert.ToString(b, CultureInfo.CurrentCulture), StringComparison.CurrentCultureIgnoreCase);
        }

        private static bool IsNumber(object o) => o is int || o is long || o is short || o is byte || o is decimal || o is double || o is float || o is uint || o is ulong || o is ushort || o is sbyte;
        private static bool TryDecimal(object o, out decimal d)
        {
            if (IsNumber(o)) { try { d = Convert.ToDecimal(o); return true; } catch (OverflowException) { } }
            return decimal.TryParse(Convert.ToString(o, CultureInfo.CurrentCulture), NumberStyles.Any, CultureInfo.CurrentCulture, out d);
        }
        private static bool TryDate(object o, out DateTime t)
        {
            if (o is DateTime x) { t = x; return true; }
            return DateTime.TryParse(Convert.ToString(o, CultureInfo.CurrentCulture), CultureInfo.CurrentCulture, DateTimeStyles.None, out t);
        }

        private static bool LikeMatch(string text, string pattern)
        {
            var rx = "^" + System.Text.RegularExpressions.Regex.Escape(pattern).Replace("\\*", ".*").Replace("\\?", ".").Replace("\\#", "[0-9]") + "$";
            return System.Text.RegularExpressions.Regex.IsMatch(text, rx, System.Text.RegularExpressions.RegexOptions.IgnoreCase);
        }
    }

    /// <summary>A date range operand: a value matches when it is a date inside the range, taken at the moment of filtering.</summary>
    public class SpecialFilterOperand
    {
        private readonly Func<DateTime, Tuple<DateTime, DateTime>> range;
        internal SpecialFilterOperand(string name, Func<DateTime, Tuple<DateTime, DateTime>> range) { Name = name; this.range = range; }
        public string Name { get; }
        public override string ToString() => Name;
        internal bool Contains(object value)
        {
            if (!(value is DateTime d)) return false;
            var r = range(DateTime.Today);
            return d >= r.Item1 && d < r.Item2;
        }
    }

    /// <summary>
    /// This stub offers only these eight date ranges, whereas Infragistics also has other special
    /// operands, such as ones for blank and non-blank values.
    /// </summary>
    public static class SpecialFilterOperands
    {
        private static DateTime QuarterStart(DateTime t) => new DateTime(t.Year, (t.Month - 1) / 3 * 3 + 1, 1);
        public static readonly SpecialFilterOperand Today = new SpecialFilterOperand("Today", t => Tuple.Create(t, t.AddDays(1)));
        public static readonly SpecialFilterOperand Yesterday = new SpecialFilterOperand("Yesterday", t => Tuple.Create(t.AddDays(-1), t));
        public static readonly SpecialFilterOperand ThisMonth = new SpecialFilterOperand("ThisMonth", t => Tuple.Create(new DateTime(t.Year, t.Month, 1), new DateTime(t.Year, t.Month, 1).AddMonths(1)));
        public static readonly SpecialFilterOperand LastMonth = new SpecialFilterOperand("LastMonth", t => Tuple.Create(new DateTime(t.Year, t.Month, 1).AddMonths(-1), new DateTime(t.Year, t.Month, 1)));
        public static readonly SpecialFilterOperand ThisQuarter = new SpecialFilterOperand("ThisQuarter", t => Tuple.Create(QuarterStart(t), QuarterStart(t).AddMonths(3)));
        public static readonly SpecialFilterOperand LastQuarter = new SpecialFilterOperand("LastQuarter", t => Tuple.Create(QuarterStart(t).AddMonths(-3), QuarterStart(t)));
        public static readonly SpecialFilterOperand ThisYear = new SpecialFilterOperand("ThisYear", t => Tuple.Create(new DateTime(t.Year, 1, 1), new DateTime(t.Year + 1, 1, 1)));
        public static readonly SpecialFilterOperand LastYear = new SpecialFilterOperand("LastYear", t => Tuple.Create(new DateTime(t.Year - 1, 1, 1), new DateTime(t.Year, 1, 1)));
    }
}
