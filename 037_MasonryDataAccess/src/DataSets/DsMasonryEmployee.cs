using System;
using System.Data;

namespace Masonry.DataSets
{
	/// <summary>
	/// Typed DataSet of employee records, as the GetEmployeeByPK and SaveEmployeeData procedures
	/// return them. No XML namespace, so the servers' plain GetXml text loads into it. New rows
	/// start with empty values (EmployeePK 0 marks a row to add); text getters read null as empty.
	/// </summary>
	public class DsMasonryEmployee : DataSet
	{
		private DtMasonryEmployeeDataTable tableDtMasonryEmployee;

		public DsMasonryEmployee()
		{
			this.DataSetName = "DsMasonryEmployee";
			this.tableDtMasonryEmployee = new DtMasonryEmployeeDataTable();
			this.Tables.Add(this.tableDtMasonryEmployee);
		}

		public DtMasonryEmployeeDataTable DtMasonryEmployee
		{
			get { return this.tableDtMasonryEmployee; }
		}

		public class DtMasonryEmployeeDataTable : DataTable
		{
			public DtMasonryEmployeeDataTable() : base("DtMasonryEmployee")
			{
				Columns.Add("EmployeePK", typeof(int)).DefaultValue = 0;
				foreach (string cColumn in new string[] {"FirstName", "LastName", "SSN", "Address1", "Address2", "City", "State"
					, "ZipCode", "HomePhone", "CellPhone", "Fax", "Email", "Comments"})
					Columns.Add(cColumn, typeof(string)).DefaultValue = "";
				Columns.Add("EmployeeFlag", typeof(bool)).DefaultValue = false;
				Columns.Add("LastUpdate", typeof(DateTime));
				Columns.Add("LastUserFK", typeof(int)).DefaultValue = 0;
			}

			public DtMasonryEmployeeRow NewDtMasonryEmployeeRow()
			{
				return (DtMasonryEmployeeRow)this.NewRow();
			}

			protected override DataRow NewRowFromBuilder(DataRowBuilder builder)
			{
				return new DtMasonryEmployeeRow(builder);
			}

			protected override Type GetRowType()
			{
				return typeof(DtMasonryEmployeeRow);
			}
		}

		public class DtMasonryEmployeeRow : DataRow
		{
			internal DtMasonryEmployeeRow(DataRowBuilder rb) : base(rb)
			{
			}

			/// <summary>
			/// A null column (GetXml drops it, so it comes back null) reads as empty text.
			/// </summary>
			private string Text(string cColumn)
			{
				return this.IsNull(cColumn) ? "" : (string)this[cColumn];
			}

			public int EmployeePK { get { return (int)this["EmployeePK"]; } }
			public string FirstName { get { return Text("FirstName"); } }
			public string LastName { get { return Text("LastName"); } }
			public string SSN { get { return Text("SSN"); } }
			public string Address1 { get { return Text("Address1"); } }
			public string Address2 { get { return Text("Address2"); } }
			public string City { get { return Text("City"); } }
			public string State { get { return Text("State"); } }
			public string ZipCode { get { return Text("ZipCode"); } }
			public string HomePhone { get { return Text("HomePhone"); } }
			public string CellPhone { get { return Text("CellPhone"); } }
			public string Fax { get { return Text("Fax"); } }
			public string Email { get { return Text("Email"); } }
			public string Comments { get { return Text("Comments"); } }
			public bool EmployeeFlag { get { return (bool)this["EmployeeFlag"]; } }
			public int LastUserFK { get { return (int)this["LastUserFK"]; } }
		}
	}
}
