/*
 * Runs a SELECT and returns the result rows in a new DataSet, while subclasses supply the
 * provider's connection, command and adapter. Each call opens its own connection, fills the
 * DataSet and closes the connection in finally, so no connection lives between calls. Any failure
 * is rethrown as a DataAccessException that carries the SQL text. The second overload binds values
 * as command parameters before the fill.
 */
using System;
using System.Data;

// Abstract layer for vendor-independent database access

namespace DataAccessTier
{
    public abstract class GenericDataAccess
    {
        // Constructor
        public GenericDataAccess(string ConnectionString)
        {
            sConnect = ConnectionString;
        }

        // Field
        private string sConnect;

        // Vendor-specific abstract methods
        protected abstract IDbConnection CreateConnection(string connectInfo);
        protected abstract IDbCommand CreateCommand(string sql, IDbConnection dbConn);
        protected abstract IDbDataAdapter CreateAdapter(IDbCommand dbCmd);

        // Vendor-independent method
        public DataSet SelectQuery(string sql)
        {
            DataSet ds = new DataSet();
            IDbCommand dbCmd;   // Vendor-specific command
            IDbConnection dbConn = null;
            try
            {
                // The order is fixed: the command needs the connection and the adapter needs the
                // command, and the connection is opened only after all three exist.
                dbConn = CreateConnection(sConnect);
                dbCmd = CreateCommand(sql, dbConn);
                IDbDataAdapter dbAdapter = CreateAdapter(dbCmd);
                dbConn.Open();
                dbAdapter.Fill(ds);
            }
            catch (Exception e)
            {
                e = new DataAccessException(e, sql);
                throw e;
            }
            finally
            {
                // Explicitly close in case the DataAdapter failed to
                try
                {
                    // If CreateConnection threw, dbConn is still null here and the resulting
                    // exception is dropped by the empty catch, so the DataAccessException goes on
                    // to the caller.
                    dbConn.Close();
                }
                catch
                {
                }
            }
            return ds;
        }

        // Vendor-independent method with positional parameter values
        public DataSet SelectQuery(string sql, params object[] values)
        {
            DataSet ds = new DataSet();
            IDbCommand dbCmd;   // Vendor-specific command
            IDbConnection dbConn = null;
            try
            {
                dbConn = CreateConnection(sConnect);
                dbCmd = CreateCommand(sql, dbConn);
                if (values != null)
                {
                    for (int i = 0; i < values.Length; i++)
                    {
                        IDbDataParameter param = dbCmd.CreateParameter();
                        // Parameters are named by array position, so SelectQuery(sql, "a", null)
                        // adds @p0="a" and @p1=DBNull.Value, and a null array adds none.
                        param.ParameterName = "@p" + i;
                        param.Value = values[i] ?? DBNull.Value;
                        dbCmd.Parameters.Add(param);
                    }
                }
                IDbDataAdapter dbAdapter = CreateAdapter(dbCmd);
                dbConn.Open();
                dbAdapter.Fill(ds);
            }
            catch (Exception e)
            {
                e = new DataAccessException(e, sql);
                throw e;
            }
            finally
            {
                // Explicitly close in case the DataAdapter failed to
                try
                {
                    dbConn.Close();
                }
                catch
                {
                }
            }
            return ds;
        }

    }
}

// When you create a new database for your application, create a new subclass under this class. 
