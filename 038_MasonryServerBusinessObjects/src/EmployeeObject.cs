using System.Data;
using System.IO;
using TALNENIX.Business;
using Masonry.Interfaces;
using Masonry.Server.BusinessObjects;
using Masonry.DataAccess;
using Masonry.DataSets;



/// <summary>
/// Overview  : Accessor methods for the MasonryEmployee AD objects.
/// </summary>
namespace Masonry.Server.BusinessObjects
{
    /// <summary>
    /// Stateless wrapper for employee reads and saves; every result crosses the boundary as XML
    /// text.
    /// </summary>
    public class EmployeeObject : obleZo
    {
        /// <summary>
        /// Default Ctor
        /// </summary>
        public EmployeeObject()
        {
        }


        #region Methods
        /// <summary>
        /// Reference Method that delegates to corresponding method in the 
        /// related DataAccess object accessing the data.
        /// </summary>
        /// <param name="DsCriteria">DataSet holding the search criteria.</param>
        /// <param name="nDatabaseKey">Current Projects Database Key.</param>
        /// <returns>XMLString of the data.</returns>
        public string GetEmployeesByCriteria(DataSet DsCriteria, int nDatabaseKey)
        {
            // data access object from Masonry.DataAccess layer
            MasonryEmployeeDataAccess oEmployeeDataAccess = new MasonryEmployeeDataAccess();
            // The criteria DataSet is handed through unchanged, so its table and column layout
            // must match what the data access method expects.
            DataSet dsEmployeeData = oEmployeeDataAccess.GetEmployeesByCriteria(DsCriteria, nDatabaseKey);
            return dsEmployeeData.GetXml();
        }
        /// <summary>
        /// Reference Method that delegates to corresponding method in the 
        /// related DataAccess object accessing the data.
        /// </summary>
        /// <param name="nPrimaryKey">Primary Key of the row in the MAIN table.</param>
        /// <param name="nDatabaseKey">Current Projects Database Key.</param>
        /// <returns>XMLString of the data.</returns>
        public string GetEmployeeByKey(int nPrimaryKey, int nDatabaseKey)
        {
            // data access object from Masonry.DataAccess layer
            MasonryEmployeeDataAccess oEmployeeDataAccess = new MasonryEmployeeDataAccess();
            // Lookup is by the MAIN table primary key within the project database chosen by
            // nDatabaseKey.
            DataSet dsEmployeeData = oEmployeeDataAccess.GetEmployeeByKey(nPrimaryKey, nDatabaseKey);
            return dsEmployeeData.GetXml();
        }
        /// <summary>
        /// Method for saving edited, inserted or deleted rows to the databse.
        /// </summary>
        /// <param name="cEmployeeXMLData">XMLString of the dataset.</param>
        /// <param name="nDatabaseKey">Current Projects Database Key.</param>
        /// <returns>Confirmation.</returns>
        public string SaveEmployeeData(string cEmployeeXMLData, int nDatabaseKey)
        {
            // create a StringReader object from cEmployeeXMLData and read it into the DsMasonryEmployee dataset
            StringReader objStringReader = new StringReader(cEmployeeXMLData);
            // The typed DataSet supplies the employee tables and columns the data access save
            // method works against.
            DsMasonryEmployee DsEmployeeMaster = new DsMasonryEmployee();
            // InferSchema ignores any inline schema in the string and adds tables or columns for
            // elements the typed schema lacks, so unexpected elements load instead of failing.
            DsEmployeeMaster.ReadXml(objStringReader, XmlReadMode.InferSchema);

            // data access object from Masonry.DataAccess layer
            MasonryEmployeeDataAccess oEmployeeDataAccess = new MasonryEmployeeDataAccess();
            // The saved result is returned as XML so the caller can refresh its copy from what the
            // data access layer sends back.
            DataSet dsEmployeeData = oEmployeeDataAccess.SaveEmployeeData(DsEmployeeMaster, nDatabaseKey);
            // GetXml omits the schema, so the caller must know the employee layout to read the
            // result.
            return dsEmployeeData.GetXml();
        }
        #endregion



    }
}
