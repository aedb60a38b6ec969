// Example host of the Masonry parts: a log-in through UserObject.ValidateUser, then the employee maintenance form.
using System;
using System.Data;
using System.Drawing;
using System.IO;
using System.Windows.Forms;
using TALNENIX.WinForms.Controls;
using Masonry.Server.BusinessObjects;
using MasonryLocalBusinessObjects;

namespace Masonry.Example
{
	static class Program
	{
		/// <summary>
		/// The current project's database key; the .config maps it to a connection string.
		/// </summary>
		internal const int nDatabaseKey = 1;

		[STAThread]
		static void Main()
		{
			if (new LoginForm().ShowDialog() == DialogResult.OK)
				Application.Run(new EmployeeMaintenanceForm());
		}
	}

	/// <summary>
	/// Asks for user ID and password; a user the database does not know is refused.
	/// </summary>
	class LoginForm : Form
	{
		private talnenixTextBox txtUserID = new talnenixTextBox();
		private TextBox txtPassword = new TextBox();

		public LoginForm()
		{
			this.Text = "Masonry - Log in";
			this.BackColor = Color.FromArgb(192,192,255);
			this.ClientSize = new Size(290, 110);
			this.StartPosition = FormStartPosition.CenterScreen;
			AddField("User ID:", txtUserID, 12);
			AddField("Password:", txtPassword, 42);
			txtPassword.PasswordChar = '*';
			talnenixButton btnLogin = new talnenixButton();
			btnLogin.Text = "Log in";
			btnLogin.Location = new Point(100, 76);
			btnLogin.Click += new EventHandler(btnLogin_Click);
			this.Controls.Add(btnLogin);
			this.AcceptButton = btnLogin;
		}

		private void AddField(string cLabel, TextBox txtField, int nTop)
		{
			talnenixLabel lbl = new talnenixLabel();
			lbl.Text = cLabel;
			lbl.SetBounds(12, nTop + 3, 80, 16);
			txtField.SetBounds(100, nTop, 170, 20);
			this.Controls.Add(lbl);
			this.Controls.Add(txtField);
		}

		private void btnLogin_Click(object sender, EventArgs e)
		{
			DataSet dsUser = new DataSet();
			dsUser.ReadXml(new StringReader(new UserObject().ValidateUser(txtUserID.Text, txtPassword.Text, Program.nDatabaseKey)));
			if (dsUser.Tables.Count == 0 || dsUser.Tables[0].Rows.Count == 0)
			{
				MessageBox.Show(this, "The user ID or password is not valid.", this.Text);
				txtPassword.Text = "";
				return;
			}
			MasonryUserObject oUser = new MasonryUserObject();
			oUser.cUserID = dsUser.Tables[0].Rows[0]["UserPK"].ToString();
			oUser.cUserName = dsUser.Tables[0].Rows[0]["UserName"].ToString();
			this.DialogResult = DialogResult.OK;
		}
	}
}
