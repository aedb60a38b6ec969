using System;
using System.Data;
using System.Security.Cryptography;
using Pluralsight.WindowsSecurityUtilities;

namespace IdentityAndRoles
{
    class Auth
    {
        // When adding a new user to the Users table
        public static void Generate_NewUser_SaltAndPwdhash(
            string pwd, out string salt, out string pwdhash)
        {
            // Hashing the password Password Based Key derivation Function (PBKDF) we use .NET class Rfc2898DeriveBytes
            Rfc2898DeriveBytes pbkdf2 = new Rfc2898DeriveBytes(
                pwd,     // Your password to be hashed 
                32,      // Size of salt
                1000);   // Iteration to perform the hashing
            salt = System.Convert.ToBase64String(pbkdf2.Salt);
            // The salt is 32 random bytes and the hash is 32 bytes; each is stored as Base64,
            // which is 44 characters long.
            pwdhash = System.Convert.ToBase64String(pbkdf2.GetBytes(32)); 
        }

       // Authentication
       // To authenticate a user, 1. get the user's password from the user, 
       // 2. get the salt from the Users table
       // 3. Call this function, and 4. 
       // compare the output with the password hash from the Users table
        public static void Generate_ExistingUser_Pwdhash(
            string pwd, string salt, out string pwdhash)
        {
            // The iteration count and the 32-byte output length must match the values used when
            // the user was created, or no hash will ever match.
            Rfc2898DeriveBytes pbkdf2 = new Rfc2898DeriveBytes(
                pwd, System.Convert.FromBase64String(salt), 
                1000);
            pwdhash = System.Convert.ToBase64String(pbkdf2.GetBytes(32));
        }

        public static void AuthenticateUser(out string username, out string[] roles)
        {
            string pwd;
            string user = null;
            username = null;
            roles = null;

            pwd = PasswordPrompt.PromptUserForPassword(null,
                "Please login using your email address:",
                "Identity and Roles", "", CredUIOptions.DoNotPersist,
                ref user);

            // A null user means the prompt was cancelled, and both outputs stay null.
            if (user == null) return;

            DataAccessTier.GenericDataAccess DataAccess;
            string SQL;
            DataSet ds;
            DataAccess = new DataAccessTier.SQLiteDB(Properties.Settings.Default.EmployeesDBConnectionString);

            // Anti-SQL injection
            SQL = "Select * From Users where UserName=?;";
            // The entered name is bound as @p0 to the single "?" placeholder, not pasted into the
            // SQL text.
            ds=DataAccess.SelectQuery(SQL, user);
            // Login fails if no row matches the name, and also if more than one row does.
            if (ds.Tables["Table"].Rows.Count != 1) return;
            string salt;
            string pwdhash1;
            string pwdhash2;
            salt = System.Convert.ToString(ds.Tables["Table"].Rows[0]["Salt"]);
            pwdhash1 = System.Convert.ToString(ds.Tables["Table"].Rows[0]["Pwdhash"]);

            Generate_ExistingUser_Pwdhash(pwd, salt, out pwdhash2);

            // Compare pwdhash1 with pwdhash2, if they match, record is OK, else login fails.
            if (pwdhash1.Equals(pwdhash2))
            {
                // OK
                username = user;
                // The UserID is converted to Int64 before it goes into the SQL text, so only a
                // number can appear there.
                SQL = String.Format(
                    "Select * From Roles where UserID={0};",
                    System.Convert.ToInt64(ds.Tables["Table"].Rows[0]["UserID"]));
                ds = DataAccess.SelectQuery(SQL);
                // If the user has no roles, the result is an empty array rather than null.
                roles = new string[ds.Tables["Table"].Rows.Count];
                int i = 0;
                foreach (DataRow row in ds.Tables["Table"].Rows)
                {
                    roles[i++]=System.Convert.ToString(row["RoleName"]);
                }
                 
            }
            // Login fails: roles and username remain null

          }

    }
}
