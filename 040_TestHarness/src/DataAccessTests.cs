using Microsoft.VisualStudio.TestTools.UnitTesting;
using BusinessDataTiers.DataAccessTier;
using System.Data.Common;
using System.Data;
using System.Diagnostics;
using System.IO;

namespace TestHarness
{
    [TestClass]
    public class DataAccessTests
    {
        /// <summary>
        /// Setting up the file activation (repeatable) so that
        /// the mdb file sits in the executing folder
        /// </summary>
        [TestInitialize]
        public void TestMethod1Setup()
        {
            // Runs before every test, so each test starts from the untouched five-row copy even
            // after an earlier run deleted every row.
            string strDestination = System.IO.Path.Combine(System.AppDomain.CurrentDomain.BaseDirectory, "Employees.mdb");
            // Cf. Regarding connection string 
            // mdb file is in the executing folder, 
            // not in the development directory
            if (File.Exists(strDestination))
                File.Delete(strDestination);
            // Copy in the file to the executing directory
            string strSource = System.IO.Path.Combine(TestHarness.Properties.Settings.Default.DemosDirectory, "Copy of Employees.mdb");
            // File.Copy throws if the target exists, which is why any leftover file is deleted
            // first.
            File.Copy(strSource, strDestination);
        }

        [TestMethod]
        public void TestMethod1()
        {
            // Cf. Regarding connection string 
            // mdb file is in the executing folder, 
            // not in the development directory

            GenericDataAccess gda = LLDataAccess.data;

            // Check no transactions etc.
            string strSql = "Select * From Employees;";
            DataSet ds = gda.Select(strSql, "Employees");
            Debug.Assert(ds.Tables["Employees"].Rows.Count == 5);

            // Check that the transaction rolls back
            DbConnection myConnection;
            DbTransaction myTran;

            // The connection and transaction come back as out parameters and must be passed to
            // Action and then to RollbackTx or CommitTx.
            gda.StartTx(out myConnection, out myTran);
            gda.Action("Delete From Employees;", myConnection, myTran);
            gda.RollbackTx(ref myConnection, ref myTran);

            strSql = "Select * From Employees;";
            ds = gda.Select(strSql, "Employees");
            // Still five rows only if RollbackTx undid the delete made inside the transaction.
            Debug.Assert(ds.Tables["Employees"].Rows.Count == 5);

            // Check that the transaction commits
            gda.StartTx(out myConnection, out myTran);
            gda.Action("Delete From Employees;", myConnection, myTran);
            gda.CommitTx(ref myConnection, ref myTran);
            strSql = "Select * From Employees;";
            ds = gda.Select(strSql, "Employees");
            // The unconditional Delete committed above empties the table, so zero rows is
            // expected; a later test needs the fresh copy made in setup.
            Debug.Assert(ds.Tables["Employees"].Rows.Count == 0);
        }
    }

}
