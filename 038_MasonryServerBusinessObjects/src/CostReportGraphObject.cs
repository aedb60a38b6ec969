using System;
using System.Data;

using TALNENIX.Business;
using Masonry.Server.BusinessObjects;
using Masonry.DataAccess;

/// <summary>
/// Overview  : Accessor methods for the cost report graph AD objects.
/// </summary>
namespace Masonry.Server.BusinessObjects
{
    /// <summary>
    /// Stateless wrapper; callers receive graph data as an XML string rather than a DataSet.
    /// </summary>
    public class CostReportGraphObject : obleZo
    {
        /// <summary>
        /// Default Ctor
        /// </summary>
        public CostReportGraphObject()
        {
        }


        #region Methods
        /// <summary>
        /// Reference Method that delegates to corresponding method in the 
        /// related DataAccess object accessing the data.
        /// </summary>
        /// <param name="cLocations">name of the location</param>
        /// <param name="dStartDate">date - start of the period for which report is run</param>
        /// <param name="dEndDate">date-end of the period for which report is run</param>
        /// <param name="nDatabaseKey">Current Projects Database Key.</param>
        /// <returns>XMLString of the costgraph.</returns>
        public string GetCostReportGraphData(string cLocations, DateTime dStartDate, DateTime dEndDate, int nDatabaseKey)
        {
            // data access object from Masonry.DataAccess layer
            MasonryCostGraphReportDataAccess oCostGraphReportDataAccess = new MasonryCostGraphReportDataAccess();
            // Locations travel as one string and the date range passes through unchanged, so its
            // format and the inclusiveness of the bounds depend on the data access method.
            DataSet dsCostGraphReportData = oCostGraphReportDataAccess.GetCostGraphReportData(cLocations, dStartDate, dEndDate, nDatabaseKey);
            // The returned XML has no inline schema, so dates and numbers reach the caller as
            // text.
            return dsCostGraphReportData.GetXml();
        }
        #endregion
    }
}
