/*
 * Wraps the name and roles returned by Auth.AuthenticateUser in a GenericPrincipal, and returns
 * null when login fails.
 */
using System.Security.Principal;

namespace IdentityAndRoles
{
    public class CustomAuthentication : IAuthenticateUser
    {
        public CustomAuthentication()
        {
            // Threads that have no principal set get an unauthenticated principal.
            System.AppDomain.CurrentDomain.SetPrincipalPolicy(PrincipalPolicy.UnauthenticatedPrincipal);            
        }

        public IPrincipal AuthenticateUser()
        {         
            string[] roles;
            string username;
            Auth.AuthenticateUser(out username, out roles);
            if (username == null) return null;
 
            GenericIdentity ci = new GenericIdentity(username);
            return new GenericPrincipal(ci, roles);
        }
    }
}
