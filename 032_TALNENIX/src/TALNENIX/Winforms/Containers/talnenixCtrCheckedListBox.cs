/*
 * Wraps a checked list box with two buttons: All checks every item and None unchecks every item by
 * looping over the item indexes. Callers fill the list through AddItem and read the checked
 * entries back through GetSelectedItems.
 */
namespace TALNENIX.Winforms.Containers
{
	using System;
	using System.Windows.Forms;
	using System.Collections;
	using TALNENIX.WinForms.Controls;

	public class talnenixCtrCheckedListBox : talnenixContainer
	{
		private TALNENIX.WinForms.Controls.talnenixCheckedListBox talnenixCheckedListBox1;
		private TALNENIX.WinForms.Controls.talnenixButton talnenixButton1;
		private TALNENIX.WinForms.Controls.talnenixButton talnenixButton2;
		private System.ComponentModel.IContainer components = null;

		public talnenixCtrCheckedListBox()
		{
			InitializeComponent();
		}

		protected override void Dispose( bool disposing )
		{
			if( disposing && components != null ) {
				components.Dispose();
			}

			base.Dispose( disposing );
		}

		private void InitializeComponent() {
			System.Resources.ResourceManager resources = new System.Resources.ResourceManager(typeof(talnenixCtrCheckedListBox));
			this.talnenixCheckedListBox1 = new TALNENIX.WinForms.Controls.talnenixCheckedListBox();
			this.talnenixButton1 = new TALNENIX.WinForms.Controls.talnenixButton();
			this.talnenixButton2 = new TALNENIX.WinForms.Controls.talnenixButton();
			this.SuspendLayout();
			// 
			// talnenixCheckedListBox1
			// 
			this.talnenixCheckedListBox1.Font = new System.Drawing.Font("Verdana", 8F);
			this.talnenixCheckedListBox1.Location = new System.Drawing.Point(8, 8);
			this.talnenixCheckedListBox1.Name = "talnenixCheckedListBox1";
			this.talnenixCheckedListBox1.Size = new System.Drawing.Size(232, 109);
			this.talnenixCheckedListBox1.TabIndex = 0;
			this.talnenixCheckedListBox1.ThreeDCheckBoxes = true;
			// 
			// talnenixButton1
			// 
			this.talnenixButton1.BackColor = System.Drawing.Color.Transparent;
			this.talnenixButton1.Font = new System.Drawing.Font("Verdana", 8F);
			this.talnenixButton1.Image = ((System.Drawing.Image)(resources.GetObject("talnenixButton1.Image")));
			this.talnenixButton1.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft;
			this.talnenixButton1.Location = new System.Drawing.Point(16, 136);
			this.talnenixButton1.Name = "talnenixButton1";
			this.talnenixButton1.Size = new System.Drawing.Size(64, 23);
			this.talnenixButton1.TabIndex = 1;
			this.talnenixButton1.Text = "All";
			this.talnenixButton1.TextAlign = System.Drawing.ContentAlignment.MiddleRight;
			this.talnenixButton1.Click += new System.EventHandler(this.talnenixButton1_Click);
			// 
			// talnenixButton2
			// 
			this.talnenixButton2.BackColor = System.Drawing.Color.Transparent;
			this.talnenixButton2.Font = new System.Drawing.Font("Verdana", 8F);
			this.talnenixButton2.Image = ((System.Drawing.Image)(resources.GetObject("talnenixButton2.Image")));
			this.talnenixButton2.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft;
			this.talnenixButton2.Location = new System.Drawing.Point(96, 136);
			this.talnenixButton2.Name = "talnenixButton2";
			this.talnenixButton2.Size = new System.Drawing.Size(64, 23);
			this.talnenixButton2.TabIndex = 2;
			this.talnenixButton2.Text = "None";
			this.talnenixButton2.TextAlign = System.Drawing.ContentAlignment.MiddleRight;
			this.talnenixButton2.Click += new System.EventHandler(this.talnenixButton2_Click);
			// 
			// talnenixCtrCheckedListBox
			// 
			this.Controls.Add(this.talnenixButton2);
			this.Controls.Add(this.talnenixButton1);
			this.Controls.Add(this.talnenixCheckedListBox1);
			this.Name = "talnenixCtrCheckedListBox";
			this.Size = new System.Drawing.Size(248, 168);
			this.Load += new System.EventHandler(this.talnenixCtrCheckedListBox_Load);
			this.ResumeLayout(false);

}
		private void talnenixButton1_Click(object sender, System.EventArgs e) {
			for(int i = 0;i < this.talnenixCheckedListBox1.Items.Count;i++)
				this.talnenixCheckedListBox1.SetItemChecked(i, true);

		}

		private void talnenixButton2_Click(object sender, System.EventArgs e) {
			for(int i = 0;i < this.talnenixCheckedListBox1.Items.Count;i++)
				this.talnenixCheckedListBox1.SetItemChecked(i, false);

		}

		private void talnenixCtrCheckedListBox_Load(object sender, System.EventArgs e)
		{

		}

		public void AddItem(string cItem) { 
			this.talnenixCheckedListBox1.Items.Add(cItem);
		}

		/// <summary>
		/// Builds a new list on each call, holding the ToString text of each checked item in the
		/// order CheckedItems yields them. The list is empty when nothing is checked.
		/// </summary>
		public ArrayList GetSelectedItems() { 
			ArrayList aItems= new ArrayList();
			foreach(object oItem in this.talnenixCheckedListBox1.CheckedItems) { 
				aItems.Add(oItem.ToString());
			}
			return aItems;
		}
		
	}
}
