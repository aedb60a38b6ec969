/*
 * Tests GenericDataAccess on a SQLite copy of Employees.mdb that is remade before each test, so
 * deletes never carry over. It covers Select and Action on their own, a whole-table delete undone
 * by rollback and then kept by commit, and a DataAccessException whose message holds the failing
 * SQL.
 */
using System;
using System.Data.Common;
using System.IO;
using Microsoft.VisualStudio.TestTools.UnitTesting;

namespace DataAccessTier.Tests
{
    [TestClass]
    public class GenericDataAccessTests
    {
        GenericDataAccess gda;

        [TestInitialize]
        public void CopyDatabase()
        {
            // File.Copy with overwrite replaces the work.mdb left by the last test, so each test
            // starts from the five rows it expects.
            string copy = Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "work.mdb");
            File.Copy(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "Employees.mdb"), copy, true);
            gda = new GenericDataAccess("Data Source=" + copy, "Mono.Data.Sqlite");
        }

        int Count() { return gda.Select("Select * From Employees", "E").Tables["E"].Rows.Count; }

        [TestMethod]
        public void SelectAndActionWorkOnTheirOwnConnections()
        {
            Assert.AreEqual(5, Count());
            Assert.AreEqual(1, gda.Action("Delete From Employees Where FirstName_f='jim'"));
            Assert.AreEqual(4, Count());
        }

        [TestMethod]
        public void RollbackUndoesAndCommitKeepsTheWorkOfATransaction()
        {
            DbConnection conn; DbTransaction tx;
            gda.StartTx(out conn, out tx);
            gda.Action("Delete From Employees", conn, tx);
            Assert.AreEqual(0, gda.Select("Select * From Employees", "E", conn, tx).Tables["E"].Rows.Count);
            // Rollback sets the ref connection to null, and a fresh Select then sees all five rows
            // again.
            gda.RollbackTx(ref conn, ref tx);
            Assert.IsNull(conn);
            Assert.AreEqual(5, Count());

            gda.StartTx(out conn, out tx);
            gda.Action("Delete From Employees", conn, tx);
            gda.CommitTx(ref conn, ref tx);
            Assert.AreEqual(0, Count());
        }

        [TestMethod]
        public void AFailingStatementRaisesDataAccessExceptionCarryingTheSql()
        {
            var ex = Assert.ThrowsException<DataAccessException>(() => gda.Select("Select * From NoSuchTable", "E"));
            StringAssert.Contains(ex.Message, "Select * From NoSuchTable");
            // Action with no connection or transaction must still fail as a DataAccessException
            // naming the statement.
            ex = Assert.ThrowsException<DataAccessException>(() => gda.Action("Delete From Employees", null, null));
            StringAssert.Contains(ex.Message, "Delete From Employees");
        }
    }
}
