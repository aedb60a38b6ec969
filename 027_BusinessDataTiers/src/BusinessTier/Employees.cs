using BusinessDataTiers.DataAccessTier;

namespace BusinessDataTiers.BusinessTier
{
    /// <summary>
    /// A class that works with data as our data access layer super type/domain object
    /// </summary>
    public class Employees
    {
        /// <summary>
        /// Each Employees object makes its own EmployeesDataAccess, but all of them share the one
        /// connection settings object in LLDataAccess.
        /// </summary>
        private EmployeesDataAccess data;
        public Employees()
        {
            data = new EmployeesDataAccess();
        }
        /// <summary>
        /// Returns null when no employee has that first and last name.
        /// </summary>
        public Employee lookup(string firstname, string lastname)
        {
            return data.Get(firstname, lastname);
        }

    }
}
