// Stand-in for the Infragistics toolbars manager (Infragistics.Win.UltraWinToolbars): the members the Tracker client
// uses. At EndInit the manager builds a MenuStrip (the main menu bar) and ToolStrips for its toolbars in its top dock
// area (or on its form), popup tools as drop-down menus, and context menus for SetContextMenuUltra. A click raises
// ToolClick with the manager's tool of that key, whose SharedProps all instances share.
using System;
using System.Collections;
using System.Collections.Generic;
using System.ComponentModel;
using System.Drawing;
using System.Windows.Forms;

namespace Infragistics.Win.UltraWinToolbars
{
    /// <summary>
    /// Imitates the toolbars manager with Windows Forms strips, and only EndInit builds anything.
    /// It puts one strip per visible toolbar, sorted by row then column, into the top dock area or
    /// else into DockWithinContainer. It also gives each control or NotifyIcon passed to
    /// SetContextMenuUltra a context menu built from its popup tool. Each tool instance is resolved
    /// by key to the manager's own tool, whose SharedProps set visibility, enabled state and
    /// tooltip, and a click raises ToolClick with that tool. After EndInit, changes reach no strip
    /// except a combo box's text and selection.
    /// </summary>
    public enum ToolDisplayStyle { Default, ImageAndText, ImageOnlyOnToolbars, OfficeXPCombinedLeft, TextOnlyAlways, TextOnlyInMenus }
    public enum DockedPosition { Top, Bottom, Left, Right }
    public enum DropDownArrowStyle { Default, None, Segmented }
    public enum ToolbarStyle { Default, Office2003, OfficeXP }
    public enum MenuAnimationStyle { None, Unfold, Fade }

    public class AppearancesSmall
    {
        public Appearance Appearance { get; set; }
    }

    public class SharedProps
    {
        private readonly AppearancesSmall appearancesSmall = new AppearancesSmall();
        internal string caption;
        internal bool enabled = true;
        internal bool visible = true;
        internal string toolTipText;

        public AppearancesSmall AppearancesSmall { get { return appearancesSmall; } }
        public object Tag { get; set; }
        /// <summary>
        /// Caption, Enabled, ToolTipText and Visible can only be set in this stub and are read only
        /// once, at EndInit; the library's SharedProps properties can also be read, and setting
        /// them updates the tools already shown.
        /// </summary>
        public string Caption { set { caption = value; } }
        public string CustomizerCaption { get; set; }
        public ToolDisplayStyle DisplayStyle { get; set; }
        public bool Enabled { set { enabled = value; } }
        public int MergeOrder { get; set; }
        public bool ShowInCustomizer { get; set; }
        public string ToolTipText { set { toolTipText = value; } }
        public bool Visible { set { visible = value; } }
    }

    public class InstanceProps
    {
        internal string caption;
        internal bool isFirstInGroup;
        internal bool visible = true;

        public string Caption { set { caption = value; } }
        public ToolDisplayStyle DisplayStyle { get; set; }
        public bool IsFirstInGroup { set { isFirstInGroup = value; } }
        public bool Visible { set { visible = value; } }
        public int Width { get; set; }
    }

    public abstract class ToolBase
    {
        private readonly string key;
        private readonly SharedProps sharedProps = new SharedProps();
        private readonly InstanceProps instanceProps = new InstanceProps();

        protected ToolBase(string key) { this.key = key; }

        public string Key { get { return key; } }
        public SharedProps SharedProps { get { return sharedProps; } }
        public InstanceProps InstanceProps { get { return instanceProps; } }
        public object Tag { get; set; }
    }

    public class ButtonTool : ToolBase
    {
        public ButtonTool(string key) : base(key) { }
    }

    public class StateButtonTool : ToolBase
    {
        public StateButtonTool(string key, string optionSetKey) : base(key) { OptionSetKey = optionSetKey; }
        public string OptionSetKey { get; set; }
    }

    public class SettingsBase
    {
        public bool ForceSerialization { get; set; }
        public ToolDisplayStyle ToolDisplayStyle { get; set; }
    }

    public class MenuSettings : SettingsBase { }
    public class ToolbarSettings : SettingsBase { }

    public class PopupMenuTool : ToolBase
    {
        private readonly SettingsBase settings = new SettingsBase();
        private readonly ToolsCollection tools = new ToolsCollection();
        public PopupMenuTool(string key) : base(key) { }
        public SettingsBase Settings { get { return settings; } }
        public ToolsCollection Tools { get { return tools; } }
        public bool AllowTearaway { get; set; }
        public DropDownArrowStyle DropDownArrowStyle { get; set; }
    }

    public class ComboBoxTool : ToolBase
    {
        internal ToolStripComboBox combo;
        private ValueList valueList = new ValueList(0);
        private int selectedIndex = -1;
        private string text;

        public ComboBoxTool(string key) : base(key) { }

        public ValueList ValueList { get { return valueList; } set { valueList = value; } }
        public bool AutoComplete { get; set; }
        public DropDownStyle DropDownStyle { get; set; }

        /// <summary>
        /// This stub only lets SelectedIndex be set, while the library's property can be read as
        /// well.
        /// </summary>
        public int SelectedIndex
        {
            set
            {
                selectedIndex = value;
                if (combo != null) { Fill(); combo.SelectedIndex = value < combo.Items.Count ? value : -1; }
            }
        }

        public string Text
        {
            set { text = value; if (combo != null) combo.Text = value; }
        }

        internal void Fill()
        {
            combo.Items.Clear();
            foreach (ValueListItem item in valueList.ValueListItems) combo.Items.Add(item);
            if (selectedIndex >= 0 && selectedIndex < combo.Items.Count) combo.SelectedIndex = selectedIndex;
            else if (text != null) combo.Text = text;
        }
    }

    public class ListToolItem
    {
        public ListToolItem(string key) { Key = key; }
        public string Key { get; set; }
        public string Text { get; set; }
    }

    public class ListToolItemsCollection : IEnumerable
    {
        private readonly List<ListToolItem> list = new List<ListToolItem>();
        public void Add(ListToolItem item) { list.Add(item); }
        public IEnumerator GetEnumerator() { return list.GetEnumerator(); }
    }

    public class ListTool : ToolBase
    {
        private readonly ListToolItemsCollection items = new ListToolItemsCollection();
        public ListTool(string key) : base(key) { }
        public ListToolItemsCollection ListToolItems { get { return items; } }
        public bool DisplayCheckmark { get; set; }
    }

    public class MdiWindowListTool : ToolBase
    {
        public MdiWindowListTool(string key) : base(key) { }
    }

    public class OptionSet
    {
        public OptionSet(string key) { Key = key; }
        internal string Key { get; private set; }
    }

    public class OptionSetsCollection
    {
        private readonly List<OptionSet> list = new List<OptionSet>();
        public void Add(OptionSet optionSet) { list.Add(optionSet); }
    }

    public class ToolsCollection : IEnumerable
    {
        internal readonly List<ToolBase> list = new List<ToolBase>();

        public ToolBase this[string key]
        {
            get
            {
                foreach (ToolBase t in list) if (t.Key == key) return t;
                return null;
            }
        }

        public void AddRange(ToolBase[] tools) { list.AddRange(tools); }
        public IEnumerator GetEnumerator() { return list.GetEnumerator(); }
    }

    public class UltraToolbar
    {
        private readonly string key;
        private readonly ToolsCollection tools = new ToolsCollection();
        internal bool visible = true;

        public UltraToolbar(string key) { this.key = key; }

        public ToolsCollection Tools { get { return tools; } }
        public int DockedColumn { get; set; }
        public int DockedRow { get; set; }
        public bool IsMainMenuBar { get; set; }
        public bool ShowInToolbarList { get; set; }
        public string Text { get; set; }
        public bool Visible { set { visible = value; } }
    }

    public class ToolbarsCollection : IEnumerable
    {
        internal readonly List<UltraToolbar> list = new List<UltraToolbar>();
        public void AddRange(UltraToolbar[] toolbars) { list.AddRange(toolbars); }
        public IEnumerator GetEnumerator() { return list.GetEnumerator(); }
    }

    public class ToolClickEventArgs : EventArgs
    {
        private readonly ToolBase tool;
        public ToolClickEventArgs(ToolBase tool) { this.tool = tool; }
        public ToolBase Tool { get { return tool; } }
    }

    public delegate void ToolClickEventHandler(object sender, ToolClickEventArgs e);

    // The area on the form's edge that holds the strips; docked to the side its position names.
    public class UltraToolbarsDockArea : Control
    {
        private DockedPosition dockedPosition;
        private UltraToolbarsManager manager;

        public DockedPosition DockedPosition
        {
            get { return dockedPosition; }
            set
            {
                dockedPosition = value;
                Dock = value == DockedPosition.Top ? DockStyle.Top : value == DockedPosition.Bottom ? DockStyle.Bottom
                    : value == DockedPosition.Left ? DockStyle.Left : DockStyle.Right;
            }
        }

        public UltraToolbarsManager ToolbarsManager
        {
            get { return manager; }
            set { manager = value; if (value != null) value.dockAreas.Add(this); }
        }
    }

    public class UltraToolbarsManager : Component, ISupportInitialize
    {
        private readonly ToolsCollection tools = new ToolsCollection();
        private readonly ToolbarsCollection toolbars = new ToolbarsCollection();
        private readonly OptionSetsCollection optionSets = new OptionSetsCollection();
        private readonly MenuSettings menuSettings = new MenuSettings();
        private readonly ToolbarSettings toolbarSettings = new ToolbarSettings();
        private readonly List<KeyValuePair<object, string>> contextMenus = new List<KeyValuePair<object, string>>();
        internal readonly List<UltraToolbarsDockArea> dockAreas = new List<UltraToolbarsDockArea>();

        public event ToolClickEventHandler ToolClick;

        public UltraToolbarsManager(IContainer container) { if (container != null) container.Add(this); }

        public MenuSettings MenuSettings { get { return menuSettings; } }
        public ToolbarSettings ToolbarSettings { get { return toolbarSettings; } }
        public OptionSetsCollection OptionSets { get { return optionSets; } }
        public ToolbarsCollection Toolbars { get { return toolbars; } }
        public ToolsCollection Tools { get { return tools; } }
        public int DesignerFlags { get; set; }
        public ContainerControl DockWithinContainer { get; set; }
        public ImageList ImageListLarge { get; set; }
        public ImageList ImageListSmall { get; set; }
        public Color ImageTransparentColor { get; set; }
        public MenuAnimationStyle MenuAnimationStyle { get; set; }
        public int ShowFullMenusDelay { get; set; }
        public ToolbarStyle Style { get; set; }

        public void SetContextMenuUltra(object control, string popupMenuKey)
        {
            contextMenus.Add(new KeyValuePair<object, string>(control, popupMenuKey));
        }

        public void BeginInit() { }

        public void EndInit()
        {
            Control host = DockWithinContainer;
            foreach (UltraToolbarsDockArea a in dockAreas) if (a.DockedPosition == DockedPosition.Top) host = a;
            if (host != null)
            {
                List<UltraToolbar> ordered = new List<UltraToolbar>(toolbars.list);
                ordered.Sort(delegate(UltraToolbar a, UltraToolbar b)
                {
                    int c = a.DockedRow.CompareTo(b.DockedRow);
                    return c != 0 ? c : a.DockedColumn.CompareTo(b.DockedColumn);
                });
                List<ToolStrip> strips = new List<ToolStrip>();
                foreach (UltraToolbar bar in ordered)
                {
                    if (!bar.visible) continue;
                    ToolStrip strip = bar.IsMainMenuBar ? new MenuStrip() : new ToolStrip();
                    strip.GripStyle = ToolStripGripStyle.Hidden;
                    strip.Dock = DockStyle.Top;
                    strip.Text = bar.Text;
                    AddItems(strip.Items, bar.Tools, bar.IsMainMenuBar ? 1 : 0);
                    strips.Add(strip);
                }
                int height = 0;
                for (int i = strips.Count - 1; i >= 0; i--)
                {
                    host.Controls.Add(strips[i]);
                    if (host == DockWithinContainer) strips[i].SendToBack();
                    height += strips[i].PreferredSize.Height;
                }
                if (host != DockWithinContainer) host.Height = height;
            }
            foreach (KeyValuePair<object, string> cm in contextMenus)
            {
                PopupMenuTool popup = tools[cm.Value] as PopupMenuTool;
                if (popup == null) continue;
                ContextMenuStrip menu = new ContextMenuStrip();
                AddItems(menu.Items, popup.Tools, 1);
                if (cm.Key is Control) ((Control)cm.Key).ContextMenuStrip = menu;
                else if (cm.Key is NotifyIcon) ((NotifyIcon)cm.Key).ContextMenuStrip = menu;
            }
        }

        // depth 0: a toolbar's own buttons; 1 and more: menu items.
        private void AddItems(ToolStripItemCollection items, ToolsCollection instances, int depth)
        {
            foreach (ToolBase instance in instances.list)
            {
                ToolBase tool = tools[instance.Key] ?? instance;
                if (!tool.SharedProps.visible || !instance.InstanceProps.visible) continue;
                if (instance.InstanceProps.isFirstInGroup && items.Count > 0) items.Add(new ToolStripSeparator());
                items.Add(CreateItem(tool, instance.InstanceProps.caption ?? tool.SharedProps.caption ?? tool.Key, depth));
            }
        }

        private ToolStripItem CreateItem(ToolBase tool, string caption, int depth)
        {
            ToolStripItem item;
            if (tool is PopupMenuTool)
            {
                ToolStripDropDownItem drop = depth == 0 ? (ToolStripDropDownItem)new ToolStripDropDownButton(caption) : new ToolStripMenuItem(caption);
                AddItems(drop.DropDownItems, ((PopupMenuTool)tool).Tools, depth + 1);
                item = drop;
            }
            else if (tool is ComboBoxTool)
            {
                ComboBoxTool ct = (ComboBoxTool)tool;
                ct.combo = new ToolStripComboBox(tool.Key);
                if (ct.InstanceProps.Width > 0) ct.combo.Width = ct.InstanceProps.Width;
                ct.Fill();
                item = ct.combo;
            }
            else if (tool is ListTool)
            {
                ToolStripMenuItem list = new ToolStripMenuItem(caption);
                foreach (ListToolItem li in ((ListTool)tool).ListToolItems)
                {
                    ToolStripMenuItem entry = new ToolStripMenuItem(li.Text ?? li.Key);
                    // Choosing any entry raises ToolClick with the ListTool itself and gives no
                    // hint of which entry was chosen.
                    entry.Click += delegate { RaiseToolClick(tool); };
                    list.DropDownItems.Add(entry);
                }
                item = list;
            }
            else if (tool is MdiWindowListTool)
            {
                ToolStripMenuItem windows = new ToolStripMenuItem("Windows");
                windows.DropDownItems.Add(new ToolStripMenuItem("(none)"));
                windows.DropDownOpening += delegate
                {
                    windows.DropDownItems.Clear();
                    Form form = DockWithinContainer as Form;
                    if (form != null)
                        foreach (Form child in form.MdiChildren)
                            windows.DropDownItems.Add(new ToolStripMenuItem(child.Text, null, delegate { child.Activate(); }));
                };
                item = windows;
            }
            else
            {
                if (depth == 0) item = new ToolStripButton(caption);
                else item = new ToolStripMenuItem(caption);
                // Each state button toggles on its own, because the option set named by
                // OptionSetKey is never used here; in the library, an option set keeps at most one
                // of its buttons checked.
                if (tool is StateButtonTool)
                {
                    if (item is ToolStripButton) ((ToolStripButton)item).CheckOnClick = true;
                    else ((ToolStripMenuItem)item).CheckOnClick = true;
                }
                item.Click += delegate { RaiseToolClick(tool); };
            }
            item.Name = tool.Key;
            item.Enabled = tool.SharedProps.enabled;
            if (tool.SharedProps.toolTipText != null) item.ToolTipText = tool.SharedProps.toolTipText;
            return item;
        }

        private void RaiseToolClick(ToolBase tool)
        {
            if (ToolClick != null) ToolClick(this, new ToolClickEventArgs(tool));
        }
    }
}
