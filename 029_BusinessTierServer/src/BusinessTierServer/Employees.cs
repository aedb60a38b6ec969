using System;
using System.Diagnostics;
using System.Threading;

using BusinessTierCommon;


namespace BusinessTierServer
{
    /// <summary>
    /// Business logic for employees.
    /// </summary>
    public class Employees : MarshalByRefObject, IEmployeesServer
    {
        // constructor
        ///////////////////////////
        public Employees()
        {
            // initialize processing
            CallCount = 0;  // track # of calls for demo purposes
            data = new EmployeesDataAccess();
        }

        #region server logic

        /// <summary>
        /// Looks up an employee.
        /// </summary>
        public Employee Lookup(String firstname, String lastname,
            ref String info)
        {
            // track # of calls for demo purposes
            CallCount++;

            // internal work items -- not typical
            int pid = Process.GetCurrentProcess().Id;
            int tid = Thread.CurrentThread.ManagedThreadId;
            String machine = System.Environment.MachineName;

            // return info for demo purposes -- not typical
            info = String.Format(
                "BusinessTierServer.Employees.Lookup ran on {0}: " +
                "pid={1}, tid={2}, call #{3}.",
                machine, pid, tid, CallCount);

            // configurable sleep for demo purposes -- note not typical
            int maxsleep = Properties.Settings.Default.LookupDelayInSeconds;
            if (maxsleep > 0)
            {
                // simulate delay, i/o, db lookup, whatever.
                Random r = new Random();
                int delay = r.Next((maxsleep - 1) * 1000, (maxsleep + 1) * 1000);
                Thread.Sleep(delay);
            }

            // use data access logic to lookup employee
            return data.Get(firstname, lastname);
        } // Lookup

        #endregion server logic

        #region private

        private int CallCount;
        private EmployeesDataAccess data = null;

        #endregion private
    }
}
