/*
 * Runs the GetGraphReportData command for a location list and a date range through the inherited
 * RetrieveData helper. It then passes the result, with an empty DsMasonryCostGraphReport instance,
 * to the inherited SetTableNames before returning it.
 */
using System;
using System.Data;
using System.Collections;
using System.Data.SqlClient;
using Masonry.DataSets;


namespace Masonry.DataAccess
{
	/// <summary>
	/// Summary description for MasonryCostGraphReportDataAccess.
	/// </summary>
	public class MasonryCostGraphReportDataAccess : TALNENIX.DataAccess.talnenixDataAccess
	{
		public MasonryCostGraphReportDataAccess()
		{
		}

		public DataSet GetCostGraphReportData(string cLocations, DateTime dStartDate
			, DateTime dEndDate,  int nDatabaseKey)
		{

			ArrayList commandParameters = new ArrayList();

			// All locations go over as one string parameter, so any splitting of the list happens
			// on the database side.
			commandParameters.Add(new SqlParameter("@cLocationList",cLocations));
			commandParameters.Add(new SqlParameter("@dTYStartDate",dStartDate));
			commandParameters.Add(new SqlParameter("@dTYEndDate",dEndDate));

			DataSet ds = RetrieveData("GetGraphReportData", nDatabaseKey, commandParameters
				, 100);


			// The typed set is created only as a template for SetTableNames and holds no rows.
			DsMasonryCostGraphReport dsTemplate = new DsMasonryCostGraphReport();
			this.SetTableNames(ds, dsTemplate);

			return ds;
		}
	}
}
