/*
 * Holds one employee's contact, salary and location details as a serializable value. Every field
 * except the cell phone is fixed at construction. The constructor also records the process ID,
 * managed thread ID, machine name and local time at which the object was built. ToString reports
 * these, so a holder of a received copy can see where it was created.
 */
using System;

namespace BusinessTierCommon
{
  /// <summary>
  /// Serializable data structure, containing user information.
  /// </summary>
  [Serializable]
  public class Employee
  {
    /// <summary>
    /// Set once in the constructor. Deserialization does not rerun the constructor, so a
    /// transferred copy still reports the process, thread and machine that created it.
    /// </summary>
    readonly int pid;
    readonly int tid;
    readonly String machine;

    readonly long m_ID;
    readonly String m_FirstName;
    readonly String m_LastName;
    readonly String m_Email;
    String m_CellPhone;
    readonly decimal m_Salary;
    readonly String m_City;
    readonly String m_State;
    readonly DateTime m_DataFreshness;

    public long ID { get { return m_ID; } }
    public String FirstName { get { return m_FirstName; } }
    public String LastName { get { return m_LastName; } }
    public String Email { get { return m_Email; } }
    // Enable the user to update the cell phone number
    public String CellPhone { get { return m_CellPhone; } set { m_CellPhone = value; } }
    public decimal Salary { get { return m_Salary; } }
    public String FormattedSalary {
      // Uses the culture of the thread reading the property, not the one that built the object, so
      // two processes can show different currency formats for the same salary.
      get { return m_Salary.ToString("C", System.Globalization.NumberFormatInfo.CurrentInfo); }
    }
    public String City { get { return m_City; } }
    public String State { get { return m_State; } }
    public DateTime DataFreshness { get { return m_DataFreshness; } }

    public Employee(
      long id,
      String firstname,
      String lastname,
      String email,
      String cellphone,
      decimal salary,
      String city,
      String state)
    {
      pid = System.Diagnostics.Process.GetCurrentProcess().Id;
      tid = System.Threading.Thread.CurrentThread.ManagedThreadId;
      machine = System.Environment.MachineName;

      m_ID = id;
      m_FirstName = firstname;
      m_LastName = lastname;
      m_Email = email;
      m_CellPhone = cellphone;
      m_Salary = salary;
      m_City = city;
      m_State = state;
      // Stores local time. ToString converts it to UTC, so readers in different time zones see the
      // same value.
      m_DataFreshness = DateTime.Now;
    }

    public override string ToString()
    {
      string result = string.Format(
        "Employee created on {0}: pid={1}, tid={2} ({3}).",
        machine,
        pid,
        tid,
        DataFreshness.ToUniversalTime());

      return result;
    }
  }
}
