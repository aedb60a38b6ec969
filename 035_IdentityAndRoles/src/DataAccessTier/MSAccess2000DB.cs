/*
 * Supplies OLE DB objects to GenericDataAccess, so its queries go to whatever source the OLE DB
 * connection string names.
 */
using System.Data;
using System.Data.OleDb;


// Vendor-specific derived class for MS Access 2000 database access 

namespace DataAccessTier
{
    class MSAccess2000DB : GenericDataAccess
    {
        public MSAccess2000DB(string sConnect) : base(sConnect)
        {
        }

        protected override IDbConnection CreateConnection(string connectInfo)
        {
            return new OleDbConnection(connectInfo);
        }

        protected override IDbCommand CreateCommand(string sql, IDbConnection dbConn)
        {
            // The cast works only on the OleDbConnection made by CreateConnection; any other
            // IDbConnection type throws InvalidCastException.
            return new OleDbCommand(sql, (OleDbConnection)dbConn);
        }

        protected override IDbDataAdapter CreateAdapter(IDbCommand dbCmd)
        {
            return new OleDbDataAdapter((OleDbCommand)dbCmd);
        }
    }
}
