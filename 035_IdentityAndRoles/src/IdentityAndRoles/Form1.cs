using System.Drawing;
using System.Security.Principal;
using System.Threading;
using System.Windows.Forms;

namespace IdentityAndRoles
{
    /// <summary>
    /// The main form: who is signed in, and which of the application's roles they are in.
    /// </summary>
    public class Form1 : Form
    {
        // The role names of the Roles table; a GenericPrincipal answers only IsInRole.
        private static readonly string[] AppRoles = { "Manager", "Employee" };

        public Form1()
        {
            IPrincipal user = Thread.CurrentPrincipal;
            string roles = "";
            foreach (string role in AppRoles)
                if (user.IsInRole(role))
                    roles += (roles.Length > 0 ? ", " : "") + role;

            Text = "Identity and Roles";
            ClientSize = new Size(320, 80);
            Controls.Add(new Label { Name = "lblUser", Text = "Signed in as: " + user.Identity.Name,
                Location = new Point(12, 15), AutoSize = true });
            Controls.Add(new Label { Name = "lblRoles", Text = "Roles: " + (roles.Length > 0 ? roles : "(none)"),
                Location = new Point(12, 45), AutoSize = true });
        }
    }
}
