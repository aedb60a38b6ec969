using System.Data;

namespace Masonry.DataSets
{
	/// <summary>
	/// Typed DataSet of the cost graph report (procedure GetGraphReportData): the cost of each
	/// location in the period. No XML namespace.
	/// </summary>
	public class DsMasonryCostGraphReport : DataSet
	{
		private DataTable tableDtCostGraphReport;

		public DsMasonryCostGraphReport()
		{
			this.DataSetName = "DsMasonryCostGraphReport";
			this.tableDtCostGraphReport = new DataTable("DtCostGraphReport");
			this.tableDtCostGraphReport.Columns.Add("Location", typeof(string));
			this.tableDtCostGraphReport.Columns.Add("TotalCost", typeof(decimal));
			this.Tables.Add(this.tableDtCostGraphReport);
		}

		public DataTable DtCostGraphReport
		{
			get { return this.tableDtCostGraphReport; }
		}
	}
}
