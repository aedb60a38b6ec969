/*
 * Runs the server business objects end to end against a local database process. ClassInitialize
 * starts SqlServer.exe under mono, reads the port it reports, loads Masonry.sql through isql, and
 * creates a second application domain whose config maps connection key 1 to that server. Tests
 * create objects in that domain through Create, so every call crosses the domain boundary with
 * database key 1, and the XML strings that come back are read into DataSets. ClassCleanup unloads
 * the domain, stops the process and deletes the temporary folder.
 */
using System;
using System.Data;
using System.Diagnostics;
using System.IO;
using Masonry.DataSets;
using Masonry.Server.BusinessObjects;
using Microsoft.VisualStudio.TestTools.UnitTesting;
using TALNENIX.Reflection;

namespace Masonry.Tests
{
	/// <summary>
	/// The business objects' XML through the data access classes, against the SQL Server stand-in
	/// (free port, fresh data folder, Masonry.sql loaded through its isql).
	/// </summary>
	[TestClass]
	public class DataTests
	{
		/// <summary>
		/// SqlServer.exe, Masonry.sql and the business objects DLL are all looked up next to this
		/// test assembly.
		/// </summary>
		static string cDir = Path.GetDirectoryName(typeof(DataTests).Assembly.Location);
		/// <summary>
		/// A folder unique to each run holds the database data and server.config, and Stop deletes
		/// it.
		/// </summary>
		static string cTemp = Path.Combine(Path.GetTempPath(), "masonrytests-" + Guid.NewGuid().ToString("N"));
		static Process db;

		static AppDomain server;

		/// <summary>
		/// The server objects run in a domain of their own, whose .config maps database key 1 to the
		/// stand-in; the tests call them through proxies, as remote callers would.
		/// </summary>
		[ClassInitialize]
		public static void Start(TestContext context)
		{
			db = Launch("\"" + cTemp + "\" 0");
			string cServer = "127.0.0.1," + db.StandardOutput.ReadLine().Split(':', ',')[1];
			Process isql = Launch("isql -S " + cServer + " -U masonry -P masonry -i \"" + Path.Combine(cDir, "Masonry.sql") + "\"");
			// Reading all output before WaitForExit keeps a full pipe from stalling isql. The text
			// becomes the failure message on a nonzero exit code.
			string cSaid = isql.StandardOutput.ReadToEnd();
			isql.WaitForExit();
			Assert.AreEqual(0, isql.ExitCode, cSaid);
			AppDomainSetup setup = new AppDomainSetup();
			setup.ApplicationBase = cDir;
			// The config is written before CreateDomain because the new domain reads it as its
			// configuration file.
			setup.ConfigurationFile = Path.Combine(cTemp, "server.config");
			File.WriteAllText(setup.ConfigurationFile, "<configuration><connectionStrings><add name=\"1\" connectionString=\"Data Source="
				+ cServer + ";Initial Catalog=Masonry;User ID=masonry;Password=masonry\" /></connectionStrings></configuration>");
			server = AppDomain.CreateDomain("MasonryServer", null, setup);
		}

		static Process Launch(string cArgs)
		{
			// Both the server and isql run through mono and SqlServer.exe, with isql passing
			// "isql" as its first argument. Redirecting output requires UseShellExecute to be
			// false.
			ProcessStartInfo psi = new ProcessStartInfo("mono", "\"" + Path.Combine(cDir, "SqlServer.exe") + "\" " + cArgs);
			psi.UseShellExecute = false;
			psi.RedirectStandardOutput = true;
			return Process.Start(psi);
		}

		static T Create<T>()
		{
			return (T)server.CreateInstanceAndUnwrap(typeof(T).Assembly.FullName, typeof(T).FullName);
		}

		[ClassCleanup]
		public static void Stop()
		{
			// The process is awaited before the folder is deleted, so the delete follows its exit.
			AppDomain.Unload(server);
			if (!db.HasExited)
				db.Kill();
			db.WaitForExit();
			Directory.Delete(cTemp, true);
		}

		/// <summary>
		/// Deriving from MarshalByRefObject lets the reflection library run inside the server
		/// domain behind a proxy.
		/// </summary>
		public class Reflection : MarshalByRefObject
		{
			public object RunMethod(string cAssembly, string cClassName, string cFunctionName, object[] args)
			{
				return new ReflectionLibrary().RunMethod(cAssembly, cClassName, cFunctionName, args);
			}
		}

		static DataTable Search(string cText, string cColumn, bool lUseDates, DateTime dStart, DateTime dEnd)
		{
			// The criteria are three tables read by position: the search text, an optional column
			// name (no row when cColumn is null), and the date switch with its range.
			DataSet DsCriteria = new DataSet();
			DsCriteria.Tables.Add().Columns.Add("SearchText");
			DsCriteria.Tables[0].Rows.Add(cText);
			DsCriteria.Tables.Add().Columns.Add("ColumnName");
			if (cColumn != null)
				DsCriteria.Tables[1].Rows.Add(cColumn);
			DsCriteria.Tables.Add().Columns.Add("UseDates", typeof(bool));
			DsCriteria.Tables[2].Columns.Add("StartDate", typeof(DateTime));
			DsCriteria.Tables[2].Columns.Add("EndDate", typeof(DateTime));
			DsCriteria.Tables[2].Rows.Add(lUseDates, dStart, dEnd);
			DsMasonryResultSetEmployee ds = new DsMasonryResultSetEmployee();
			ds.ReadXml(new StringReader(Create<EmployeeObject>().GetEmployeesByCriteria(DsCriteria, 1)));
			return ds.DtEmployee;
		}

		static DsMasonryEmployee GetEmployee(int nKey)
		{
			DsMasonryEmployee ds = new DsMasonryEmployee();
			ds.ReadXml(new StringReader(Create<EmployeeObject>().GetEmployeeByKey(nKey, 1)));
			return ds;
		}

		[TestMethod]
		public void SearchesByLastNameAndByDateRange()
		{
			DataTable dt = Search("stone", "Last Name", false, DateTime.Today, DateTime.Today);
			Assert.AreEqual(2, dt.Rows.Count);
			// Key 4 is one of the two STONE rows. Rows.Find relies on the typed table's primary
			// key.
			Assert.AreEqual("ANNA", dt.Rows.Find(4)["FirstName"]);
			// An empty text with no column and dates switched on searches by range only, returning
			// keys 2, 3 and 4.
			dt = Search("", null, true, new DateTime(2024, 2, 1), new DateTime(2024, 3, 5));
			CollectionAssert.AreEquivalent(new object[] {2, 3, 4}, new object[] {dt.Rows[0][0], dt.Rows[1][0], dt.Rows[2][0]});
		}

		[TestMethod]
		public void SaveKeepsTheChangeAndTheAuditTrailListsIt()
		{
			DsMasonryEmployee ds = GetEmployee(6);
			Assert.AreEqual("PEORIA", ds.DtMasonryEmployee.Rows[0]["City"]);
			ds.DtMasonryEmployee.Rows[0]["City"] = "JOLIET";
			Create<EmployeeObject>().SaveEmployeeData(ds.GetXml(), 1);
			Assert.AreEqual("JOLIET", GetEmployee(6).DtMasonryEmployee.Rows[0]["City"]);
			DataSet DsAudit = new DataSet();
			DsAudit.ReadXml(new StringReader(Create<AuditLogObject>().GetAuditTrail("Employee", 6, 1)));
			DataRow dr = DsAudit.Tables[0].Rows[0];
			// There is exactly one audit row, since only City changed.
			Assert.AreEqual(1, DsAudit.Tables[0].Rows.Count);
			Assert.AreEqual("City PEORIA JOLIET", dr["ColName"] + " " + dr["OldValue"] + " " + dr["newvalue"]);
		}

		[TestMethod]
		public void SaveOfANewRowAddsAnEmployee()
		{
			DsMasonryEmployee ds = new DsMasonryEmployee();
			DataRow dr = ds.DtMasonryEmployee.NewDtMasonryEmployeeRow();
			dr["FirstName"] = "NEW";
			dr["LastName"] = "HIRE";
			ds.DtMasonryEmployee.Rows.Add(dr);
			DataSet DsSaved = new DataSet();
			DsSaved.ReadXml(new StringReader(Create<EmployeeObject>().SaveEmployeeData(ds.GetXml(), 1)));
			// The save's returned XML carries the new key in its first table. It must exceed 6,
			// the highest key the other tests read.
			int nKey = Convert.ToInt32(DsSaved.Tables[0].Rows[0]["EmployeePK"]);
			Assert.IsTrue(nKey > 6);
			Assert.AreEqual("NEW", Search("hire", "Last Name", false, DateTime.Today, DateTime.Today).Rows.Find(nKey)["FirstName"]);
		}

		[TestMethod]
		public void RunMethodValidatesAUserAndRefusesAWrongPassword()
		{
			string cDll = Path.Combine(cDir, "Masonry.Server.BusinessObjects.dll");
			string cXml = (string)Create<Reflection>().RunMethod(cDll, "UserObject", "ValidateUser", new object[] {"ADMIN", "MASONRY", 1});
			StringAssert.Contains(cXml, "<UserName>ADMINISTRATOR</UserName>");
			// The class name differs only in case here. With the wrong password, the returned XML
			// carries no UserPK.
			cXml = (string)Create<Reflection>().RunMethod(cDll, "userobject", "ValidateUser", new object[] {"ADMIN", "WRONG", 1});
			Assert.IsFalse(cXml.Contains("<UserPK>"), cXml);
		}

		[TestMethod]
		public void CostGraphTablesAreNamedAfterTheTemplate()
		{
			DataSet ds = new DataSet();
			ds.ReadXml(new StringReader(Create<CostReportGraphObject>().GetCostReportGraphData("PEORIA,DECATUR"
				, new DateTime(2024, 1, 1), new DateTime(2024, 2, 14), 1)));
			DataTable dt = ds.Tables["DtCostGraphReport"];
			// Two locations are requested, but only PEORIA has a row in this range, with a total
			// of 2000.5.
			Assert.AreEqual(1, dt.Rows.Count);
			Assert.AreEqual("PEORIA 2000.5", dt.Rows[0]["Location"] + " " + dt.Rows[0]["TotalCost"]);
		}
	}
}
