namespace TALNENIX.Interfaces
{
	using System.Windows.Forms;
	using System.Data;
	/// <summary>
	/// Summary description for talnenixInterfaces.	
	/// </summary>
	public class talnenixInterfaces
	{
		#region constructor
		// <summary>
		// Create an instance of this class	
		// </summary>
		public talnenixInterfaces()
		{
		}
		#endregion	
		#region interface definitions
		public interface IDataMaintenanceForm
		{			
			/// <summary>
			/// Members are nested inside this class, so implementers name them as
			/// talnenixInterfaces.IDataMaintenanceForm and so on.
			/// </summary>
			BindingManagerBase bmgr{get;set;}
			DataRow DrCurrentRow{get;set;}						
			void SetDataPage();
		}

		public interface IBoundControl
		{
			void BindControl();
			void SetEnabled(bool lEnabled);
			DataTable DtSource{get;set;}
			DataColumn DcSource {get;set;}
			bool lReadOnly{get;set;}
		}

		public interface ICriteriaContainer
		{
			/// <summary>
			/// Criteria come back as a DataSet.
			/// </summary>
			DataSet GetCriteria();
		}

		public interface IEntryContainer
		{
			void ShowData();
			void SetPrimaryTable(DataTable dtTable);
			void SetColumnsByName();
			void SetEnabled(bool lEnabled);
			void EditRecord();
			void SaveData();
			void AddRecord();
			void ResetRecord();
		}

		public interface IResultContainer
		{
			/// <summary>
			/// Returns the binding manager over the result rows, so a caller can follow position
			/// changes as the selection moves.
			/// </summary>
			BindingManagerBase ShowCriteriaResults();
			/// <summary>
			/// Key of the selected result record, returned as an int.
			/// </summary>
			int GetPrimaryKey();
			DataRow GetCurrentRow();			
		}
		#endregion
	}
}
