/*
 * Carries one employee's contact, salary and location fields. It also holds the process id,
 * managed thread id and machine name captured when the full constructor runs, and the local time
 * it ran. Several properties have setters that ignore the value, so those fields can only be set
 * through that constructor. ToString reports where and when the instance was built, giving the
 * time in UTC.
 */
using System;
using System.Diagnostics;
using System.Threading;
using System.Globalization;

namespace BusinessTierCommon
{
    /// <summary>
    /// Business entity of employee data to transfer between 
    /// client and server serialized across the tcp/ip channel.
    /// </summary>
    [Serializable]
    public class Employee
    {
        // constructors
        ///////////////////////////
        public Employee()
        {
        }
        /// <summary>
        /// Only this overload fills the diagnostic fields; the parameterless one leaves them at 0
        /// or null and DataFreshness at DateTime.MinValue.
        /// </summary>
        public Employee(
            Int64 id, 
            String firstname, 
            String lastname,
            String email, 
            String cellphone, 
            Decimal salary,
            String city,
            String state)
        {
            // capture diagnostic info about server side construction
            m_pid = Process.GetCurrentProcess().Id;
            m_tid = Thread.CurrentThread.ManagedThreadId;
            m_machine = System.Environment.MachineName;

            m_ID = id;
            m_FirstName = firstname;
            m_LastName = lastname;
            m_Email = email;
            m_CellPhone = cellphone;
            m_Salary = salary;
            m_City = city;
            m_State = state;

            // data is current as of when this instance was created
            m_DataFreshness = DateTime.Now;
        }

        // properties
        ///////////////////////////
        public int pid { get { return m_pid; } set { } }
        /// <summary>
        /// These setters, like pid's above and those of ID and FormattedSalary below, accept an
        /// assignment but drop it, so the stored value never changes.
        /// </summary>
        public int tid { get { return m_tid; } set { } }
        public String machine { get { return m_machine; } set { } }
        public Int64 ID { get { return m_ID; } set { } }
        public String FirstName { get { return m_FirstName; } set { m_FirstName = value; } }
        public String LastName { get { return m_LastName; } set { m_LastName = value; } }
        public String Email { get { return m_Email; } set { m_Email = value; } }
        public String CellPhone { get { return m_CellPhone; } set { m_CellPhone = value; } }
        public Decimal Salary { get { return m_Salary; } set { m_Salary = value; } }
        /// <summary>
        /// Formats with the current culture's currency pattern, so a salary of 1234.5 shows as
        /// "$1,234.50" under en-US; the text depends on the culture of whichever process reads it.
        /// </summary>
        public String FormattedSalary { 
            get { return m_Salary.ToString("C", NumberFormatInfo.CurrentInfo); } set { } 
        }
        public String City { get { return m_City; } set { m_City = value; } }
        public String State { get { return m_State; } set { m_State = value; } }
        /// <summary>
        /// Unlike the diagnostic fields, DataFreshness has a working setter, so the creation time
        /// can be overwritten after construction.
        /// </summary>
        public DateTime DataFreshness { get { return m_DataFreshness; } set { m_DataFreshness = value; } }

        // overidden method
        ///////////////////////////
        public override String ToString()
        {
            // diagnostic info about server side construction
            // useful for logging
            return String.Format("Employee created on {0}: " +
                "pid={1}, tid={2} ({3}).",
                machine, pid, tid, DataFreshness.ToUniversalTime());
        }

        // privates
        ///////////////////////////
        private int m_pid;
        private int m_tid;
        private String m_machine;
        private Int64 m_ID;
        private String m_FirstName;
        private String m_LastName;
        private String m_Email;
        private String m_CellPhone;
        private Decimal m_Salary;
        private String m_City;
        private String m_State;
        private DateTime m_DataFreshness;
    }
}
