// Stand-in for the Infragistics dock and tabbed-MDI managers (Infragistics.Win.UltraWinDock, UltraWinTabbedMdi): the
// members the Tracker client uses, as a plain layout. At EndInit each docked area becomes a panel on that side of
// the host form, in place of the designer's docking area: its panes stacked, a tab group as a TabControl with one
// tab per pane. The tabbed-MDI manager shows each MDI child maximized.
using System;
using System.Collections;
using System.Collections.Generic;
using System.ComponentModel;
using System.Drawing;
using System.Windows.Forms;

namespace Infragistics.Win.UltraWinDock
{
    public enum ChildPaneStyle { Default, TabGroup }
    public enum DockedLocation { DockedLeft, DockedTop, DockedBottom, DockedRight, Floating }
    public enum WindowStyle { Default, Office2003 }

    public class PaneSettings
    {
        internal DefaultableBoolean showCaption;
        /// <summary>
        /// Only ShowCaption is read when the layout is built. The Allow settings and border styles
        /// are kept but never acted on, so panes here cannot be dragged, floated, pinned or closed
        /// as in the library's dock manager.
        /// </summary>
        public DefaultableBoolean AllowClose { get; set; }
        public DefaultableBoolean AllowDockBottom { get; set; }
        public DefaultableBoolean AllowDockLeft { get; set; }
        public DefaultableBoolean AllowDockRight { get; set; }
        public DefaultableBoolean AllowDockTop { get; set; }
        public DefaultableBoolean AllowDragging { get; set; }
        public DefaultableBoolean AllowFloating { get; set; }
        public DefaultableBoolean AllowMaximize { get; set; }
        public DefaultableBoolean AllowMinimize { get; set; }
        public DefaultableBoolean AllowPin { get; set; }
        public DefaultableBoolean AllowResize { get; set; }
        public UIElementBorderStyle BorderStyleCaption { get; set; }
        public UIElementBorderStyle BorderStylePane { get; set; }
        public DefaultableBoolean CanDisplayAsMdiChild { get; set; }
        public DefaultableBoolean ShowCaption { set { showCaption = value; } }
        public Appearance TabAppearance { get; set; }
    }

    public abstract class DockablePaneBase
    {
        internal Size size;
        public Size Size { set { size = value; } }
        internal abstract Control Build(ArrayList replaced);
    }

    public class DockablePanesCollection : IEnumerable
    {
        internal readonly List<DockablePaneBase> list = new List<DockablePaneBase>();
        public void AddRange(DockablePaneBase[] panes) { list.AddRange(panes); }
        public IEnumerator GetEnumerator() { return list.GetEnumerator(); }
    }

    public class DockableControlPane : DockablePaneBase
    {
        private readonly PaneSettings settings = new PaneSettings();
        internal Control control;
        internal string text;

        /// <summary>
        /// The ids, parent ids and indexes are ignored; panes are laid out only in the order they
        /// were added to their collections.
        /// </summary>
        public DockableControlPane(Guid id, Guid floatingParentId, int floatingIndex, Guid dockedParentId, int dockedIndex) { }

        public PaneSettings Settings { get { return settings; } }
        public Control Control { set { control = value; } }
        public Rectangle OriginalControlBounds { get; set; }
        public string Text { set { text = value; } }

        // The pane's control, under a caption line unless ShowCaption is False.
        internal override Control Build(ArrayList replaced)
        {
            if (control == null) return null;
            if (control.Parent != null) { replaced.Add(control.Parent); control.Parent.Controls.Remove(control); }
            control.Dock = DockStyle.Fill;
            control.Visible = true;
            if (settings.showCaption == DefaultableBoolean.False || text == null) return control;
            Panel panel = new Panel();
            Label caption = new Label();
            caption.Text = text;
            caption.Dock = DockStyle.Top;
            caption.Height = 18;
            caption.BackColor = SystemColors.ActiveCaption;
            caption.ForeColor = SystemColors.ActiveCaptionText;
            panel.Controls.Add(control);
            panel.Controls.Add(caption);
            return panel;
        }
    }

    public class DockableGroupPane : DockablePaneBase
    {
        private readonly DockablePanesCollection panes = new DockablePanesCollection();
        public DockableGroupPane(Guid id, Guid floatingParentId, int floatingIndex, Guid dockedParentId, int dockedIndex) { }
        public DockablePanesCollection Panes { get { return panes; } }
        public ChildPaneStyle ChildPaneStyle { get; set; }

        internal override Control Build(ArrayList replaced) { return DockAreaPane.Arrange(panes, ChildPaneStyle, true, replaced); }
    }

    public class DockAreaPane
    {
        private readonly DockablePanesCollection panes = new DockablePanesCollection();
        internal readonly DockedLocation location;
        internal Size size;

        /// <summary>
        /// The id is ignored, and DockedBefore and FloatingLocation below are only kept, so they do
        /// not affect where the area goes.
        /// </summary>
        public DockAreaPane(DockedLocation location, Guid id) { this.location = location; }

        public DockablePanesCollection Panes { get { return panes; } }
        public ChildPaneStyle ChildPaneStyle { get; set; }
        public Guid DockedBefore { get; set; }
        public Point FloatingLocation { get; set; }
        public Size Size { set { size = value; } }

        // A tab group puts each pane on a tab; otherwise the panes are stacked, the last one filling the rest.
        internal static Control Arrange(DockablePanesCollection panes, ChildPaneStyle style, bool vertical, ArrayList replaced)
        {
            if (style == ChildPaneStyle.TabGroup)
            {
                TabControl tabs = new TabControl();
                foreach (DockablePaneBase p in panes.list)
                {
                    Control c = p.Build(replaced);
                    if (c == null) continue;
                    DockableControlPane cp = p as DockableControlPane;
                    TabPage page = new TabPage(cp != null && cp.text != null ? cp.text : "");
                    if (c is Panel && cp != null && c != cp.control) { c = cp.control; }
                    c.Dock = DockStyle.Fill;
                    page.Controls.Add(c);
                    tabs.TabPages.Add(page);
                }
                return tabs;
            }
            Panel panel = new Panel();
            for (int i = 0; i < panes.list.Count; i++)
            {
                Control c = panes.list[i].Build(replaced);
                if (c == null) continue;
                bool last = i == panes.list.Count - 1;
                c.Dock = last ? DockStyle.Fill : vertical ? DockStyle.Top : DockStyle.Left;
                if (!last)
                {
                    if (vertical) c.Height = panes.list[i].size.Height; else c.Width = panes.list[i].size.Width;
                    Splitter splitter = new Splitter();
                    splitter.Dock = vertical ? DockStyle.Top : DockStyle.Left;
                    panel.Controls.Add(splitter);
                    splitter.BringToFront();
                }
                panel.Controls.Add(c);
                c.BringToFront();
            }
            return panel;
        }
    }

    public class DockAreasCollection : IEnumerable
    {
        internal readonly List<DockAreaPane> list = new List<DockAreaPane>();
        public void AddRange(DockAreaPane[] areas) { list.AddRange(areas); }
        public IEnumerator GetEnumerator() { return list.GetEnumerator(); }
    }

    public class UltraDockManager : Component, ISupportInitialize
    {
        private readonly DockAreasCollection dockAreas = new DockAreasCollection();

        public UltraDockManager(IContainer container) { if (container != null) container.Add(this); }

        public DockAreasCollection DockAreas { get { return dockAreas; } }
        public ContainerControl HostControl { get; set; }
        public Color ImageTransparentColor { get; set; }
        public WindowStyle WindowStyle { get; set; }

        /// <summary>
        /// BeginInit does nothing and the whole layout is built once in EndInit, so panes added
        /// after EndInit are not shown. With a null HostControl, the designer's controls stay as
        /// they were.
        /// </summary>
        public void BeginInit() { }

        public void EndInit()
        {
            if (HostControl == null) return;
            foreach (DockAreaPane area in dockAreas.list)
            {
                // Floating areas are skipped here, so their panes are not shown at all, where the
                // library shows them in floating windows.
                if (area.location == DockedLocation.Floating || area.Panes.list.Count == 0) continue;
                bool vertical = area.location == DockedLocation.DockedLeft || area.location == DockedLocation.DockedRight;
                ArrayList replaced = new ArrayList();
                Control content = DockAreaPane.Arrange(area.Panes, area.ChildPaneStyle, vertical, replaced);
                content.Dock = area.location == DockedLocation.DockedLeft ? DockStyle.Left
                    : area.location == DockedLocation.DockedRight ? DockStyle.Right
                    : area.location == DockedLocation.DockedTop ? DockStyle.Top : DockStyle.Bottom;
                if (vertical) content.Width = area.size.Width; else content.Height = area.size.Height;
                // The panel takes the place (and so the docking order) of the designer's docking area.
                Control old = null;
                foreach (Control r in replaced)
                    for (Control c = r; c != null; c = c.Parent)
                        if (c is WindowDockingArea) { old = c; break; }
                HostControl.Controls.Add(content);
                if (old != null && old.Parent == HostControl)
                {
                    HostControl.Controls.SetChildIndex(content, HostControl.Controls.GetChildIndex(old));
                    old.Visible = false;
                }
                if (vertical)
                {
                    Splitter splitter = new Splitter();
                    splitter.Dock = content.Dock;
                    HostControl.Controls.Add(splitter);
                    HostControl.Controls.SetChildIndex(splitter, HostControl.Controls.GetChildIndex(content));
                }
            }
        }
    }

    // Holds a slid-out unpinned pane; there are none in the plain layout, so it stays hidden.
    public class AutoHideControl : Control
    {
        public AutoHideControl() { Visible = false; }
        public UltraDockManager Owner { get; set; }
    }

    public class UnpinnedTabArea : Control
    {
        public UltraDockManager Owner { get; set; }
    }

    public class WindowDockingArea : Control
    {
        public UltraDockManager Owner { get; set; }
    }

    public class DockableWindow : Control
    {
        public UltraDockManager Owner { get; set; }
    }
}

namespace Infragistics.Win.UltraWinTabbedMdi
{
    public enum ViewStyle { Default, Office2003 }

    /// <summary>
    /// Apart from maximizing each activated child, nothing here builds tabs, so no tab strip is
    /// shown as by the library's tabbed-MDI manager. The appearance, image list and view style are
    /// only kept.
    /// </summary>
    public class UltraTabbedMdiManager : Component, ISupportInitialize
    {
        private Form mdiParent;

        public UltraTabbedMdiManager(IContainer container) { if (container != null) container.Add(this); }

        public Appearance Appearance { get; set; }
        public ImageList ImageList { get; set; }
        public Color ImageTransparentColor { get; set; }
        public ViewStyle ViewStyle { get; set; }

        public Form MdiParent
        {
            set
            {
                mdiParent = value;
                if (value != null)
                    value.MdiChildActivate += delegate
                    {
                        Form child = mdiParent.ActiveMdiChild;
                        if (child != null && child.WindowState != FormWindowState.Maximized) child.WindowState = FormWindowState.Maximized;
                    };
            }
        }

        public void BeginInit() { }
        public void EndInit() { }
    }
}
