using System.Data;
using TALNENIX.Business;
using Masonry.Interfaces;
using Masonry.Server.BusinessObjects;
using Masonry.DataAccess;

/// <summary>
/// Overview  : Accessor methods for the Audit Log AD objects.
/// </summary>
namespace Masonry.Server.BusinessObjects
{
    /// <summary>
    /// Stateless wrapper: each call creates its own data access object and returns the DataSet
    /// serialized as XML text.
    /// </summary>
    public class AuditLogObject : obleZo
    {
        /// <summary>
        /// Default Ctor
        /// </summary>
        public AuditLogObject()
        {
        }


        #region Methods
        /// <summary>
        /// Reference Method that delegates to corresponding method in the 
        /// related DataAccess object accessing the data.
        /// </summary>
        /// <param name="nPrimaryKey">Primary Key of the row within its MAIN table(Needed for calling RefTableAuditTrail procedure).</param>
        /// <param name="nDatabaseKey">Current Projects Database Key.</param>
        /// <param name="cTableName">Name of the table on which the audit trail has been performed.</param>
        /// <returns>XMLString of the AuditLogDataSet.</returns>
        public string GetAuditTrail(string cTableName, int nPrimaryKey, int nDatabaseKey)
        {
            // data access object from Masonry.DataAccess layer
            AuditLogDataAccess oAuditLogDataAccess = new AuditLogDataAccess();
            // The table name and primary key together identify the row whose audit trail is read;
            // the database key selects the current project's database.
            DataSet dsAuditTrailData = oAuditLogDataAccess.GetAuditTrail(cTableName, nPrimaryKey, nDatabaseKey);
            // GetXml writes the data without its schema, so callers reading the string back get
            // the rows but not the column types.
            return dsAuditTrailData.GetXml();
        }
        #endregion



    }
}
