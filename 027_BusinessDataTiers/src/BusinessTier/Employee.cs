namespace BusinessDataTiers.BusinessTier
{
    /// <summary>
    /// A class to represent a particular Employee
    /// </summary>
    public class Employee
    {
        /// <summary>
        /// All fields are set only by the constructor; only CellPhone can change afterwards.
        /// </summary>
        private long m_ID;
        private string m_FirstName;
        private string m_LastName;
        private string m_Email;
        private string m_CellPhone;
        private decimal m_Salary;
        private string m_City;
        private string m_State;
        /// <summary>
        /// ID
        /// </summary>
        public long ID
        {
            get
            {
                return m_ID;
            }
        }
        /// <summary>
        /// FirstName
        /// </summary>
        public string FirstName
        {
            get
            {
                return m_FirstName;
            }
        }
        /// <summary>
        /// LastName
        /// </summary>
        public string LastName
        {
            get
            {
                return m_LastName;
            }
        }
        /// <summary>
        /// Email
        /// </summary>
        public string Email
        {
            get
            {
                return m_Email;
            }
        }
        /// <summary>
        /// CellPhone
        /// </summary>
        public string CellPhone
        {
            get
            {
                return m_CellPhone;
            }
            // Changes only this object; nothing here writes the new number back to the database.
            set
            {
                m_CellPhone = value;
            }
        }
        /// <summary>
        /// Salary
        /// </summary>
        public decimal Salary
        {
            get
            {
                return m_Salary;
            }
        }
        /// <summary>
        /// FormattedSalary
        /// </summary>
        public string FormattedSalary
        {
            get
            {
                // Uses the current thread's culture, so the same salary formats differently per
                // locale, e.g. 1234.5 as "$1,234.50" under en-US.
                return m_Salary.ToString("C",
                    System.Globalization.NumberFormatInfo.CurrentInfo);
            }
        }
        /// <summary>
        /// City
        /// </summary>
        public string City
        {
            get
            {
                return m_City;
            }
        }
        /// <summary>
        /// State
        /// </summary>
        public string State
        {
            get
            {
                return m_State;
            }
        }
        /// <summary>
        /// Construct the employee from the database
        /// </summary>
        /// <param name="id"></param>
        /// <param name="firstname"></param>
        /// <param name="lastname"></param>
        /// <param name="email"></param>
        /// <param name="cellphone"></param>
        /// <param name="salary"></param>
        /// <param name="city"></param>
        /// <param name="state"></param>
        public Employee(long id, string firstname, string lastname,
            string email, string cellphone, decimal salary, string city,
            string state)
        {
            m_ID = id;
            m_FirstName = firstname;
            m_LastName = lastname;
            m_Email = email;
            m_CellPhone = cellphone;
            m_Salary = salary;
            m_City = city;
            m_State = state;
        }
    }
}
