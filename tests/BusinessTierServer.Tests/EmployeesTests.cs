/*
 * Checks the server tier's Employees.Lookup: a known name gives the employee with email, city and
 * salary, and a name not found gives null. Each call rewrites the ref info string, whose call
 * number rises from #1 to #2 on the same object.
 */
using BusinessTierCommon;
using DataAccessTier;
using Microsoft.VisualStudio.TestTools.UnitTesting;

namespace BusinessTierServer.Tests
{
    [TestClass]
    public class EmployeesTests
    {
        [AssemblyInitialize]
        public static void LoadSettings(TestContext context)
        {
            TestSupport.MonoSettings.Load(typeof(LLDataAccess));
        }

        [TestMethod]
        public void LookupReturnsTheEmployeeOrNullAndNumbersTheCallsInItsInfo()
        {
            var server = new Employees();
            string info = null;

            Employee e = server.Lookup("jim", "bag", ref info);
            Assert.AreEqual("jim.bag@example.com", e.Email);
            Assert.AreEqual("Springfield", e.City);
            Assert.AreEqual(52000m, e.Salary);
            StringAssert.StartsWith(info, "BusinessTierServer.Employees.Lookup ran on ");
            StringAssert.EndsWith(info, "call #1.");

            // A surname holding a single quote must give null rather than throw.
            Assert.IsNull(server.Lookup("jim", "o'bag", ref info));
            StringAssert.EndsWith(info, "call #2.");
        }
    }
}
