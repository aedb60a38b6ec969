using Microsoft.VisualStudio.TestTools.UnitTesting;

namespace TestHarness
{
    [TestClass]
    public static class AssemblySetup
    {
        /// <summary>Under Mono the settings are read from this assembly's .config only through this call.</summary>
        [AssemblyInitialize]
        public static void Load(TestContext context)
        {
            TestSupport.MonoSettings.Load(typeof(AssemblySetup), typeof(BusinessDataTiers.BusinessTier.Employees));
        }
    }
}
