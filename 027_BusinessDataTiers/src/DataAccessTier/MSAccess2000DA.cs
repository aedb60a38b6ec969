/*
 * Returns OLE DB connection, command and adapter objects through the generic IDbConnection,
 * IDbCommand and IDbDataAdapter interfaces, so GenericDataAccess work can run against an Access
 * database.
 */
using System;
using System.Data;

namespace BusinessDataTiers.DataAccessTier
{
    /// <summary> MS Access (2000) subclass to G DataAccess. </summary>
    class MSAccess2000DA : GenericDataAccess
    {
        public MSAccess2000DA(String sConnect)
            : base(sConnect) { }

        protected override IDbConnection CreateConnection(String connectInfo)
        {
            return new System.Data.OleDb.OleDbConnection(connectInfo);
        }

        protected override IDbCommand
                   CreateCommand(String sql, IDbConnection dbConn, IDbTransaction dbTx)
        {
            // The casts throw InvalidCastException if the connection or transaction came from
            // another provider. A null transaction stays null through the cast.
            return new System.Data.OleDb.OleDbCommand(sql, (System.Data.OleDb.OleDbConnection)dbConn,
                                                           (System.Data.OleDb.OleDbTransaction)dbTx);
        }

        protected override IDbDataAdapter CreateAdapter(IDbCommand dbCmd)
        {
            return new System.Data.OleDb.OleDbDataAdapter((System.Data.OleDb.OleDbCommand)dbCmd);
        }

    }
}
