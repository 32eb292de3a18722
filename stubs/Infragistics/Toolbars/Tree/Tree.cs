// Stand-in for the Infragistics tree: UltraTree on the WinForms TreeView with UltraTreeNode nodes (key, text, tag,
// child nodes, expansion, selection). ActiveNode is the selected node; the Override's Sort and LabelEdit sort the
// tree and allow editing the labels, raising BeforeLabelEdit (cancelable) and AfterLabelEdit with the node.
using System;
using System.Collections;
using System.ComponentModel;
using System.Drawing;
using System.Windows.Forms;

namespace Infragistics.Win.UltraWinTree
{
    public class Override
    {
        public DefaultableBoolean LabelEdit { get; set; }
        public SortType Sort { get; set; }
        public SelectType SelectionType { get; set; }
        public ShowExpansionIndicator ShowExpansionIndicator { get; set; }
        public CellClickAction CellClickAction { get; set; }
        public Appearance NodeAppearance { get; set; }
        public Appearance ActiveNodeAppearance { get; set; }
        public Appearance SelectedNodeAppearance { get; set; }
        public Appearance HotTrackingNodeAppearance { get; set; }
    }

    public class NodeLevelOverridesCollection : IEnumerable
    {
        readonly ArrayList list = new ArrayList();
        public int Count => list.Count;
        public Override this[int level] => (Override)list[level];
        public int Add(Override value) => list.Add(value);
        public void Clear() => list.Clear();
        public IEnumerator GetEnumerator() => list.GetEnumerator();
    }

    public class UltraTreeNode : TreeNode
    {
        public UltraTreeNode() { }
        public UltraTreeNode(string key) { Name = key ?? ""; }
        public UltraTreeNode(string key, string text) : base(text) { Name = key ?? ""; }

        public string Key { get => Name; set => Name = value; }
        public object DataKey { get; set; }
        public new TreeNodesCollection Nodes => new TreeNodesCollection(base.Nodes);
        public new UltraTreeNode Parent => base.Parent as UltraTreeNode;
        public UltraTree Control => TreeView as UltraTree;

        public bool Expanded
        {
            get => IsExpanded;
            set { if (value) Expand(); else Collapse(); }
        }

        /// <summary>
        /// Setting this to false is ignored here, and only one node can be selected, because it
        /// maps onto the TreeView's single SelectedNode; UltraTree keeps several selected nodes and
        /// removes the node from them when this is set to false.
        /// </summary>
        public bool Selected
        {
            get => TreeView != null && TreeView.SelectedNode == this;
            set { if (value && TreeView != null) TreeView.SelectedNode = this; }
        }

        public bool Visible => TreeView != null;
    }

    /// <summary>The nodes of the tree or of a node, by index and key.</summary>
    public class TreeNodesCollection : IEnumerable
    {
        readonly TreeNodeCollection nodes;
        internal TreeNodesCollection(TreeNodeCollection nodes) { this.nodes = nodes; }

        public int Count => nodes.Count;
        public UltraTreeNode this[int index] => (UltraTreeNode)nodes[index];
        public UltraTreeNode this[string key] => (UltraTreeNode)nodes[key] ?? throw new ArgumentException("Key not found: " + key);
        public bool Exists(string key) => nodes.ContainsKey(key);
        public int IndexOf(UltraTreeNode node) => nodes.IndexOf(node);

        public UltraTreeNode Add() => Add(new UltraTreeNode());
        public UltraTreeNode Add(string key) => Add(new UltraTreeNode(key, key));
        public UltraTreeNode Add(string key, string text) => Add(new UltraTreeNode(key, text));
        public UltraTreeNode Add(UltraTreeNode node) { nodes.Add(node); return node; }
        public void AddRange(UltraTreeNode[] range) { nodes.AddRange(range); }
        public UltraTreeNode Insert(int index, string key, string text) { var n = new UltraTreeNode(key, text); nodes.Insert(index, n); return n; }
        public void Remove(UltraTreeNode node) => nodes.Remove(node);
        public void RemoveAt(int index) => nodes.RemoveAt(index);
        public void Clear() => nodes.Clear();

        public IEnumerator GetEnumerator() => nodes.GetEnumerator();
    }

    public class NodeEventArgs : EventArgs
    {
        public NodeEventArgs(UltraTreeNode node) { TreeNode = node; }
        public UltraTreeNode TreeNode { get; }
    }

    public class CancelableNodeEventArgs : CancelEventArgs
    {
        public CancelableNodeEventArgs(UltraTreeNode node) { TreeNode = node; }
        public UltraTreeNode TreeNode { get; }
    }

    public delegate void AfterNodeChangedEventHandler(object sender, NodeEventArgs e);
    public delegate void BeforeNodeChangedEventHandler(object sender, CancelableNodeEventArgs e);

    public class UltraTree : TreeView, ISupportInitialize
    {
        Override ovr = new Override();
        Appearance appearance;

        public UltraTree()
        {
            NodeLevelOverrides = new NodeLevelOverridesCollection();
            HideSelection = false;
        }

        public new TreeNodesCollection Nodes => new TreeNodesCollection(base.Nodes);

        /// <summary>The selected node (Nothing when none).</summary>
        public UltraTreeNode ActiveNode { get => SelectedNode as UltraTreeNode; set => SelectedNode = value; }

        public Override Override { get => ovr; set { ovr = value ?? new Override(); ApplyOverride(); } }
        public NodeLevelOverridesCollection NodeLevelOverrides { get; }
        /// <summary>
        /// DrawFilter and CreationFilter are only stored in this stub and never called while
        /// drawing, unlike UltraTree, which hands its elements to them.
        /// </summary>
        public object DrawFilter { get; set; }
        public IUIElementCreationFilter CreationFilter { get; set; }
        public Color ImageTransparentColor { get; set; }
        public DefaultableBoolean DisplayStyle { get; set; }

        public Appearance Appearance
        {
            get => appearance;
            set
            {
                appearance = value;
                if (value == null) return;
                if (!value.BackColor.IsEmpty) BackColor = value.BackColor;
                if (!value.ForeColor.IsEmpty) ForeColor = value.ForeColor;
            }
        }

        public new event BeforeNodeChangedEventHandler BeforeLabelEdit;
        public new event AfterNodeChangedEventHandler AfterLabelEdit;

        public void BeginInit() { }
        public void EndInit() { ApplyOverride(); }

        public UltraTreeNode GetNodeFromPoint(Point point) => GetNodeAt(point) as UltraTreeNode;
        public UltraTreeNode GetNodeFromPoint(int x, int y) => GetNodeAt(x, y) as UltraTreeNode;

        /// <summary>
        /// Descending sorts in ascending order here, since TreeView.Sorted only sorts ascending.
        /// SelectionType, ShowExpansionIndicator, CellClickAction and the node appearances of the
        /// Override are ignored, unlike UltraTree, which applies them.
        /// </summary>
        void ApplyOverride()
        {
            LabelEdit = ovr.LabelEdit == DefaultableBoolean.True;
            bool sorted = ovr.Sort == SortType.Ascending || ovr.Sort == SortType.Descending;
            if (Sorted != sorted) Sorted = sorted;
        }

        protected override void OnBeforeLabelEdit(NodeLabelEditEventArgs e)
        {
            base.OnBeforeLabelEdit(e);
            var args = new CancelableNodeEventArgs(e.Node as UltraTreeNode);
            BeforeLabelEdit?.Invoke(this, args);
            if (args.Cancel) e.CancelEdit = true;
        }

        /// <summary>The node carries the new text when AfterLabelEdit is raised.</summary>
        protected override void OnAfterLabelEdit(NodeLabelEditEventArgs e)
        {
            base.OnAfterLabelEdit(e);
            if (e.CancelEdit) return;
            if (e.Label != null) e.Node.Text = e.Label;
            AfterLabelEdit?.Invoke(this, new NodeEventArgs(e.Node as UltraTreeNode));
        }
    }
}
