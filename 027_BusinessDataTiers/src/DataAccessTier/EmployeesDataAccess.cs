using System;
using System.Collections.Generic;
using BusinessDataTiers.BusinessTier;
using System.Data;

namespace BusinessDataTiers.DataAccessTier
{
    /// <summary>
    ///  A class that facilitates all database work for the Employee
    /// </summary>
    public class EmployeesDataAccess
    {
        /// <summary>
        /// Lookup an employee by firstname and lastname
        /// </summary>
        /// <param name="firstname"></param>
        /// <param name="lastname"></param>
        /// <returns></returns>
        public Employee Get(string firstname, string lastname)
        {
            // Send off the query
            string sql = "Select * From Employees Where FirstName_f=@FirstName And LastName_f=@LastName;";
            // Names must match the placeholders and be added in the same order as they appear in
            // the SQL, since positional providers ignore the names.
            List<KeyValuePair<string, object>> parameters = new List<KeyValuePair<string, object>>();
            parameters.Add(new KeyValuePair<string, object>("@FirstName", firstname));
            parameters.Add(new KeyValuePair<string, object>("@LastName", lastname));
            // The table is renamed "T", the name read back below.
            DataSet ds = LLDataAccess.data.Select(sql, "T", parameters);

            // check to see if it returned any rows
            if (ds.Tables["T"].Rows.Count < 1)
                return null;

            // get the row out
            DataRow row = ds.Tables["T"].Rows[0];
            // Create an Employee object from the database
            return new Employee(Convert.ToInt64(row["ID_pk"]), (string)row["FirstName_f"],
                (string)row["LastName_f"], (string)row["EmailAddr_f"], (string)row["CellPhone_f"],
                Convert.ToDecimal(row["Salary_f"]), (string)row["City_f"], (string)row["State_f"]);
        }


    }
}
