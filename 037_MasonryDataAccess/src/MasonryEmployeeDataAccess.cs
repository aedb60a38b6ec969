/*
 * Reads, saves and searches employee records, each through the inherited RetrieveData helper with
 * a command name and a list of SqlParameters. Results come back as untyped DataSets, and the
 * retrieve methods rename the first table. Saving runs one command per employee row. Searching
 * turns a three-table criteria DataSet into optional parameters.
 */
using System;
using System.Collections;
using System.Data;
using System.Data.SqlClient;
using Masonry.DataSets;

namespace Masonry.DataAccess
{
	/// <summary>
	/// Summary description for MasonryEmployeeDataAccess.
	/// </summary>
	public class MasonryEmployeeDataAccess : TALNENIX.DataAccess.talnenixDataAccess
	{
		public MasonryEmployeeDataAccess()
		{
		}

		#region Database Retrieve Methods
		public DataSet GetEmployeeByKey(int nPrimaryKey, int nDatabaseKey)
		{
			ArrayList commandParameters = new ArrayList();
			
			commandParameters.Add( new SqlParameter("@nEmployeePK", nPrimaryKey ) );

			DataSet ds = RetrieveData("GetEmployeeByPK", nDatabaseKey, commandParameters, 100);
			// Callers can find the result by the name DtMasonryEmployee, which the first returned
			// table gets here.
			ds.Tables[0].TableName = "DtMasonryEmployee";

			return ds;

		}

		/// <summary>
		/// Runs SaveEmployeeData once for each row. dsRetv is overwritten on every pass, so only
		/// the last row's result is returned. An empty table returns the new, empty DataSet.
		/// </summary>
		public DataSet SaveEmployeeData(DsMasonryEmployee DsEmployee, int nDatabaseKey)
		{
			DataSet dsRetv = new DataSet();
			ArrayList commandParameters;

			foreach (DsMasonryEmployee.DtMasonryEmployeeRow drEmployee in DsEmployee.DtMasonryEmployee.Rows)
			{
				// A new list for each row keeps earlier rows' parameters out of the next call.
				commandParameters = new ArrayList();

				commandParameters.Add(new SqlParameter("@EmployeePK", drEmployee.EmployeePK));
				commandParameters.Add(new SqlParameter("@FirstName", drEmployee.FirstName));
				commandParameters.Add(new SqlParameter("@LastName", drEmployee.LastName));
				commandParameters.Add(new SqlParameter("@EmployeeFlag", drEmployee.EmployeeFlag));
				commandParameters.Add(new SqlParameter("@Address1", drEmployee.Address1));
				commandParameters.Add(new SqlParameter("@Address2", drEmployee.Address2));
				commandParameters.Add(new SqlParameter("@City", drEmployee.City));
				commandParameters.Add(new SqlParameter("@State", drEmployee.State));
				commandParameters.Add(new SqlParameter("@ZipCode", drEmployee.ZipCode));
				commandParameters.Add(new SqlParameter("@HomePhone", drEmployee.HomePhone));
				commandParameters.Add(new SqlParameter("@CellPhone", drEmployee.CellPhone));
				commandParameters.Add(new SqlParameter("@Email", drEmployee.Email));
				commandParameters.Add(new SqlParameter("@Fax", drEmployee.Fax));
				commandParameters.Add(new SqlParameter("@Comments", drEmployee.Comments));
				commandParameters.Add(new SqlParameter("@LastUserFK", drEmployee.LastUserFK));
				commandParameters.Add(new SqlParameter("@SSN", drEmployee.SSN));

				dsRetv = RetrieveData("SaveEmployeeData", nDatabaseKey, commandParameters, 100);

			}

			return dsRetv;
		}

		/// <summary>
		/// DsCriteria needs three tables. Table 0, row 0, column 0 holds the search text. Table 1
		/// has ColumnName rows that choose the fields. Table 2, row 0 holds UseDates, StartDate and
		/// EndDate.
		/// </summary>
		public DataSet GetEmployeesByCriteria(DataSet DsCriteria, int nDatabaseKey)
		{
			ArrayList commandParameters = new ArrayList();
			string cSearchText = DsCriteria.Tables[0].Rows[0][0].ToString();

			// @lTextSearch is true exactly when table 1 has at least one row.
			if (DsCriteria.Tables[1].Rows.Count == 0)
				commandParameters.Add(new SqlParameter("@lTextSearch",false));
			else
				commandParameters.Add(new SqlParameter("@lTextSearch",true));

			foreach (DataRow dr in DsCriteria.Tables[1].Rows)
			{
				// With rows "First Name" and "City", the same text is sent as both @cFirstname and
				// @cCity. An unknown name adds nothing.
				switch (dr["ColumnName"].ToString())
				{
					case "First Name":
						commandParameters.Add(new SqlParameter("@cFirstname",cSearchText));
						break;
					case "Last Name":
						commandParameters.Add(new SqlParameter("@cLastName", cSearchText));
						break;
					case "Address":
						commandParameters.Add(new SqlParameter("@cAddress", cSearchText));
						break;
					case "City":
						commandParameters.Add(new SqlParameter("@cCity", cSearchText));
						break;
					case "State":
						commandParameters.Add(new SqlParameter("@cState", cSearchText));
						break;
					case "Zip":
						commandParameters.Add(new SqlParameter("@cZipcode", cSearchText));
						break;
					case "E-Mail":
						commandParameters.Add(new SqlParameter("@cEmail", cSearchText));
						break;
					case "Notes":
						commandParameters.Add(new SqlParameter("@cComments", cSearchText));
						break;
				}
			}

			// The date bounds are sent only when UseDates is true; otherwise neither is added.
			if (Convert.ToBoolean(DsCriteria.Tables[2].Rows[0]["UseDates"]))
			{
				commandParameters.Add(new SqlParameter("@dStartLastUpdate", Convert.ToDateTime(DsCriteria.Tables[2].Rows[0]["StartDate"])));
				commandParameters.Add(new SqlParameter("@dEndLastUpdate", Convert.ToDateTime(DsCriteria.Tables[2].Rows[0]["EndDate"])));
			}

			DataSet ds = RetrieveData("GetEmployeeByCriteria", nDatabaseKey, commandParameters, 100);
			// Here the table is named DtEmployee, not DtMasonryEmployee as in GetEmployeeByKey.
			ds.Tables[0].TableName = "DtEmployee";

			return ds;
		}
		#endregion
	}
}
