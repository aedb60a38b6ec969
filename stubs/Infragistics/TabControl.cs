// Stand-in for the Infragistics tab control (Infragistics.Win.UltraWinTabControl): the members the Tracker client
// uses. UltraTabControl is a TabControl whose tabs follow its Tabs collection: each UltraTab shows its page while it
// is Visible; the shared-controls page is kept out of the tabs.
using System.Collections;
using System.Collections.Generic;
using System.ComponentModel;
using System.Windows.Forms;

namespace Infragistics.Win.UltraWinTabControl
{
    /// <summary>
    /// Imitates the tab control on top of System.Windows.Forms.TabControl. Tabs added through Tabs
    /// get the control as their owner. Any later change to a tab's page or visibility calls
    /// SyncPages, which rebuilds TabPages from the visible tabs' pages in tab order and keeps the
    /// selected page if it stays. Controls.Add is ignored, so a page can only arrive through a tab.
    /// </summary>
    public enum ViewStyle { Default, Standard, Office2003 }

    public class ForceSerializationHolder
    {
        public bool ForceSerialization { get; set; }
    }

    public class UltraTabPageControl : TabPage { }

    public class UltraTabSharedControlsPage : TabPage { }

    public class UltraTab
    {
        internal UltraTabControl owner;
        private UltraTabPageControl tabPage;
        private string text;
        private bool visible = true;

        public string Key { get; set; }
        public object Tag { get; set; }

        public UltraTabPageControl TabPage
        {
            get { return tabPage; }
            set { tabPage = value; if (value != null && text != null) value.Text = text; Sync(); }
        }

        public string Text
        {
            get { return text; }
            set { text = value; if (tabPage != null) tabPage.Text = value; }
        }

        public bool Visible
        {
            get { return visible; }
            set { visible = value; Sync(); }
        }

        private void Sync() { if (owner != null) owner.SyncPages(); }
    }

    public class UltraTabsCollection : IEnumerable
    {
        internal readonly List<UltraTab> list = new List<UltraTab>();
        private readonly UltraTabControl owner;
        internal UltraTabsCollection(UltraTabControl owner) { this.owner = owner; }

        public UltraTab this[int index] { get { return list[index]; } }

        public void AddRange(UltraTab[] tabs)
        {
            foreach (UltraTab t in tabs) { t.owner = owner; list.Add(t); }
            owner.SyncPages();
        }

        public IEnumerator GetEnumerator() { return list.GetEnumerator(); }
    }

    public class UltraTabControl : TabControl, ISupportInitialize
    {
        private readonly UltraTabsCollection tabs;
        private readonly ForceSerializationHolder tabPageMargins = new ForceSerializationHolder();

        public UltraTabControl() { tabs = new UltraTabsCollection(this); }

        public UltraTabsCollection Tabs { get { return tabs; } }
        public UltraTabSharedControlsPage SharedControlsPage { get; set; }
        public ViewStyle ViewStyle { get; set; }
        public ForceSerializationHolder TabPageMargins { get { return tabPageMargins; } }

        public void BeginInit() { }
        public void EndInit() { }

        // Pages enter the control only through their tabs, in the tabs' order.
        protected override Control.ControlCollection CreateControlsInstance() { return new PageCollection(this); }

        internal void SyncPages()
        {
            List<TabPage> wanted = new List<TabPage>();
            foreach (UltraTab t in tabs.list) if (t.Visible && t.TabPage != null) wanted.Add(t.TabPage);
            bool same = wanted.Count == TabPages.Count;
            for (int i = 0; same && i < wanted.Count; i++) same = TabPages[i] == wanted[i];
            if (same) return;
            TabPage selected = SelectedTab;
            TabPages.Clear();
            foreach (TabPage p in wanted) ((PageCollection)Controls).AddPage(p);
            if (selected != null && wanted.Contains(selected)) SelectedTab = selected;
        }

        private class PageCollection : TabControl.ControlCollection
        {
            public PageCollection(TabControl owner) : base(owner) { }
            public override void Add(Control value) { }
            internal void AddPage(TabPage page) { base.Add(page); }
        }
    }
}
