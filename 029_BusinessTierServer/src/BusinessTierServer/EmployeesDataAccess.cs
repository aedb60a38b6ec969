using System;

using System.Data;

using BusinessTierCommon;
using DataAccessTier;


namespace BusinessTierServer
{
    /// <summary>
    /// Data access logic for the Employees table.
    /// <summary>
    public class EmployeesDataAccess
    {
        /// <summary>
        /// Retrieves an employee by the combination of first and last name.
        /// <summary>
        public Employee Get(String firstname, String lastname)
        {
            // define sql
            String sql = String.Format(
                "Select * From Employees " +
                "Where FirstName_f='{0}' And LastName_f='{1}';",
                // escape single quotes in values per sql syntax
                firstname.Replace("'", "''"),
                lastname.Replace("'", "''"));

            // query for employees
            DataSet ds = LLDataAccess.data.Select(sql, "T");
            if (ds.Tables["T"].Rows.Count < 1)
                // no employees found
                return null;
            DataRow dr = ds.Tables["T"].Rows[0];

            // construct employee business entity from found data
            return new Employee(
                Convert.ToInt64(dr["ID_pk"]),
                (String)dr["FirstName_f"],
                (String)dr["LastName_f"],
                (String)dr["EmailAddr_f"],
                (String)dr["CellPhone_f"],
                Convert.ToDecimal(dr["Salary_f"]),
                (String)dr["City_f"],
                (String)dr["State_f"]);
        }
    }
}
