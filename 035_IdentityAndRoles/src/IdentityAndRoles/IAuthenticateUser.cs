/*
 * Declares one method that authenticates a user and returns an IPrincipal.
 */
using System.Security.Principal;

namespace IdentityAndRoles
{
   public interface IAuthenticateUser
    {
        IPrincipal AuthenticateUser();
    }
}
