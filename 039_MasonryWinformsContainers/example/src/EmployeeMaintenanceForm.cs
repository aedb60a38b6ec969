// Example host of the Masonry parts: the employee maintenance form (criteria, results, navigation, entry, audit trail).
using System;
using System.Data;
using System.Drawing;
using System.IO;
using System.Windows.Forms;
using TALNENIX.Interfaces;
using TALNENIX.Utilities;
using TALNENIX.WinForms.Controls;
using TALNENIX.Winforms.Containers;
using TALNENIX.Winforms.Forms;
using Masonry.DataSets;
using Masonry.Server.BusinessObjects;
using Masonry.Winforms.Containers;
using MasonryLocalBusinessObjects;

namespace Masonry.Example
{
	/// <summary>
	/// Implements the data maintenance form interface through bmgr, DrCurrentRow and SetDataPage. A
	/// search fills the results and hands this form and the binding manager to the navigation
	/// toolbar. The entry container shows one employee at a time, and Save writes it back and
	/// refreshes the matching row in the results.
	/// </summary>
	class EmployeeMaintenanceForm : Form, talnenixInterfaces.IDataMaintenanceForm
	{
		/// <summary>
		/// Binding manager of the results grid, replaced by each search; it stays null until the
		/// first search.
		/// </summary>
		private BindingManagerBase _bmgr;
		/// <summary>
		/// Results row whose employee the entry shows; SetDataPage sets it and leaves it null when
		/// the results have no current row.
		/// </summary>
		private DataRow _DrCurrentRow;
		private talnenixTextBox txtSearch = new talnenixTextBox();
		private talnenixCtrCheckedListBox ctrColumns = new talnenixCtrCheckedListBox();
		private talnenixCtrLastUpdateDateRange ctrDates = new talnenixCtrLastUpdateDateRange();
		private MasonryCtrEmployeeResults ctrResults = new MasonryCtrEmployeeResults();
		private MasonryCtrEmployeeEntry ctrEntry = new MasonryCtrEmployeeEntry();
		private talnenixCtrNavToolBar ctrNav = new talnenixCtrNavToolBar();

		public BindingManagerBase bmgr { get { return _bmgr; } set { _bmgr = value; } }
		public DataRow DrCurrentRow { get { return _DrCurrentRow; } set { _DrCurrentRow = value; } }

		public EmployeeMaintenanceForm()
		{
			// A new MasonryUserObject is read for the name; the log-in form set the name on its
			// own instance before this form was built.
			this.Text = "Masonry - Employees - user " + new MasonryUserObject().cUserName;
			this.BackColor = Color.FromArgb(192,192,255);
			this.ClientSize = new Size(1480, 690);
			talnenixLabel lblSearch = new talnenixLabel();
			lblSearch.Text = "Search for:";
			lblSearch.SetBounds(8, 13, 80, 16);
			txtSearch.SetBounds(90, 10, 160, 20);
			ctrColumns.Location = new Point(8, 40);
			// Whatever GetSelectedItems returns for the checked captions becomes the rows of
			// DtSearchColumns.
			foreach (string cColumn in new string[] {"First Name", "Last Name", "Address", "City", "State", "Zip", "E-Mail", "Notes"})
				ctrColumns.AddItem(cColumn);
			ctrDates.Location = new Point(270, 40);
			ctrResults.Location = new Point(8, 215);
			ctrEntry.Location = new Point(760, 215);
			ctrNav.Location = new Point(760, 530);
			this.Controls.AddRange(new Control[] {lblSearch, txtSearch, ctrColumns, ctrDates, ctrResults, ctrEntry, ctrNav});
			AddButton("Search", 270, 90, new EventHandler(btnSearch_Click));
			AddButton("Edit", 760, 600, new EventHandler(btnEdit_Click));
			AddButton("Add", 850, 600, new EventHandler(btnAdd_Click));
			AddButton("Save", 940, 600, new EventHandler(btnSave_Click));
			AddButton("Reset", 1030, 600, new EventHandler(btnReset_Click));
			AddButton("Audit Trail", 1120, 600, new EventHandler(btnAudit_Click));
		}

		private void AddButton(string cText, int nLeft, int nTop, EventHandler oClick)
		{
			talnenixButton btn = new talnenixButton();
			btn.Text = cText;
			// Every button is 84 pixels wide, so the 90-pixel steps in the constructor (760, 850,
			// 940, …) leave a 6-pixel gap between buttons.
			btn.SetBounds(nLeft, nTop, 84, 24);
			btn.Click += oClick;
			this.Controls.Add(btn);
		}

		/// <summary>
		/// The criteria in the layout GetEmployeesByCriteria reads: search text; the columns to
		/// search; UseDates, StartDate, EndDate.
		/// </summary>
		private DataSet GetCriteria()
		{
			// DsCriteria gets one row in DtSearchText, zero or more rows in DtSearchColumns and
			// one row in DtDates. Later lines reach the first two tables by index, so the order of
			// these Add calls must stay as it is.
			DataSet DsCriteria = new DataSet("DsCriteria");
			DsCriteria.Tables.Add("DtSearchText").Columns.Add("SearchText");
			// The search text is trimmed, so a blank box sends an empty string.
			DsCriteria.Tables[0].Rows.Add(new object[] {txtSearch.Text.Trim()});
			DsCriteria.Tables.Add("DtSearchColumns").Columns.Add("ColumnName");
			foreach (string cColumn in ctrColumns.GetSelectedItems())
				DsCriteria.Tables[1].Rows.Add(new object[] {cColumn});
			DataTable DtDates = DsCriteria.Tables.Add("DtDates");
			DtDates.Columns.Add("UseDates", typeof(bool));
			DtDates.Columns.Add("StartDate", typeof(DateTime));
			DtDates.Columns.Add("EndDate", typeof(DateTime));
			DtDates.Rows.Add(new object[] {ctrDates.lUseLastUpdateDateRange, ctrDates.dLastUpdateStartDate, ctrDates.dLastUpdateEndDate});
			return DsCriteria;
		}

		private void btnSearch_Click(object sender, EventArgs e)
		{
			DsMasonryResultSetEmployee DsResults = new DsMasonryResultSetEmployee();
			// The server's XML has no namespace, so its DtEmployee rows load by table name into
			// the typed DataSet.
			DsResults.ReadXml(new StringReader(new EmployeeObject().GetEmployeesByCriteria(GetCriteria(), Program.nDatabaseKey)));
			ctrResults.DsMasonryResultSetEmployee = DsResults;
			bmgr = ctrResults.ShowCriteriaResults();
			// Each search adds this handler to a new binding manager. A manager from an earlier
			// search keeps its handler, which is why bmgr_PositionChanged checks the sender.
			bmgr.PositionChanged += new EventHandler(bmgr_PositionChanged);
			ctrNav.SetDataForm(this);
			ctrNav.SetBindingManager(bmgr);
			// Called directly because a new result set may open at position 0 without raising
			// PositionChanged.
			SetDataPage();
		}

		/// <summary>
		/// A move in the grid (click, find, bookmark) shows that employee too.
		/// </summary>
		private void bmgr_PositionChanged(object sender, EventArgs e)
		{
			// Events from binding managers of earlier searches are ignored here.
			if (sender == bmgr)
				SetDataPage();
		}

		/// <summary>
		/// Shows the employee of the results' current row in the entry container.
		/// </summary>
		public void SetDataPage()
		{
			// With no current row, the method returns and the entry keeps whatever employee it
			// showed before.
			DrCurrentRow = ctrResults.GetCurrentRow();
			if (DrCurrentRow == null)
				return;
			DsMasonryEmployee DsEmployee = new DsMasonryEmployee();
			// The employee is read again by key because the results row holds only some of the
			// employee's columns.
			DsEmployee.ReadXml(new StringReader(new EmployeeObject().GetEmployeeByKey(ctrResults.GetPrimaryKey(), Program.nDatabaseKey)));
			ShowEmployee(DsEmployee);
		}

		private void ShowEmployee(DsMasonryEmployee DsEmployee)
		{
			ctrEntry.DsMasonryEmployee = DsEmployee;
			ctrEntry.ShowData();
		}

		private void btnEdit_Click(object sender, EventArgs e)
		{
			// Edit and Reset do nothing until an employee has been shown or added.
			if (ctrEntry.DsMasonryEmployee != null)
				ctrEntry.EditRecord();
		}

		private void btnAdd_Click(object sender, EventArgs e)
		{
			// New rows in this DataSet take EmployeePK 0, which marks them as rows to add.
			ctrEntry.DsMasonryEmployee = new DsMasonryEmployee();
			ctrEntry.AddRecord();
		}

		private void btnReset_Click(object sender, EventArgs e)
		{
			if (ctrEntry.DsMasonryEmployee != null)
				ctrEntry.ResetRecord();
		}

		/// <summary>
		/// Saves the entry's rows, brings the saved row into the results and shows it.
		/// </summary>
		private void btnSave_Click(object sender, EventArgs e)
		{
			if (ctrEntry.DsMasonryEmployee == null)
				return;
			ctrEntry.SaveData();
			DataTable DtEmployee = ctrEntry.DsMasonryEmployee.DtMasonryEmployee;
			// Commits the bound controls' pending edit into the row; otherwise the last typed
			// value would not reach GetXml.
			ctrEntry.BindingContext[DtEmployee].EndCurrentEdit();
			// Each row is stamped with the signed-in user's ID. Convert.ToInt32 throws if cUserID
			// is not numeric.
			foreach (DataRow dr in DtEmployee.Rows)
				dr["LastUserFK"] = Convert.ToInt32(new MasonryUserObject().cUserID);
			// The saved row comes back as the procedure's result ("Table"); its key reads the employee anew.
			DataSet DsResult = new DataSet();
			// The returned XML loads into an untyped DataSet, and Tables[0] is its first table. An
			// empty result makes Rows[0] throw.
			DsResult.ReadXml(new StringReader(new EmployeeObject().SaveEmployeeData(ctrEntry.DsMasonryEmployee.GetXml(), Program.nDatabaseKey)));
			DsMasonryEmployee DsSaved = new DsMasonryEmployee();
			// A new employee is saved with key 0 and read back under the key the save returned,
			// for example 57.
			DsSaved.ReadXml(new StringReader(new EmployeeObject().GetEmployeeByKey(Convert.ToInt32(DsResult.Tables[0].Rows[0]["EmployeePK"]), Program.nDatabaseKey)));
			// This step runs only after a search has built the results. ToTable projects the saved
			// employee onto the eight columns of DtEmployee, and the results table is then
			// synchronized with that projection.
			if (ctrResults.DsMasonryResultSetEmployee != null)
				new talnenixUtilities().SynchronizeDataTable(DsSaved.DtMasonryEmployee.DefaultView.ToTable("DtEmployee", false
					, "EmployeePK", "FirstName", "LastName", "Address1", "City", "State", "LastUpdate", "EmployeeFlag")
					, ctrResults.DsMasonryResultSetEmployee.DtEmployee);
			ShowEmployee(DsSaved);
		}

		private void btnAudit_Click(object sender, EventArgs e)
		{
			// Uses the key of the entry's first row. For an added row that has not been saved,
			// this key is 0.
			if (ctrEntry.DsMasonryEmployee == null || ctrEntry.DsMasonryEmployee.DtMasonryEmployee.Rows.Count == 0)
				return;
			int nEmployeePK = (int)ctrEntry.DsMasonryEmployee.DtMasonryEmployee.Rows[0]["EmployeePK"];
			DataSet DsAuditTrail = new DataSet();
			// ReadXml matches elements to these predefined columns by exact, case-sensitive name,
			// including the lower-case newvalue, and fills LastUpdate as a DateTime.
			DataTable DtAudit = DsAuditTrail.Tables.Add("Table");
			DtAudit.Columns.Add("ColName");
			DtAudit.Columns.Add("OldValue");
			DtAudit.Columns.Add("newvalue");
			DtAudit.Columns.Add("LastUpdate", typeof(DateTime));
			DsAuditTrail.ReadXml(new StringReader(new AuditLogObject().GetAuditTrail("Employee", nEmployeePK, Program.nDatabaseKey)));
			talnenixFrmAuditTrail frmAudit = new talnenixFrmAuditTrail();
			frmAudit.cTableName = "Employee";
			frmAudit.nPrimaryKey = nEmployeePK;
			frmAudit.DsAuditTrail = DsAuditTrail;
			frmAudit.ShowAuditTrail();
			// The audit window is modal, with this form as its owner.
			frmAudit.ShowDialog(this);
		}
	}
}
