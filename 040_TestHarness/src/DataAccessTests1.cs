/*
 * Tests the data-access layer against a fresh copy of an Access database. Before each test,
 * Employees.mdb beside the test binaries is replaced by a copy from the configured demos
 * directory, so every test starts from the same rows. TestMethod1 checks a plain select. It then
 * checks that a delete inside a rolled-back transaction leaves the rows, and that the same delete,
 * committed, removes them.
 */
using System;
using System.Linq;
using Microsoft.VisualStudio.TestTools.UnitTesting;
using BusinessDataTiers.DataAccessTier;
using TestHarness.Properties;
using System.Diagnostics;
using System.Data;
using System.Data.Common;
using System.IO;

namespace TestHarness
{
    [TestClass]
    public class DataAccessTests1
    {
        public DataAccessTests1()
        {
        }

        [ClassInitialize]
        public static void MyClassInitialize(TestContext testContext)
        {
            Debug.WriteLine(testContext.TestName);
        }

        [TestInitialize]
        public void MyTestInitialize()
        {
            // The existing file is deleted first because File.Copy without the overwrite flag
            // throws if the destination already exists.
            string destinationFilePath = Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "Employees.mdb");
            
            if (File.Exists(destinationFilePath))
                File.Delete(destinationFilePath);

            string sourceFilePath = Path.Combine(Settings.Default.DemosDirectory, "Copy of Employees.mdb");
            File.Copy(sourceFilePath, destinationFilePath);
        }

        [TestMethod]
        public void TestMethod1()
        {
            string cmdText;
            DataSet dsSelect;

            GenericDataAccess data = LLDataAccess.data;

            // test simple select
            cmdText = "Select * From Employees;";
            dsSelect = data.Select(cmdText, "Employees");
            // The seed copy is expected to hold 5 employees, and the rollback check below compares
            // against the same count.
            Assert.IsTrue(dsSelect.Tables["Employees"].Rows.Count == 5);


            // test rolback tx
            DbConnection conn;
            DbTransaction tran;
            // The connection and transaction from StartTx are passed into Action and then by ref
            // to RollbackTx or CommitTx.
            data.StartTx(out conn, out tran);
            data.Action("Delete From Employees;", conn, tran);
            data.RollbackTx(ref conn, ref tran);

            cmdText = "Select * From Employees;"; // same count as before
            dsSelect = data.Select(cmdText, "Employees");
            Assert.IsTrue(dsSelect.Tables["Employees"].Rows.Count == 5);



            // test commit tx
            data.StartTx(out conn, out tran);
            data.Action("Delete From Employees;", conn, tran);
            data.CommitTx(ref conn, ref tran);

            cmdText = "Select * From Employees;"; // make sure all the rows are gone now
            dsSelect = data.Select(cmdText, "Employees");
            // Zero rows here only affects this test, because TestInitialize restores the full copy
            // before the next one.
            Assert.IsTrue(dsSelect.Tables["Employees"].Rows.Count == 0);
        }

        [TestMethod]
        public void TestMethod2()
        {
        }


    }
}
