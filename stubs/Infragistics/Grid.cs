// Stand-in for the Infragistics grid and combo (Infragistics.Win.UltraWinGrid): the members the Tracker client uses.
// UltraGrid is a DataGridView and UltraCombo a ComboBox over one row model: bound to an array of objects (column keys =
// property names), a DataTable or a DataSet (band 0 = the first table, child bands keyed by relation name). Rows,
// cells, the active row (the current item of a bound list), selection, Like filters, group-by (in the group-by view a
// header click groups by that column), card view (one column per card), print preview and export work; appearances
// and layout styles only keep their values.
using System;
using System.Collections;
using System.Collections.Generic;
using System.ComponentModel;
using System.Data;
using System.Drawing;
using System.IO;
using System.Text;
using System.Text.RegularExpressions;
using System.Windows.Forms;

namespace Infragistics.Win.UltraWinGrid
{
    public enum AllowAddNew { Default, No, Yes }
    public enum CellClickAction { Default, RowSelect, EditAndSelectText }
    public enum RowSizing { Default, Free, AutoFixed, AutoFree }
    public enum ChildRow { First }
    public enum ColumnStyle { Default, CheckBox }
    public enum SortIndicator { None, Ascending, Descending }
    public enum SelectType { Default, Extended }
    public enum RowConnectorStyle { Default, None }
    public enum CardStyle { }
    public enum ViewStyleBand { Vertical, OutlookGroupBy }
    public enum ColumnAutoSizeMode { Default, VisibleRows }
    public enum FilterComparisionOperator { Like }

    public class HeaderUIElement : HeaderUIElementBase { }
    public class RowCellAreaUIElement : UIElement { }
    public class CellUIElement : UIElement
    {
        /// <summary>
        /// This is always null in this stub, unlike the library, where a cell element gives the
        /// cell it shows.
        /// </summary>
        public UltraGridCell Cell { get { return null; } }
    }

    public class InitializeLayoutEventArgs : EventArgs
    {
        private readonly UltraGridLayout layout;
        internal InitializeLayoutEventArgs(UltraGridLayout layout) { this.layout = layout; }
        public UltraGridLayout Layout { get { return layout; } }
    }

    public class InitializeRowEventArgs : EventArgs
    {
        private readonly UltraGridRow row;
        internal InitializeRowEventArgs(UltraGridRow row) { this.row = row; }
        public UltraGridRow Row { get { return row; } }
    }

    public class RowSelectedEventArgs : EventArgs { }

    public delegate void InitializeLayoutEventHandler(object sender, InitializeLayoutEventArgs e);
    public delegate void InitializeRowEventHandler(object sender, InitializeRowEventArgs e);
    public delegate void RowSelectedEventHandler(object sender, RowSelectedEventArgs e);

    public class BandHeader
    {
        public Appearance Appearance { get; set; }
    }

    public class GroupByBox
    {
        public Appearance PromptAppearance { get; set; }
    }

    public class UltraGridCardSettings
    {
        public string CaptionField { get; set; }
        public int LabelWidth { get; set; }
        public CardStyle Style { get; set; }
        public int Width { get; set; }
        public void Reset() { CaptionField = null; LabelWidth = 0; Style = default(CardStyle); Width = 0; }
    }

    public class UltraGridOverride
    {
        private Appearance activeRow, cardCaption, row, rowPreview, selectedCardCaption, selectedCell, selectedRow, cell;

        public Appearance ActiveRowAppearance { get { return activeRow ?? (activeRow = new Appearance()); } set { activeRow = value; } }
        public Appearance CardCaptionAppearance { get { return cardCaption ?? (cardCaption = new Appearance()); } }
        public Appearance RowAppearance { get { return row ?? (row = new Appearance()); } }
        public Appearance RowPreviewAppearance { get { return rowPreview ?? (rowPreview = new Appearance()); } set { rowPreview = value; } }
        public Appearance SelectedCardCaptionAppearance { get { return selectedCardCaption ?? (selectedCardCaption = new Appearance()); } }
        public Appearance SelectedCellAppearance { get { return selectedCell ?? (selectedCell = new Appearance()); } }
        public Appearance SelectedRowAppearance { get { return selectedRow ?? (selectedRow = new Appearance()); } set { selectedRow = value; } }
        public Appearance CellAppearance { set { cell = value; } }
        public AllowAddNew AllowAddNew { get; set; }
        public DefaultableBoolean AllowDelete { get; set; }
        public DefaultableBoolean AllowGroupBy { get; set; }
        public DefaultableBoolean AllowUpdate { get; set; }
        public UIElementBorderStyle BorderStyleCell { get; set; }
        public UIElementBorderStyle BorderStyleRow { get; set; }
        public int CardSpacing { get; set; }
        public CellClickAction CellClickAction { get; set; }
        public DefaultableBoolean CellMultiLine { get; set; }
        public ColumnAutoSizeMode ColumnAutoSizeMode { get; set; }
        public DefaultableBoolean RowSelectors { get; set; }
        public int RowSelectorWidth { get; set; }
        public RowSizing RowSizing { get; set; }
        public int RowSpacingAfter { get; set; }
        public SelectType SelectTypeRow { get; set; }

        public void Reset()
        {
            activeRow = cardCaption = row = rowPreview = selectedCardCaption = selectedCell = selectedRow = cell = null;
        }
    }

    public class ColumnHeader
    {
        private readonly UltraGridColumn column;
        internal ColumnHeader(UltraGridColumn column) { this.column = column; }
        public UltraGridColumn Column { get { return column; } }
        internal string caption;
        public string Caption { set { caption = value; } }
        public bool Fixed { get; set; }
    }

    public class UltraGridColumn
    {
        private readonly string key;
        private readonly ColumnHeader header;
        private Appearance cellAppearance;
        internal int visiblePosition;
        internal PropertyDescriptor property;
        internal string dataColumn;

        public UltraGridColumn(string key, int index)
        {
            this.key = key;
            header = new ColumnHeader(this);
            visiblePosition = index;
        }

        public UltraGridColumn(string key, int index, object valueList, int sortOrder, int visiblePosition, int level)
            : this(key, index)
        {
            this.visiblePosition = visiblePosition;
        }

        public UltraGridColumn(string key, int index, object valueList, int sortOrder, int visiblePosition, int level,
            int originX, SortIndicator sortIndicator, bool isGroupByColumn)
            : this(key, index, valueList, sortOrder, visiblePosition, level)
        {
        }

        public string Key { get { return key; } }
        public ColumnHeader Header { get { return header; } }
        public Appearance CellAppearance { get { return cellAppearance ?? (cellAppearance = new Appearance()); } set { cellAppearance = value; } }
        public bool Hidden { get; set; }
        public int MaxWidth { get; set; }
        public int MinWidth { get; set; }
        /// <summary>
        /// Style, MinWidth, MaxWidth and Header.Fixed are only kept. A CheckBox column still shows
        /// its value as text here, and no column is fixed, unlike the library's grid.
        /// </summary>
        public ColumnStyle Style { get; set; }
        public int Width { get; set; }

        internal string Caption { get { return header.caption ?? key; } }

        internal object GetValue(object item)
        {
            DataRow dr = item as DataRow;
            if (dr != null) return dr[dataColumn];
            return property.GetValue(item);
        }
    }

    public class ColumnsCollection : IEnumerable
    {
        internal readonly List<UltraGridColumn> list = new List<UltraGridColumn>();

        public UltraGridColumn this[string key]
        {
            get
            {
                UltraGridColumn c = Find(key);
                if (c == null) throw new ArgumentException("Key not found: " + key, "key");
                return c;
            }
        }

        internal UltraGridColumn Find(string key)
        {
            foreach (UltraGridColumn c in list)
                if (string.Equals(c.Key, key, StringComparison.OrdinalIgnoreCase)) return c;
            return null;
        }

        public void Add(UltraGridColumn column) { list.Add(column); }
        public void AddRange(object[] columns) { foreach (object c in columns) list.Add((UltraGridColumn)c); }
        public IEnumerator GetEnumerator() { return list.GetEnumerator(); }
    }

    public class UltraGridGroup
    {
        public UltraGridGroup(string key, int id) { Key = key; }
        public string Key { get; set; }
    }

    public class GroupsCollection
    {
        private readonly List<UltraGridGroup> list = new List<UltraGridGroup>();
        public void Add(UltraGridGroup group) { list.Add(group); }
        public void AddRange(UltraGridGroup[] groups) { list.AddRange(groups); }
    }

    public class UltraGridBand
    {
        private string key;
        private readonly BandHeader header = new BandHeader();
        private readonly ColumnsCollection columns = new ColumnsCollection();
        private readonly GroupsCollection groups = new GroupsCollection();
        private readonly UltraGridCardSettings cardSettings = new UltraGridCardSettings();
        private readonly UltraGridOverride bandOverride = new UltraGridOverride();
        private bool colHeadersVisible = true;

        public UltraGridBand(string key, int parentIndex) { this.key = key; }

        public BandHeader Header { get { return header; } }
        public ColumnsCollection Columns { get { return columns; } }
        public GroupsCollection Groups { get { return groups; } }
        public UltraGridCardSettings CardSettings { get { return cardSettings; } }
        public UltraGridOverride Override { get { return bandOverride; } }
        public string Key { get { return key; } }
        /// <summary>
        /// AutoPreview, ScrollTipField, LevelCount and GroupHeadersVisible are only kept; no
        /// preview line or scroll tip is shown, unlike the library's grid.
        /// </summary>
        public bool AutoPreviewEnabled { get; set; }
        public string AutoPreviewField { get; set; }
        public int AutoPreviewIndentation { get; set; }
        public bool CardView { get; set; }
        public bool ColHeadersVisible { get { return colHeadersVisible; } set { colHeadersVisible = value; } }
        public bool GroupHeadersVisible { get; set; }
        public int LevelCount { get; set; }
        public string ScrollTipField { get; set; }

        public void Reset() { AutoPreviewEnabled = false; AutoPreviewField = null; ScrollTipField = null; bandOverride.Reset(); }
        public void ResetCardSettings() { cardSettings.Reset(); }
        public void ResetCardView() { CardView = false; }

        internal void SetKey(string newKey) { key = newKey; }

        internal List<UltraGridColumn> VisibleColumns()
        {
            List<UltraGridColumn> v = new List<UltraGridColumn>();
            foreach (UltraGridColumn c in columns.list)
                if (!c.Hidden && (c.property != null || c.dataColumn != null)) v.Add(c);
            return v;
        }
    }

    public class BandsCollection
    {
        internal readonly List<UltraGridBand> list = new List<UltraGridBand>();
        private readonly BandsSerializer serializer;
        internal BandsCollection(BandsSerializer serializer) { this.serializer = serializer; }

        public UltraGridBand this[int index]
        {
            get { return index < list.Count ? list[index] : serializer.list[index]; }
        }
    }

    public class BandsSerializer
    {
        internal readonly List<UltraGridBand> list = new List<UltraGridBand>();
        public void Add(UltraGridBand band) { list.Add(band); }
    }

    public class UltraGridCell
    {
        private readonly UltraGridRow row;
        private readonly UltraGridColumn column;
        private Appearance appearance;

        internal UltraGridCell(UltraGridRow row, UltraGridColumn column)
        {
            this.row = row;
            this.column = column;
        }

        public Appearance Appearance { get { return appearance ?? (appearance = new Appearance()); } }
        public UltraGridColumn Column { get { return column; } }
        public object Value { get { return column.GetValue(row.listObject); } }

        public string Text
        {
            get
            {
                object v = Value;
                return v == null || v is DBNull ? "" : Convert.ToString(v);
            }
        }
    }

    public class CellsCollection
    {
        private readonly UltraGridRow row;
        private readonly Dictionary<UltraGridColumn, UltraGridCell> cells = new Dictionary<UltraGridColumn, UltraGridCell>();
        internal CellsCollection(UltraGridRow row) { this.row = row; }

        public UltraGridCell this[string key]
        {
            get
            {
                UltraGridColumn column = row.Band.Columns[key];
                UltraGridCell cell;
                if (!cells.TryGetValue(column, out cell)) cells[column] = cell = new UltraGridCell(row, column);
                return cell;
            }
        }
    }

    public class UltraGridRow
    {
        private readonly UltraGridBand band;
        private readonly CellsCollection cells;
        internal readonly object listObject;
        internal readonly int level;
        internal readonly List<UltraGridRow> children = new List<UltraGridRow>();
        internal bool selected;

        internal UltraGridRow(UltraGridBand band, object listObject, int level)
        {
            this.band = band;
            this.listObject = listObject;
            this.level = level;
            cells = new CellsCollection(this);
        }

        public CellsCollection Cells { get { return cells; } }
        public UltraGridBand Band { get { return band; } }
        /// <summary>
        /// Selected only marks the row, and the highlight shows at the next refill (a new data
        /// source, filter or view change), where the library selects the row at once.
        /// </summary>
        public bool Selected { set { selected = value; } }
    }

    public class FilterConditionsCollection
    {
        internal readonly List<Regex> patterns = new List<Regex>();
        private readonly RowsCollection rows;
        internal FilterConditionsCollection(RowsCollection rows) { this.rows = rows; }

        // Like: * any run, ? one character, # one digit, [..] a set; case is ignored.
        public void Add(FilterComparisionOperator op, object value)
        {
            string p = Convert.ToString(value);
            StringBuilder rx = new StringBuilder("^");
            for (int i = 0; i < p.Length; i++)
            {
                char ch = p[i];
                if (ch == '*') rx.Append(".*");
                else if (ch == '?') rx.Append('.');
                else if (ch == '#') rx.Append("[0-9]");
                else if (ch == '[')
                {
                    int end = p.IndexOf(']', i + 1);
                    if (end < 0) { rx.Append("\\["); continue; }
                    string set = p.Substring(i + 1, end - i - 1);
                    if (set.StartsWith("!")) set = "^" + set.Substring(1);
                    rx.Append('[').Append(set.Replace("\\", "\\\\")).Append(']');
                    i = end;
                }
                else rx.Append(Regex.Escape(ch.ToString()));
            }
            rx.Append('$');
            patterns.Add(new Regex(rx.ToString(), RegexOptions.IgnoreCase | RegexOptions.Singleline));
            rows.FiltersChanged();
        }
    }

    public class ColumnFilter
    {
        private readonly FilterConditionsCollection conditions;
        internal ColumnFilter(RowsCollection rows) { conditions = new FilterConditionsCollection(rows); }
        public FilterConditionsCollection FilterConditions { get { return conditions; } }
    }

    public class ColumnFiltersCollection
    {
        internal readonly Dictionary<string, ColumnFilter> filters = new Dictionary<string, ColumnFilter>(StringComparer.OrdinalIgnoreCase);
        private readonly RowsCollection rows;
        internal ColumnFiltersCollection(RowsCollection rows) { this.rows = rows; }

        public ColumnFilter this[string key]
        {
            get
            {
                ColumnFilter f;
                if (!filters.TryGetValue(key, out f)) filters[key] = f = new ColumnFilter(rows);
                return f;
            }
        }

        public void ClearAllFilters()
        {
            filters.Clear();
            rows.FiltersChanged();
        }
    }

    public class RowsCollection : IEnumerable
    {
        internal readonly List<UltraGridRow> list = new List<UltraGridRow>();
        private readonly ColumnFiltersCollection columnFilters;
        internal event EventHandler Changed;

        internal RowsCollection() { columnFilters = new ColumnFiltersCollection(this); }

        public ColumnFiltersCollection ColumnFilters { get { return columnFilters; } }
        public UltraGridRow this[int index] { get { return list[index]; } }
        public int Count { get { return list.Count; } }
        public IEnumerator GetEnumerator() { return list.GetEnumerator(); }

        internal void FiltersChanged() { if (Changed != null) Changed(this, EventArgs.Empty); }

        // A row passes when, for every filtered column, its text matches one of that column's conditions.
        internal bool PassesFilters(UltraGridRow row)
        {
            foreach (KeyValuePair<string, ColumnFilter> f in columnFilters.filters)
            {
                List<Regex> patterns = f.Value.FilterConditions.patterns;
                if (patterns.Count == 0) continue;
                UltraGridColumn col = row.Band.Columns.Find(f.Key);
                if (col == null) continue;
                string text = row.Cells[col.Key].Text;
                bool any = false;
                foreach (Regex r in patterns) if (r.IsMatch(text)) { any = true; break; }
                if (!any) return false;
            }
            return true;
        }
    }

    public class UltraGridLayout
    {
        private readonly BandsSerializer bandsSerializer = new BandsSerializer();
        private readonly BandsCollection bands;
        private readonly GroupByBox groupByBox = new GroupByBox();
        private readonly UltraGridOverride layoutOverride = new UltraGridOverride();
        private ViewStyleBand viewStyleBand;
        internal event EventHandler ViewChanged;

        internal UltraGridLayout() { bands = new BandsCollection(bandsSerializer); }

        public BandsCollection Bands { get { return bands; } }
        public BandsSerializer BandsSerializer { get { return bandsSerializer; } }
        public GroupByBox GroupByBox { get { return groupByBox; } }
        public UltraGridOverride Override { get { return layoutOverride; } }

        public ViewStyleBand ViewStyleBand
        {
            get { return viewStyleBand; }
            set { viewStyleBand = value; if (ViewChanged != null) ViewChanged(this, EventArgs.Empty); }
        }

        public Appearance Appearance { get; set; }
        public bool AutoFitColumns { get; set; }
        public UIElementBorderStyle BorderStyle { get; set; }
        public Color RowConnectorColor { get; set; }
        public RowConnectorStyle RowConnectorStyle { get; set; }

        // Builds the bands and rows for a data source; designer bands (by position) keep their column settings.
        internal List<UltraGridRow> Bind(object dataSource)
        {
            List<UltraGridBand> old = new List<UltraGridBand>(bands.list);
            bands.list.Clear();
            List<UltraGridRow> rows = new List<UltraGridRow>();
            if (dataSource == null) return rows;

            DataTable table = dataSource as DataTable;
            if (dataSource is DataSet && ((DataSet)dataSource).Tables.Count > 0) table = ((DataSet)dataSource).Tables[0];
            if (dataSource is DataView) table = ((DataView)dataSource).Table;
            if (table != null)
            {
                UltraGridBand band = TableBand(table.TableName, table, old);
                foreach (DataRow dr in table.Rows)
                    if (dr.RowState != DataRowState.Deleted) rows.Add(TableRow(band, dr, 0, old));
                return rows;
            }

            IEnumerable items = dataSource as IEnumerable;
            if (items == null) return rows;
            PropertyDescriptorCollection props = ListBindingHelper.GetListItemProperties(dataSource);
            UltraGridBand root = NewBand(dataSource.GetType().Name, old);
            foreach (PropertyDescriptor pd in props)
                AddColumn(root, pd.Name).property = pd;
            FinishColumns(root);
            foreach (object item in items) rows.Add(new UltraGridRow(root, item, 0));
            return rows;
        }

        private UltraGridBand NewBand(string key, List<UltraGridBand> old)
        {
            int index = bands.list.Count;
            UltraGridBand band = index < old.Count ? old[index]
                : index < bandsSerializer.list.Count ? bandsSerializer.list[index]
                : new UltraGridBand(key, index - 1);
            band.SetKey(key);
            foreach (UltraGridColumn c in band.Columns.list) { c.property = null; c.dataColumn = null; }
            bands.list.Add(band);
            return band;
        }

        private static UltraGridColumn AddColumn(UltraGridBand band, string key)
        {
            UltraGridColumn c = band.Columns.Find(key);
            if (c == null)
            {
                c = new UltraGridColumn(key, band.Columns.list.Count);
                c.visiblePosition = int.MaxValue;
                band.Columns.Add(c);
            }
            return c;
        }

        // Columns of the data keep the designer's order; the others follow in data order.
        private static void FinishColumns(UltraGridBand band)
        {
            List<UltraGridColumn> list = band.Columns.list;
            List<UltraGridColumn> sorted = new List<UltraGridColumn>(list);
            sorted.Sort(delegate(UltraGridColumn a, UltraGridColumn b)
            {
                int c = a.visiblePosition.CompareTo(b.visiblePosition);
                return c != 0 ? c : list.IndexOf(a).CompareTo(list.IndexOf(b));
            });
            list.Clear();
            list.AddRange(sorted);
        }

        // The table's band, then (depth first) one band per relation below it.
        private UltraGridBand TableBand(string key, DataTable table, List<UltraGridBand> old)
        {
            UltraGridBand band = NewBand(key, old);
            foreach (DataColumn dc in table.Columns) AddColumn(band, dc.ColumnName).dataColumn = dc.ColumnName;
            FinishColumns(band);
            foreach (DataRelation rel in table.ChildRelations)
                if (bands.list.Find(delegate(UltraGridBand b) { return b.Key == rel.RelationName; }) == null)
                    TableBand(rel.RelationName, rel.ChildTable, old);
            return band;
        }

        private UltraGridRow TableRow(UltraGridBand band, DataRow dr, int level, List<UltraGridBand> old)
        {
            UltraGridRow row = new UltraGridRow(band, dr, level);
            foreach (DataRelation rel in dr.Table.ChildRelations)
            {
                UltraGridBand child = bands.list.Find(delegate(UltraGridBand b) { return b.Key == rel.RelationName; });
                foreach (DataRow cr in dr.GetChildRows(rel)) row.children.Add(TableRow(child, cr, level + 1, old));
            }
            return row;
        }
    }

    // The grid: a read-only DataGridView showing the rows of all bands, each child row under its parent.
    public class UltraGrid : DataGridView
    {
        private readonly UltraGridLayout layout = new UltraGridLayout();
        private readonly RowsCollection rows = new RowsCollection();
        private object dataSource;
        private UltraGridRow activeRow;
        private bool filling;
        private UltraGridColumn groupColumn;

        public event EventHandler AfterRowActivate;
        public event InitializeLayoutEventHandler InitializeLayout;
        public event InitializeRowEventHandler InitializeRow;
        /// <summary>
        /// MouseEnterElement and MouseLeaveElement are never raised here, and DrawFilter below is
        /// never called. The library's grid raises them as the pointer moves over its elements and
        /// calls the filter while drawing.
        /// </summary>
        public event UIElementEventHandler MouseEnterElement;
        public event UIElementEventHandler MouseLeaveElement;

        public UltraGrid()
        {
            // The grid is always read-only, with no adding or deleting of rows, whatever
            // AllowUpdate, AllowAddNew and AllowDelete say; the library's grid lets users edit by
            // default.
            ReadOnly = true;
            AllowUserToAddRows = false;
            AllowUserToDeleteRows = false;
            AllowUserToResizeRows = false;
            RowHeadersVisible = false;
            SelectionMode = DataGridViewSelectionMode.FullRowSelect;
            BackgroundColor = Color.White;
            rows.Changed += delegate { Fill(); };
            layout.ViewChanged += delegate { if (layout.ViewStyleBand != ViewStyleBand.OutlookGroupBy) groupColumn = null; Fill(); };
        }

        public new RowsCollection Rows { get { return rows; } }
        public UltraGridLayout DisplayLayout { get { return layout; } }
        public IUIElementDrawFilter DrawFilter { get; set; }
        public object ImageList { get; set; }
        public bool SupportThemes { get; set; }

        public new object DataSource
        {
            get { return dataSource; }
            set
            {
                // Rows are built once here from the source as it is now, so later changes to a
                // bound list or table are not shown until DataSource is set again. The library's
                // grid follows the source's change notifications instead. InitializeRow fires once
                // per row per bind, child rows included, and not again when values change.
                dataSource = value;
                activeRow = null;
                rows.list.Clear();
                rows.list.AddRange(layout.Bind(value));
                if (layout.Bands.list.Count > 0 && InitializeLayout != null) InitializeLayout(this, new InitializeLayoutEventArgs(layout));
                foreach (UltraGridRow r in AllRows(rows.list))
                    if (InitializeRow != null) InitializeRow(this, new InitializeRowEventArgs(r));
                Fill();
            }
        }

        public UltraGridRow ActiveRow
        {
            get { return activeRow; }
            set
            {
                if (activeRow == value) return;
                activeRow = value;
                filling = true;
                try
                {
                    DataGridViewCell cell = CellOf(value);
                    if (cell != null) CurrentCell = cell;
                }
                catch (InvalidOperationException) { }
                finally { filling = false; }
                Activated();
            }
        }

        public UltraGridRow GetRow(ChildRow child)
        {
            foreach (UltraGridRow r in rows.list) if (rows.PassesFilters(r)) return r;
            return null;
        }

        // The grid's own preview window: letter pages at 100 dpi drawn as images, so that no printer is needed.
        public void PrintPreview()
        {
            using (Form dlg = new Form())
            {
                dlg.Text = "Print Preview";
                dlg.Size = new Size(900, 700);
                dlg.StartPosition = FormStartPosition.CenterParent;
                FlowLayoutPanel pages = new FlowLayoutPanel();
                pages.Dock = DockStyle.Fill;
                pages.AutoScroll = true;
                pages.BackColor = Color.Gray;
                dlg.Controls.Add(pages);
                Button close = new Button();
                close.Text = "Close";
                close.Dock = DockStyle.Top;
                close.DialogResult = DialogResult.Cancel;
                dlg.Controls.Add(close);
                dlg.CancelButton = close;
                List<string[]> lines = VisibleLines();
                int next = 0;
                do
                {
                    Bitmap page = new Bitmap(850, 1100);
                    using (Graphics g = Graphics.FromImage(page))
                    {
                        g.Clear(Color.White);
                        float y = 100, lineHeight = Font.GetHeight(g) + 2;
                        if (next == 0)
                        {
                            g.DrawString(string.Join("   ", HeaderCells()), new Font(Font, FontStyle.Bold), Brushes.Black, 100, y);
                            y += lineHeight;
                        }
                        for (; next < lines.Count && y + lineHeight < 1000; next++, y += lineHeight)
                            g.DrawString(string.Join("   ", lines[next]), Font, Brushes.Black, 100, y);
                    }
                    PictureBox box = new PictureBox();
                    box.Image = page;
                    box.Size = page.Size;
                    pages.Controls.Add(box);
                } while (next < lines.Count);
                dlg.ShowDialog(FindForm());
            }
        }

        internal string[] HeaderCells()
        {
            List<string> h = new List<string>();
            if (layout.Bands.list.Count > 0)
                foreach (UltraGridColumn c in layout.Bands.list[0].VisibleColumns()) h.Add(c.Caption);
            return h.ToArray();
        }

        // The text of each shown row of band 0 (filters applied), one entry per visible column.
        internal List<string[]> VisibleLines()
        {
            List<string[]> lines = new List<string[]>();
            foreach (UltraGridRow r in rows.list)
            {
                if (!rows.PassesFilters(r)) continue;
                List<string> cells = new List<string>();
                foreach (UltraGridColumn c in r.Band.VisibleColumns()) cells.Add(r.Cells[c.Key].Text);
                lines.Add(cells.ToArray());
            }
            return lines;
        }

        private static IEnumerable<UltraGridRow> AllRows(List<UltraGridRow> list)
        {
            foreach (UltraGridRow r in list)
            {
                yield return r;
                foreach (UltraGridRow c in AllRows(r.children)) yield return c;
            }
        }

        private static DataGridViewCell FirstVisibleCell(DataGridViewRow vr)
        {
            foreach (DataGridViewCell c in vr.Cells) if (c.Visible) return c;
            return null;
        }

        private bool CardView { get { return layout.Bands.list.Count > 0 && layout.Bands.list[0].CardView; } }

        // The cell that stands for a row: the first cell of its line, or in card view the top of its card.
        private DataGridViewCell CellOf(UltraGridRow r)
        {
            if (r == null) return null;
            if (CardView)
            {
                foreach (DataGridViewColumn c in Columns)
                    if (c.Tag == r && base.Rows.Count > 0) return base.Rows[0].Cells[c.Index];
                return null;
            }
            foreach (DataGridViewRow vr in base.Rows)
                if (vr.Tag == r && vr.Cells.Count > 0) return FirstVisibleCell(vr);
            return null;
        }

        // Like a bound grid, the active row of a bound list is also the current item of its CurrencyManager.
        private void Activated()
        {
            // (The first use of BindingContext may rebind the view, which must not move the active row.)
            filling = true;
            try
            {
                if (dataSource is IList && activeRow != null && activeRow.level == 0 && BindingContext != null)
                    BindingContext[dataSource].Position = rows.list.IndexOf(activeRow);
            }
            finally { filling = false; }
            if (AfterRowActivate != null) AfterRowActivate(this, EventArgs.Empty);
        }

        // Card view: one card (a column headed by the caption field) per shown row, one line per visible field.
        private void FillCards(UltraGridBand band)
        {
            SelectionMode = DataGridViewSelectionMode.FullColumnSelect;
            RowHeadersVisible = true;
            RowHeadersWidth = Math.Max(band.CardSettings.LabelWidth, 60);
            string caption = band.CardSettings.CaptionField;
            List<UltraGridRow> shown = rows.list.FindAll(rows.PassesFilters);
            foreach (UltraGridRow r in shown)
            {
                DataGridViewTextBoxColumn col = new DataGridViewTextBoxColumn();
                col.HeaderText = caption != null && band.Columns.Find(caption) != null ? r.Cells[caption].Text : "";
                col.SortMode = DataGridViewColumnSortMode.NotSortable;
                if (band.CardSettings.Width > 0) col.Width = band.CardSettings.Width;
                col.Tag = r;
                Columns.Add(col);
            }
            if (shown.Count == 0) return;
            foreach (UltraGridColumn f in band.VisibleColumns())
            {
                int i = base.Rows.Add();
                base.Rows[i].HeaderCell.Value = f.Caption;
                for (int j = 0; j < shown.Count; j++) base.Rows[i].Cells[j].Value = shown[j].Cells[f.Key].Text;
            }
            DataGridViewCell cell = CellOf(activeRow);
            if (cell != null) CurrentCell = cell;
        }

        private void Fill()
        {
            filling = true;
            try
            {
                base.Rows.Clear();
                Columns.Clear();
                if (layout.Bands.list.Count == 0) return;
                UltraGridBand root = layout.Bands.list[0];
                if (root.CardView) { FillCards(root); return; }
                RowHeadersVisible = false;
                SelectionMode = DataGridViewSelectionMode.FullRowSelect;
                int width = 0;
                foreach (UltraGridBand b in layout.Bands.list) width = Math.Max(width, b.VisibleColumns().Count);
                List<UltraGridColumn> rootColumns = root.VisibleColumns();
                for (int i = 0; i < width; i++)
                {
                    DataGridViewTextBoxColumn col = new DataGridViewTextBoxColumn();
                    col.HeaderText = i < rootColumns.Count ? rootColumns[i].Caption : "";
                    col.SortMode = DataGridViewColumnSortMode.NotSortable;
                    if (i < rootColumns.Count && rootColumns[i].Width > 0) col.Width = Math.Max(rootColumns[i].Width, 20);
                    Columns.Add(col);
                }
                ColumnHeadersVisible = root.ColHeadersVisible;
                if (width == 0) return;

                List<UltraGridRow> shown = rows.list.FindAll(rows.PassesFilters);
                if (groupColumn != null && root.Columns.Find(groupColumn.Key) == groupColumn)
                {
                    shown.Sort(delegate(UltraGridRow a, UltraGridRow b)
                    {
                        return string.Compare(a.Cells[groupColumn.Key].Text, b.Cells[groupColumn.Key].Text, StringComparison.CurrentCulture);
                    });
                    string current = null;
                    foreach (UltraGridRow r in shown)
                    {
                        string text = r.Cells[groupColumn.Key].Text;
                        if (current == null || text != current)
                        {
                            current = text;
                            int count = shown.FindAll(delegate(UltraGridRow x) { return x.Cells[groupColumn.Key].Text == text; }).Count;
                            int i = base.Rows.Add();
                            base.Rows[i].Cells[0].Value = groupColumn.Caption + ": " + text + " (" + count + ")";
                            base.Rows[i].DefaultCellStyle.Font = new Font(Font, FontStyle.Bold);
                        }
                        AddRow(r);
                    }
                }
                else
                {
                    if (layout.ViewStyleBand == ViewStyleBand.OutlookGroupBy) TopLeftHeaderCell.Value = "Group by: click a column header";
                    foreach (UltraGridRow r in shown) AddRow(r);
                }
                foreach (DataGridViewRow vr in base.Rows)
                {
                    UltraGridRow r = vr.Tag as UltraGridRow;
                    vr.Selected = r != null && (r == activeRow || r.selected);
                    if (r != null && r == activeRow && vr.Cells.Count > 0) CurrentCell = FirstVisibleCell(vr);
                }
            }
            finally { filling = false; }
        }

        private void AddRow(UltraGridRow r)
        {
            List<UltraGridColumn> cols = r.Band.VisibleColumns();
            object[] values = new object[Columns.Count];
            for (int i = 0; i < cols.Count && i < values.Length; i++) values[i] = r.Cells[cols[i].Key].Text;
            int index = base.Rows.Add(values);
            base.Rows[index].Tag = r;
            if (r.level > 0) base.Rows[index].Cells[0].Style.Padding = new Padding(16 * r.level, 0, 0, 0);
            foreach (UltraGridRow c in r.children) AddRow(c);
        }

        protected override void OnCurrentCellChanged(EventArgs e)
        {
            base.OnCurrentCellChanged(e);
            if (filling || CurrentCell == null) return;
            UltraGridRow r = (CardView ? Columns[CurrentCell.ColumnIndex].Tag : CurrentRow.Tag) as UltraGridRow;
            if (r != null && r != activeRow)
            {
                activeRow = r;
                Activated();
            }
        }

        protected override void OnColumnHeaderMouseClick(DataGridViewCellMouseEventArgs e)
        {
            base.OnColumnHeaderMouseClick(e);
            if (layout.ViewStyleBand != ViewStyleBand.OutlookGroupBy || layout.Bands.list.Count == 0) return;
            List<UltraGridColumn> cols = layout.Bands.list[0].VisibleColumns();
            if (e.ColumnIndex < 0 || e.ColumnIndex >= cols.Count) return;
            groupColumn = groupColumn == cols[e.ColumnIndex] ? null : cols[e.ColumnIndex];
            Fill();
        }

        protected override void OnCellDoubleClick(DataGridViewCellEventArgs e)
        {
            base.OnCellDoubleClick(e);
            if (e.RowIndex >= 0) OnDoubleClick(EventArgs.Empty);
        }
    }

    // The combo: a ComboBox over the same row model; Value is the ValueMember of the chosen row, or, with no row chosen,
    // the value last set (so a bound value that no row holds reads back as it was, and its binding still validates).
    public class UltraCombo : ComboBox, ISupportInitialize
    {
        private readonly UltraGridLayout layout = new UltraGridLayout();
        private readonly List<UltraGridRow> rows = new List<UltraGridRow>();
        private object pendingValue;
        private bool binding;

        public event InitializeLayoutEventHandler InitializeLayout;
        public event InitializeRowEventHandler InitializeRow;
        public event RowSelectedEventHandler RowSelected;
        public event EventHandler ValueChanged;

        /// <summary>
        /// The combo is a drop-down list showing one text per row (its DisplayMember), not the
        /// multi-column drop-down grid of the library's combo.
        /// </summary>
        public UltraCombo()
        {
            DropDownStyle = ComboBoxStyle.DropDownList;
        }

        public UltraGridLayout DisplayLayout { get { return layout; } }
        public object ImageList { get; set; }

        public UltraGridRow ActiveRow
        {
            get { return SelectedIndex >= 0 && SelectedIndex < rows.Count ? rows[SelectedIndex] : null; }
        }

        public new object DataSource
        {
            get { return base.DataSource; }
            set
            {
                binding = true;
                try
                {
                    rows.Clear();
                    rows.AddRange(layout.Bind(value));
                    base.DataSource = value;
                    if (layout.Bands.list.Count > 0 && InitializeLayout != null) InitializeLayout(this, new InitializeLayoutEventArgs(layout));
                    foreach (UltraGridRow r in rows)
                        if (InitializeRow != null) InitializeRow(this, new InitializeRowEventArgs(r));
                    SelectValue(pendingValue);
                }
                finally { binding = false; }
                OnValueChanged();
            }
        }

        public object Value
        {
            get
            {
                if (base.DataSource == null || string.IsNullOrEmpty(ValueMember)) return pendingValue;
                return SelectedIndex >= 0 ? SelectedValue : pendingValue;
            }
            set
            {
                pendingValue = value;
                if (base.DataSource != null) SelectValue(value);
            }
        }

        public UltraGridRow GetRow(ChildRow child) { return rows.Count > 0 ? rows[0] : null; }

        public void BeginInit() { }
        public void EndInit() { }

        private void SelectValue(object value)
        {
            int found = -1;
            if (value != null && !string.IsNullOrEmpty(ValueMember))
            {
                for (int i = 0; i < Items.Count && found < 0; i++)
                {
                    object v = FilterItemOnProperty(Items[i], ValueMember);
                    if (object.Equals(v, value) || (v != null && Convert.ToString(v) == Convert.ToString(value))) found = i;
                }
            }
            SelectedIndex = found;
        }

        protected override void OnSelectedIndexChanged(EventArgs e)
        {
            base.OnSelectedIndexChanged(e);
            if (binding) return;
            pendingValue = Value;
            if (RowSelected != null) RowSelected(this, new RowSelectedEventArgs());
            OnValueChanged();
        }

        private void OnValueChanged() { if (ValueChanged != null) ValueChanged(this, EventArgs.Empty); }
    }
}

namespace Infragistics.Win.UltraWinGrid.ExcelExport
{
    // Writes the grid's shown rows of band 0 as a tab-separated sheet (header line first) that Excel opens.
    public class UltraGridExcelExporter : Component
    {
        public object Export(UltraGrid grid, string fileName)
        {
            using (StreamWriter w = new StreamWriter(fileName, false, Encoding.UTF8))
            {
                w.WriteLine(string.Join("\t", grid.HeaderCells()));
                foreach (string[] line in grid.VisibleLines()) w.WriteLine(string.Join("\t", line));
            }
            // This returns null, where the library's exporter returns the workbook it built, so
            // callers that use the result get nothing.
            return null;
        }
    }
}
