// Stand-in for the Infragistics toolbars: the tool, toolbar, ribbon tab and ribbon group collections, by key and by
// index. The manager's root tools refuse a second tool of the same key; removing a root tool removes its instances
// from every toolbar, group and menu; each change is shown at once on the toolbars and ribbon.
using System;
using System.Collections;
using System.Collections.Generic;

namespace Infragistics.Win.UltraWinToolbars
{
    /// <summary>The tools placed on a toolbar, ribbon group, menu or menu area.</summary>
    public class ToolsCollection : IEnumerable
    {
        protected readonly List<ToolBase> list = new List<ToolBase>();
        readonly Func<UltraToolbarsManager> manager;

        internal ToolsCollection(Func<UltraToolbarsManager> manager) { this.manager = manager; }

        internal UltraToolbarsManager Manager => manager();

        public int Count => list.Count;
        public ToolBase this[int index] => list[index];
        public ToolBase this[string key] => Find(key) ?? throw new KeyNotFoundException("Key not found: " + key);

        public bool Exists(string key) => Find(key) != null;
        public int IndexOf(ToolBase tool) => list.IndexOf(tool);
        public int IndexOf(string key) => list.FindIndex(t => t.Key == key);
        public bool Contains(ToolBase tool) => list.Contains(tool);

        internal ToolBase Find(string key) => list.Find(t => string.Equals(t.Key, key, StringComparison.Ordinal))
            ?? list.Find(t => string.Equals(t.Key, key, StringComparison.OrdinalIgnoreCase));

        public virtual int Add(ToolBase tool)
        {
            if (tool == null) throw new ArgumentNullException(nameof(tool));
            tool.Owner = this;
            list.Add(tool);
            Changed();
            return list.Count - 1;
        }

        public virtual void AddRange(ToolBase[] tools)
        {
            foreach (var t in tools) { t.Owner = this; list.Add(t); }
            Changed();
        }

        /// <summary>Places an instance of the manager's root tool with this key and returns it.</summary>
        public ToolBase AddTool(string key)
        {
            var root = Manager?.Tools.Find(key) ?? throw new ArgumentException("No tool with the key '" + key + "' in the toolbars manager.");
            var inst = root.CreateInstance();
            Add(inst);
            return inst;
        }

        public void AddToolRange(string[] keys) { foreach (var k in keys) AddTool(k); }

        public ToolBase InsertTool(int index, string key)
        {
            var root = Manager?.Tools.Find(key) ?? throw new ArgumentException("No tool with the key '" + key + "' in the toolbars manager.");
            var inst = root.CreateInstance();
            inst.Owner = this;
            list.Insert(index, inst);
            Changed();
            return inst;
        }

        public virtual void Remove(ToolBase tool)
        {
            if (list.Remove(tool)) { tool.Owner = null; Changed(); }
        }

        public virtual void RemoveAt(int index)
        {
            var t = list[index];
            list.RemoveAt(index);
            t.Owner = null;
            Changed();
        }

        public virtual void Clear()
        {
            foreach (var t in list) t.Owner = null;
            list.Clear();
            Changed();
        }

        internal void RemoveKey(string key)
        {
            if (list.RemoveAll(t => t.Key == key) > 0) Changed();
        }

        internal void Reorder(IList<string> keys)
        {
            var ordered = new List<ToolBase>();
            foreach (var k in keys)
            {
                var t = list.Find(x => x.Key == k && !ordered.Contains(x));
                if (t != null) ordered.Add(t);
            }
            foreach (var t in list) if (!ordered.Contains(t)) ordered.Add(t);
            list.Clear();
            list.AddRange(ordered);
            Changed();
        }

        internal List<ToolBase> ToList() => new List<ToolBase>(list);

        protected void Changed() { Manager?.OnStructureChanged(); }

        public IEnumerator GetEnumerator() => list.ToArray().GetEnumerator();
    }

    /// <summary>The manager's root tools: one tool per key.</summary>
    public class RootToolsCollection : ToolsCollection
    {
        internal RootToolsCollection(UltraToolbarsManager manager) : base(() => manager) { }

        public override int Add(ToolBase tool)
        {
            CheckKey(tool);
            return base.Add(tool);
        }

        public override void AddRange(ToolBase[] tools)
        {
            foreach (var t in tools) CheckKey(t);
            base.AddRange(tools);
        }

        void CheckKey(ToolBase tool)
        {
            if (tool == null) throw new ArgumentNullException(nameof(tool));
            if (list.Exists(t => t.Key == tool.Key))
                throw new ArgumentException("Key already exists: " + tool.Key);
        }

        public override void Remove(ToolBase tool)
        {
            if (!list.Contains(tool)) return;
            base.Remove(tool);
            Manager?.RemoveInstances(tool.Key);
        }

        public override void RemoveAt(int index)
        {
            var key = this[index].Key;
            base.RemoveAt(index);
            Manager?.RemoveInstances(key);
        }

        public override void Clear()
        {
            var keys = new List<string>();
            foreach (ToolBase t in this) keys.Add(t.Key);
            base.Clear();
            foreach (var k in keys) Manager?.RemoveInstances(k);
        }
    }

    public class UltraToolbarsCollection : IEnumerable
    {
        readonly List<UltraToolbar> list = new List<UltraToolbar>();

        internal UltraToolbarsCollection(UltraToolbarsManager manager) { ToolbarsManager = manager; }

        public UltraToolbarsManager ToolbarsManager { get; }
        public int Count => list.Count;
        public UltraToolbar this[int index] => list[index];
        public UltraToolbar this[string key] => list.Find(t => t.Key == key) ?? throw new KeyNotFoundException("Key not found: " + key);
        public bool Exists(string key) => list.Exists(t => t.Key == key);

        public int Add(UltraToolbar toolbar) { toolbar.Manager = ToolbarsManager; list.Add(toolbar); ToolbarsManager.OnStructureChanged(); return list.Count - 1; }
        public UltraToolbar Add(string key) { var t = new UltraToolbar(key); Add(t); return t; }

        public void AddRange(UltraToolbar[] toolbars)
        {
            foreach (var t in toolbars) { t.Manager = ToolbarsManager; list.Add(t); }
            ToolbarsManager.OnStructureChanged();
        }

        public void Remove(UltraToolbar toolbar) { if (list.Remove(toolbar)) ToolbarsManager.OnStructureChanged(); }
        public void Clear() { list.Clear(); ToolbarsManager.OnStructureChanged(); }

        public IEnumerator GetEnumerator() => list.ToArray().GetEnumerator();
    }

    public class RibbonTabCollection : IEnumerable
    {
        readonly List<RibbonTab> list = new List<RibbonTab>();
        readonly Ribbon ribbon;

        internal RibbonTabCollection(Ribbon ribbon) { this.ribbon = ribbon; }

        public int Count => list.Count;
        public RibbonTab this[int index] => list[index];
        public RibbonTab this[string key] => list.Find(t => t.Key == key) ?? throw new KeyNotFoundException("Key not found: " + key);
        public bool Exists(string key) => list.Exists(t => t.Key == key);
        public int IndexOf(RibbonTab tab) => list.IndexOf(tab);

        public RibbonTab Add(string key) { var t = new RibbonTab(key); Add(t); return t; }
        public RibbonTab Add(string key, string caption) { var t = new RibbonTab(key, caption); Add(t); return t; }
        public int Add(RibbonTab tab) { tab.Ribbon = ribbon; list.Add(tab); ribbon.Changed(); return list.Count - 1; }

        public void AddRange(RibbonTab[] tabs)
        {
            foreach (var t in tabs) { t.Ribbon = ribbon; list.Add(t); }
            ribbon.Changed();
        }

        public void Remove(RibbonTab tab) { if (list.Remove(tab)) ribbon.Changed(); }
        public void Clear() { list.Clear(); ribbon.Changed(); }

        public IEnumerator GetEnumerator() => list.ToArray().GetEnumerator();
    }

    public class RibbonGroupCollection : IEnumerable
    {
        readonly List<RibbonGroup> list = new List<RibbonGroup>();
        readonly RibbonTab tab;

        internal RibbonGroupCollection(RibbonTab tab) { this.tab = tab; }

        public int Count => list.Count;
        public RibbonGroup this[int index] => list[index];
        public RibbonGroup this[string key] => list.Find(g => g.Key == key) ?? throw new KeyNotFoundException("Key not found: " + key);
        public bool Exists(string key) => list.Exists(g => g.Key == key);

        public RibbonGroup Add(string key) { var g = new RibbonGroup(key); Add(g); return g; }
        public RibbonGroup Add(string key, string caption) { var g = new RibbonGroup(key, caption); Add(g); return g; }
        public int Add(RibbonGroup group) { group.Tab = tab; list.Add(group); tab.Changed(); return list.Count - 1; }

        public void AddRange(RibbonGroup[] groups)
        {
            foreach (var g in groups) { g.Tab = tab; list.Add(g); }
            tab.Changed();
        }

        public void Remove(RibbonGroup group) { if (list.Remove(group)) tab.Changed(); }
        public void Clear() { list.Clear(); tab.Changed(); }

        public IEnumerator GetEnumerator() => list.ToArray().GetEnumerator();
    }
}
