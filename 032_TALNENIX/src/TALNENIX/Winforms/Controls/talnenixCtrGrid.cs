/*
 * Hosts a grid with optional search, filter and bookmark tools above it. On load the inner grid
 * becomes oGrid and is initialized, and ShowGridTools lays out the tools and fills the column
 * checklist from the grid's definition rows. Find, Find Next and Filter first copy the checklist
 * state into each definition row's Search field, then hand the upper-cased search text to the
 * grid. Bookmarks work only after SetupBookMark: values from the chosen column of the current row
 * are kept sorted and unique in aBookMarks, and the combo box mirrors that list index for index.
 */
using System;
using System.Collections;
using System.Drawing;
using System.ComponentModel;
using System.Data;
using System.Windows.Forms;
using System.Drawing.Printing;
using TALNENIX.Interfaces;
using TALNENIX.WinForms.Controls;

namespace TALNENIX.Winforms.Controls
{
	public class talnenixCtrGrid : TALNENIX.WinForms.Controls.talnenixContainer
	{
		/// <summary>
		/// Tracks whether a text filter is active; btnFilter_Click passes the old value to the grid
		/// and then flips it.
		/// </summary>
		private bool lFilterOn=false;
		private System.Windows.Forms.MenuItem MiAddBookMark;
		private System.Windows.Forms.MenuItem MiClearBookMarks;
		private System.Windows.Forms.ContextMenu popUpMenu;
		private talnenixGrid _oGrid;
		private string _cColumnToBookMark;
		private bool _lSearchInColumns;
		private bool _lShowGridTools;
		/// <summary>
		/// Holds sorted bookmark values with no duplicates; it stays null until SetupBookMark runs,
		/// and while it is null adding a bookmark does nothing.
		/// </summary>
		private ArrayList _aBookMarks;
		
	
		public talnenixGrid oGrid { 
			get { return this._oGrid; }
			set { this._oGrid= value; }
		}
		public string cColumnToBookMark { 
			get { return this._cColumnToBookMark; }
			set { this._cColumnToBookMark= value; }
		}
		public bool lSearchInColumns { 
			get { return this._lSearchInColumns; }
			set { this._lSearchInColumns= value; }
		}
		public bool lShowGridTools { 
			get { return this._lShowGridTools; }
			set { this._lShowGridTools= value; }
		}
		public ArrayList aBookMarks { 
			get { return this._aBookMarks; }
			set { this._aBookMarks= value; }
		}
		private TALNENIX.WinForms.Controls.talnenixGrid talnenixGrid1;
		private TALNENIX.WinForms.Controls.talnenixLabel lblSearch;
		private TALNENIX.WinForms.Controls.talnenixTextBox txtSearch;
		private TALNENIX.WinForms.Controls.talnenixLabel lblSearchItems;
		private TALNENIX.WinForms.Controls.talnenixCheckedListBox ccSearchItems;
		private TALNENIX.WinForms.Controls.talnenixButton btnFind;
		private TALNENIX.WinForms.Controls.talnenixButton btnFindNext;
		private TALNENIX.WinForms.Controls.talnenixButton btnFilter;
		private TALNENIX.WinForms.Controls.talnenixLabel lblBookMarks;
		private TALNENIX.WinForms.Controls.talnenixComboBox cboBookMarks;
		private TALNENIX.WinForms.Controls.talnenixButton btnClearList;
		private TALNENIX.WinForms.Controls.talnenixButton btnAddList;
		private System.Windows.Forms.ToolTip toolTip1;
		private TALNENIX.WinForms.Controls.talnenixPanel panelGrid;

		


		/// <summary> 
		/// Required designer variable.
		/// </summary>
		private System.ComponentModel.IContainer components = null;

		public talnenixCtrGrid()
		{
			// This call is required by the Windows.Forms Designer.
			InitializeComponent();
		}

		/// <summary> 
		/// Clean up any resources being used.
		/// </summary>
		protected override void Dispose( bool disposing )
		{
			if( disposing && components != null )
			{
				components.Dispose();
			}
			base.Dispose( disposing );
		}

		#region Windows Form Designer generated code
		/// <summary>
		/// Required method for Designer support - do not modify
		/// the contents of this method with the code editor.
		/// </summary>
		private void InitializeComponent() {
			this.components = new System.ComponentModel.Container();
			this.talnenixGrid1 = new TALNENIX.WinForms.Controls.talnenixGrid();
			this.lblSearch = new TALNENIX.WinForms.Controls.talnenixLabel();
			this.txtSearch = new TALNENIX.WinForms.Controls.talnenixTextBox();
			this.lblSearchItems = new TALNENIX.WinForms.Controls.talnenixLabel();
			this.ccSearchItems = new TALNENIX.WinForms.Controls.talnenixCheckedListBox();
			this.btnFind = new TALNENIX.WinForms.Controls.talnenixButton();
			this.btnFindNext = new TALNENIX.WinForms.Controls.talnenixButton();
			this.btnFilter = new TALNENIX.WinForms.Controls.talnenixButton();
			this.lblBookMarks = new TALNENIX.WinForms.Controls.talnenixLabel();
			this.cboBookMarks = new TALNENIX.WinForms.Controls.talnenixComboBox();
			this.btnClearList = new TALNENIX.WinForms.Controls.talnenixButton();
			this.btnAddList = new TALNENIX.WinForms.Controls.talnenixButton();
			this.toolTip1 = new System.Windows.Forms.ToolTip(this.components);
			this.panelGrid = new TALNENIX.WinForms.Controls.talnenixPanel();
			((System.ComponentModel.ISupportInitialize)(this.talnenixGrid1)).BeginInit();
			this.SuspendLayout();
			// 
			// talnenixGrid1
			// 
			this.talnenixGrid1.aCaptionFunction = null;
			this.talnenixGrid1.aColumnNamesColored = null;
			this.talnenixGrid1.Anchor = ((System.Windows.Forms.AnchorStyles)(((System.Windows.Forms.AnchorStyles.Top | System.Windows.Forms.AnchorStyles.Bottom) 
				| System.Windows.Forms.AnchorStyles.Left) 
				| System.Windows.Forms.AnchorStyles.Right));
			this.talnenixGrid1.aSpecialColors = null;
			this.talnenixGrid1.bMgr = null;
			this.talnenixGrid1.DataMember = "";
			this.talnenixGrid1.DtGridDef = null;
			this.talnenixGrid1.dvGrid = null;
			this.talnenixGrid1.HeaderForeColor = System.Drawing.SystemColors.ControlText;
			this.talnenixGrid1.lHasCaptionFunction = false;
			this.talnenixGrid1.lHighlightRow = false;
			this.talnenixGrid1.Location = new System.Drawing.Point(16, 96);
			this.talnenixGrid1.Name = "talnenixGrid1";
			this.talnenixGrid1.Size = new System.Drawing.Size(708, 352);
			this.talnenixGrid1.TabIndex = 0;
			// 
			// lblSearch
			// 
			this.lblSearch.Font = new System.Drawing.Font("Verdana", 8F);
			this.lblSearch.Location = new System.Drawing.Point(16, 16);
			this.lblSearch.Name = "lblSearch";
			this.lblSearch.Size = new System.Drawing.Size(32, 23);
			this.lblSearch.TabIndex = 1;
			this.lblSearch.Text = "Find";
			// 
			// txtSearch
			// 
			this.txtSearch.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper;
			this.txtSearch.DcSource = null;
			this.txtSearch.DtSource = null;
			this.txtSearch.Font = new System.Drawing.Font("Verdana", 8F);
			this.txtSearch.lDecimal = false;
			this.txtSearch.Location = new System.Drawing.Point(48, 16);
			this.txtSearch.Name = "txtSearch";
			this.txtSearch.PasswordField = false;
			this.txtSearch.Size = new System.Drawing.Size(120, 20);
			this.txtSearch.TabIndex = 2;
			this.txtSearch.Text = "";
			// 
			// lblSearchItems
			// 
			this.lblSearchItems.Font = new System.Drawing.Font("Verdana", 8F);
			this.lblSearchItems.Location = new System.Drawing.Point(16, 40);
			this.lblSearchItems.Name = "lblSearchItems";
			this.lblSearchItems.Size = new System.Drawing.Size(32, 16);
			this.lblSearchItems.TabIndex = 3;
			this.lblSearchItems.Text = "in...";
			// 
			// ccSearchItems
			// 
			this.ccSearchItems.Font = new System.Drawing.Font("Verdana", 8F);
			this.ccSearchItems.Location = new System.Drawing.Point(48, 40);
			this.ccSearchItems.Name = "ccSearchItems";
			this.ccSearchItems.Size = new System.Drawing.Size(120, 49);
			this.ccSearchItems.TabIndex = 4;
			this.ccSearchItems.ThreeDCheckBoxes = true;
			// 
			// btnFind
			// 
			this.btnFind.BackColor = System.Drawing.Color.Transparent;
			this.btnFind.Font = new System.Drawing.Font("Verdana", 8F);
			this.btnFind.Location = new System.Drawing.Point(176, 16);
			this.btnFind.Name = "btnFind";
			this.btnFind.TabIndex = 5;
			this.btnFind.Text = "Find";
			this.btnFind.Click += new System.EventHandler(this.btnFind_Click);
			// 
			// btnFindNext
			// 
			this.btnFindNext.BackColor = System.Drawing.Color.Transparent;
			this.btnFindNext.Font = new System.Drawing.Font("Verdana", 8F);
			this.btnFindNext.Location = new System.Drawing.Point(176, 40);
			this.btnFindNext.Name = "btnFindNext";
			this.btnFindNext.TabIndex = 6;
			this.btnFindNext.Text = "Find Next";
			this.btnFindNext.Click += new System.EventHandler(this.btnFindNext_Click);
			// 
			// btnFilter
			// 
			this.btnFilter.BackColor = System.Drawing.Color.Transparent;
			this.btnFilter.Font = new System.Drawing.Font("Verdana", 8F);
			this.btnFilter.Location = new System.Drawing.Point(176, 64);
			this.btnFilter.Name = "btnFilter";
			this.btnFilter.TabIndex = 7;
			this.btnFilter.Text = "Filter";
			this.btnFilter.Click += new System.EventHandler(this.btnFilter_Click);
			// 
			// lblBookMarks
			// 
			this.lblBookMarks.Anchor = ((System.Windows.Forms.AnchorStyles)((System.Windows.Forms.AnchorStyles.Top | System.Windows.Forms.AnchorStyles.Right)));
			this.lblBookMarks.Font = new System.Drawing.Font("Verdana", 8F);
			this.lblBookMarks.Location = new System.Drawing.Point(628, 16);
			this.lblBookMarks.Name = "lblBookMarks";
			this.lblBookMarks.Size = new System.Drawing.Size(88, 16);
			this.lblBookMarks.TabIndex = 8;
			this.lblBookMarks.Text = "Most Recent...";
			// 
			// cboBookMarks
			// 
			this.cboBookMarks.Anchor = ((System.Windows.Forms.AnchorStyles)((System.Windows.Forms.AnchorStyles.Top | System.Windows.Forms.AnchorStyles.Right)));
			this.cboBookMarks.DcDisplayMember = null;
			this.cboBookMarks.DcSource = null;
			this.cboBookMarks.DcValueMember = null;
			this.cboBookMarks.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList;
			this.cboBookMarks.DtForeignTable = null;
			this.cboBookMarks.DtSource = null;
			this.cboBookMarks.Font = new System.Drawing.Font("Verdana", 8F);
			this.cboBookMarks.Location = new System.Drawing.Point(556, 32);
			this.cboBookMarks.Name = "cboBookMarks";
			this.cboBookMarks.Size = new System.Drawing.Size(160, 21);
			this.cboBookMarks.TabIndex = 9;
			this.cboBookMarks.SelectedIndexChanged += new System.EventHandler(this.cboBookMarks_SelectedIndexChanged);
			// 
			// btnClearList
			// 
			this.btnClearList.Anchor = ((System.Windows.Forms.AnchorStyles)((System.Windows.Forms.AnchorStyles.Top | System.Windows.Forms.AnchorStyles.Right)));
			this.btnClearList.BackColor = System.Drawing.Color.Transparent;
			this.btnClearList.Font = new System.Drawing.Font("Verdana", 8F);
			this.btnClearList.Location = new System.Drawing.Point(668, 64);
			this.btnClearList.Name = "btnClearList";
			this.btnClearList.Size = new System.Drawing.Size(48, 23);
			this.btnClearList.TabIndex = 11;
			this.btnClearList.Text = "Clear";
			this.btnClearList.Click += new System.EventHandler(this.btnClearList_Click);
			// 
			// btnAddList
			// 
			this.btnAddList.Anchor = ((System.Windows.Forms.AnchorStyles)((System.Windows.Forms.AnchorStyles.Top | System.Windows.Forms.AnchorStyles.Right)));
			this.btnAddList.BackColor = System.Drawing.Color.Transparent;
			this.btnAddList.Font = new System.Drawing.Font("Verdana", 8F);
			this.btnAddList.Location = new System.Drawing.Point(612, 64);
			this.btnAddList.Name = "btnAddList";
			this.btnAddList.Size = new System.Drawing.Size(48, 23);
			this.btnAddList.TabIndex = 10;
			this.btnAddList.Text = "Add";
			this.btnAddList.Click += new System.EventHandler(this.btnAddList_Click);
			// 
			// panelGrid
			// 
			this.panelGrid.Anchor = ((System.Windows.Forms.AnchorStyles)((((System.Windows.Forms.AnchorStyles.Top | System.Windows.Forms.AnchorStyles.Bottom) 
				| System.Windows.Forms.AnchorStyles.Left) 
				| System.Windows.Forms.AnchorStyles.Right)));
			this.panelGrid.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle;
			this.panelGrid.Location = new System.Drawing.Point(8, 8);
			this.panelGrid.Name = "panelGrid";
			this.panelGrid.Size = new System.Drawing.Size(724, 448);
			this.panelGrid.TabIndex = 12;
			this.panelGrid.Paint += new System.Windows.Forms.PaintEventHandler(this.panelGrid_Paint);
			// 
			// talnenixCtrGrid
			// 
			this.Controls.Add(this.btnClearList);
			this.Controls.Add(this.btnAddList);
			this.Controls.Add(this.cboBookMarks);
			this.Controls.Add(this.lblBookMarks);
			this.Controls.Add(this.btnFilter);
			this.Controls.Add(this.btnFindNext);
			this.Controls.Add(this.btnFind);
			this.Controls.Add(this.ccSearchItems);
			this.Controls.Add(this.lblSearchItems);
			this.Controls.Add(this.txtSearch);
			this.Controls.Add(this.lblSearch);
			this.Controls.Add(this.talnenixGrid1);
			this.Controls.Add(this.panelGrid);
			this.Name = "talnenixCtrGrid";
			this.Load += new System.EventHandler(this.talnenixCtrGrid_Load);
			((System.ComponentModel.ISupportInitialize)(this.talnenixGrid1)).EndInit();
			this.ResumeLayout(false);

		}
		#endregion

		/// <summary>
		/// Order matters here: oGrid must be set and initialized before ShowGridTools, because that
		/// method resizes oGrid and reads its DtGridDef to build the search column list.
		/// </summary>
		private void talnenixCtrGrid_Load(object sender, System.EventArgs e)
		{
			this.lShowGridTools = true;
			this.oGrid = talnenixGrid1;
			oGrid.lHighlightRow =true;
			oGrid.InitializeGrid();
			this.ShowGridTools();
			this.cColumnToBookMark="";
			toolTip1.SetToolTip(this.btnFind, "Find the first occurance of the text search, based on the specified search fields");
			toolTip1.SetToolTip(this.btnFindNext, "Find the next occurance of the text search, based on the specified search fields");
			toolTip1.SetToolTip(this.btnFilter, "Filter the grid on all rows that match the text search,  based on the specified search fields");
			toolTip1.SetToolTip(this.cboBookMarks, "Go to the row identified by the bookmark value");
			toolTip1.SetToolTip(this.btnAddList, "Add the current row to the recently used list");
			toolTip1.SetToolTip(this.btnClearList, "Clear the recently used list");
		}



		/// <summary>
		/// Starts an empty bookmark list and attaches a context menu to the grid; popup matches
		/// these two item texts literally, so a text changed here must also be changed there.
		/// </summary>
		public void SetupBookMark(string cColumnToBookMark) {
			aBookMarks = new ArrayList();
			this.cColumnToBookMark=  cColumnToBookMark;
	
			popUpMenu = new System.Windows.Forms.ContextMenu();
			popUpMenu.MenuItems.Add("Add To List of Most Recently Used Construction Jobs", new System.EventHandler(this.popup));
			popUpMenu.MenuItems.Add("Clear List of Most Recently Used Construction Jobs", new System.EventHandler(this.popup));
			this.oGrid.ContextMenu = popUpMenu;
			MiAddBookMark = this.oGrid.ContextMenu.MenuItems[0];
			MiClearBookMarks = this.oGrid.ContextMenu.MenuItems[0];
		}

		private void AddRowToBookMark() {
			string cValue;
			DataRow oRow;
			if (aBookMarks == null || this.cColumnToBookMark == null || this.cColumnToBookMark == "")
				return;
			// The bookmark value is the current row's cell in the bookmark column, compared as
			// text.
			oRow = oGrid.GetCurrentRow();
			cValue = oRow[this.cColumnToBookMark].ToString();
		
			// BinarySearch is valid only because the list is re-sorted after each add, and a
			// negative result means the value is new. For example, with A and C stored, adding B
			// gives a negative result, the list becomes A, B, C and the combo is refilled in that
			// order.
			if (aBookMarks.BinarySearch(cValue) < 0) { 
				aBookMarks.Add(cValue);
				aBookMarks.Sort();
				this.cboBookMarks.Items.Clear();
				
				foreach(string cVal in aBookMarks)
					this.cboBookMarks.Items.Add(cVal);
				
			}
		}


		private void popup(object sender, EventArgs e) {
			MenuItem oItem= (MenuItem) sender;
			// Dispatches on the clicked item's text, so any other text falls through with no
			// action.
			switch(oItem.Text) { 
				case "Add To List of Most Recently Used Construction Jobs":
					AddRowToBookMark();
					break;
				case "Clear List of Most Recently Used Construction Jobs":  
					ClearBookMarks();
					break;
			}
			
		}
		private void ClearBookMarks() {
			// Nothing changes on No; on Yes the combo is cleared along with the list so that their
			// indexes keep matching.
			if (MessageBox.Show("Clear the recently used list...are you sure?","",MessageBoxButtons.YesNo) == DialogResult.Yes) { 
				if (aBookMarks != null)
					aBookMarks.Clear();
				this.cboBookMarks.Items.Clear();
			}
		
		}

		public void ShowGridTools()
		{
			// Bookmark controls show only when tools are on and a bookmark column is set; the
			// column checklist also needs lSearchInColumns.
			this.cboBookMarks.Visible= this.lShowGridTools && this.cColumnToBookMark!="";
			this.lblBookMarks.Visible= this.lShowGridTools && this.cColumnToBookMark!="";
			this.lblSearch.Visible = this.lShowGridTools;
			this.txtSearch.Visible = this.lShowGridTools;
			this.btnFind.Visible = this.lShowGridTools;
			this.btnFindNext.Visible = this.lShowGridTools;
			this.btnFilter.Visible = this.lShowGridTools;
			this.lblSearchItems.Visible = this.lShowGridTools && this.lSearchInColumns;
			this.ccSearchItems.Visible = this.lShowGridTools && this.lSearchInColumns;

			// With tools hidden, the grid fills the bordered panel with 5 pixels above and below,
			// so panel top 8 and height 448 give top 13 and height 438. With tools shown, the grid
			// starts at 96 below the tool rows and ends 12 pixels short of the bottom, so a
			// control height of 460 gives height 352.
			if (! this.lShowGridTools) { 
				this.oGrid.Top = this.panelGrid.Top + 5;
				this.oGrid.Height = this.panelGrid.Height - 10;
			}
			else { 
				this.oGrid.Top=96;
				this.oGrid.Height = this.Height - 108;
			}
			// Rebuilds the checklist on every call, so any columns the user unchecked go back to
			// checked.
			this.SetSearchFields();
		}

		private void SetSearchFields()
		{	
			this.ccSearchItems.Items.Clear();
			// Items are added in definition-row order and checked at the same index, so checklist
			// index i always refers to DtGridDef row i.
			for(int i = 0; i <this.talnenixGrid1.DtGridDef.Rows.Count;i++) {
				ccSearchItems.Items.Add(oGrid.DtGridDef.Rows[i]["FldHdr"].ToString());
				ccSearchItems.SetItemChecked(i, true);
			}
		}


		private void btnFind_Click(object sender, System.EventArgs e)
		{
			TextSearch(true);
		}

		private void btnFindNext_Click(object sender, System.EventArgs e)
		{
			TextSearch(false);
		}
		/// <summary>
		/// lStartAtTop is true for Find and false for Find Next, which lets the grid carry on from
		/// its previous match; the text is trimmed and upper-cased before the call.
		/// </summary>
		private void TextSearch(bool lStartAtTop) { 
			SetColumnsToScan();
			this.oGrid.TextSearch(this.txtSearch.Text.Trim().ToUpper(),lStartAtTop);
		}
		/// <summary>
		/// Writes each checkbox state into the Search column of the definition row at the same
		/// index, which relies on the order set by SetSearchFields.
		/// </summary>
		private void SetColumnsToScan() { 
			for(int i = 0; i <this.ccSearchItems.Items.Count;i++)
				this.oGrid.DtGridDef.Rows[i]["Search"] = ccSearchItems.GetItemChecked(i);
		}

		private void ccButton1_Click(object sender, System.EventArgs e)
		{
			this.SetAllColumns(true);
		}

		private void ccButton2_Click(object sender, System.EventArgs e)
		{
			this.SetAllColumns(false);
		}

		private void SetAllColumns(bool lValue) { 
			for(int i = 0; i <this.ccSearchItems.Items.Count;i++)
				this.ccSearchItems.SetItemChecked(i, lValue);
		}

		/// <summary>
		/// The label changes first, the grid then receives the filter state from before this click,
		/// and only after that is lFilterOn flipped. The first click passes false and shows Reset
		/// Filter; the second passes true and shows Filter again.
		/// </summary>
		private void btnFilter_Click(object sender, System.EventArgs e)
		{
			if (! this.lFilterOn )
				this.btnFilter.Text = "Reset Filter";
			else
				this.btnFilter.Text = "Filter";

			SetColumnsToScan();
			this.oGrid.SetTextFilter(this.lFilterOn, this.txtSearch.Text.Trim().ToUpper());
			this.lFilterOn = !this.lFilterOn;
		}

		private void cboBookMarks_SelectedIndexChanged(object sender, System.EventArgs e)
		{
			// SelectedIndex is -1 after the combo is cleared, so the lookup is skipped then.
			// Otherwise the index is valid in aBookMarks, because the combo is filled from that
			// list in the same order.
			if (this.cboBookMarks.SelectedIndex >= 0) {
				string cBookMarkValue= this.aBookMarks[this.cboBookMarks.SelectedIndex].ToString();
				this.RetrieveDataFromBookMark(cBookMarkValue);
			}
		}

		/// <summary>
		/// Scans the grid's data view in display order and stops at the first row whose bookmark
		/// column text equals the value. The old selection is unselected before the position moves,
		/// and a message box reports a miss.
		/// </summary>
		private void RetrieveDataFromBookMark(string cBookMarkValue) {
			bool lFound = false;
			
			DataView dvSource=oGrid.dvGrid;
			
			for(int i=0;i< dvSource.Count;i++) { 
				if (dvSource[i][cColumnToBookMark].ToString() == cBookMarkValue) { 
					if (oGrid.bMgr.Position >= 0)
						oGrid.UnSelect(oGrid.bMgr.Position);
					oGrid.bMgr.Position= i;
					oGrid.Select(i);
					lFound=true;
					break;					}
			}

			if (! lFound)
				MessageBox.Show("BookMark value " + cBookMarkValue + " was not found!");

		}


		private void btnAddList_Click(object sender, System.EventArgs e)
		{
			AddRowToBookMark();
		}

		private void btnClearList_Click(object sender, System.EventArgs e)
		{
			ClearBookMarks();
		}

		private void panelGrid_Paint(object sender, System.Windows.Forms.PaintEventArgs e)
		{
		
		}


	} //class
} 
