/*
 * Fetches the audit trail for one record of a named table by running the GetAuditTrail command
 * through the inherited RetrieveData helper.
 */
using System.Data;
using System.Collections;
using System.Data.SqlClient;

namespace Masonry.DataAccess
{
	/// <summary>
	/// Summary description for AuditLogDataAccess.
	/// </summary>
	public class AuditLogDataAccess : TALNENIX.DataAccess.talnenixDataAccess
	{
		public AuditLogDataAccess()
		{
		}

		public DataSet GetAuditTrail(string cTableName, int nPrimaryKey, int nDatabaseKey)
		{
			ArrayList commandParameters = new ArrayList();
			
			commandParameters.Add(new SqlParameter("@TableName", cTableName));
			commandParameters.Add(new SqlParameter("@PrimaryKey", nPrimaryKey));

			// nDatabaseKey is not sent as a command parameter; it goes to RetrieveData with the
			// command name and list.
			return RetrieveData("GetAuditTrail", nDatabaseKey
				, commandParameters, 100);

		}
	}
}
