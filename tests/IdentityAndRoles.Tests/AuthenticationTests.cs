/*
 * Tests sign-in, password hashing and machine-bound encryption in the authentication code. An
 * assembly-wide initializer first stores an encrypted connection string in the internal settings
 * class. Each test then answers the password prompt through PasswordPrompt.TestAnswer, and the
 * cleanup clears that hook so no answer carries into a later test. Internal members are reached by
 * reflection on the assembly that defines CustomAuthentication.
 */
using System;
using System.Configuration;
using System.Security.Cryptography;
using System.Security.Principal;
using Microsoft.VisualStudio.TestTools.UnitTesting;
using Pluralsight.WindowsSecurityUtilities;

namespace IdentityAndRoles.Tests
{
    [TestClass]
    public class AuthenticationTests
    {
        /// <summary>
        /// Decrypt succeeds only with the entropy used to encrypt, as the last test checks, so the
        /// setup and that test share these two values.
        /// </summary>
        const string Entropy = "IdentityAndRoles";
        const DataProtectionScope Scope = DataProtectionScope.LocalMachine;
        // Auth and the settings class are internal.
        static readonly Type Auth = typeof(CustomAuthentication).Assembly.GetType("IdentityAndRoles.Auth");

        // The setting holds the connection string encrypted on this machine, as the README's start step writes it.
        [AssemblyInitialize]
        public static void EncryptConnectionString(TestContext context)
        {
            // Settings.Default is fetched by reflection because the class is internal. The indexer
            // assignment changes the in-memory value for this run, with no Save call.
            var settings = (ApplicationSettingsBase)typeof(CustomAuthentication).Assembly
                .GetType("IdentityAndRoles.Properties.Settings").GetProperty("Default").GetValue(null, null);
            settings["EmployeesDBConnectionString"] =
                MyDPAPI.Encrypt("Data Source=|DataDirectory|Employees.mdb", Entropy, Scope);
        }

        [TestCleanup]
        public void NoAnswer()
        {
            PasswordPrompt.TestAnswer = null;
        }

        // The prompt is answered with this user name (null: Cancel) and password.
        static IPrincipal SignIn(string user, string password)
        {
            // The handler fails the test from inside the prompt if the caption is not the
            // application's title. Assigning the ref parameter u fills in the user name the prompt
            // hands back.
            PasswordPrompt.TestAnswer = (string message, string caption, ref string u) =>
            {
                Assert.AreEqual("Identity and Roles", caption);
                u = user;
                return password;
            };
            // AuthenticateUser returns null on a refusal or a cancel, which the refusal tests
            // assert.
            return new CustomAuthentication().AuthenticateUser();
        }

        [TestMethod]
        public void RightEmailAndPasswordGiveThatUsersRoles()
        {
            IPrincipal jim = SignIn("jim.bag@example.com", "jim-secret");
            Assert.AreEqual("jim.bag@example.com", jim.Identity.Name);
            Assert.IsTrue(jim.Identity.IsAuthenticated);
            Assert.IsTrue(jim.IsInRole("Manager") && jim.IsInRole("Employee"));
            IPrincipal ann = SignIn("ann.lee@example.com", "ann-secret");
            Assert.IsTrue(ann.IsInRole("Employee"));
            Assert.IsFalse(ann.IsInRole("Manager"));
        }

        [TestMethod]
        public void WrongPasswordOrUnknownUserIsRefused()
        {
            // A known user with another user's valid password is refused, so the check is per user
            // rather than against any stored password.
            Assert.IsNull(SignIn("jim.bag@example.com", "ann-secret"));
            Assert.IsNull(SignIn("nobody@example.com", "jim-secret"));
        }

        [TestMethod]
        public void CancelIsRefused()
        {
            Assert.IsNull(SignIn(null, "jim-secret"));
        }

        [TestMethod]
        public void ExistingUserHashMatchesTheNewUserHashForThatPasswordOnly()
        {
            // Invoke writes out parameters back into the argument array. Index 1 receives the salt
            // and index 2 the hash, which is why both start null.
            object[] created = { "s3cret", null, null };
            Auth.GetMethod("Generate_NewUser_SaltAndPwdhash").Invoke(null, created);
            object[] same = { "s3cret", created[1], null };
            Auth.GetMethod("Generate_ExistingUser_Pwdhash").Invoke(null, same);
            // Only the case of one letter differs, so this shows the hash is case-sensitive.
            object[] other = { "S3cret", created[1], null };
            Auth.GetMethod("Generate_ExistingUser_Pwdhash").Invoke(null, other);
            Assert.AreEqual(44, ((string)created[1]).Length);
            Assert.AreEqual(created[2], same[2]);
            Assert.AreNotEqual(created[2], other[2]);
        }

        [TestMethod]
        public void DecryptGivesBackWhatEncryptWasGivenWithTheSameEntropyOnly()
        {
            string e = MyDPAPI.Encrypt("Data Source=x.mdb", Entropy, Scope);
            Assert.AreEqual("Data Source=x.mdb", MyDPAPI.Decrypt(e, Entropy, Scope));
            // With the wrong entropy, Decrypt throws rather than returning some other text.
            Assert.ThrowsException<CryptographicException>(() => MyDPAPI.Decrypt(e, "other", Scope));
        }
    }
}
