/*
 * Drives the employee grid, bookmark, navigation toolbar, entry and text-box controls on a real,
 * shown form, mostly through their buttons. Each test gets a fresh HostForm, which implements the
 * data-maintenance interface so the containers can share its binding manager and call SetDataPage.
 * ShowResults loads a three-employee result set and stores the binding manager it returns on the
 * form, which later steps read and move. The form is disposed after every test.
 */
using System;
using System.Data;
using System.Windows.Forms;
using Masonry.DataSets;
using Masonry.Winforms.Containers;
using Microsoft.VisualStudio.TestTools.UnitTesting;
using TALNENIX.Interfaces;
using TALNENIX.Utilities;
using TALNENIX.Winforms.Forms;

namespace Masonry.Tests
{
	/// <summary>The grid tools, navigation and entry jobs as a host form joins the containers.</summary>
	[TestClass]
	public class ContainerTests
	{
		class HostForm : Form, talnenixInterfaces.IDataMaintenanceForm
		{
			public BindingManagerBase bmgr { get; set; }
			public DataRow DrCurrentRow { get; set; }
			public int nPages;
			/// <summary>
			/// The count lets a test check how many page refreshes the navigation triggered.
			/// </summary>
			public void SetDataPage() { nPages++; }
		}

		HostForm frm;

		/// <summary>
		/// Showing the form matters because PerformClick raises Click only when the button can be
		/// selected, which needs it to be visible.
		/// </summary>
		[TestInitialize]
		public void ShowForm() { frm = new HostForm(); frm.Show(); }

		[TestCleanup]
		public void CloseForm() { frm.Dispose(); }

		/// <summary>
		/// The search covers nested controls and takes the first match. A missing name throws on
		/// the [0] index.
		/// </summary>
		static Control Find(Control parent, string cName) { return parent.Controls.Find(cName, true)[0]; }

		MasonryCtrEmployeeResults ShowResults()
		{
			DsMasonryResultSetEmployee ds = new DsMasonryResultSetEmployee();
			// SPRINGFIELD appears in rows 1 and 2, and MORTAR appears only in row 3's address. The
			// find and filter assertions depend on this.
			ds.DtEmployee.Rows.Add(1, "JOHN", "MASON", "12 QUARRY ROAD", "SPRINGFIELD", "IL", DateTime.Today, true);
			ds.DtEmployee.Rows.Add(2, "MARY", "STONE", "7 GRANITE AVE", "SPRINGFIELD", "IL", DateTime.Today, true);
			ds.DtEmployee.Rows.Add(3, "PETER", "BRICKMAN", "400 MORTAR ST", "PEORIA", "IL", DateTime.Today, false);
			MasonryCtrEmployeeResults results = new MasonryCtrEmployeeResults();
			frm.Controls.Add(results);
			// The data set is assigned before ShowCriteriaResults, whose returned binding manager
			// becomes the form's bmgr.
			results.DsMasonryResultSetEmployee = ds;
			frm.bmgr = results.ShowCriteriaResults();
			return results;
		}

		[TestMethod]
		public void FindAndFilterSearchTheGridColumns()
		{
			MasonryCtrEmployeeResults results = ShowResults();
			Find(results, "txtSearch").Text = "mortar";
			((Button)Find(results, "btnFind")).PerformClick();
			// Lower-case "mortar" finds MORTAR in the address column, so Find ignores case and
			// searches beyond the name columns.
			Assert.AreEqual(3, results.GetPrimaryKey());
			Find(results, "txtSearch").Text = "springfield";
			((Button)Find(results, "btnFind")).PerformClick();
			((Button)Find(results, "btnFindNext")).PerformClick();
			// Find lands on the first SPRINGFIELD row, key 1, and Find Next moves to the second,
			// key 2.
			Assert.AreEqual(2, results.GetPrimaryKey());
			((Button)Find(results, "btnFilter")).PerformClick();
			// Filter keeps the two SPRINGFIELD rows. A second click removes it, and all three rows
			// come back.
			Assert.AreEqual(2, frm.bmgr.Count);
			((Button)Find(results, "btnFilter")).PerformClick();
			Assert.AreEqual(3, frm.bmgr.Count);
		}

		[TestMethod]
		public void BookmarkJumpsBackToTheRow()
		{
			// Bookmarking on a results control that never showed data must not throw, or the test
			// fails here.
			MasonryCtrEmployeeResults unsearched = new MasonryCtrEmployeeResults();
			frm.Controls.Add(unsearched);
			((Button)Find(unsearched, "btnAddList")).PerformClick();
			MasonryCtrEmployeeResults results = ShowResults();
			// The bookmark is taken on position 1 (STONE) and the position is then moved away.
			// Choosing bookmark 0 must bring STONE back.
			frm.bmgr.Position = 1;
			((Button)Find(results, "btnAddList")).PerformClick();
			frm.bmgr.Position = 2;
			((ComboBox)Find(results, "cboBookMarks")).SelectedIndex = 0;
			Assert.AreEqual("STONE", results.GetCurrentRow()["LastName"]);
		}

		[TestMethod]
		public void NavToolBarMovesAndRefreshesThePage()
		{
			ShowResults();
			talnenixCtrNavToolBar nav = new talnenixCtrNavToolBar();
			frm.Controls.Add(nav);
			nav.SetDataForm(frm);
			nav.SetBindingManager(frm.bmgr);
			((Button)Find(nav, "btnBottom")).PerformClick();
			// Bottom moves to the last of three rows, index 2. Prev then shows "Record 2 of 3", so
			// the label counts from one.
			Assert.AreEqual(2, frm.bmgr.Position);
			((Button)Find(nav, "btnPrev")).PerformClick();
			Assert.AreEqual("Record 2 of 3", Find(nav, "lblRecordStatus").Text);
			((Button)Find(nav, "btnTop")).PerformClick();
			((Button)Find(nav, "btnNext")).PerformClick();
			// Top followed by Next ends at index 1.
			Assert.AreEqual(1, frm.bmgr.Position);
			Assert.AreEqual(4, frm.nPages);
		}

		[TestMethod]
		public void EntryAddsAndResetsRecords()
		{
			MasonryCtrEmployeeEntry entry = new MasonryCtrEmployeeEntry();
			frm.Controls.Add(entry);
			entry.DsMasonryEmployee = new DsMasonryEmployee();
			// AddRecord on an empty set adds a row and unlocks the text boxes. ResetRecord on that
			// unsaved row removes it again.
			entry.AddRecord();
			Assert.AreEqual(1, entry.DsMasonryEmployee.DtMasonryEmployee.Rows.Count);
			Assert.IsFalse(((TextBox)Find(entry, "txtLastName")).ReadOnly);
			entry.ResetRecord();
			Assert.AreEqual(0, entry.DsMasonryEmployee.DtMasonryEmployee.Rows.Count);

			DsMasonryEmployee ds = new DsMasonryEmployee();
			DataRow dr = ds.DtMasonryEmployee.NewDtMasonryEmployeeRow();
			dr["LastName"] = "STONE";
			ds.DtMasonryEmployee.Rows.Add(dr);
			entry.DsMasonryEmployee = ds;
			entry.ShowData();
			Assert.AreEqual("STONE", Find(entry, "txtLastName").Text);
			// An existing row is shown read-only until EditRecord.
			Assert.IsTrue(((TextBox)Find(entry, "txtLastName")).ReadOnly);
			entry.EditRecord();
			// The change is made directly on the row, and ResetRecord must restore both the row
			// value and the bound text box.
			dr["LastName"] = "STONES";
			entry.ResetRecord();
			Assert.AreEqual("STONE", dr["LastName"]);
			Assert.AreEqual("STONE", Find(entry, "txtLastName").Text);
			// Adding a record must leave the existing row's LastUpdate alone. The new row at index
			// 1 gets today's date.
			object oLastUpdate = dr["LastUpdate"];
			entry.AddRecord();
			Assert.AreEqual(oLastUpdate, dr["LastUpdate"]);
			Assert.AreEqual(DateTime.Today, ((DateTime)ds.DtMasonryEmployee.Rows[1]["LastUpdate"]).Date);
		}

		[TestMethod]
		public void SynchronizeDataTableUpdatesAndAddsByKey()
		{
			DataTable target = new DsMasonryResultSetEmployee().DtEmployee;
			target.Rows.Add(1, "JOHN", "MASON", "", "", "", DateTime.Today, true);
			// Clone copies the schema, including the primary key that Rows.Find uses.
			DataTable source = target.Clone();
			source.Rows.Add(1, "JOHN", "MASONS", "", "", "", DateTime.Today, true);
			source.Rows.Add(7, "NEW", "HIRE", "", "", "", DateTime.Today, false);
			// Key 1 is updated in place and key 7 is appended, giving two rows.
			new talnenixUtilities().SynchronizeDataTable(source, target);
			Assert.AreEqual(2, target.Rows.Count);
			Assert.AreEqual("MASONS", target.Rows.Find(1)["LastName"]);
			Assert.AreEqual("HIRE", target.Rows.Find(7)["LastName"]);
			target = new DataTable();
			target.PrimaryKey = new DataColumn[] { target.Columns.Add("Code") };
			target.Columns.Add("Name");
			target.Rows.Add("ab", "OLD");
			source = target.Clone();
			// The keys differ only in case. Because a DataTable compares strings
			// case-insensitively by default, "AB" lands on the existing "ab" row instead of adding
			// one.
			source.Rows.Add("AB", "NEW");
			new talnenixUtilities().SynchronizeDataTable(source, target);
			Assert.AreEqual("NEW", target.Rows[0]["Name"]);
		}

		[TestMethod]
		public void CurrencyBoxWritesBackANumberAndAClearedBox()
		{
			DataTable dt = new DataTable();
			dt.Columns.Add("Rate", typeof(decimal));
			dt.Rows.Add(12.5m);
			TALNENIX.WinForms.Controls.talnenixTextBox box = new TALNENIX.WinForms.Controls.talnenixTextBox();
			frm.Controls.Add(box);
			box.DtSource = dt;
			box.DcSource = dt.Columns["Rate"];
			// lDecimal makes the box show two decimals, so 12.5 reads "12.50".
			box.lDecimal = true;
			box.BindControl();
			Assert.AreEqual("12.50", box.Text);
			box.Text = "7.25";
			// WriteValue pushes the text into the row immediately instead of waiting for
			// validation.
			box.DataBindings[0].WriteValue();
			Assert.AreEqual(7.25m, dt.Rows[0]["Rate"]);
			// A cleared box must store DBNull rather than fail to parse as a decimal.
			box.Text = "";
			box.DataBindings[0].WriteValue();
			Assert.AreEqual(DBNull.Value, dt.Rows[0]["Rate"]);
		}
	}
}
