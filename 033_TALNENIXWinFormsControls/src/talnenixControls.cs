using System;
using System.ComponentModel;
using System.Data;
using System.Drawing;
using System.Windows.Forms;
using TALNENIX.Reflection;
using TALNENIX.Interfaces;

namespace TALNENIX.WinForms.Controls
{
	/// <summary>
	/// Replacement class for System.Windows.Forms.CheckedListBox.
	/// Sets various styles for the CheckedListBox.
	/// Defaults include: Verdana 8 pt font, 3D View
	/// </summary>
	public class talnenixCheckedListBox : CheckedListBox
	{
		/// <summary>
		/// Default Constructor
		/// </summary>
		public talnenixCheckedListBox()
		{
			this.Font = new Font("Verdana",8);
			this.ThreeDCheckBoxes = true;
		}
	}

	/// <summary>
	/// Replacement class for System.Windows.Forms.Panel.
	/// Sets various styles for the Panel.
	/// Defaults include: 3D View, Resizing.
	/// </summary>
	public class talnenixPanel : Panel
	{
		/// <summary>
		/// Default Constructor
		/// </summary>
		public talnenixPanel()
		{
			this.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D;			
			// Anchored on all four sides, so the panel stretches with its parent in both
			// directions.
			this.Anchor = ((AnchorStyles.Bottom | AnchorStyles.Left) 
				| AnchorStyles.Right) 
				| AnchorStyles.Top;
		}
	}

	/// <summary>
	/// Replacement class for System.Windows.Forms.Label.
	/// Sets various styles for the Label.
	/// Defaults include: Verdana 8 pt font.
	/// </summary>
	public class talnenixLabel : Label
	{
		
		/// <summary>
		/// Changes the font so that it is fixed to Verdana 8 pt.
		/// </summary>
		public override Font Font 
		{
			get { return base.Font; }
			// The setter discards every value, so designer or parent-font assignments cannot
			// change the font. The constructor sets base.Font directly for this reason.
			set { }
		}
       
		/// <summary>
		/// Default Constructor
		/// </summary>
		public talnenixLabel()
		{
			// Must go through base.Font, because the overridden setter ignores any assignment.
			base.Font = new Font("Verdana",8);
		}
	}

	/// <summary>
	/// Custom control for displaying dates in TALNENIX Winforms applications.
	/// Replacement class for System.WinForms.DateTimePicker.
	/// Sets various styles for the DateTimePicker.
	/// Defaults include: Verdana 8 pt font, Size 92, Short Date string.
	/// </summary>
	public class talnenixDateTime : DateTimePicker, talnenixInterfaces.IBoundControl
	{
		/// <summary>
		/// Determines if the control will be opened in read-only mode.  (Currently not enforced in this class)
		/// </summary>
		private bool m_lReadOnly;

		/// <summary>
		/// Private member variable that stores the table that the control will reference.
		/// </summary>
		DataTable m_DtSource;

		/// <summary>
		/// Private member variable that stores the column that the control will reference.
		/// </summary>
		DataColumn m_DcSource;
		
		/// <summary>
		/// Default Constructor
		/// </summary>
		public talnenixDateTime()
		{
			base.Font = new Font("Verdana",8);
			base.Format = DateTimePickerFormat.Short;
			base.Width = 92;
		}

		/// <summary>
		/// This function connects the current object to the data
		/// as designated by the user in the configuration funcion.  
		/// </summary>
		public void BindControl()
		{
			if(DcSource != null)
			{
				DataBindings.Clear();
				// Binding to Text rather than Value means the column value passes through the
				// picker's text in the short date format.
				DataBindings.Add("Text",DtSource,DcSource.ColumnName);
			}
		}

		/// <summary>
		/// This function enables or disables the current object.
		/// </summary>
		/// <param name="lEnabled">True to enable the control (Shows a white background), False to disable the control (Shows a shaded background).</param>
		public void SetEnabled(bool lEnabled)
		{
			// lReadOnly is not consulted here. Only the enabled flag controls editing.
			base.Enabled = lEnabled;
		}
        
		/// <summary>
		/// Used to determine if the control is open in read-only mode.
		/// </summary>
		public bool lReadOnly
		{
			set 
			{
				m_lReadOnly = value;
			}
			get 
			{
				return m_lReadOnly;
			}
		}

		/// <summary>
		/// Used to set the DataTable to which this column belongs.
		/// </summary>
		public DataTable DtSource
		{
			set 
			{
				m_DtSource = value;
			}
			get 
			{
				return m_DtSource;
			}
		}

		/// <summary>
		/// Used to set the column to which this control belongs.
		/// </summary>
		public DataColumn DcSource
		{
			set 
			{
				m_DcSource = value;
			}
			get 
			{
				return m_DcSource;
			}
		}

		/// <summary>
		/// Changes the font so that it is fixed to Verdana 8 pt.
		/// </summary>
		public override Font Font 
		{
			get { return base.Font; }
			set { }
		}
	}

	/// <summary>
	/// Replacement class for System.Windows.Forms.Button.
	/// Sets various styles for the Button.
	/// Defaults include: Verdana 8 pt font, White background.
	/// </summary>
	public class talnenixButton : Button
	{
		
		/// <summary>
		/// Changes the font so that it is fixed to Verdana 8 pt.
		/// </summary>
		public override Font Font 
		{
			get { return base.Font; }
			set { }
		}

		/// <summary>
		/// Default Constructor
		/// </summary>
		public talnenixButton()
		{
			base.Font = new Font("Verdana",8);
			this.BackColor = Color.White;
		}
	}

	/// <summary>
	/// Custom control for entering text data for underlying data in a TALNENIX Winforms application.
	/// Replacement class for System.Windows.Forms.TextBox.
	/// Sets various styles for the TextBox.
	/// Defaults include: Verdana 8 pt font, ToUpper input, Decimal currency conversion.
	/// </summary>
	public class talnenixTextBox : TextBox, talnenixInterfaces.IBoundControl
	{
		/// <summary>
		/// Font of the text box.  Defaults to Verdana 8 pt.
		/// </summary>
		public override Font Font 
		{
			get { return base.Font; }
            // Unlike the other controls in this file, this override lets callers change the font.
            // The Verdana 8 pt default set in the constructor can therefore be replaced.
            set { base.Font = value; }
		}

		/// <summary>
		/// Determines if the control will be opened in read-only mode.
		/// </summary>
		private bool m_lReadOnly;

		/// <summary>
		/// Private member variable that stores the table that the control will reference.
		/// </summary>
		DataTable m_DtSource;

		/// <summary>
		/// Private member variable that stores the column that the control will reference.
		/// </summary>
		DataColumn m_DcSource;

		/// <summary>
		/// Used to determine if the text in the control will be represented by * characters.
		/// </summary>
		private bool m_PasswordField;

		/// Used to determine if the information will be in currency format.
		private bool m_lDecimal;
		
		/// <summary>
		/// Default Constructor
		/// </summary>
		public talnenixTextBox()
		{
			// With upper casing set, all typed input is stored in capitals, including in password
			// fields.
			base.CharacterCasing = CharacterCasing.Upper;
			base.Font = new Font("Verdana",8);
			base.Enter += new System.EventHandler(OnEnter);
			base.Leave += new System.EventHandler(OnLeave);
			base.KeyDown += new System.Windows.Forms.KeyEventHandler(OnKeyDown);
			// This runs in the constructor, before any caller can set PasswordField, so it only
			// takes effect if the field starts out true. Setting PasswordField later updates
			// PasswordChar through the property setter.
			if(PasswordField)
				base.PasswordChar = '*';
		}

		/// <summary>
		/// This function converts the decimal type to a currency string.
		/// </summary>
		public void DecimalToCurrencyString(object sender, System.Windows.Forms.ConvertEventArgs cevent)
		{
			// The method converts only to string type. Test this using the DesiredType.
			if(cevent.DesiredType != typeof(string))
				return;
			else if(cevent.Value is DBNull)
				cevent.Value = string.Empty;
			else
				cevent.Value=((decimal)cevent.Value).ToString("F2");  
		}

		/// <summary>
		/// This formula converts a currency string into a decimal string.
		/// </summary>
		public void CurrencyStringToDecimal(object sender, System.Windows.Forms.ConvertEventArgs cevent)
		{
			// The method converts back to decimal type only. 				
			if(cevent.DesiredType != typeof(decimal))
				return;
			else if(cevent.Value.ToString() == string.Empty)
				cevent.Value = DBNull.Value;
			else
				cevent.Value =  System.Decimal.Parse(cevent.Value.ToString() ,
					System.Globalization.NumberStyles.Currency,				
					null);
		}

		/// <summary>
		/// This function connects the current object to the data as designated by the user in the configuration funcion.  
		/// </summary>
		public void BindControl()
		{
			//Controls will not function without being binded to a column, so check and make sure that the column is valid..
			if(DcSource != null)
			{
				//Unbind any existing bindings.
				DataBindings.Clear();
				Binding oBinding = new Binding("Text",DtSource,DcSource.ColumnName);
				// lDecimal must be set before BindControl, because the format handlers and right
				// alignment are attached only when binding.
				if(lDecimal)
				{
					// Format the text boxes as currency.
					// Set the alignment to right.
					this.TextAlign = System.Windows.Forms.HorizontalAlignment.Right;
					// Set the format event handler.
					oBinding.Format+=new ConvertEventHandler(DecimalToCurrencyString);
					// Parse runs only when the desired type is decimal, so the bound column must
					// be of type decimal for edits to be written back as numbers.
					// NumberStyles.Currency accepts the current culture's currency symbol and
					// group separators. An empty box is written back as DBNull; other text that
					// cannot be parsed throws a FormatException from Decimal.Parse.
					oBinding.Parse+=new ConvertEventHandler(CurrencyStringToDecimal);
				}
				//Need to bind the control.
				DataBindings.Add(oBinding);
			}
		}

		/// <summary>
		/// This function enables or disables the current object.  It also uses the lReadOnly property to determine if the contorl should be allowed to change at all.
		/// </summary>
		/// <param name="lEnabled">True to enable the control (Shows a white background), False to disable the control (Shows a shaded background).</param>
		public void SetEnabled(bool lEnabled)
		{
			//Written this way to save a redundant test for ReadOnly and setting ReadOnly to false.
			if(lReadOnly)
				base.ReadOnly = true;
			else
				base.ReadOnly = !lEnabled;
			// The shaded colour is applied only on the way into read-only. Going back to editable
			// does not restore the colour here; the white background returns only when the Leave
			// handler runs.
			if(base.ReadOnly)
				this.BackColor = Color.FromArgb(192,192,255);
		}

		/// <summary>
		/// This function tabs to the next box when a return is pressed, just like using the tab key.
		/// </summary>
		public void OnKeyDown(object sender, KeyEventArgs e)
		{
			// SendKeys sends the Tab to whichever window has focus. The Enter key itself is not
			// marked handled, so it still reaches the base control.
			if (e.KeyCode == Keys.Enter) //When a return is pressed, tab to the next field.
				System.Windows.Forms.SendKeys.Send("{TAB}");
		}

		/// <summary>
		/// This function does 2 things.  First it selects all of the contents in the box for quick retyping.  Second, it changes the background to yellow so the user can tell which box has focus.
		/// </summary>
		public void OnEnter(object sender, System.EventArgs e)
		{
			base.SelectAll();
	
			// A read-only box keeps its shaded colour on Enter and Leave. Only editable boxes
			// switch between yellow and white.
			if(!ReadOnly)
				this.BackColor = Color.Yellow;
		}


		/// <summary>
		/// This function changes the background to white when focus leaves the text box.
		/// </summary>
		public void OnLeave(object sender, System.EventArgs e)
		{
			if(!ReadOnly)
				this.BackColor = Color.White;
		}

        
		/// <summary>
		/// Used to determine if the control is open in read-only mode.
		/// </summary>
		public bool lReadOnly
		{
			set 
			{
				m_lReadOnly = value;
			}
			get 
			{
				return m_lReadOnly;
			}
		}

		/// <summary>
		/// Used to set the DataTable to which this column belongs.
		/// </summary>
		public DataTable DtSource
		{
			set 
			{
				m_DtSource = value;
			}
			get 
			{
				return m_DtSource;
			}
		}

		/// <summary>
		/// Used to set the column to which this control belongs.
		/// </summary>
		public DataColumn DcSource
		{
			get 
			{
				return m_DcSource;
			}
			set 
			{
				m_DcSource = value;
			}
		}

		/// <summary>
		/// Used to determine if the control should convert the value into a currency value, or back.
		/// </summary>
		public bool lDecimal
		{
			set 
			{
				m_lDecimal = value;
			}
			get 
			{
				return m_lDecimal;
			}
		}


		/// <summary>
		/// Used to determine if the text in the control will be represented by * characters.
		/// </summary>
		public bool PasswordField
		{
			set 
			{
				m_PasswordField = value;
				base.PasswordChar = value ? '*' : '\0';
			}
			get 
			{
				return m_PasswordField;
			}
		}

		
	}
	/// <summary>
	/// Custom control for entering combo data for underlying data in a TALNENIX Winforms application.
	/// Replacement class for System.Windows.Forms.ComboBox.
	/// Sets various styles for the ComboBox.
	/// Defaults include: Verdana 8 pt font, Combobox View = Not Editable.
	/// </summary>
	public class talnenixComboBox : ComboBox, talnenixInterfaces.IBoundControl
	{
		/// <summary>
		/// Determines if the control will be opened in read-only mode.  (Currently not enforced in this class)
		/// </summary>
		private bool m_lReadOnly;

		/// <summary>
		/// Private member variable that stores the table that the control will reference.
		/// </summary>
		DataTable m_DtSource;

		/// <summary>
		/// Private member variable that stores the column that the control will reference.
		/// </summary>
		DataColumn m_DcSource;

		/// <summary>
		/// Private member variable that stores which column in the m_foreignTable should be used for the ValueMember.
		/// </summary>
		DataColumn m_DcValueMember;

		/// <summary>
		/// Private member variable that stores the table that supplies information for the combo box.
		/// </summary>
		DataTable m_DtForeignTable;

		/// <summary>
		/// Private member variable that stores which column in the m_foreignTable should be used for the DisplayMember.
		/// </summary>
		DataColumn m_DcDisplayMember;

		/// <summary>
		/// Default Constructor
		/// </summary>
		public talnenixComboBox()
		{
			base.Font = new Font("Verdana",8);
			// DropDownList allows only values from the list, with no free typing.
			base.DropDownStyle = ComboBoxStyle.DropDownList;
		}

		/// <summary>
		/// This function enables or disables the current object.
		/// </summary>
		/// <param name="lEnabled">True to enable the control (Shows a white background), False to disable the control (Shows a shaded background).</param>
		public void SetEnabled(bool lEnabled)
		{
			base.Enabled = lEnabled;
		}
		
        
		/// <summary>
		/// Used to determine if the control is open in read-only mode.
		/// </summary>
		public bool lReadOnly
		{
			set 
			{
				m_lReadOnly = value;
			}
			get 
			{
				return m_lReadOnly;
			}
		}

		/// <summary>
		/// Used to set the DataTable to which this column belongs.
		/// </summary>
		public DataTable DtSource
		{
			set 
			{
				m_DtSource = value;
			}
			get 
			{
				return m_DtSource;
			}
		}

		/// <summary>
		/// Used to set the column to which this control belongs.
		/// </summary>
		public DataColumn DcSource
		{
			get 
			{
				return m_DcSource;
			}
			set 
			{
				m_DcSource = value;
			}
		}

		/// <summary>
		/// Used to set the column from which the ValueMember should be chosen.
		/// </summary>
		public DataColumn DcValueMember
		{
			get 
			{
				return m_DcValueMember;
			}
			set 
			{
				m_DcValueMember = value;
			}
		}

		/// <summary>
		/// Used to set the table from which the Combo Box will select results.
		/// </summary>
		public DataTable DtForeignTable
		{
			get 
			{
				return m_DtForeignTable;
			}
			set 
			{
				m_DtForeignTable = value;
			}
		}

		/// <summary>
		/// Used to set the column from which the DisplayMember should be chosen.
		/// </summary>
		public DataColumn DcDisplayMember
		{
			get 
			{
				return m_DcDisplayMember;
			}
			set 
			{
				this.m_DcDisplayMember = value;
			}
		}

		/// <summary>
		/// Changes the font so that it is fixed to Verdana 8 pt.
		/// </summary>
		public override Font Font 
		{
			get { return base.Font; }
			set { }
		}

		/// <summary>
		/// This function connects the current object to the data
		/// as designated by the user in the configuration funcion. 
		/// </summary>
		public void BindControl()
		{
			if(DcSource != null)
			{
				// DataSource is set before DisplayMember and ValueMember, and the SelectedValue
				// binding is added last. This way the list already holds the values the bound
				// column is matched against. DtForeignTable, DcDisplayMember and DcValueMember
				// must all be set, or these lines throw.
				this.DataSource=DtForeignTable;
				this.DisplayMember=m_DcDisplayMember.ColumnName;
				this.ValueMember=DcValueMember.ColumnName;
				this.DataBindings.Clear();
				// Binding SelectedValue writes the ValueMember column of the chosen foreign row
				// into DcSource.
				this.DataBindings.Add("SelectedValue",DtSource,DcSource.ColumnName);
			}
		}
	}

	/// <summary>
	/// Custom control for entering Boolean data for underlying data in a TALNENIX Winforms application.
	/// Replacement class for System.Windows.Forms.CheckBox.
	/// Sets various styles for the CheckBox.
	/// Defaults include: Verdana 8 pt font.
	/// </summary>
	public class talnenixCheckBox : CheckBox, talnenixInterfaces.IBoundControl
	{
		/// <summary>
		/// Determines if the control will be opened in read-only mode.  (Currently not enforced in this class)
		/// </summary>
		private bool m_lReadOnly;

		/// <summary>
		/// Private member variable that stores the table that the control will reference.
		/// </summary>
		DataTable m_DtSource;

		/// <summary>
		/// Private member variable that stores the column that the control will reference.
		/// </summary>
		DataColumn m_DcSource;

		/// <summary>
		/// Default Constructor
		/// </summary>
		public talnenixCheckBox()
		{
			base.Font = new Font("Verdana",8);
			base.Width=88;
		}

		/// <summary>
		/// This function connects the current object to the data
		/// as designated by the user in the configuration funcion. 
		/// </summary>
		public void BindControl()
		{
			if(DcSource != null)
			{
				DataBindings.Clear();
				// The column should hold booleans to match the Checked property.
				DataBindings.Add("Checked",DtSource,DcSource.ColumnName);
			}
		}

		/// <summary>
		/// This function enables or disables the current object.
		/// </summary>
		/// <param name="lEnabled">True to enable the control (Shows a white background), False to disable the control (Shows a shaded background).</param>
		public void SetEnabled(bool lEnabled)
		{
			base.Enabled = lEnabled;
		}
        
		/// <summary>
		/// Used to determine if the control is open in read-only mode.
		/// </summary>
		public bool lReadOnly
		{
			set 
			{
				m_lReadOnly = value;
			}
			get 
			{
				return m_lReadOnly;
			}
		}

		/// <summary>
		/// Used to set the DataTable to which this column belongs.
		/// </summary>
		public DataTable DtSource
		{
			set 
			{
				m_DtSource = value;
			}
			get 
			{
				return m_DtSource;
			}
		}

		/// <summary>
		/// Used to set the column to which this control belongs.
		/// </summary>
		public DataColumn DcSource
		{
			set 
			{
				m_DcSource = value;
			}
			get 
			{
				return m_DcSource;
			}
		}

		/// <summary>
		/// Changes the font so that it is fixed to Verdana 8 pt.
		/// </summary>
		public override Font Font 
		{
			get { return base.Font; }
			set { }
		}
	}

	/// <summary>
	/// Class container for holding multiple controls in other Forms.
	/// </summary>
	public class talnenixContainer : UserControl
	{
		/// <summary>
		/// Default Constructor
		/// </summary>
		public talnenixContainer()
		{
			//Default background color.
			this.BackColor = Color.FromArgb(192,192,255);
			//Default container size.
			base.Width = 740;
			// The default size is 740 by 464, the same lavender colour that read-only text boxes
			// use.
			base.Height = 464;
		}
	}

	/// <summary>
	/// Class container for holding multiple controls in other Forms specific to showing Criteria data.
	/// </summary>
	public class talnenixContainerCriteria : talnenixContainer, talnenixInterfaces.ICriteriaContainer
	{
		/// <summary>
		/// Default Constructor
		/// </summary>
		public talnenixContainerCriteria(){}

		/// <summary>
		/// In case a class derives from this class and does not include a GetCriteria() function, this allows the compiler to create the class and the error reporting.  The derived class WILL give an error if it does not have a GetCriteria() function..
		/// </summary>
		/// <returns>An empty dataset to prevent the create error from happening.</returns>
		public virtual DataSet GetCriteria()
		{
			// The base version returns an empty DataSet so that a derived criteria panel that does
			// not override this still compiles.
			return new DataSet();
		}
	}

	/// <summary>
	/// Class container for holding multiple controls in other Forms specific to showing entry data.
	/// </summary>
	public class talnenixContainerEntry : talnenixContainer, talnenixInterfaces.IEntryContainer
	{
		/// <summary>
		/// Default Constructor
		/// </summary>
		public talnenixContainerEntry(){}

		/// <summary>
		/// This function actually performs the data binding for the current data.
		/// </summary>
		public virtual void ShowData()
		{
			// Only direct children are bound. Each control rebinds from scratch because
			// BindControl clears its existing bindings first.
			foreach(Control x in Controls)
				if(x is talnenixInterfaces.IBoundControl)
				{
					((talnenixInterfaces.IBoundControl)x).BindControl();
					x.Refresh();
				}
		}
		
		/// <summary>
		/// This function sets the source table that is used by all talnenixDataEntry controls.
		/// </summary>
		/// <param name="dtTable">This is the data table to which all the entry controls should reference.  An example is dataset.Tables["Procedures"]</param>
		public virtual void SetPrimaryTable(DataTable dtTable)
		{
			// Only direct children are visited. Bound controls nested inside a child panel or
			// group box keep their old DtSource.
			foreach(Control x in Controls)
				if(x is talnenixInterfaces.IBoundControl)
					((talnenixInterfaces.IBoundControl)x).DtSource = dtTable;
		}

		/// <summary>
		/// This function is meant to save time in dynamic assignment of the references columns.  So, if a control for a specific column has a default name of
		/// ebxProcedureName, then all a designer must do is ensure that the DataTable has a column titled ProcedureName.
		/// </summary>
		public virtual void SetColumnsByName()
		{
			string sFieldname;
			foreach(Control x in Controls)
				if(x is talnenixInterfaces.IBoundControl)
				{
					// Trim runs before the prefix is cut, so leading spaces do not count toward
					// the three-character prefix.
					sFieldname = x.Name.Trim();
					// Strips the first three characters as a prefix and looks up the rest as a
					// column, so "ebxProcedureName" maps to column "ProcedureName". A name shorter
					// than three characters throws here. If DtSource is still null, for example
					// because SetPrimaryTable was not called first, the lookup below throws. An
					// unknown name yields a null DcSource, which makes BindControl skip that
					// control.
					sFieldname = sFieldname.Substring(3,(sFieldname.Length)-3);
					((talnenixInterfaces.IBoundControl)x).DcSource = ((talnenixInterfaces.IBoundControl)x).DtSource.Columns[sFieldname];
				}
		}

		/// <summary>
		/// This function sets the exact same value to all members of the IBoundControl collection.  This function will likely be called by the following functions.  This makes multi-mode data entry pages very quick in implementation.
		/// </summary>
		/// <param name="lEnabled">True to enable the control (Shows a white background), False to disable the control (Shows a shaded background).</param>
		public virtual void SetEnabled(bool lEnabled)
		{
			foreach(Control x in Controls)
				if(x is talnenixInterfaces.IBoundControl)
				{
					((talnenixInterfaces.IBoundControl)x).SetEnabled(lEnabled);
					x.Refresh();
					x.Update();
					// Focus is moved through every bound control in turn, which fires each text
					// box's Enter and Leave handlers. With editing allowed, each text box goes
					// back to a white background; the last one visited keeps focus and stays
					// yellow.
					x.Focus();
				}
			// The container itself is repainted once, after all of its children have been updated.
			this.Refresh();
			this.Update();
		}

		/// <summary>
		/// This function changes the editing status on all bound controls.
		/// </summary> 
		public virtual void EditRecord()
		{
			//Allow editing
			SetEnabled(true);
		}

		/// <summary>
		/// This function changes the editing status on all bound controls.
		/// </summary>
		public virtual void SaveData()
		{
			//Disable editing.
			SetEnabled(false);
		}

		/// <summary>
		/// This function changes the editing status on all bound controls.
		/// </summary>
		public virtual void AddRecord()
		{
			//Allow editing
			SetEnabled(true);
		}
		
		/// <summary>
		/// This function changes the editing status on all bound controls.
		/// </summary>
		public virtual void ResetRecord()
		{
			//Reshow the data.
			ShowData();
			//Disable editing.
			SetEnabled(false);
		}
	}

	/// <summary>
	/// Class container for holding multiple controls in other Forms specific to showing results data.
	/// </summary>
	public class talnenixContainerResult : talnenixContainer, talnenixInterfaces.IResultContainer
	{
		/// <summary>
		/// Default Constructor
		/// </summary>
		public talnenixContainerResult(){}

		/// <summary>
		/// In case a class derives from this class and does not include a ShowCriteriaResults() function, this allows the compiler to create the class and the error reporting.  The derived class WILL give an error if it does not have a ShowCriteriaResults() function..
		/// </summary>
		/// <returns>A null binding manager to prevent the create error from happening.</returns>
		public virtual BindingManagerBase ShowCriteriaResults()
		{
			// Callers of the base version receive null and must check for it.
			return null;
		}

		/// <summary>
		/// In case a class derives from this class and does not include a GetPrimaryKey() function, this allows the compiler to create the class and the error reporting.  The derived class WILL give an error if it does not have a GetPrimaryKey() function..
		/// </summary>
		/// <returns>0 to prevent the create error from happening.</returns>
		public virtual int GetPrimaryKey()
		{
			// The base version returns 0 rather than a real key.
			return 0;
		}

		/// <summary>
		/// In case a class derives from this class and does not include a GetCurrentRow() function, this allows the compiler to create the class and the error reporting.  The derived class WILL give an error if it does not have a GetCurrentRow() function..
		/// </summary>
		/// <returns>A null datarow to prevent the create error from happening.</returns>
		public virtual DataRow GetCurrentRow()
		{
			// The base version returns null.
			return null;
		}
	}
}
