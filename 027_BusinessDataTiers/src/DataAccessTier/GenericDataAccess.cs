using System;
using System.Collections.Generic;
using System.Data;
using System.Data.Common;
using System.Diagnostics;

namespace BusinessDataTiers.DataAccessTier
{
    /// <summary>
    /// A class that encapsulates most of the data access for this application.
    /// This is the only class that talks to ADO.Net in this application
    /// </summary>
    public class GenericDataAccess
    {
        /// <summary>
        /// Connection string given to every connection this object opens; each public call opens
        /// its own unless a caller-supplied connection is passed.
        /// </summary>
        private string sConnect;
        /// <summary>
        /// Provider factory chosen by invariant name, so commands, parameters and adapters all
        /// match the configured provider.
        /// </summary>
        private DbProviderFactory daoFactory;

        /// <summary>
        /// Constructs the GenericDataAccess class object and gets a
        /// database connection object.
        /// </summary>
        /// <param name="ConnectionString">
        /// The connection string.
        /// </param>
        public GenericDataAccess(string ConnectionString, string DatabaseProvider)
        {
            // member for connection string
            sConnect = ConnectionString;
            // create the database provider object
            daoFactory = DbProviderFactories.GetFactory(DatabaseProvider);
        }
        /// <summary>
        /// Overloaded function to create a SELECT and return the DataSet
        /// </summary>
        /// <param name="sql">SQL to execute</param>
        /// <param name="dataTableName">Name of the data table</param>
        /// <returns>DataSet</returns>
        public DataSet Select(string sql, string dataTableName)
        {
            DataSet ds = null;
            DbConnection conn = null;
            // Trace output is written only when the switch is at Error level or above, and the
            // indent opened here is undone below under the same check.
            if (Globals.DataAccessTierTrace.TraceError)
            {
                Trace.WriteLine("Select:");
                Trace.Indent();
                Trace.WriteLine("SQL:" + sql);
            }
            if (Globals.Logger.IsDebugEnabled)
            {
                Globals.Logger.Debug("Action:");
                Globals.Logger.Debug("SQL:" + sql);
            }
            // The connection is disposed when the inner Select returns or throws; on a throw the
            // Unindent below is skipped, so the trace indent stays one level deeper.
            using (conn = daoFactory.CreateConnection())
            {
                conn.ConnectionString = sConnect;
                conn.Open();
                // A null transaction makes the command run outside any transaction.
                ds = Select(sql, dataTableName, conn,null);
            }
            if (Globals.DataAccessTierTrace.TraceError)
            {
                Trace.Unindent();
                Trace.Flush();
            }
            return ds;
        }
        /// <summary>
        /// Create a SELECT with parameters and return the DataSet
        /// </summary>
        /// <param name="sql">SQL to execute</param>
        /// <param name="dataTableName">Name of the data table</param>
        /// <param name="parameters">Parameter names and values, in the order they appear in the SQL</param>
        /// <returns>DataSet</returns>
        public DataSet Select(string sql, string dataTableName, IList<KeyValuePair<string, object>> parameters)
        {
            DataSet ds = new DataSet();
            using (DbConnection conn = daoFactory.CreateConnection())
            {
                conn.ConnectionString = sConnect;
                conn.Open();
                try
                {
                    DbCommand cmd = conn.CreateCommand();
                    cmd.CommandText = sql;
                    // Parameters are added in list order because OleDb binds them by position, not
                    // by name; the list must follow the order of placeholders in the SQL.
                    foreach (KeyValuePair<string, object> p in parameters)
                    {
                        DbParameter param = cmd.CreateParameter();
                        param.ParameterName = p.Key;
                        // A null value is sent as DBNull so the provider receives a database null
                        // rather than an unset parameter.
                        param.Value = p.Value ?? DBNull.Value;
                        cmd.Parameters.Add(param);
                    }
                    DbDataAdapter da = daoFactory.CreateDataAdapter();
                    da.SelectCommand = cmd;

                    // Fill names the first result table "Table", which the next line relies on
                    // renaming.
                    da.Fill(ds);

                    // give the table a nice name so we can find it later
                    ds.Tables["Table"].TableName = dataTableName;
                }
                catch (Exception exc)
                {
                    // Any failure, including a missing "Table" when the query returns no result
                    // set, is wrapped with the SQL that caused it.
                    throw new DataAccessException(exc, sql);
                }
            }
            return ds;
        }
        /// <summary>
        /// Overloaded function to execute a non SELECT and return number of rows affected
        /// </summary>
        /// <param name="sql">SQL to execute</param>
        /// <returns>Number of rows affected</returns>
        public int Action(string sql)
        {
            DbConnection conn = null;
            int retVal;

            // Opens and closes its own connection, so this overload cannot join a transaction.
            using (conn = daoFactory.CreateConnection())
            {
                conn.ConnectionString = sConnect;
                conn.Open();
                retVal = Action(sql, conn, null);
            }

            return retVal;
        }
        /// <summary>
        /// Create the SELECT and return a DataSet, this function may take part in a transaction
        /// </summary>
        /// <param name="sql">SQL to execute</param>
        /// <param name="dataTableName">Name to be used for table in returned dataset</param>
        /// <param name="dbConn">Connection object to use</param>
        /// <param name="dbTx">Transaction object to take part in</param>
        /// <returns></returns>
        public DataSet Select(
            string sql,
            string dataTableName,
            DbConnection dbConn,
            DbTransaction dbTx)
        {
            DataSet ds = new DataSet();

            // A missing connection is reported as a DataAccessException like other failures, so
            // callers handle one exception type.
            if (dbConn == null)
                throw new DataAccessException(
                   new ArgumentNullException("connection cannot be null"), sql);


            try
            {
                DbCommand cmd = dbConn.CreateCommand();
                cmd.CommandText = sql;
                // The transaction must belong to dbConn; passing null runs the statement without
                // one.
                cmd.Transaction = dbTx;
                DbDataAdapter da = daoFactory.CreateDataAdapter();
                da.SelectCommand = cmd;

                da.Fill(ds);

                // give the table a nice name so we can find it later
                ds.Tables["Table"].TableName = dataTableName;
            }
            catch (Exception exc)
            {
                exc = new DataAccessException(exc, sql);
                throw exc;
            }

            return ds;
        }

        /// <summary>
        /// Executes the non SELECT and returns number of rows affected, this function may take part in a transaction
        /// </summary>
        /// <param name="sql">SQL to execute</param>
        /// <param name="dbConn">Connection object to use</param>
        /// <param name="dbTx">Transaction object to take part in</param>
        /// <returns>Number of rows affected</returns>
        public int Action(string sql, DbConnection dbConn, DbTransaction dbTx)
        {
            if (dbConn == null)
                throw new DataAccessException(
                   new ArgumentNullException("connection cannot be null"), sql);

            int retVal;
            try
            {
                DbCommand cmd = dbConn.CreateCommand();
                cmd.CommandText = sql;
                cmd.Transaction = dbTx;
                // Returns the provider's affected-row count, which may be -1 for statements that
                // affect no rows.
                retVal = cmd.ExecuteNonQuery();
            }
            catch (Exception exc)
            {
                exc = new DataAccessException(exc, sql);
                throw exc;
            }
            return retVal;
        }
        /// <summary>
        /// Start an ADO.Net Transaction
        /// </summary>
        /// <param name="dbConn">returned conenction object to be used in later operations in transaction</param>
        /// <param name="dbTx">returned transaction object</param>
        public void StartTx(out DbConnection dbConn, out DbTransaction dbTx)
        {
            // Outputs start null so the cleanup below can tell how far setup got.
            dbConn = null;
            dbTx = null;
            try
            {
                dbConn = daoFactory.CreateConnection();
                dbConn.ConnectionString = sConnect;
                dbConn.Open();
                dbTx = dbConn.BeginTransaction();
            }
            catch (Exception exc)
            {
                // If BeginTransaction or Open failed, dbTx or dbConn may still be null; the
                // resulting exceptions are swallowed so only the original error is rethrown.
                try { dbTx.Rollback(); }
                catch { }
                try { dbConn.Close(); }
                catch { }
                // On failure the caller always gets null for both outputs and must not use them.
                dbTx = null;
                dbConn = null;
                exc = new DataAccessException(exc, "<unknown>");
                throw exc;
            }
        }
        /// <summary>
        /// Commit an aDO.Net transaction
        /// </summary>
        /// <param name="dbConn">the connection object used in the transaction</param>
        ///<param name="dbTx">the transaction object to commit</param>
        public void CommitTx(ref DbConnection dbConn, ref DbTransaction dbTx)
        {
            // Both arguments are checked before anything runs, so a null leaves the other object
            // untouched and its connection open.
            if (dbConn == null)
                throw new DataAccessException(new ArgumentNullException("connection cannot be null"), "<unknown>");
            if (dbTx == null)
                throw new DataAccessException(new ArgumentNullException("transaction object cannot be null"), "<unknown>");
            try
            {
                dbTx.Commit();
            }
            catch (Exception exc)
            {
                // A failed commit is rolled back where possible before the error is rethrown.
                try { dbTx.Rollback(); }
                catch { }
                exc = new DataAccessException(exc, "<unknown>");
                throw exc;
            }
            finally
            {
                // The connection is always closed and both references cleared, so the caller's
                // variables cannot be reused after commit, success or failure.
                try { dbConn.Close(); }
                catch { }
                dbTx = null;
                dbConn = null;
            }
        }
        /// <summary>
        /// Rollback an ADO.Net Transaction 
        /// </summary>
        /// <param name="dbConn">The connection used in the transaction</param>
        /// <param name="dbTx">The transaction to rollback</param>
        public void RollbackTx(ref DbConnection dbConn, ref DbTransaction dbTx)
        {
            if (dbConn == null)
                throw new DataAccessException(new ArgumentNullException("connection cannot be null"), "<unknown>");
            if (dbTx == null)
                throw new DataAccessException(new ArgumentNullException("transaction object cannot be null"), "<unknown>");
            try
            {
                dbTx.Rollback();
            }
            catch (Exception exc)
            {
                exc = new DataAccessException(exc, "<unknown>");
                throw exc;
            }
            finally
            {
                // As with commit, the connection is closed and both references cleared even when
                // rollback fails.
                try { dbConn.Close(); }
                catch { }
                dbTx = null;
                dbConn = null;
            }
        }
    }
}
