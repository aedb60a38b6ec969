using System;
using System.Data;

namespace Masonry.DataSets
{
	/// <summary>
	/// Typed DataSet of employee records, as the GetEmployeeByPK and SaveEmployeeData procedures
	/// return them. No XML namespace, so the servers' plain GetXml text loads into it. Columns
	/// default to empty values, so a row read back from XML (which drops null columns) has a
	/// value for every typed getter.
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

			public int EmployeePK { get { return (int)this["EmployeePK"]; } }
			public string FirstName { get { return (string)this["FirstName"]; } }
			public string LastName { get { return (string)this["LastName"]; } }
			public string SSN { get { return (string)this["SSN"]; } }
			public string Address1 { get { return (string)this["Address1"]; } }
			public string Address2 { get { return (string)this["Address2"]; } }
			public string City { get { return (string)this["City"]; } }
			public string State { get { return (string)this["State"]; } }
			public string ZipCode { get { return (string)this["ZipCode"]; } }
			public string HomePhone { get { return (string)this["HomePhone"]; } }
			public string CellPhone { get { return (string)this["CellPhone"]; } }
			public string Fax { get { return (string)this["Fax"]; } }
			public string Email { get { return (string)this["Email"]; } }
			public string Comments { get { return (string)this["Comments"]; } }
			public bool EmployeeFlag { get { return (bool)this["EmployeeFlag"]; } }
			public int LastUserFK { get { return (int)this["LastUserFK"]; } }
		}
	}
}
