using System;
using System.Security.Principal;
using System.Threading;
using System.Windows.Forms;

namespace IdentityAndRoles
{
    static class Program
    {
        /// <summary>
        /// The main entry point for the application.
        /// </summary>
        [STAThread]
        static void Main()
        {
            // Build the Authenticate-user object
            IAuthenticateUser objAuthenticateUser = new CustomAuthentication();

            // Authenticate the user
            IPrincipal CurrentUser = objAuthenticateUser.AuthenticateUser();
            // AuthenticateUser returns null both when the prompt is cancelled and when the name or
            // password does not match, so one message covers both cases.
            if (CurrentUser == null)   // user is not recognized
            {
                MessageBox.Show("Sorry, incorrect username or password.");
                return;
            }

            // Publish the current principal object as required by the thread
            // and every AppDomain object in use on that thread
            // Thread.CurrentPrincipal covers only this thread; SetThreadPrincipal sets the default
            // principal for threads started later in this AppDomain, and can be called only once
            // per AppDomain.
            // It comes first: under Mono, SetThreadPrincipal throws "principal already present"
            // once Thread.CurrentPrincipal has been set.
            AppDomain.CurrentDomain.SetThreadPrincipal(CurrentUser);
            Thread.CurrentPrincipal = CurrentUser;

            // Identity may not be authenticated anymore
            if (!Thread.CurrentPrincipal.Identity.IsAuthenticated)
            {
                MessageBox.Show("Sorry, your identity has not been authenticated");
                return;
            }

            Application.EnableVisualStyles();
            // Form1 is reached only after both checks above have passed.
            Application.Run(new Form1());

        }
    }
}
