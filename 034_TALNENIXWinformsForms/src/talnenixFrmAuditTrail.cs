/*
 * Shows an audit trail in a dialog. The caller sets DsAuditTrail and then calls ShowAuditTrail,
 * which binds the first table of that DataSet to a read-only grid with four styled columns. The
 * Close button dismisses the form.
 */
using System;
using System.ComponentModel;
using System.Data;
using System.Drawing;
using System.Windows.Forms;
using System.Resources;

namespace TALNENIX.Winforms.Forms
{
	public class talnenixFrmAuditTrail : System.Windows.Forms.Form
	{
		
		/// <summary>
		/// Holds the DataSet whose first table ShowAuditTrail displays. It must be assigned before
		/// that call.
		/// </summary>
		private System.Data.DataSet _DsAuditTrail;		
		private string _cTableName;		
		private int _nPrimaryKey;

		public System.Data.DataSet DsAuditTrail
		{
			get{return _DsAuditTrail;}
			set{_DsAuditTrail = value;}
		}
		
		public string cTableName
		{
			get{return _cTableName;}
			set{_cTableName=value;}
		}

		public int nPrimaryKey
		{
			get{return _nPrimaryKey;}
			set{_nPrimaryKey=value;}
		}

		private TALNENIX.WinForms.Controls.talnenixButton talnenixButton1;
		private System.Windows.Forms.DataGrid dataGrid1;
		private System.ComponentModel.Container components = null;

		public talnenixFrmAuditTrail()
		{
			InitializeComponent();			
		}

		protected override void Dispose( bool disposing )
		{
			if( disposing )
			{
				if (components != null) components.Dispose();
			}
			base.Dispose( disposing );
		}

		/// <summary>
		/// The button is anchored to the bottom, so it follows the form's bottom edge on resize.
		/// The grid keeps its designer position and size.
		/// </summary>
		private void InitializeComponent()
		{
			ResourceManager resources = new ResourceManager( typeof( talnenixFrmAuditTrail ) );
			this.talnenixButton1 = new TALNENIX.WinForms.Controls.talnenixButton();
			this.dataGrid1 = new System.Windows.Forms.DataGrid();
			( ( System.ComponentModel.ISupportInitialize )( this.dataGrid1 ) ).BeginInit();
			this.SuspendLayout();
			
			this.talnenixButton1.Anchor = AnchorStyles.Bottom;
			this.talnenixButton1.BackColor = System.Drawing.Color.Transparent;
			this.talnenixButton1.Font = new System.Drawing.Font( "Verdana", 8F );
			this.talnenixButton1.Image = ( ( System.Drawing.Image )( resources.GetObject( "talnenixButton1.Image" ) ) );
			this.talnenixButton1.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft;
			this.talnenixButton1.Location = new System.Drawing.Point( 272, 336 );
			this.talnenixButton1.Name = "talnenixButton1";
			this.talnenixButton1.Size = new System.Drawing.Size( 80, 24 );
			this.talnenixButton1.TabIndex = 0;
			this.talnenixButton1.Text = "     Close";			
			this.talnenixButton1.Click += new System.EventHandler( this.talnenixButton1_Click );
			
			this.dataGrid1.DataMember = "";
			this.dataGrid1.HeaderForeColor = System.Drawing.SystemColors.ControlText;
			this.dataGrid1.Location = new System.Drawing.Point( 24, 16 );
			this.dataGrid1.Name = "dataGrid1";
			this.dataGrid1.Size = new System.Drawing.Size( 576, 288 );
			this.dataGrid1.TabIndex = 1;			
			
			this.AutoScaleBaseSize = new System.Drawing.Size( 5, 13 );
			this.BackColor = System.Drawing.Color.FromArgb( ( ( System.Byte )( 224 ) ), ( ( System.Byte )( 224 ) ), ( ( System.Byte )( 224 ) ) );
			this.ClientSize = new System.Drawing.Size( 624, 382 );
			this.Controls.AddRange( new System.Windows.Forms.Control[] {
																		   this.dataGrid1,
																		   this.talnenixButton1} );
			this.Name = "talnenixFrmAuditTrail";
			this.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen;
			this.Text = "talnenixFrmAuditTrail";
			this.Load += new System.EventHandler( this.talnenixFrmAuditTrail_Load );
			( ( System.ComponentModel.ISupportInitialize )( this.dataGrid1 ) ).EndInit();
			this.ResumeLayout( false );
		}

		private void talnenixFrmAuditTrail_Load( object sender, System.EventArgs e )
		{

		}

		private void talnenixButton1_Click( object sender, System.EventArgs e )
		{
			this.Close();
		}
		/// <summary>
		/// Needs DsAuditTrail to be non-null with at least one table; otherwise indexing Tables[0]
		/// throws. Setting AllowNew to false removes the grid's add-new row.
		/// </summary>
		public void ShowAuditTrail()
		{
			dataGrid1.DataSource = DsAuditTrail.Tables[0];
			DsAuditTrail.Tables[0].DefaultView.AllowNew = false;
			
			DataGridTableStyle TableStyle = new DataGridTableStyle();
			// The style applies only when its MappingName equals the bound table's name, so it is
			// copied from that table.
			TableStyle.MappingName = DsAuditTrail.Tables[0].TableName;
			
			DataGridTextBoxColumn ColColumnName = new DataGridTextBoxColumn();
			ColColumnName.Alignment = HorizontalAlignment.Left;
			ColColumnName.HeaderText = "Column Name";
			// Each MappingName must name a column of the bound table. With these column styles in
			// place, only the four mapped columns are shown.
			ColColumnName.MappingName = "ColName";
			ColColumnName.ReadOnly = true;
			// Widths total 100+170+170+100 = 540 pixels, which fits inside the 576-pixel grid.
			ColColumnName.Width = 100;
			
			DataGridTextBoxColumn ColOldValue = new DataGridTextBoxColumn();
			ColOldValue.Alignment = HorizontalAlignment.Left;
			ColOldValue.HeaderText = "Old Value";
			ColOldValue.MappingName = "OldValue";
			ColOldValue.ReadOnly = true;
			ColOldValue.Width = 170;

			DataGridTextBoxColumn ColNewValue = new DataGridTextBoxColumn();
			ColNewValue.Alignment = HorizontalAlignment.Left;
			ColNewValue.HeaderText = "New Value";
			ColNewValue.MappingName = "newvalue";
			ColNewValue.ReadOnly = true;
			ColNewValue.Width = 170;

			DataGridTextBoxColumn ColDateChanged = new DataGridTextBoxColumn();
			ColDateChanged.Alignment = HorizontalAlignment.Left;
			ColDateChanged.HeaderText = "Date Changed";
			ColDateChanged.MappingName = "LastUpdate";
			ColDateChanged.ReadOnly = true;
			ColDateChanged.Width = 100;

			TableStyle.GridColumnStyles.AddRange(new DataGridColumnStyle[]{ColColumnName,ColOldValue,ColNewValue,ColDateChanged});
			TableStyle.PreferredRowHeight = 20;
			TableStyle.BackColor = Color.FromArgb(255,255,255);
			TableStyle.AlternatingBackColor = Color.FromArgb(234,239,251);
			TableStyle.SelectionBackColor = Color.FromArgb(118,149,222);

			// Clearing first means a repeated call does not add a second style with the same
			// mapping name, which the collection does not accept.
			dataGrid1.TableStyles.Clear();
			dataGrid1.TableStyles.Add(TableStyle);
			dataGrid1.BackgroundColor = System.Drawing.Color.FromArgb(214,223,247);
			dataGrid1.AlternatingBackColor = System.Drawing.Color.FromArgb(214,223,247);
			dataGrid1.BackColor = System.Drawing.Color.FromArgb(214,223,247);
		}

	}
}
