namespace BusinessTransferObjects
{
    /// <summary>
    /// Business transfer object for an employee
    /// </summary>
    public class Employee
    {
        #region Private Member Variables

        /// <summary>
        /// These fields are written only in the constructor, apart from m_CellPhone.
        /// </summary>
        private long m_ID;
        private string m_FirstName;
        private string m_LastName;
        private string m_Email;
        private string m_CellPhone;
        private decimal m_Salary;
        private string m_City;
        private string m_State;

        #endregion

        #region Public Properties

        /// <summary>
        /// Unique ID for employee
        /// </summary>
        public long ID
        {
            get
            {
                return m_ID;
            }
        }

        /// <summary>
        /// First name
        /// </summary>
        public string FirstName
        {
            get
            {
                return m_FirstName;
            }
        }

        /// <summary>
        /// Last name
        /// </summary>
        public string LastName
        {
            get
            {
                return m_LastName;
            }
        }

        /// <summary>
        /// E-mail address
        /// </summary>
        public string Email
        {
            get
            {
                return m_Email;
            }
        }

        /// <summary>
        /// Cell phone number
        /// </summary>
        public string CellPhone
        {
            get
            {
                return m_CellPhone;
            }
            // This is the only setter in the class, so the cell phone can be changed after
            // construction while every other field stays as the constructor left it. No format or
            // null check is applied.
            set
            {
                m_CellPhone = value;
            }
        }

        /// <summary>
        /// Base salary
        /// </summary>
        public decimal Salary
        {
            get
            {
                return m_Salary;
            }
        }

        /// <summary>
        /// Helper property to display salary formatted as currency for the current culture
        /// </summary>
        public string FormattedSalary
        {
            get
            {
                // Formats with the caller's current culture, so the symbol, separators and decimal
                // places follow the thread culture. For example, 52000.5m shows as "$52,000.50"
                // under en-US and "52.000,50 €" under de-DE. Parse Salary, not this string, when
                // the value must be read back.
                return m_Salary.ToString("C", System.Globalization.NumberFormatInfo.CurrentInfo);
            }
        }

        /// <summary>
        /// City where employee resides
        /// </summary>
        public string City
        {
            get
            {
                return m_City;
            }
        }

        /// <summary>
        /// State where employee resides (i.e., MA)
        /// </summary>
        public string State
        {
            get
            {
                return m_State;
            }
        }

        #endregion

        #region Constructors

        /// <summary>
        /// Creates an employee business transfer object
        /// </summary>
        public Employee(long id, string firstname, string lastname, string email, string cellphone, decimal salary, string city, string state)
        {
            // Values are stored as given. Nulls, empty strings, a zero or duplicate ID and a
            // negative salary are all accepted without checks.
            m_ID = id;
            m_FirstName = firstname;
            m_LastName = lastname;
            m_Email = email;
            m_CellPhone = cellphone;
            m_Salary = salary;
            m_City = city;
            m_State = state;
        }

        #endregion
    }
}
