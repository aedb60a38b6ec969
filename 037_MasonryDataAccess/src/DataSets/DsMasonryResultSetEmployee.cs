using System;
using System.Data;

namespace Masonry.DataSets
{
	/// <summary>
	/// Typed DataSet of the employee search results (procedure GetEmployeeByCriteria), keyed on
	/// EmployeePK. No XML namespace, so the servers' plain GetXml text loads into it.
	/// </summary>
	public class DsMasonryResultSetEmployee : DataSet
	{
		private DataTable tableDtEmployee;

		public DsMasonryResultSetEmployee()
		{
			this.DataSetName = "DsMasonryResultSetEmployee";
			this.tableDtEmployee = new DataTable("DtEmployee");
			DataColumn dcKey = this.tableDtEmployee.Columns.Add("EmployeePK", typeof(int));
			foreach (string cColumn in new string[] {"FirstName", "LastName", "Address1", "City", "State"})
				this.tableDtEmployee.Columns.Add(cColumn, typeof(string));
			this.tableDtEmployee.Columns.Add("LastUpdate", typeof(DateTime));
			this.tableDtEmployee.Columns.Add("EmployeeFlag", typeof(bool));
			this.tableDtEmployee.PrimaryKey = new DataColumn[] {dcKey};
			this.Tables.Add(this.tableDtEmployee);
		}

		public DataTable DtEmployee
		{
			get { return this.tableDtEmployee; }
		}
	}
}
