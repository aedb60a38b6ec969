/*
 * Checks the business tier's Employees.lookup against the test data: a known first and last name
 * gives an Employee with matching surname and email, and an unknown pair gives null.
 */
using BusinessDataTiers.BusinessTier;
using Microsoft.VisualStudio.TestTools.UnitTesting;

namespace BusinessDataTiers.Tests
{
    [TestClass]
    public class EmployeesTests
    {
        /// <summary>
        /// Runs once for the whole test assembly, before any Employees is created.
        /// </summary>
        [AssemblyInitialize]
        public static void LoadSettings(TestContext context)
        {
            TestSupport.MonoSettings.Load(typeof(Employees));
        }

        [TestMethod]
        public void LookupFindsAnEmployeeByFirstAndLastName()
        {
            Employee e = new Employees().lookup("jim", "bag");
            Assert.IsNotNull(e);
            Assert.AreEqual("bag", e.LastName);
            Assert.AreEqual("jim.bag@example.com", e.Email);
        }

        [TestMethod]
        public void LookupOfAnUnknownNameGivesNull()
        {
            Assert.IsNull(new Employees().lookup("jim", "nobody"));
        }
    }
}
