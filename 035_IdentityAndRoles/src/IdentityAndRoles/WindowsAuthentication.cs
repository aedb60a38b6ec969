using System;
using System.Security.Principal;
using System.Threading;

namespace IdentityAndRoles
{
    /// <summary>
    /// This class uses the Windows account of the process and does no prompt or password check of
    /// its own.
    /// </summary>
    public class WindowsAuthentication : IAuthenticateUser
    {
        // Constructor
        // Create a WindowsPrincipal to using Windows security and
        // roles to make role-based security checks
        public WindowsAuthentication()
        {
            // Under the WindowsPrincipal policy, the thread principal is created from the current
            // Windows identity the first time it is read.
            AppDomain.CurrentDomain.SetPrincipalPolicy(
                (PrincipalPolicy.WindowsPrincipal));
        }

        public IPrincipal AuthenticateUser()
        {
            return Thread.CurrentPrincipal;
        }
    }
}
