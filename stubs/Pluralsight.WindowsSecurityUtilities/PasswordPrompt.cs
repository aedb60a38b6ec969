// Stand-in for Pluralsight.WindowsSecurityUtilities, which wraps the Windows credential dialog (not available
// here): a plain WinForms prompt with the members IdentityAndRoles calls. It keeps no credentials.
using System.Drawing;
using System.Windows.Forms;

namespace Pluralsight.WindowsSecurityUtilities
{
    public enum CredUIOptions
    {
        DoNotPersist = 1
    }

    public static class PasswordPrompt
    {
        /// <summary>Answers the prompt instead of the window; set only by tests.</summary>
        public delegate string Answer(string message, string caption, ref string user);
        public static Answer TestAnswer;

        /// <summary>
        /// Asks for a user name (prefilled from user) and a password. Returns the password; on Cancel
        /// user is set to null.
        /// </summary>
        public static string PromptUserForPassword(IWin32Window owner, string message, string caption,
            string target, CredUIOptions options, ref string user)
        {
            if (TestAnswer != null) return TestAnswer(message, caption, ref user);

            using (Form f = new Form())
            {
                TextBox txtUser = new TextBox { Text = user, Location = new Point(12, 56), Width = 260 };
                TextBox txtPassword = new TextBox { UseSystemPasswordChar = true, Location = new Point(12, 104), Width = 260 };
                Button ok = new Button { Text = "OK", DialogResult = DialogResult.OK, Location = new Point(116, 136) };
                Button cancel = new Button { Text = "Cancel", DialogResult = DialogResult.Cancel, Location = new Point(197, 136) };
                f.Text = caption;
                f.ClientSize = new Size(284, 171);
                f.FormBorderStyle = FormBorderStyle.FixedDialog;
                f.StartPosition = FormStartPosition.CenterScreen;
                f.AcceptButton = ok;
                f.CancelButton = cancel;
                f.Controls.AddRange(new Control[] {
                    new Label { Text = message, Location = new Point(12, 9), AutoSize = true },
                    new Label { Text = "User name:", Location = new Point(12, 38), AutoSize = true }, txtUser,
                    new Label { Text = "Password:", Location = new Point(12, 86), AutoSize = true }, txtPassword,
                    ok, cancel });
                if (f.ShowDialog(owner) != DialogResult.OK)
                {
                    user = null;
                    return null;
                }
                user = txtUser.Text;
                return txtPassword.Text;
            }
        }
    }
}
