// Stand-in for the Infragistics WinForms controls (Infragistics.Win, Infragistics.Shared, Misc, Ink, editors,
// progress and status bars): the members the Tracker client uses. Editors are the WinForms TextBox, NumericUpDown,
// CheckBox and DateTimePicker; the option set is a panel of radio buttons; appearances only keep their values.
using System;
using System.Collections;
using System.Collections.Generic;
using System.ComponentModel;
using System.Drawing;
using System.Windows.Forms;

namespace Infragistics.Shared
{
    public class PropChangeInfo
    {
        private readonly object propId;
        private readonly object source;
        private readonly PropChangeInfo trigger;

        internal PropChangeInfo(object source, object propId, PropChangeInfo trigger)
        {
            this.source = source;
            this.propId = propId;
            this.trigger = trigger;
        }

        public PropChangeInfo Trigger { get { return trigger; } }
        public object Source { get { return source; } }

        // The change itself or the first one in its trigger chain with this property id.
        public PropChangeInfo FindPropId(object propId)
        {
            for (PropChangeInfo p = this; p != null; p = p.trigger)
                if (Convert.ToInt32(p.propId) == Convert.ToInt32(propId)) return p;
            return null;
        }
    }
}

namespace Infragistics.Win
{
    public enum DefaultableBoolean { Default, True, False }
    public enum UIElementBorderStyle { Default, None, Solid, Dotted, Raised }
    public enum HAlign { Default, Left, Center, Right }
    public enum VAlign { Default, Top, Middle, Bottom }
    [Flags]
    public enum DrawPhase { None = 0, BeforeDrawElement = 1, BeforeDrawBackColor = 2, BeforeDrawForeground = 4, AfterDrawElement = 8 }
    public enum ButtonDisplayStyle { Always, OnMouseEnter }
    public enum DropDownStyle { Default, DropDown }

    public class FontData
    {
        public string Name { get; set; }
        public float SizeInPoints { get; set; }
    }

    public class Appearance
    {
        private readonly FontData fontData = new FontData();
        public FontData FontData { get { return fontData; } }
        public Color BackColor { get; set; }
        public Color BackColor2 { get; set; }
        public Color BorderColor { get; set; }
        public Color ForeColor { get; set; }
        public Cursor Cursor { get; set; }
        // An Image or an index into the owner's image list.
        public object Image { get; set; }
        public HAlign TextHAlign { get; set; }
        public VAlign TextVAlign { get; set; }
    }

    public class ValueListItem
    {
        public object DataValue { get; set; }
        public string DisplayText { get; set; }
        public override string ToString() { return DisplayText ?? Convert.ToString(DataValue); }
    }

    public class ValueListItemsCollection : IEnumerable
    {
        private readonly List<ValueListItem> items = new List<ValueListItem>();
        internal event EventHandler Changed;

        public ValueListItem Add(object dataValue, string displayText)
        {
            ValueListItem item = new ValueListItem();
            item.DataValue = dataValue;
            item.DisplayText = displayText;
            Add(item);
            return item;
        }

        public int Add(ValueListItem item)
        {
            items.Add(item);
            if (Changed != null) Changed(this, EventArgs.Empty);
            return items.Count - 1;
        }

        internal void Clear()
        {
            items.Clear();
            if (Changed != null) Changed(this, EventArgs.Empty);
        }

        internal int Count { get { return items.Count; } }
        internal ValueListItem this[int index] { get { return items[index]; } }
        public IEnumerator GetEnumerator() { return items.GetEnumerator(); }
    }

    public class ValueList
    {
        private readonly ValueListItemsCollection valueListItems = new ValueListItemsCollection();
        public ValueList(int key) { }
        public ValueListItemsCollection ValueListItems { get { return valueListItems; } }
        public int DropDownListMinWidth { get; set; }
        public void ResetValueListItems() { valueListItems.Clear(); }
    }

    // Element types of the original's drawing model; here only checked with TypeOf, never created by the controls.
    public abstract class UIElement
    {
        /// <summary>
        /// Parent is always null, the rectangle always empty and GetContext always null in this
        /// stub, where an Infragistics element gives its parent, its bounds and the object it
        /// shows.
        /// </summary>
        public UIElement Parent { get { return null; } }
        public Rectangle RectInsideBorders { get { return Rectangle.Empty; } }
        public virtual object GetContext(Type type) { return null; }
    }

    public abstract class HeaderUIElementBase : UIElement { }
    public abstract class TextUIElement : UIElement { }
    public abstract class EmbeddableUIElementBase : UIElement { }

    public class UIElementEventArgs : EventArgs
    {
        private readonly UIElement element;
        public UIElementEventArgs(UIElement element) { this.element = element; }
        public UIElement Element { get { return element; } }
    }

    public delegate void UIElementEventHandler(object sender, UIElementEventArgs e);

    public struct UIElementDrawParams
    {
        private UIElement element;
        private Graphics graphics;
        private DrawPhase drawPhase;
        private AppearanceData appearanceData;
        public UIElement Element { get { return element; } }
        public Graphics Graphics { get { return graphics; } }
        public DrawPhase DrawPhase { get { return drawPhase; } }
        public AppearanceData AppearanceData { get { return appearanceData; } }
    }

    public struct AppearanceData
    {
        public Color BackColor { get; set; }
    }

    public interface IUIElementDrawFilter
    {
        bool DrawElement(DrawPhase drawPhase, ref UIElementDrawParams drawParams);
        DrawPhase GetPhasesToFilter(ref UIElementDrawParams drawParams);
    }
}

namespace Infragistics.Win.UltraWinScrollBar
{
    public abstract class ScrollBarUIElement : Infragistics.Win.UIElement { }
}

namespace Infragistics.Win.Misc
{
    public class UltraButton : Button { }

    public class UltraDropDownButton : Button
    {
        public string PopupItemKey { get; set; }
        public object PopupItemProvider { get; set; }
    }

    public class UltraLabel : Label
    {
        private Infragistics.Win.Appearance appearance;

        public Infragistics.Win.Appearance Appearance
        {
            get { return appearance; }
            set
            {
                appearance = value;
                // Only ForeColor is taken, and only at assignment; later changes to the appearance
                // and all its other properties never reach the label, unlike Infragistics, which
                // draws the label from its appearance.
                if (value != null && !value.ForeColor.IsEmpty) ForeColor = value.ForeColor;
            }
        }

        public new object ImageList { get; set; }
        public Size ImageSize { get; set; }
        public Color ImageTransparentColor { get; set; }
    }
}

namespace Infragistics.Win.Ink
{
    public class UltraInkProvider : Component, ISupportInitialize
    {
        public UltraInkProvider() { }
        public UltraInkProvider(IContainer container) { if (container != null) container.Add(this); }
        public ContainerControl ContainingControl { get; set; }
        public void BeginInit() { }
        public void EndInit() { }
    }
}

namespace Infragistics.Win.UltraWinEditors
{
    using Infragistics.Win;

    public class UltraTextEditor : TextBox, ISupportInitialize
    {
        public void BeginInit() { }
        public void EndInit() { }
    }

    public class UltraNumericEditor : NumericUpDown
    {
        public object MaxValue { get { return Maximum; } set { Maximum = Convert.ToDecimal(value); } }
        public object MinValue { get { return Minimum; } set { Minimum = Convert.ToDecimal(value); } }
        public char PromptChar { get; set; }
        public ButtonDisplayStyle SpinButtonDisplayStyle { get; set; }
    }

    public class UltraCheckEditor : CheckBox { }

    // A panel of radio buttons, one per item; Value is the checked item's DataValue.
    public class UltraOptionSet : Panel, ISupportInitialize
    {
        private readonly ValueListItemsCollection items = new ValueListItemsCollection();
        private object value;
        private int itemSpacingVertical;

        public event EventHandler ValueChanged;

        public UltraOptionSet()
        {
            items.Changed += delegate { Rebuild(); };
        }

        public ValueListItemsCollection Items { get { return items; } }

        public object Value
        {
            get { return value; }
            set
            {
                if (object.Equals(this.value, value)) return;
                this.value = value;
                foreach (Control c in Controls)
                {
                    RadioButton rb = c as RadioButton;
                    if (rb != null) rb.Checked = object.Equals(((ValueListItem)rb.Tag).DataValue, value);
                }
                if (ValueChanged != null) ValueChanged(this, EventArgs.Empty);
            }
        }

        public new UIElementBorderStyle BorderStyle { get; set; }
        /// <summary>
        /// The filter is only kept and never called, so the options draw as plain radio buttons;
        /// Infragistics calls the filter for each element it paints.
        /// </summary>
        public IUIElementDrawFilter DrawFilter { get; set; }
        public Infragistics.Win.Appearance ItemAppearance { get; set; }
        public int ItemSpacingVertical { get { return itemSpacingVertical; } set { itemSpacingVertical = value; Rebuild(); } }

        public void BeginInit() { }
        public void EndInit() { }

        private void Rebuild()
        {
            Controls.Clear();
            int y = 0;
            for (int i = 0; i < items.Count; i++)
            {
                ValueListItem item = items[i];
                RadioButton rb = new RadioButton();
                rb.Text = item.ToString();
                rb.Tag = item;
                rb.AutoSize = true;
                rb.Location = new Point(0, y);
                rb.Checked = object.Equals(item.DataValue, value);
                rb.CheckedChanged += delegate(object sender, EventArgs e)
                {
                    RadioButton b = (RadioButton)sender;
                    if (b.Checked) Value = ((ValueListItem)b.Tag).DataValue;
                };
                Controls.Add(rb);
                y += 2 * rb.PreferredSize.Height + itemSpacingVertical;
            }
        }
    }
}

namespace Infragistics.Win.UltraWinProgressBar
{
    public class UltraProgressBar : ProgressBar { }
}

namespace Infragistics.Win.UltraWinStatusBar
{
    public enum PanelSizingMode { Default, Automatic }
    public enum PanelStyle { Default, Progress, Time }
    public enum ViewStyle { Default, Office2000 }

    public class UltraStatusPanel
    {
        public PanelSizingMode SizingMode { get; set; }
        public PanelStyle Style { get; set; }
        public int Width { get; set; }
    }

    public class StatusPanelsCollection
    {
        private readonly UltraStatusBar owner;
        internal StatusPanelsCollection(UltraStatusBar owner) { this.owner = owner; }

        public void AddRange(UltraStatusPanel[] panels)
        {
            foreach (UltraStatusPanel p in panels)
            {
                ToolStripItem item;
                // A Time panel shows the time at which its item was created and is never updated,
                // whereas the Infragistics Time panel keeps showing the current time.
                if (p.Style == PanelStyle.Progress) item = new ToolStripProgressBar();
                else item = new ToolStripStatusLabel(p.Style == PanelStyle.Time ? DateTime.Now.ToShortTimeString() : "");
                if (p.Width > 0) { item.AutoSize = false; item.Width = p.Width; }
                owner.Items.Add(item);
            }
        }
    }

    // A status strip: one item per panel; SetStatusBarText shows a control's text while the mouse is over it.
    public class UltraStatusBar : StatusStrip
    {
        private readonly StatusPanelsCollection panels;
        public UltraStatusBar() { panels = new StatusPanelsCollection(this); }
        public StatusPanelsCollection Panels { get { return panels; } }
        public ViewStyle ViewStyle { get; set; }

        public void SetStatusBarText(Control control, string text)
        {
            control.MouseEnter += delegate
            {
                foreach (ToolStripItem item in Items)
                    if (item is ToolStripStatusLabel) { item.Text = text; break; }
            };
        }
    }
}
