/*
 * Returns SqlClient connection, command and adapter objects through the generic ADO.NET
 * interfaces, so GenericDataAccess work can run against SQL Server.
 */
using System;
using System.Data;


namespace BusinessDataTiers.DataAccessTier
{
    /// <summary> SQL Server subclass to G DataAccess </summary>
    class SQLServerDA : GenericDataAccess
    {
        public SQLServerDA(String sConnect)
            : base(sConnect) { }

        protected override IDbConnection CreateConnection(String connectInfo)
        {
            return new System.Data.SqlClient.SqlConnection(connectInfo);
        }

        protected override IDbCommand CreateCommand(String sql, IDbConnection dbConn, IDbTransaction dbTx)
        {
            // Both casts throw InvalidCastException for objects from another provider, such as
            // OleDb ones. A null transaction passes through as null.
            return new System.Data.SqlClient.SqlCommand(sql, (System.Data.SqlClient.SqlConnection)dbConn,
                                      (System.Data.SqlClient.SqlTransaction)dbTx);
        }

        protected override IDbDataAdapter CreateAdapter(IDbCommand dbCmd)
        {
            return new System.Data.SqlClient.SqlDataAdapter((System.Data.SqlClient.SqlCommand)dbCmd);
        }



    }
}
