// Stand-in for the Infragistics explorer bar and schedule controls (Infragistics.Win.UltraWinExplorerBar,
// UltraWinSchedule): the members the Tracker client uses. The explorer bar is a TreeView (groups hold items, a click
// raises ItemClick); the calendar info holds the appointments (added or bound to a list); the week and month views
// are plain lists of the appointments of the calendar info bound to their form, and a double-click raises
// BeforeDisplayAppointmentDialog; the calendar combo is a DateTimePicker.
using System;
using System.Collections;
using System.Collections.Generic;
using System.ComponentModel;
using System.Windows.Forms;
using Infragistics.Shared;

namespace Infragistics.Win.UltraWinExplorerBar
{
    /// <summary>
    /// Imitates the Infragistics explorer bar and schedule controls with plain Windows Forms
    /// controls. The explorer bar is a TreeView whose groups and items each own a node, and
    /// clicking an item's node raises ItemClick with that item. Each calendar info adds itself to a
    /// static list. Its appointments come from Add or from a bound list, and every change raises an
    /// internal Changed event. Once visible, the week and month views find the calendar info bound
    /// to their form, refill on each change, and raise BeforeDisplayAppointmentDialog on a
    /// double-click.
    /// </summary>
    public enum UltraExplorerBarStyle { }

    public class UltraExplorerBarItem
    {
        internal TreeNode node = new TreeNode();
        public UltraExplorerBarItem() { node.Tag = this; }
        public object Tag { get; set; }
        public string Key { get; set; }
        public string Text { set { node.Text = value; } }
    }

    public class ItemsCollection
    {
        private readonly TreeNode group;
        private readonly List<UltraExplorerBarItem> list = new List<UltraExplorerBarItem>();
        internal ItemsCollection(TreeNode group) { this.group = group; }

        public UltraExplorerBarItem this[int index] { get { return list[index]; } }
        public int Count { get { return list.Count; } }
        public void Add(UltraExplorerBarItem item) { list.Add(item); group.Nodes.Add(item.node); }
        public void Clear() { list.Clear(); group.Nodes.Clear(); }
    }

    public class UltraExplorerBarGroup
    {
        internal readonly TreeNode node = new TreeNode();
        private readonly ItemsCollection items;
        internal UltraExplorerBarGroup(string text) { node.Text = text; items = new ItemsCollection(node); }
        public ItemsCollection Items { get { return items; } }
        public bool Expanded { set { if (value) node.Expand(); else node.Collapse(); } }
    }

    public class GroupsCollection
    {
        private readonly TreeView tree;
        private readonly List<UltraExplorerBarGroup> list = new List<UltraExplorerBarGroup>();
        internal GroupsCollection(TreeView tree) { this.tree = tree; }

        public UltraExplorerBarGroup this[int index] { get { return list[index]; } }
        public int Count { get { return list.Count; } }

        public UltraExplorerBarGroup Add(string key, string text)
        {
            UltraExplorerBarGroup g = new UltraExplorerBarGroup(text);
            list.Add(g);
            tree.Nodes.Add(g.node);
            return g;
        }
    }

    public class ItemEventArgs : EventArgs
    {
        private readonly UltraExplorerBarItem item;
        public ItemEventArgs(UltraExplorerBarItem item) { this.item = item; }
        public UltraExplorerBarItem Item { get { return item; } }
    }

    public delegate void ItemClickEventHandler(object sender, ItemEventArgs e);

    public class UltraExplorerBar : TreeView, ISupportInitialize
    {
        private readonly GroupsCollection groups;
        public event ItemClickEventHandler ItemClick;

        public UltraExplorerBar() { groups = new GroupsCollection(this); }

        public GroupsCollection Groups { get { return groups; } }
        public UltraExplorerBarItem ActiveItem { set { SelectedNode = value == null ? null : value.node; } }
        public UltraExplorerBarStyle Style { get; set; }

        protected override void OnNodeMouseClick(TreeNodeMouseClickEventArgs e)
        {
            base.OnNodeMouseClick(e);
            UltraExplorerBarItem item = e.Node.Tag as UltraExplorerBarItem;
            if (item != null && ItemClick != null) ItemClick(this, new ItemEventArgs(item));
        }

        public void BeginInit() { }
        public void EndInit() { }
    }
}

namespace Infragistics.Win.UltraWinSchedule
{
    public enum TimeDisplayStyleEnum { }
    public enum DayDisplayStyleEnum { }
    public enum PropertyIds { Appointments = 60 }

    public class Appointment
    {
        internal UltraCalendarInfo owner;
        private string subject;
        private DateTime start;
        internal object dataKey;

        public object Tag { get; set; }
        public object DataKey { get { return dataKey; } }
        public string Subject { get { return subject; } set { subject = value; Changed(); } }
        public DateTime StartDateTime { get { return start; } set { start = value; Changed(); } }
        public DateTime EndDateTime { get; set; }

        private void Changed() { if (owner != null) owner.OnAppointmentChanged(this); }
    }

    public class AppointmentsCollection : IEnumerable
    {
        private readonly UltraCalendarInfo owner;
        internal readonly List<Appointment> list = new List<Appointment>();
        internal AppointmentsCollection(UltraCalendarInfo owner) { this.owner = owner; }

        public void Add(Appointment appointment)
        {
            appointment.owner = owner;
            list.Add(appointment);
            owner.OnAppointmentChanged(appointment);
        }

        public void Clear() { list.Clear(); owner.OnAppointmentChanged(null); }
        public IEnumerator GetEnumerator() { return list.GetEnumerator(); }
    }

    // Binding the appointments to a list: one appointment per item, read through the member names (the key member's
    // value is the appointment's DataKey; Tag stays the caller's).
    public class AppointmentsDataBinding
    {
        private readonly UltraCalendarInfo owner;
        private object dataSource;
        private string startMember, subjectMember, keyMember;
        internal Control bindingContextControl;

        internal AppointmentsDataBinding(UltraCalendarInfo owner) { this.owner = owner; }

        public Control BindingContextControl { set { bindingContextControl = value; } }
        public object DataSource { set { dataSource = value; Load(); } }
        public string StartDateTimeMember { set { startMember = value; Load(); } }
        public string SubjectMember { set { subjectMember = value; Load(); } }
        public string DataKeyMember { set { keyMember = value; Load(); } }
        public object Tag { get; set; }

        /// <summary>
        /// Every binding setter reloads the list from scratch, and each end time is set to one hour
        /// after the start, unlike Infragistics, which can bind the end through its own member.
        /// </summary>
        private void Load()
        {
            owner.Appointments.list.Clear();
            IEnumerable items = dataSource as IEnumerable;
            if (items != null)
            {
                PropertyDescriptorCollection props = ListBindingHelper.GetListItemProperties(dataSource);
                foreach (object item in items)
                {
                    Appointment a = new Appointment();
                    if (startMember != null && props[startMember] != null) a.StartDateTime = Convert.ToDateTime(props[startMember].GetValue(item));
                    a.EndDateTime = a.StartDateTime.AddHours(1);
                    if (subjectMember != null && props[subjectMember] != null) a.Subject = Convert.ToString(props[subjectMember].GetValue(item));
                    if (keyMember != null && props[keyMember] != null) a.dataKey = props[keyMember].GetValue(item);
                    a.owner = owner;
                    owner.Appointments.list.Add(a);
                }
            }
            owner.OnAppointmentChanged(null);
        }
    }

    public class CalendarInfoChangedEventArgs : EventArgs
    {
        private readonly PropChangeInfo info;
        internal CalendarInfoChangedEventArgs(PropChangeInfo info) { this.info = info; }
        public PropChangeInfo PropChangeInfo { get { return info; } }
    }

    public delegate void CalendarInfoChangedEventHandler(object sender, CalendarInfoChangedEventArgs e);

    public class DisplayAppointmentDialogEventArgs : CancelEventArgs
    {
        private readonly Appointment appointment;
        private readonly bool existing;
        internal DisplayAppointmentDialogEventArgs(Appointment appointment, bool existing) { this.appointment = appointment; this.existing = existing; }
        public Appointment Appointment { get { return appointment; } }
        public bool IsExistingAppointment { get { return existing; } }
    }

    public delegate void BeforeDisplayAppointmentDialogEventHandler(object sender, DisplayAppointmentDialogEventArgs e);

    public class UltraCalendarInfo : Component
    {
        internal static readonly List<UltraCalendarInfo> all = new List<UltraCalendarInfo>();
        private readonly AppointmentsCollection appointments;
        private readonly AppointmentsDataBinding binding;
        internal event EventHandler Changed;

        public event BeforeDisplayAppointmentDialogEventHandler BeforeDisplayAppointmentDialog;
        public event CalendarInfoChangedEventHandler CalendarInfoChanged;

        public UltraCalendarInfo(IContainer container)
        {
            if (container != null) container.Add(this);
            appointments = new AppointmentsCollection(this);
            binding = new AppointmentsDataBinding(this);
            all.Add(this);
        }

        public AppointmentsCollection Appointments { get { return appointments; } }
        public AppointmentsDataBinding DataBindingsForAppointments { get { return binding; } }

        internal void OnAppointmentChanged(Appointment a)
        {
            if (a != null && CalendarInfoChanged != null)
                CalendarInfoChanged(this, new CalendarInfoChangedEventArgs(
                    new PropChangeInfo(appointments, PropertyIds.Appointments, new PropChangeInfo(a, 0, null))));
            if (Changed != null) Changed(this, EventArgs.Empty);
        }

        internal void ShowDialog(Appointment a)
        {
            bool existing = a != null;
            if (a == null) { a = new Appointment(); a.StartDateTime = DateTime.Now; }
            if (BeforeDisplayAppointmentDialog != null) BeforeDisplayAppointmentDialog(this, new DisplayAppointmentDialogEventArgs(a, existing));
        }

        /// <summary>
        /// The views here have no link property to their calendar info. They find it only through
        /// the form set as BindingContextControl on that info's appointment binding, and only when
        /// they first become visible; if no binding names that form, the view stays empty.
        /// </summary>
        internal static UltraCalendarInfo For(Control view)
        {
            Form form = view.FindForm();
            foreach (UltraCalendarInfo c in all) if (form != null && c.binding.bindingContextControl == form) return c;
            return null;
        }

        protected override void Dispose(bool disposing) { all.Remove(this); base.Dispose(disposing); }
    }

    public class UltraCalendarLook : Component
    {
        public UltraCalendarLook(IContainer container) { if (container != null) container.Add(this); }
    }

    // The views list the appointments (date, subject) of the calendar info bound to their form.
    internal class AppointmentList
    {
        private readonly ListView view;
        private UltraCalendarInfo info;

        internal AppointmentList(ListView view)
        {
            this.view = view;
            view.View = View.Details;
            view.FullRowSelect = true;
            view.Columns.Add("Date", 120);
            view.Columns.Add("Subject", 400);
            view.VisibleChanged += delegate
            {
                if (info == null && (info = UltraCalendarInfo.For(view)) != null) info.Changed += delegate { Refill(); };
                Refill();
            };
            view.DoubleClick += delegate
            {
                if (info != null) info.ShowDialog(view.SelectedItems.Count > 0 ? (Appointment)view.SelectedItems[0].Tag : null);
            };
        }

        private void Refill()
        {
            if (info == null) return;
            view.BeginUpdate();
            view.Items.Clear();
            foreach (Appointment a in info.Appointments)
            {
                ListViewItem item = new ListViewItem(new string[] { a.StartDateTime.ToString("g"), a.Subject });
                item.Tag = a;
                view.Items.Add(item);
            }
            view.EndUpdate();
        }
    }

    /// <summary>
    /// Unlike the Infragistics week view, which draws the days as a calendar, this one is a
    /// ListView with Date and Subject columns. Its appearance, border and display style properties
    /// are stored but change nothing on screen.
    /// </summary>
    public class UltraWeekView : ListView, ISupportInitialize
    {
        public UltraWeekView() { new AppointmentList(this); }
        public Appearance Appearance { get; set; }
        public new UIElementBorderStyle BorderStyle { get; set; }
        public UIElementBorderStyle BorderStyleDay { get; set; }
        public UIElementBorderStyle BorderStyleDayHeader { get; set; }
        public TimeDisplayStyleEnum TimeDisplayStyle { get; set; }
        public void BeginInit() { }
        public void EndInit() { }
    }

    public class UltraMonthViewSingle : ListView, ISupportInitialize
    {
        public UltraMonthViewSingle() { new AppointmentList(this); }
        public Appearance Appearance { get; set; }
        public new UIElementBorderStyle BorderStyle { get; set; }
        public UIElementBorderStyle BorderStyleDay { get; set; }
        public DayDisplayStyleEnum DayOfWeekHeaderDisplayStyle { get; set; }
        public Appearance EditAppearance { get; set; }
        public TimeDisplayStyleEnum TimeDisplayStyle { get; set; }
        public void BeginInit() { }
        public void EndInit() { }
    }

    public class DateButtonsCollection
    {
        private readonly List<CalendarCombo.DateButton> list = new List<CalendarCombo.DateButton>();
        public void Add(CalendarCombo.DateButton button) { list.Add(button); }
    }

    // A DateTimePicker; Value also takes a date given as an object, Text is the date in the general format.
    public class UltraCalendarCombo : DateTimePicker, ISupportInitialize
    {
        private readonly DateButtonsCollection dateButtons = new DateButtonsCollection();
        public DateButtonsCollection DateButtons { get { return dateButtons; } }
        public int NonAutoSizeHeight { get; set; }
        public new object Value { get { return base.Value; } set { base.Value = Convert.ToDateTime(value); } }

        // The date as text that reads back as the same date (the picker's own long format does not).
        public override string Text
        {
            get { return base.Value.ToString(); }
            set { DateTime d; if (DateTime.TryParse(value, out d)) base.Value = d; }
        }
        public void BeginInit() { }
        public void EndInit() { }
    }
}

namespace Infragistics.Win.UltraWinSchedule.CalendarCombo
{
    public class DateButton
    {
        public string Caption { get; set; }
    }
}
