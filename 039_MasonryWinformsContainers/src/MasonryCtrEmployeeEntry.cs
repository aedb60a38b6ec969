/*
 * A Windows Forms user control that lays out input fields for one employee record over the
 * DtMasonryEmployee table of the DsMasonryEmployee dataset. It hands viewing, adding, editing and
 * resetting to its base entry container. The hosting code must assign DsMasonryEmployee before
 * ShowData, AddRecord, EditRecord or ResetRecord runs, since each dereferences it. ShowData and
 * AddRecord both set the primary table and the column mapping before calling the base. They differ
 * in the SetEnabled argument: false for viewing, true for adding.
 */
using System;
using System.ComponentModel;
using System.Drawing;
using System.Windows.Forms;
using TALNENIX.WinForms.Controls;
using TALNENIX.Winforms.Containers;
using Masonry.DataSets;

namespace Masonry.Winforms.Containers
{
    /// <summary>
    /// Summary description for MasonryCtrEmployeeEntry.
    /// </summary>
    public class MasonryCtrEmployeeEntry : talnenixContainerEntry
	{
		/// <summary>
		/// Public so the host can assign the dataset; the constructor leaves it null.
		/// </summary>
		public Masonry.DataSets.DsMasonryEmployee DsMasonryEmployee;
		private talnenixTextBox txtFirstName;
		private talnenixTextBox txtLastName;
		private talnenixTextBox txtAddress1;
		private talnenixTextBox txtAddress2;
		private talnenixTextBox txtCity;
		private talnenixTextBox txtState;
		private talnenixTextBox txtZipCode;
		private talnenixTextBox txtHomePhone;
		private talnenixTextBox txtCellPhone;
		private talnenixTextBox txtFax;
		private talnenixTextBox txtSSN;
		private talnenixTextBox txtComments;
		private talnenixCheckBox chkEmployeeFlag;
		private talnenixTextBox txtLastUpdate;
		private talnenixTextBox txtEmail;
		private talnenixLabel lblName;
		private talnenixLabel talnenixLabel1;
		private talnenixLabel talnenixLabel2;
		private talnenixLabel talnenixLabel3;
		private talnenixLabel talnenixLabel4;
		private talnenixLabel talnenixLabel5;
		private talnenixLabel talnenixLabel6;
		private talnenixLabel talnenixLabel7;
		private talnenixLabel talnenixLabel8;
		private talnenixLabel talnenixLabel9;
		private talnenixPanel talnenixPanel1;
		/// <summary> 
		/// Required designer variable.
		/// </summary>
		private System.ComponentModel.IContainer components = null;

		public MasonryCtrEmployeeEntry()
		{
			InitializeComponent();
		}

		/// <summary> 
		/// Clean up any resources being used.
		/// </summary>
		protected override void Dispose( bool disposing )
		{
			if ( disposing )
			{
				if (components != null)
				{
					components.Dispose();
				}
			}
			base.Dispose( disposing );
		}

		#region Component Designer generated code
		/// <summary> 
		/// Required method for Designer support - do not modify 
		/// the contents of this method with the code editor.
		/// </summary>
		private void InitializeComponent()
		{
			this.txtFirstName = new TALNENIX.WinForms.Controls.talnenixTextBox();
			this.txtLastName = new TALNENIX.WinForms.Controls.talnenixTextBox();
			this.txtAddress1 = new TALNENIX.WinForms.Controls.talnenixTextBox();
			this.txtAddress2 = new TALNENIX.WinForms.Controls.talnenixTextBox();
			this.txtCity = new TALNENIX.WinForms.Controls.talnenixTextBox();
			this.txtState = new TALNENIX.WinForms.Controls.talnenixTextBox();
			this.txtZipCode = new TALNENIX.WinForms.Controls.talnenixTextBox();
			this.txtHomePhone = new TALNENIX.WinForms.Controls.talnenixTextBox();
			this.txtCellPhone = new TALNENIX.WinForms.Controls.talnenixTextBox();
			this.txtFax = new TALNENIX.WinForms.Controls.talnenixTextBox();
			this.txtLastUpdate = new TALNENIX.WinForms.Controls.talnenixTextBox();
			this.txtSSN = new TALNENIX.WinForms.Controls.talnenixTextBox();
			this.txtComments = new TALNENIX.WinForms.Controls.talnenixTextBox();
			this.chkEmployeeFlag = new TALNENIX.WinForms.Controls.talnenixCheckBox();
			this.txtEmail = new TALNENIX.WinForms.Controls.talnenixTextBox();
			this.lblName = new TALNENIX.WinForms.Controls.talnenixLabel();
			this.talnenixLabel1 = new TALNENIX.WinForms.Controls.talnenixLabel();
			this.talnenixLabel2 = new TALNENIX.WinForms.Controls.talnenixLabel();
			this.talnenixLabel3 = new TALNENIX.WinForms.Controls.talnenixLabel();
			this.talnenixLabel4 = new TALNENIX.WinForms.Controls.talnenixLabel();
			this.talnenixLabel5 = new TALNENIX.WinForms.Controls.talnenixLabel();
			this.talnenixLabel6 = new TALNENIX.WinForms.Controls.talnenixLabel();
			this.talnenixLabel7 = new TALNENIX.WinForms.Controls.talnenixLabel();
			this.talnenixLabel8 = new TALNENIX.WinForms.Controls.talnenixLabel();
			this.talnenixLabel9 = new TALNENIX.WinForms.Controls.talnenixLabel();
			this.talnenixPanel1 = new TALNENIX.WinForms.Controls.talnenixPanel();
			this.SuspendLayout();
			// 
			// txtFirstName
			// 
			this.txtFirstName.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper;
			this.txtFirstName.DcSource = null;
			this.txtFirstName.DtSource = null;
			this.txtFirstName.Font = new System.Drawing.Font("Verdana", 8F);
			this.txtFirstName.lDecimal = false;
			this.txtFirstName.Location = new System.Drawing.Point(104, 32);
			this.txtFirstName.lReadOnly = false;
			this.txtFirstName.Name = "txtFirstName";
			this.txtFirstName.PasswordField = false;
			this.txtFirstName.Size = new System.Drawing.Size(128, 20);
			this.txtFirstName.TabIndex = 0;
			this.txtFirstName.Text = "";
			// 
			// txtLastName
			// 
			this.txtLastName.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper;
			this.txtLastName.DcSource = null;
			this.txtLastName.DtSource = null;
			this.txtLastName.Font = new System.Drawing.Font("Verdana", 8F);
			this.txtLastName.lDecimal = false;
			this.txtLastName.Location = new System.Drawing.Point(248, 32);
			this.txtLastName.lReadOnly = false;
			this.txtLastName.Name = "txtLastName";
			this.txtLastName.PasswordField = false;
			this.txtLastName.Size = new System.Drawing.Size(128, 20);
			this.txtLastName.TabIndex = 1;
			this.txtLastName.Text = "";
			// 
			// txtAddress1
			// 
			this.txtAddress1.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper;
			this.txtAddress1.DcSource = null;
			this.txtAddress1.DtSource = null;
			this.txtAddress1.Font = new System.Drawing.Font("Verdana", 8F);
			this.txtAddress1.lDecimal = false;
			this.txtAddress1.Location = new System.Drawing.Point(104, 64);
			this.txtAddress1.lReadOnly = false;
			this.txtAddress1.Name = "txtAddress1";
			this.txtAddress1.PasswordField = false;
			this.txtAddress1.Size = new System.Drawing.Size(272, 20);
			this.txtAddress1.TabIndex = 2;
			this.txtAddress1.Text = "";
			// 
			// txtAddress2
			// 
			this.txtAddress2.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper;
			this.txtAddress2.DcSource = null;
			this.txtAddress2.DtSource = null;
			this.txtAddress2.Font = new System.Drawing.Font("Verdana", 8F);
			this.txtAddress2.lDecimal = false;
			this.txtAddress2.Location = new System.Drawing.Point(104, 104);
			this.txtAddress2.lReadOnly = false;
			this.txtAddress2.Name = "txtAddress2";
			this.txtAddress2.PasswordField = false;
			this.txtAddress2.Size = new System.Drawing.Size(272, 20);
			this.txtAddress2.TabIndex = 3;
			this.txtAddress2.Text = "";
			// 
			// txtCity
			// 
			this.txtCity.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper;
			this.txtCity.DcSource = null;
			this.txtCity.DtSource = null;
			this.txtCity.Font = new System.Drawing.Font("Verdana", 8F);
			this.txtCity.lDecimal = false;
			this.txtCity.Location = new System.Drawing.Point(104, 144);
			this.txtCity.lReadOnly = false;
			this.txtCity.Name = "txtCity";
			this.txtCity.PasswordField = false;
			this.txtCity.Size = new System.Drawing.Size(152, 20);
			this.txtCity.TabIndex = 4;
			this.txtCity.Text = "";
			// 
			// txtState
			// 
			this.txtState.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper;
			this.txtState.DcSource = null;
			this.txtState.DtSource = null;
			this.txtState.Font = new System.Drawing.Font("Verdana", 8F);
			this.txtState.lDecimal = false;
			this.txtState.Location = new System.Drawing.Point(264, 144);
			this.txtState.lReadOnly = false;
			this.txtState.Name = "txtState";
			this.txtState.PasswordField = false;
			this.txtState.Size = new System.Drawing.Size(32, 20);
			this.txtState.TabIndex = 5;
			this.txtState.Text = "";
			// 
			// txtZipCode
			// 
			this.txtZipCode.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper;
			this.txtZipCode.DcSource = null;
			this.txtZipCode.DtSource = null;
			this.txtZipCode.Font = new System.Drawing.Font("Verdana", 8F);
			this.txtZipCode.lDecimal = false;
			this.txtZipCode.Location = new System.Drawing.Point(312, 144);
			this.txtZipCode.lReadOnly = false;
			this.txtZipCode.Name = "txtZipCode";
			this.txtZipCode.PasswordField = false;
			this.txtZipCode.Size = new System.Drawing.Size(64, 20);
			this.txtZipCode.TabIndex = 6;
			this.txtZipCode.Text = "";
			// 
			// txtHomePhone
			// 
			this.txtHomePhone.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper;
			this.txtHomePhone.DcSource = null;
			this.txtHomePhone.DtSource = null;
			this.txtHomePhone.Font = new System.Drawing.Font("Verdana", 8F);
			this.txtHomePhone.lDecimal = false;
			this.txtHomePhone.Location = new System.Drawing.Point(496, 72);
			this.txtHomePhone.lReadOnly = false;
			this.txtHomePhone.Name = "txtHomePhone";
			this.txtHomePhone.PasswordField = false;
			this.txtHomePhone.Size = new System.Drawing.Size(184, 20);
			this.txtHomePhone.TabIndex = 8;
			this.txtHomePhone.Text = "";
			// 
			// txtCellPhone
			// 
			this.txtCellPhone.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper;
			this.txtCellPhone.DcSource = null;
			this.txtCellPhone.DtSource = null;
			this.txtCellPhone.Font = new System.Drawing.Font("Verdana", 8F);
			this.txtCellPhone.lDecimal = false;
			this.txtCellPhone.Location = new System.Drawing.Point(496, 104);
			this.txtCellPhone.lReadOnly = false;
			this.txtCellPhone.Name = "txtCellPhone";
			this.txtCellPhone.PasswordField = false;
			this.txtCellPhone.Size = new System.Drawing.Size(184, 20);
			this.txtCellPhone.TabIndex = 9;
			this.txtCellPhone.Text = "";
			// 
			// txtFax
			// 
			this.txtFax.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper;
			this.txtFax.DcSource = null;
			this.txtFax.DtSource = null;
			this.txtFax.Font = new System.Drawing.Font("Verdana", 8F);
			this.txtFax.lDecimal = false;
			this.txtFax.Location = new System.Drawing.Point(496, 144);
			this.txtFax.lReadOnly = false;
			this.txtFax.Name = "txtFax";
			this.txtFax.PasswordField = false;
			this.txtFax.Size = new System.Drawing.Size(184, 20);
			this.txtFax.TabIndex = 10;
			this.txtFax.Text = "";
			// 
			// txtLastUpdate
			// 
			this.txtLastUpdate.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper;
			this.txtLastUpdate.DcSource = null;
			this.txtLastUpdate.DtSource = null;
			this.txtLastUpdate.Font = new System.Drawing.Font("Verdana", 8F);
			this.txtLastUpdate.lDecimal = false;
			this.txtLastUpdate.Location = new System.Drawing.Point(496, 264);
			this.txtLastUpdate.lReadOnly = true;
			this.txtLastUpdate.Name = "txtLastUpdate";
			this.txtLastUpdate.PasswordField = false;
			this.txtLastUpdate.Size = new System.Drawing.Size(184, 20);
			this.txtLastUpdate.TabIndex = 13;
			this.txtLastUpdate.Text = "";
			// 
			// txtSSN
			// 
			this.txtSSN.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper;
			this.txtSSN.DcSource = null;
			this.txtSSN.DtSource = null;
			this.txtSSN.lDecimal = false;
			this.txtSSN.Location = new System.Drawing.Point(496, 32);
			this.txtSSN.lReadOnly = false;
			this.txtSSN.Name = "txtSSN";
			this.txtSSN.PasswordField = false;
			this.txtSSN.Size = new System.Drawing.Size(120, 20);
			this.txtSSN.TabIndex = 7;
			this.txtSSN.Text = "";
			this.txtSSN.TextChanged += new System.EventHandler(this.txtSSN_TextChanged);
			// 
			// txtComments
			// 
			this.txtComments.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper;
			this.txtComments.DcSource = null;
			this.txtComments.DtSource = null;
			this.txtComments.Font = new System.Drawing.Font("Verdana", 8F);
			this.txtComments.lDecimal = false;
			this.txtComments.Location = new System.Drawing.Point(104, 224);
			this.txtComments.lReadOnly = false;
			this.txtComments.Name = "txtComments";
			this.txtComments.PasswordField = false;
			this.txtComments.Size = new System.Drawing.Size(576, 20);
			this.txtComments.TabIndex = 12;
			this.txtComments.Text = "";
			// 
			// chkEmployeeFlag
			// 
			this.chkEmployeeFlag.DcSource = null;
			this.chkEmployeeFlag.DtSource = null;
			this.chkEmployeeFlag.Font = new System.Drawing.Font("Verdana", 8F);
			this.chkEmployeeFlag.Location = new System.Drawing.Point(16, 264);
			this.chkEmployeeFlag.lReadOnly = false;
			this.chkEmployeeFlag.Name = "chkEmployeeFlag";
			this.chkEmployeeFlag.Size = new System.Drawing.Size(96, 24);
			this.chkEmployeeFlag.TabIndex = 13;
			this.chkEmployeeFlag.Text = "Employee?";
			// 
			// txtEmail
			// 
			this.txtEmail.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper;
			this.txtEmail.DcSource = null;
			this.txtEmail.DtSource = null;
			this.txtEmail.Font = new System.Drawing.Font("Verdana", 8F);
			this.txtEmail.lDecimal = false;
			this.txtEmail.Location = new System.Drawing.Point(496, 184);
			this.txtEmail.lReadOnly = false;
			this.txtEmail.Name = "txtEmail";
			this.txtEmail.PasswordField = false;
			this.txtEmail.Size = new System.Drawing.Size(184, 20);
			this.txtEmail.TabIndex = 11;
			this.txtEmail.Text = "";
			// 
			// lblName
			// 
			this.lblName.Font = new System.Drawing.Font("Verdana", 8F);
			this.lblName.Location = new System.Drawing.Point(16, 32);
			this.lblName.Name = "lblName";
			this.lblName.Size = new System.Drawing.Size(48, 23);
			this.lblName.TabIndex = 15;
			this.lblName.Text = "Name:";
			// 
			// talnenixLabel1
			// 
			this.talnenixLabel1.Font = new System.Drawing.Font("Verdana", 8F);
			this.talnenixLabel1.Location = new System.Drawing.Point(400, 32);
			this.talnenixLabel1.Name = "talnenixLabel1";
			this.talnenixLabel1.Size = new System.Drawing.Size(48, 23);
			this.talnenixLabel1.TabIndex = 16;
			this.talnenixLabel1.Text = "SSN:";
			// 
			// talnenixLabel2
			// 
			this.talnenixLabel2.Font = new System.Drawing.Font("Verdana", 8F);
			this.talnenixLabel2.Location = new System.Drawing.Point(16, 72);
			this.talnenixLabel2.Name = "talnenixLabel2";
			this.talnenixLabel2.Size = new System.Drawing.Size(56, 23);
			this.talnenixLabel2.TabIndex = 17;
			this.talnenixLabel2.Text = "Address:";
			// 
			// talnenixLabel3
			// 
			this.talnenixLabel3.Font = new System.Drawing.Font("Verdana", 8F);
			this.talnenixLabel3.Location = new System.Drawing.Point(16, 144);
			this.talnenixLabel3.Name = "talnenixLabel3";
			this.talnenixLabel3.Size = new System.Drawing.Size(88, 23);
			this.talnenixLabel3.TabIndex = 18;
			this.talnenixLabel3.Text = "City/State/Zip:";
			// 
			// talnenixLabel4
			// 
			this.talnenixLabel4.Font = new System.Drawing.Font("Verdana", 8F);
			this.talnenixLabel4.Location = new System.Drawing.Point(16, 224);
			this.talnenixLabel4.Name = "talnenixLabel4";
			this.talnenixLabel4.Size = new System.Drawing.Size(72, 23);
			this.talnenixLabel4.TabIndex = 19;
			this.talnenixLabel4.Text = "Comments:";
			// 
			// talnenixLabel5
			// 
			this.talnenixLabel5.Font = new System.Drawing.Font("Verdana", 8F);
			this.talnenixLabel5.Location = new System.Drawing.Point(400, 264);
			this.talnenixLabel5.Name = "talnenixLabel5";
			this.talnenixLabel5.Size = new System.Drawing.Size(88, 16);
			this.talnenixLabel5.TabIndex = 20;
			this.talnenixLabel5.Text = "Last Updated:";
			// 
			// talnenixLabel6
			// 
			this.talnenixLabel6.Font = new System.Drawing.Font("Verdana", 8F);
			this.talnenixLabel6.Location = new System.Drawing.Point(400, 72);
			this.talnenixLabel6.Name = "talnenixLabel6";
			this.talnenixLabel6.Size = new System.Drawing.Size(96, 16);
			this.talnenixLabel6.TabIndex = 21;
			this.talnenixLabel6.Text = "Home Phone #";
			// 
			// talnenixLabel7
			// 
			this.talnenixLabel7.Font = new System.Drawing.Font("Verdana", 8F);
			this.talnenixLabel7.Location = new System.Drawing.Point(400, 104);
			this.talnenixLabel7.Name = "talnenixLabel7";
			this.talnenixLabel7.Size = new System.Drawing.Size(80, 16);
			this.talnenixLabel7.TabIndex = 22;
			this.talnenixLabel7.Text = "Cell Phone #";
			// 
			// talnenixLabel8
			// 
			this.talnenixLabel8.Font = new System.Drawing.Font("Verdana", 8F);
			this.talnenixLabel8.Location = new System.Drawing.Point(400, 144);
			this.talnenixLabel8.Name = "talnenixLabel8";
			this.talnenixLabel8.Size = new System.Drawing.Size(56, 32);
			this.talnenixLabel8.TabIndex = 23;
			this.talnenixLabel8.Text = "Fax # ";
			// 
			// talnenixLabel9
			// 
			this.talnenixLabel9.Font = new System.Drawing.Font("Verdana", 8F);
			this.talnenixLabel9.Location = new System.Drawing.Point(400, 192);
			this.talnenixLabel9.Name = "talnenixLabel9";
			this.talnenixLabel9.Size = new System.Drawing.Size(56, 16);
			this.talnenixLabel9.TabIndex = 24;
			this.talnenixLabel9.Text = "E-Mail:";
			// 
			// talnenixPanel1
			// 
			this.talnenixPanel1.Anchor = ((System.Windows.Forms.AnchorStyles)((((System.Windows.Forms.AnchorStyles.Top | System.Windows.Forms.AnchorStyles.Bottom) 
				| System.Windows.Forms.AnchorStyles.Left) 
				| System.Windows.Forms.AnchorStyles.Right)));
			this.talnenixPanel1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D;
			this.talnenixPanel1.Location = new System.Drawing.Point(8, 16);
			this.talnenixPanel1.Name = "talnenixPanel1";
			this.talnenixPanel1.Size = new System.Drawing.Size(696, 280);
			this.talnenixPanel1.TabIndex = 25;
			this.talnenixPanel1.Paint += new System.Windows.Forms.PaintEventHandler(this.talnenixPanel1_Paint);
			// 
			// MasonryCtrEmployeeEntry
			// 
			this.Controls.Add(this.talnenixLabel9);
			this.Controls.Add(this.talnenixLabel8);
			this.Controls.Add(this.talnenixLabel7);
			this.Controls.Add(this.talnenixLabel6);
			this.Controls.Add(this.talnenixLabel5);
			this.Controls.Add(this.talnenixLabel4);
			this.Controls.Add(this.talnenixLabel3);
			this.Controls.Add(this.talnenixLabel2);
			this.Controls.Add(this.talnenixLabel1);
			this.Controls.Add(this.lblName);
			this.Controls.Add(this.txtEmail);
			this.Controls.Add(this.chkEmployeeFlag);
			this.Controls.Add(this.txtComments);
			this.Controls.Add(this.txtSSN);
			this.Controls.Add(this.txtLastUpdate);
			this.Controls.Add(this.txtFax);
			this.Controls.Add(this.txtCellPhone);
			this.Controls.Add(this.txtHomePhone);
			this.Controls.Add(this.txtZipCode);
			this.Controls.Add(this.txtState);
			this.Controls.Add(this.txtCity);
			this.Controls.Add(this.txtAddress2);
			this.Controls.Add(this.txtAddress1);
			this.Controls.Add(this.txtLastName);
			this.Controls.Add(this.txtFirstName);
			this.Controls.Add(this.talnenixPanel1);
			this.Name = "MasonryCtrEmployeeEntry";
			this.Size = new System.Drawing.Size(712, 304);
			this.Load += new System.EventHandler(this.MasonryCtrEmployeeEntry_Load);
			this.ResumeLayout(false);

		}
		#endregion

		private void MasonryCtrEmployeeEntry_Load(object sender, System.EventArgs e)
		{
		}

		public override void ShowData()
		{
			// Don't forget to set Primary table...
			SetPrimaryTable(DsMasonryEmployee.DtMasonryEmployee);
			// SetColumnsByName follows SetPrimaryTable, so the table it works from is already set.
			SetColumnsByName();
			SetEnabled(false);			
			base.ShowData ();
		}

		private void talnenixPanel1_Paint(object sender, System.Windows.Forms.PaintEventArgs e)
		{
	
		}

		public override void ResetRecord()
		{
			// RejectChanges rolls every row back to its last accepted state and drops rows added
			// since then, before the base reset runs.
			DsMasonryEmployee.DtMasonryEmployee.RejectChanges();
			base.ResetRecord ();
		}

		public override void EditRecord()
		{
			// AcceptChanges makes the current rows the new baseline, so a later ResetRecord undoes
			// only edits made after this call.
			DsMasonryEmployee.DtMasonryEmployee.AcceptChanges();
			base.EditRecord ();
		}

		public override void AddRecord()
		{
			// NewDtMasonryEmployeeRow only builds a detached row with the table schema; it becomes
			// part of the table on Rows.Add.
			DsMasonryEmployee.DtMasonryEmployee.Rows.Add(DsMasonryEmployee.DtMasonryEmployee.NewDtMasonryEmployeeRow());
			// Rows.Add appends the new row, so it is the last row of the table and is the one
			// stamped here.
			DsMasonryEmployee.DtMasonryEmployee.Rows[DsMasonryEmployee.DtMasonryEmployee.Rows.Count - 1]["LastUpdate"] = DateTime.Now;
			// Don't forget to set Primary table...
			SetPrimaryTable(DsMasonryEmployee.DtMasonryEmployee);
			SetColumnsByName();
			SetEnabled(true);			
			base.ShowData ();
			base.AddRecord ();
		}

		private void txtSSN_TextChanged(object sender, System.EventArgs e)
		{
		
		}
	}
}
