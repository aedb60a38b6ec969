using System.Data;
using System.Data.Common;

// Vendor-specific derived class for SQLite database access

namespace DataAccessTier
{
    /// <summary>
    /// This class works against SQLite through the Mono.Data.Sqlite provider, which binds the
    /// parameters to "?" placeholders in order.
    /// </summary>
    class SQLiteDB : GenericDataAccess
    {
        private static readonly DbProviderFactory factory = DbProviderFactories.GetFactory("Mono.Data.Sqlite");

        public SQLiteDB(string sConnect) : base(sConnect)
        {
        }

        protected override IDbConnection CreateConnection(string connectInfo)
        {
            IDbConnection dbConn = factory.CreateConnection();
            dbConn.ConnectionString = connectInfo;
            return dbConn;
        }

        protected override IDbCommand CreateCommand(string sql, IDbConnection dbConn)
        {
            IDbCommand dbCmd = dbConn.CreateCommand();
            dbCmd.CommandText = sql;
            return dbCmd;
        }

        protected override IDbDataAdapter CreateAdapter(IDbCommand dbCmd)
        {
            IDbDataAdapter dbAdapter = factory.CreateDataAdapter();
            dbAdapter.SelectCommand = dbCmd;
            return dbAdapter;
        }
    }
}
