using System;
using System.Collections;
using System.Data;
using System.Drawing;
using System.Windows.Forms;

namespace TALNENIX.WinForms.Controls
{
	/// <summary>
	/// Replacement class for System.Windows.Forms.DataGrid.
	/// The columns are defined first (AddText, AddCheckBox, ColorColumn), then ShowGrid binds a
	/// table's default view. Adds text search, text filter, row highlight and the current row.
	/// </summary>
	public class talnenixGrid : DataGrid
	{
		private ArrayList _aCaptionFunction;
		private ArrayList _aColumnNamesColored;
		private ArrayList _aSpecialColors;
		private BindingManagerBase _bMgr;
		private DataTable _DtGridDef;
		private DataView _dvGrid;
		private bool _lHasCaptionFunction;
		private bool _lHighlightRow;
		private int nHighlightedRow = -1;

		public ArrayList aCaptionFunction { get { return _aCaptionFunction; } set { _aCaptionFunction = value; } }
		/// <summary>Names of the columns painted by ColorColumn.</summary>
		public ArrayList aColumnNamesColored { get { return _aColumnNamesColored; } set { _aColumnNamesColored = value; } }
		/// <summary>For each colored column: its three values and four colors.</summary>
		public ArrayList aSpecialColors { get { return _aSpecialColors; } set { _aSpecialColors = value; } }
		/// <summary>The binding manager over dvGrid; set by ShowGrid.</summary>
		public BindingManagerBase bMgr { get { return _bMgr; } set { _bMgr = value; } }
		/// <summary>One row per column: FldName, FldHdr, Width, ReadOnly, Format, CheckBox, Search.</summary>
		public DataTable DtGridDef { get { return _DtGridDef; } set { _DtGridDef = value; } }
		/// <summary>The view shown in the grid.</summary>
		public DataView dvGrid { get { return _dvGrid; } set { _dvGrid = value; } }
		public bool lHasCaptionFunction { get { return _lHasCaptionFunction; } set { _lHasCaptionFunction = value; } }
		/// <summary>Selects the whole current row.</summary>
		public bool lHighlightRow { get { return _lHighlightRow; } set { _lHighlightRow = value; } }

		/// <summary>
		/// Default Constructor
		/// </summary>
		public talnenixGrid()
		{
			base.Font = new Font("Verdana",8);
			this.CurrentCellChanged += new EventHandler(OnCurrentCellChanged);
		}

		/// <summary>
		/// Starts an empty column definition.
		/// </summary>
		public void InitializeGrid()
		{
			DtGridDef = new DataTable("DtGridDef");
			DtGridDef.Columns.Add("FldName", typeof(string));
			DtGridDef.Columns.Add("FldHdr", typeof(string));
			DtGridDef.Columns.Add("Width", typeof(int));
			DtGridDef.Columns.Add("ReadOnly", typeof(bool));
			DtGridDef.Columns.Add("Format", typeof(string));
			DtGridDef.Columns.Add("CheckBox", typeof(bool));
			DtGridDef.Columns.Add("Search", typeof(bool));
			aColumnNamesColored = new ArrayList();
			aSpecialColors = new ArrayList();
		}

		/// <summary>
		/// Defines a text column; cReadOnly "1" makes it read-only, cFormat is a .NET format string.
		/// A column defined again replaces its earlier definition.
		/// </summary>
		public void AddText(string cColumn, string cHeader, int nWidth, string cReadOnly, string cFormat)
		{
			AddColumn(cColumn, cHeader, nWidth, cReadOnly, cFormat, false);
		}

		/// <summary>
		/// Defines a check box column for a boolean column.
		/// </summary>
		public void AddCheckBox(string cColumn, string cHeader, int nWidth, string cReadOnly, string cFormat)
		{
			AddColumn(cColumn, cHeader, nWidth, cReadOnly, cFormat, true);
		}

		private void AddColumn(string cColumn, string cHeader, int nWidth, string cReadOnly, string cFormat, bool lCheckBox)
		{
			DataRow dr = null;
			foreach (DataRow drDef in DtGridDef.Rows)
				if (string.Compare(drDef["FldName"].ToString(), cColumn, true) == 0)
					dr = drDef;
			if (dr == null)
			{
				dr = DtGridDef.NewRow();
				DtGridDef.Rows.Add(dr);
			}
			dr["FldName"] = cColumn;
			dr["FldHdr"] = cHeader;
			dr["Width"] = nWidth;
			dr["ReadOnly"] = cReadOnly == "1";
			dr["Format"] = cFormat;
			dr["CheckBox"] = lCheckBox;
			dr["Search"] = true;
		}

		/// <summary>
		/// Paints a column's cells by value: a cell equal to cValue1, cValue2 or cValue3 gets
		/// oColor1, oColor2 or oColor3, any other cell oColor4.
		/// </summary>
		public void ColorColumn(string cColumn, string cValue1, string cValue2, string cValue3
			, Color oColor1, Color oColor2, Color oColor3, Color oColor4)
		{
			int nIndex = aColumnNamesColored.IndexOf(cColumn);
			object[] aColors = new object[] {cValue1, cValue2, cValue3, oColor1, oColor2, oColor3, oColor4};
			if (nIndex < 0)
			{
				aColumnNamesColored.Add(cColumn);
				aSpecialColors.Add(aColors);
			}
			else
				aSpecialColors[nIndex] = aColors;
		}

		/// <summary>
		/// Binds the table's default view with the defined columns.
		/// </summary>
		public void ShowGrid(DataTable dtSource)
		{
			dvGrid = dtSource.DefaultView;
			DataGridTableStyle oTableStyle = new DataGridTableStyle();
			oTableStyle.MappingName = dtSource.TableName;
			oTableStyle.AlternatingBackColor = Color.FromArgb(234,239,251);
			foreach (DataRow drDef in DtGridDef.Rows)
			{
				string cColumn = drDef["FldName"].ToString();
				DataGridColumnStyle oColumn;
				int nColored = aColumnNamesColored.IndexOf(cColumn);
				if ((bool)drDef["CheckBox"])
					oColumn = new DataGridBoolColumn();
				else
				{
					DataGridTextBoxColumn oText = nColored < 0 ? new DataGridTextBoxColumn()
						: new talnenixColoredColumn((object[])aSpecialColors[nColored]);
					oText.Format = drDef["Format"].ToString();
					oColumn = oText;
				}
				// The grid matches column styles by exact name; the definitions may differ in case.
				oColumn.MappingName = dtSource.Columns.Contains(cColumn) ? dtSource.Columns[cColumn].ColumnName : cColumn;
				oColumn.HeaderText = drDef["FldHdr"].ToString();
				oColumn.Width = (int)drDef["Width"];
				oColumn.ReadOnly = (bool)drDef["ReadOnly"];
				oTableStyle.GridColumnStyles.Add(oColumn);
			}
			TableStyles.Clear();
			TableStyles.Add(oTableStyle);
			nHighlightedRow = -1;
			DataSource = dvGrid;
			bMgr = BindingContext[dvGrid];
			HighlightRow();
		}

		/// <summary>
		/// The row under the binding manager's position, or null when there is none.
		/// </summary>
		public DataRow GetCurrentRow()
		{
			if (bMgr == null || bMgr.Position < 0 || bMgr.Position >= bMgr.Count)
				return null;
			return ((DataRowView)bMgr.Current).Row;
		}

		/// <summary>
		/// Moves to the first row (from the top, or after the current row) whose searched columns
		/// hold cText; the text is compared in upper case. Returns false when no row does.
		/// </summary>
		public bool TextSearch(string cText, bool lStartAtTop)
		{
			int nStart = lStartAtTop ? 0 : bMgr.Position + 1;
			for (int i = nStart; i < dvGrid.Count; i++)
				foreach (DataRow drDef in DtGridDef.Rows)
					if ((bool)drDef["Search"]
						&& dvGrid[i][drDef["FldName"].ToString()].ToString().ToUpper().IndexOf(cText) >= 0)
					{
						bMgr.Position = i;
						HighlightRow();
						return true;
					}
			return false;
		}

		/// <summary>
		/// With lFilterOn false, shows only the rows whose searched columns hold cText; with it
		/// true, shows all rows again.
		/// </summary>
		public void SetTextFilter(bool lFilterOn, string cText)
		{
			string cFilter = "";
			if (!lFilterOn)
			{
				string cLike = EscapeLike(cText);
				foreach (DataRow drDef in DtGridDef.Rows)
					if ((bool)drDef["Search"])
						cFilter += (cFilter == "" ? "" : " OR ")
							+ "CONVERT([" + drDef["FldName"] + "], 'System.String') LIKE '%" + cLike + "%'";
				if (cFilter == "")
					cFilter = "FALSE";
			}
			nHighlightedRow = -1;
			dvGrid.RowFilter = cFilter;
			HighlightRow();
		}

		private static string EscapeLike(string cText)
		{
			string cEscaped = "";
			foreach (char c in cText)
				cEscaped += (c == '*' || c == '%' || c == '[' || c == ']') ? "[" + c + "]" : (c == '\'' ? "''" : c.ToString());
			return cEscaped;
		}

		private void OnCurrentCellChanged(object sender, EventArgs e)
		{
			HighlightRow();
		}

		private void HighlightRow()
		{
			if (!lHighlightRow || bMgr == null)
				return;
			if (nHighlightedRow >= 0 && nHighlightedRow < bMgr.Count)
				UnSelect(nHighlightedRow);
			nHighlightedRow = bMgr.Position;
			if (nHighlightedRow >= 0)
				Select(nHighlightedRow);
		}

		/// <summary>
		/// Mono's DataGrid fails on leaving while it has no data source.
		/// </summary>
		protected override void OnLeave(EventArgs e)
		{
			if (DataSource != null)
				base.OnLeave(e);
		}

		/// <summary>
		/// A text column whose cells are painted by value, as set by ColorColumn.
		/// </summary>
		private class talnenixColoredColumn : DataGridTextBoxColumn
		{
			private object[] aColors;

			public talnenixColoredColumn(object[] aColors)
			{
				this.aColors = aColors;
			}

			protected override void Paint(Graphics g, Rectangle bounds, CurrencyManager source, int rowNum
				, Brush backBrush, Brush foreBrush, bool alignToRight)
			{
				// A selected row keeps the selection colours.
				if (DataGridTableStyle.DataGrid.IsSelected(rowNum))
				{
					base.Paint(g, bounds, source, rowNum, backBrush, foreBrush, alignToRight);
					return;
				}
				string cValue = GetColumnValueAtRow(source, rowNum).ToString();
				Color oColor = (Color)aColors[6];
				for (int i = 0; i < 3; i++)
					if (cValue == (string)aColors[i])
					{
						oColor = (Color)aColors[3 + i];
						break;
					}
				using (Brush oBrush = new SolidBrush(oColor))
					base.Paint(g, bounds, source, rowNum, oBrush, foreBrush, alignToRight);
			}
		}
	}
}
