/*
 * Runs one data access test from the console: configures log4net logging, runs the test's setup,
 * then the test itself.
 */
using System;
using log4net.Config;
using TestHarness;

namespace TestHarnessExe
{
    class Program
    {
        static void Main(string[] args)
        {
            XmlConfigurator.Configure();
            var tests = new DataAccessTests();
            tests.TestMethod1Setup();
            tests.TestMethod1();
            Console.Write("Press ENTER to close...");
            // Blocks until a line is entered, so the console window stays open to show the output.
            Console.Read();
        }
    }
}
