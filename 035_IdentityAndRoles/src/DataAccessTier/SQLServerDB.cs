/*
 * Supplies SqlClient objects to GenericDataAccess, so its queries run against SQL Server.
 */
using System.Data;
using System.Data.SqlClient;

// Vendor-specific derived class for SQLServer database access 

namespace DataAccessTier
{
    class SQLServerDB : GenericDataAccess
    {
        public SQLServerDB(string sConnect) : base(sConnect)
        {
        }

        protected override IDbConnection CreateConnection(string connectInfo)
        {
            return new SqlConnection(connectInfo);
        }

        protected override IDbCommand CreateCommand(string sql, IDbConnection dbConn)
        {
            // The cast works only on the SqlConnection made by CreateConnection; any other
            // IDbConnection type throws InvalidCastException.
            return new SqlCommand(sql, (SqlConnection)dbConn);
        }

        protected override IDbDataAdapter CreateAdapter(IDbCommand dbCmd)
        {
            return new SqlDataAdapter((SqlCommand)dbCmd);
        }
    }
}
