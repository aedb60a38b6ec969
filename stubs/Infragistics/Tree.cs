// Stand-in for the Infragistics tree (Infragistics.Win.UltraWinTree): the members the Tracker client uses. UltraTree
// is a TreeView and UltraTreeNode a TreeNode whose Key is the node's Name; selecting a node raises AfterActivate.
// A node whose own Override sets Multiline makes the tree's rows tall enough for every line of its text; other node
// overrides and appearances only keep their values.
using System;
using System.Collections;
using System.ComponentModel;
using System.Windows.Forms;

namespace Infragistics.Win.UltraWinTree
{
    public enum SelectType { Default, None }

    public class Override
    {
        internal UltraTreeNode Node;
        private Appearance nodeAppearance;
        private DefaultableBoolean multiline;
        public Appearance NodeAppearance { get { return nodeAppearance ?? (nodeAppearance = new Appearance()); } }
        public Appearance ActiveNodeAppearance { get; set; }
        public UIElementBorderStyle BorderStyleNode { get; set; }
        public DefaultableBoolean HotTracking { get; set; }
        public DefaultableBoolean LabelEdit { get; set; }
        public int MaxLabelHeight { get; set; }
        public int MaxLabelWidth { get; set; }
        public DefaultableBoolean Multiline
        {
            get { return multiline; }
            set { multiline = value; if (Node != null) Node.FitLines(); }
        }
        public int NodeSpacingAfter { get; set; }
        public int NodeSpacingBefore { get; set; }
        public Appearance SelectedNodeAppearance { get; set; }
        public SelectType SelectionType { get; set; }
        public DefaultableBoolean UseEditor { get; set; }
    }

    public class NodeEventArgs : EventArgs
    {
        private readonly UltraTreeNode node;
        public NodeEventArgs(UltraTreeNode node) { this.node = node; }
        public UltraTreeNode TreeNode { get { return node; } }
    }

    public delegate void AfterNodeSelectEventHandler(object sender, NodeEventArgs e);

    public class LeftImagesCollection
    {
        private readonly UltraTreeNode node;
        private readonly ArrayList images = new ArrayList();
        internal LeftImagesCollection(UltraTreeNode node) { this.node = node; }

        // An index into the tree's image list shows that image beside the node.
        public int Add(object image)
        {
            if (image is int) node.ImageIndex = node.SelectedImageIndex = (int)image;
            return images.Add(image);
        }
    }

    public class TreeNodesCollection : IEnumerable
    {
        private readonly TreeNodeCollection nodes;
        internal TreeNodesCollection(TreeNodeCollection nodes) { this.nodes = nodes; }

        public UltraTreeNode this[int index] { get { return (UltraTreeNode)nodes[index]; } }
        public int Count { get { return nodes.Count; } }

        public UltraTreeNode Add()
        {
            UltraTreeNode node = new UltraTreeNode();
            nodes.Add(node);
            return node;
        }

        /// <summary>
        /// A key already used by another node is accepted here, and GetNodeByKey then returns
        /// whichever match Find reaches first; the Infragistics collection throws for a duplicate
        /// key.
        /// </summary>
        public UltraTreeNode Add(string key, string text)
        {
            UltraTreeNode node = new UltraTreeNode();
            node.Key = key;
            node.Text = text;
            nodes.Add(node);
            return node;
        }

        public void AddRange(UltraTreeNode[] range) { nodes.AddRange(range); }
        public void Clear() { nodes.Clear(); }
        public IEnumerator GetEnumerator() { return nodes.GetEnumerator(); }
    }

    public class UltraTreeNode : TreeNode
    {
        private readonly LeftImagesCollection leftImages;
        private readonly TreeNodesCollection nodes;
        private Override nodeOverride;

        public UltraTreeNode()
        {
            leftImages = new LeftImagesCollection(this);
            nodes = new TreeNodesCollection(base.Nodes);
        }

        public LeftImagesCollection LeftImages { get { return leftImages; } }
        public Override Override { get { return nodeOverride ?? (nodeOverride = new Override { Node = this }); } set { nodeOverride = value; } }
        public new TreeNodesCollection Nodes { get { return nodes; } }
        public string Key { get { return Name; } set { Name = value; } }

        internal void FitLines()
        {
            if (TreeView == null || Override.Multiline != DefaultableBoolean.True) return;
            int height = TextRenderer.MeasureText(Text, NodeFont ?? TreeView.Font).Height;
            if (TreeView.ItemHeight < height) TreeView.ItemHeight = height;
        }

        public bool Selected
        {
            // Only true has an effect here: setting false leaves the node selected, whereas an
            // Infragistics node is deselected.
            set { if (value && TreeView != null) TreeView.SelectedNode = this; }
        }
    }

    public class UltraTree : TreeView, ISupportInitialize
    {
        private readonly TreeNodesCollection nodes;

        public event AfterNodeSelectEventHandler AfterActivate;
        /// <summary>
        /// Neither element event is ever raised in this stub; Infragistics raises them as the mouse
        /// enters and leaves the tree's UI elements.
        /// </summary>
        public event UIElementEventHandler MouseEnterElement;
        public event UIElementEventHandler MouseLeaveElement;

        public UltraTree() { nodes = new TreeNodesCollection(base.Nodes); }

        public new TreeNodesCollection Nodes { get { return nodes; } }

        public UltraTreeNode ActiveNode
        {
            get { return SelectedNode as UltraTreeNode; }
            set { SelectedNode = value; }
        }

        public Appearance Appearance { get; set; }
        public new UIElementBorderStyle BorderStyle { get; set; }
        public new object ImageList { get { return base.ImageList; } set { base.ImageList = value as ImageList; } }
        /// <summary>
        /// Null until assigned in this stub, whereas the Infragistics tree creates its Override on
        /// first read and applies it as the default for its nodes.
        /// </summary>
        public Override Override { get; set; }

        public UltraTreeNode GetNodeByKey(string key)
        {
            TreeNode[] found = base.Nodes.Find(key, true);
            return found.Length > 0 ? found[0] as UltraTreeNode : null;
        }

        protected override void OnAfterSelect(TreeViewEventArgs e)
        {
            base.OnAfterSelect(e);
            if (AfterActivate != null) AfterActivate(this, new NodeEventArgs(e.Node as UltraTreeNode));
        }

        public void BeginInit() { }
        public void EndInit() { }
    }
}
