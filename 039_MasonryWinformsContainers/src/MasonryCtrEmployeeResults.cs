/*
 * Shows employee search results in a grid and reports which employee row is selected. The caller
 * sets DsMasonryResultSetEmployee first. ShowCriteriaResults then defines the grid columns, binds
 * the DtEmployee table and returns the grid's binding manager. GetPrimaryKey and GetCurrentRow
 * read the grid's current row, so they give a useful answer only after that binding.
 */
using System;
using System.ComponentModel;
using System.Drawing;
using System.Data;
using System.Windows.Forms;
using TALNENIX.Winforms.Controls;
using Masonry.DataSets;

namespace Masonry.Winforms.Containers
{
	public class MasonryCtrEmployeeResults : TALNENIX.WinForms.Controls.talnenixContainerResult
	{
		private TALNENIX.Winforms.Controls.talnenixCtrGrid talnenixCtrGrid1;

        private DsMasonryResultSetEmployee _DsMasonryResultSetEmployee;
        /// <summary>
        /// Must be set before ShowCriteriaResults, which reads DtEmployee through it; a null value
        /// makes that method throw NullReferenceException.
        /// </summary>
        public DsMasonryResultSetEmployee DsMasonryResultSetEmployee
        {
            get { return _DsMasonryResultSetEmployee; }
            set { _DsMasonryResultSetEmployee = value; }
          }


		/// <summary>
		/// Required designer variable.
		/// </summary>
		private System.ComponentModel.IContainer components = null;

		public MasonryCtrEmployeeResults()
		{
			InitializeComponent();
		}

		/// <summary>
		/// Clean up any resources being used.
		/// </summary>
		protected override void Dispose( bool disposing )
		{
			if( disposing )
			{
				if(components != null)
					components.Dispose();
			}
			base.Dispose( disposing );
		}

        #region Component Designer generated code
        /// <summary> 
        /// Required method for Designer support - do not modify 
        /// the contents of this method with the code editor.
        /// </summary>
        private void InitializeComponent() {
            this.talnenixCtrGrid1 = new TALNENIX.Winforms.Controls.talnenixCtrGrid();
            this.SuspendLayout();
            // 
            // talnenixCtrGrid1
            // 
            this.talnenixCtrGrid1.aBookMarks = null;
            this.talnenixCtrGrid1.BackColor = System.Drawing.Color.FromArgb(((int)(((byte)(192)))), ((int)(((byte)(192)))), ((int)(((byte)(255)))));
            this.talnenixCtrGrid1.cColumnToBookMark = "";
            this.talnenixCtrGrid1.Location = new System.Drawing.Point(0, 0);
            this.talnenixCtrGrid1.lSearchInColumns = false;
            this.talnenixCtrGrid1.lShowGridTools = true;
            this.talnenixCtrGrid1.Name = "talnenixCtrGrid1";
            this.talnenixCtrGrid1.Size = new System.Drawing.Size(740, 464);
            this.talnenixCtrGrid1.TabIndex = 0;
            this.talnenixCtrGrid1.Load += new System.EventHandler(this.talnenixCtrGrid1_Load_1);
            // 
            // MasonryCtrEmployeeResults
            // 
            this.Controls.Add(this.talnenixCtrGrid1);
            this.Name = "MasonryCtrEmployeeResults";
            this.Load += new System.EventHandler(this.MasonryCtrEmployeeResults_Load);
            this.ResumeLayout(false);

        }
		#endregion

		private void MasonryCtrEmployeeResults_Load(object sender, System.EventArgs e) {
		
      }

		/// <summary>
		/// Reads the EmployeePK column of the grid's selected row and converts it to int; a DBNull
		/// value there makes Convert.ToInt32 throw.
		/// </summary>
		public override int GetPrimaryKey()
		{
			DataRow drCurrent = talnenixCtrGrid1.oGrid.GetCurrentRow();

			return Convert.ToInt32(drCurrent["EmployeePK"]);

		}
    
		/// <summary>
		/// Columns are added before ShowGrid binds the table, and AllowNew is turned off on the
		/// table's default view before binding. The returned binding manager lets the caller follow
		/// the selected position.
		/// </summary>
		public override BindingManagerBase ShowCriteriaResults()
		{

			talnenixCtrGrid1.oGrid.AddText("firstname","First Name",90,"1","");
			talnenixCtrGrid1.oGrid.AddText("lastname","Last Name",100,"1","");
			talnenixCtrGrid1.oGrid.AddText("Address1","Address",140,"1","");
			talnenixCtrGrid1.oGrid.AddText("city","City",130,"1","");
			talnenixCtrGrid1.oGrid.AddText("state","State",40,"1","");
			talnenixCtrGrid1.oGrid.AddText("LastUpdate","Last Updated",110,"1","f");
			talnenixCtrGrid1.oGrid.AddCheckBox("EmployeeFlag","Employee",60,"1","");

			talnenixCtrGrid1.SetupBookMark("LastName");

			talnenixCtrGrid1.ShowGridTools();

			talnenixCtrGrid1.oGrid.ColorColumn("LastUpdate","","","",Color.White,Color.White,Color.White,Color.White);

			// Rows.Count counts every row of the DataTable, with no view filter applied, e.g. 25
			// rows gives "# of Matching Rows: 25".
			talnenixCtrGrid1.oGrid.CaptionText="# of Matching Rows: "+ 
				this.DsMasonryResultSetEmployee.DtEmployee.Rows.Count.ToString().Trim();
     
			DsMasonryResultSetEmployee.DtEmployee.DefaultView.AllowNew=false;
			talnenixCtrGrid1.oGrid.ShowGrid(DsMasonryResultSetEmployee.DtEmployee);
		
			return talnenixCtrGrid1.oGrid.bMgr;

		}

		private void talnenixCtrGrid1_Load(object sender, System.EventArgs e)
		{
			
		}

        private void talnenixCtrGrid1_Load_1(object sender, EventArgs e) {
          
        }

        /// <summary>
        /// Returns the selected row as the grid reports it, with no conversion.
        /// </summary>
        public override DataRow GetCurrentRow()
        {
            return talnenixCtrGrid1.oGrid.GetCurrentRow();
        }
	}
}
