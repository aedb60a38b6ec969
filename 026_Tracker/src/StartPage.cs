/*
 * Lays out a maximized start page with a date header docked on top, a list view that stretches
 * with the window and a chart pinned to the top right. The constructor hooks Load before
 * InitializeComponent builds the controls. Load fires later, when the form is first shown, and
 * writes today's long date over the header's placeholder text.
 */
using System;
using System.Drawing;
using System.ComponentModel;
using System.Diagnostics;
using System.Windows.Forms;


namespace Tracker
{
	public class StartPage : System.Windows.Forms.Form
	{
		private System.Windows.Forms.ListView _ListView1;

		internal virtual System.Windows.Forms.ListView ListView1
		{
			get { return _ListView1; }
			set
			{
				if (_ListView1 != null)
				{
				}
				_ListView1 = value;
				if (_ListView1 != null)
				{
				}
			}
		}


		private Infragistics.Win.Misc.UltraLabel _TopLabel;

		internal virtual Infragistics.Win.Misc.UltraLabel TopLabel
		{
			get { return _TopLabel; }
			set
			{
				if (_TopLabel != null)
				{
				}
				_TopLabel = value;
				if (_TopLabel != null)
				{
				}
			}
		}


		private Infragistics.Win.UltraWinChart.UltraChart _UltraChart1;

		internal virtual Infragistics.Win.UltraWinChart.UltraChart UltraChart1
		{
			get { return _UltraChart1; }
			set
			{
				if (_UltraChart1 != null)
				{
				}
				_UltraChart1 = value;
				if (_UltraChart1 != null)
				{
				}
			}
		}

		private System.ComponentModel.IContainer components;

		#region CreateDispose
		public StartPage()
		{
            this.Load += new EventHandler(StartPage_Load);
			//Required by the Windows Form Designer
			InitializeComponent();
		}

		protected override void Dispose(bool disposing)
		{
			if (disposing)
			{
				// InitializeComponent never assigns components, so this stays null and only the
				// base disposal runs.
				if (components != null)
				{
					components.Dispose();
				}
			}
			base.Dispose(disposing);
		}

		#endregion CreateDispose

		#region Windows Form Designer generated code
		[DebuggerStepThrough()]
		private void InitializeComponent()
		{
			Infragistics.Win.Appearance Appearance1 = new Infragistics.Win.Appearance();
			System.Resources.ResourceManager resources = new System.Resources.ResourceManager(typeof(StartPage));
			this.ListView1 = new System.Windows.Forms.ListView();
			this.TopLabel = new Infragistics.Win.Misc.UltraLabel();
			this.UltraChart1 = new Infragistics.Win.UltraWinChart.UltraChart();
			this.SuspendLayout();
			//
			//ListView1
			//
			this.ListView1.Anchor = (System.Windows.Forms.AnchorStyles.Top | System.Windows.Forms.AnchorStyles.Bottom | System.Windows.Forms.AnchorStyles.Left | System.Windows.Forms.AnchorStyles.Right);
			this.ListView1.BorderStyle = System.Windows.Forms.BorderStyle.None;
			this.ListView1.Location = new System.Drawing.Point(12, 56);
			this.ListView1.Name = "ListView1";
			this.ListView1.Size = new System.Drawing.Size(280, 420);
			this.ListView1.TabIndex = 2;
			//
			//TopLabel
			//
			Appearance1.Image = ((object) (resources.GetObject("Appearance1.Image")));
			Appearance1.TextHAlign = Infragistics.Win.HAlign.Left;
			this.TopLabel.Appearance = Appearance1;
			this.TopLabel.BackColor = System.Drawing.Color.Lavender;
			this.TopLabel.Dock = System.Windows.Forms.DockStyle.Top;
			this.TopLabel.Font = new System.Drawing.Font("Microsoft Sans Serif", 18, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, (byte) (0));
			this.TopLabel.ImageSize = new System.Drawing.Size(74, 74);
			this.TopLabel.Location = new System.Drawing.Point(0, 0);
			this.TopLabel.Name = "TopLabel";
			this.TopLabel.Size = new System.Drawing.Size(624, 48);
			this.TopLabel.TabIndex = 3;
			this.TopLabel.Text = "UltraLabel1";
			//
			//UltraChart1
			//
			this.UltraChart1.Anchor = (System.Windows.Forms.AnchorStyles.Top | System.Windows.Forms.AnchorStyles.Right);
			this.UltraChart1.AutoScrollMargin = new System.Drawing.Size(0, 0);
			this.UltraChart1.AutoScrollMinSize = new System.Drawing.Size(0, 0);
			this.UltraChart1.Axis.X.Labels.HorizontalAlign = System.Drawing.StringAlignment.Near;
			this.UltraChart1.Axis.X.Labels.ItemFormat = Infragistics.UltraChart.Shared.Styles.AxisItemLabelFormat.ItemLabel;
			this.UltraChart1.Axis.X.Labels.ItemFormatString = "<ITEM_LABEL>";
			this.UltraChart1.Axis.X.Labels.Orientation = Infragistics.UltraChart.Shared.Styles.TextOrientation.Horizontal;
			this.UltraChart1.Axis.X.Labels.VerticalAlign = System.Drawing.StringAlignment.Center;
			this.UltraChart1.Axis.X.ScrollScale.Height = 10;
			this.UltraChart1.Axis.X.ScrollScale.Visible = false;
			this.UltraChart1.Axis.X.ScrollScale.Width = 15;
			this.UltraChart1.Axis.X.TickmarkInterval = 0;
			this.UltraChart1.Axis.X2.Labels.HorizontalAlign = System.Drawing.StringAlignment.Near;
			this.UltraChart1.Axis.X2.Labels.ItemFormat = Infragistics.UltraChart.Shared.Styles.AxisItemLabelFormat.ItemLabel;
			this.UltraChart1.Axis.X2.Labels.ItemFormatString = "<ITEM_LABEL>";
			this.UltraChart1.Axis.X2.Labels.Orientation = Infragistics.UltraChart.Shared.Styles.TextOrientation.Horizontal;
			this.UltraChart1.Axis.X2.Labels.VerticalAlign = System.Drawing.StringAlignment.Center;
			this.UltraChart1.Axis.X2.ScrollScale.Height = 10;
			this.UltraChart1.Axis.X2.ScrollScale.Visible = false;
			this.UltraChart1.Axis.X2.ScrollScale.Width = 15;
			this.UltraChart1.Axis.X2.TickmarkInterval = 0;
			this.UltraChart1.Axis.Y.Labels.HorizontalAlign = System.Drawing.StringAlignment.Far;
			this.UltraChart1.Axis.Y.Labels.ItemFormat = Infragistics.UltraChart.Shared.Styles.AxisItemLabelFormat.DataValue;
			this.UltraChart1.Axis.Y.Labels.ItemFormatString = "<DATA_VALUE:00.00>";
			this.UltraChart1.Axis.Y.Labels.Orientation = Infragistics.UltraChart.Shared.Styles.TextOrientation.Horizontal;
			this.UltraChart1.Axis.Y.Labels.VerticalAlign = System.Drawing.StringAlignment.Center;
			this.UltraChart1.Axis.Y.ScrollScale.Height = 10;
			this.UltraChart1.Axis.Y.ScrollScale.Visible = false;
			this.UltraChart1.Axis.Y.ScrollScale.Width = 15;
			this.UltraChart1.Axis.Y.TickmarkInterval = 0;
			this.UltraChart1.Axis.Y2.Labels.HorizontalAlign = System.Drawing.StringAlignment.Near;
			this.UltraChart1.Axis.Y2.Labels.ItemFormat = Infragistics.UltraChart.Shared.Styles.AxisItemLabelFormat.DataValue;
			this.UltraChart1.Axis.Y2.Labels.ItemFormatString = "<DATA_VALUE:00.00>";
			this.UltraChart1.Axis.Y2.Labels.Orientation = Infragistics.UltraChart.Shared.Styles.TextOrientation.Horizontal;
			this.UltraChart1.Axis.Y2.Labels.VerticalAlign = System.Drawing.StringAlignment.Center;
			this.UltraChart1.Axis.Y2.ScrollScale.Height = 10;
			this.UltraChart1.Axis.Y2.ScrollScale.Visible = false;
			this.UltraChart1.Axis.Y2.ScrollScale.Width = 15;
			this.UltraChart1.Axis.Y2.TickmarkInterval = 0;
			this.UltraChart1.Axis.Z.Labels.HorizontalAlign = System.Drawing.StringAlignment.Near;
			this.UltraChart1.Axis.Z.Labels.ItemFormat = Infragistics.UltraChart.Shared.Styles.AxisItemLabelFormat.None;
			this.UltraChart1.Axis.Z.Labels.ItemFormatString = "";
			this.UltraChart1.Axis.Z.Labels.Orientation = Infragistics.UltraChart.Shared.Styles.TextOrientation.VerticalLeftFacing;
			this.UltraChart1.Axis.Z.Labels.SeriesFormatString = "";
			this.UltraChart1.Axis.Z.Labels.VerticalAlign = System.Drawing.StringAlignment.Center;
			this.UltraChart1.Axis.Z.ScrollScale.Height = 10;
			this.UltraChart1.Axis.Z.ScrollScale.Visible = false;
			this.UltraChart1.Axis.Z.ScrollScale.Width = 15;
			this.UltraChart1.Axis.Z.TickmarkInterval = 0;
			this.UltraChart1.Location = new System.Drawing.Point(300, 56);
			this.UltraChart1.Name = "UltraChart1";
			this.UltraChart1.ScrollBarImage = null;
			this.UltraChart1.Size = new System.Drawing.Size(320, 408);
			this.UltraChart1.TabIndex = 4;
			this.UltraChart1.UserLayerIndex = null;
			//
            //StartPage
            //
			this.AutoScaleBaseSize = new System.Drawing.Size(5, 13);
			this.BackColor = System.Drawing.Color.White;
			this.ClientSize = new System.Drawing.Size(624, 470);
            this.Controls.Add(this.UltraChart1);
			this.Controls.Add(this.TopLabel);
			this.Controls.Add(this.ListView1);
			this.Name = "StartPage";
			this.Text = "Start Page";
			this.WindowState = System.Windows.Forms.FormWindowState.Maximized;
			this.ResumeLayout(false);

		}
		#endregion Windows Form Designer generated code

		private void StartPage_Load(System.Object sender, System.EventArgs e)
		{

            // The long date format follows the current culture's settings.
            TopLabel.Text = DateTime.Now.ToLongDateString();
		}
	}
}
