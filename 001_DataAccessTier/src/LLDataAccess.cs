using System;
using System.Data;
using System.Data.Common;

namespace DataAccessTier
{
    /// <summary>
    /// DataAccessException Class, application specific exception generated here
    /// </summary>
    [Serializable]
    public class DataAccessException : Exception
    {
        /// <summary>
        /// Null until set by the wrapping constructor; the deserialization constructor leaves it
        /// null, so the SQL part of Message is then empty.
        /// </summary>
        private string m_SQL = null; // The m_SQL var that caused the Exception, can be a stored proc;

        /// <summary>
        /// Custom Application Exception that should wrap other exceptions that relate to data access
        /// </summary>
        /// <param name="innerEx"></param>
        /// <param name="sql"></param>
        public DataAccessException(Exception innerEx, string sql) : base("Data Access Error:", innerEx) { m_SQL = sql; }

        /// <summary>
        /// Constructor used during Deserialization
        /// </summary>
        /// <param name="info"></param>
        /// <param name="context"></param>
        protected DataAccessException(System.Runtime.Serialization.SerializationInfo info, 
            System.Runtime.Serialization.StreamingContext context) : base(info, context) { }
        /// <summary>
        /// Flattens the whole inner-exception chain into one text, e.g. "Data Access Error: Timeout
        /// expired" followed by a blank line and the SQL.
        /// </summary>
        public override string Message {
             get {
                // aggregate all the inner exceptions
                string msg = base.Message;
                for (Exception inner = this.InnerException; inner != null; inner = inner.InnerException) {
                    msg = string.Format("{0} {1}", msg, inner.Message);
                }
                msg = msg + "\n\nTrying to execute SQL=‘" + m_SQL + "'";
                return msg;

             }
        }
    } // DataAccessException

    /// <summary>
    /// GenericDataAccess
    /// </summary>
    public class GenericDataAccess
    {
        string sConnect;

        DbProviderFactory daoFactory;
        //
        // constructor
        public GenericDataAccess(string connectionString, string databaseProvider)
        {
            // save the initialized connection string
            sConnect = connectionString;
            // The provider name must be a registered invariant name such as System.Data.OleDb;
            // otherwise GetFactory throws here, unwrapped.
            daoFactory = DbProviderFactories.GetFactory(databaseProvider);
        }

        /// <summary>
        /// This method handles returning a DataSet From the database
        /// </summary>
        /// <param name="sql">Probably a sproc to execute</param>
        /// <param name="dataTableName">name of Table in dataset</param>
        /// <returns>Filled DataSet</returns>
        public DataSet Select(string sql, string dataTableName) {
            DataSet ds;
            // This overload owns the connection: it opens one per call and disposes it once the
            // DataSet is filled, so the returned data stays usable offline.
            using (DbConnection conn = daoFactory.CreateConnection()) {
                conn.ConnectionString = sConnect;
                conn.Open();
                ds = this.Select(sql, dataTableName, conn, null);
            }
            return ds;
        }

        /// <summary>
        /// This method handles the update delete and insert SQL statements
        /// </summary>
        /// <param name="sql">Probably a sproc to execute</param>
        /// <returns>number of records affected</returns>
        public int Action(string sql) {
            int recCnt;
            // One connection per statement, so separate calls to this overload never share a
            // transaction.
            using (DbConnection conn = daoFactory.CreateConnection()) {
                conn.ConnectionString = sConnect;
                conn.Open();
                recCnt = this.Action(sql, conn, null);
            }
            return recCnt;
        }

        /// <summary>
        /// This method handles returning a DataSet From the database
        /// </summary>
        /// <param name="sql">Probably a sproc to execute</param>
        /// <param name="dataTableName">name of Table in DataSet</param>
        /// <param name="dbConn">name of a open and managed DbConnection Object</param>
        /// <param name="dbTx">name of a managed DbTransaction Object</param>
        /// <returns>Filled Dataset</returns>
        public DataSet Select(string sql, string dataTableName, DbConnection dbConn, DbTransaction dbTx) {
            DataSet ds = new DataSet();

            // Checked before the try so the argument error is wrapped only once.
            if (dbConn == null)
                throw new DataAccessException(new ArgumentNullException("connection dbConn cannot be null"), sql);
            try {
                // create the objects needed
                DbCommand cmd = dbConn.CreateCommand();
                cmd.CommandText = sql;
                // A null dbTx runs the command outside any transaction; a non-null one must belong
                // to dbConn.
                cmd.Transaction = dbTx;
                // Fill names the first result set "Table"; any further sets become "Table1" and so
                // on and keep those names.
                DbDataAdapter adapter = daoFactory.CreateDataAdapter();
                adapter.SelectCommand = cmd;

                // Fill the empty dataset
                adapter.Fill(ds);

                // name the filled table
                ds.Tables["Table"].TableName = dataTableName;
            }
            catch (Exception ex) {
                // Every failure, including a missing "Table" when the statement returns no rows
                // set, reaches callers as DataAccessException carrying the SQL.
                ex = new DataAccessException(ex, sql);
                throw ex;
            }

            return ds;
        }

        /// <summary>
        /// This method handles the update delete and insert SQL statements
        /// </summary>
        /// <param name="sql">Probably a sproc to execute</param>
        /// <param name="dbConn">name of a open an managed DbConnection Object</param>
        /// <param name="dbTx">name of a managed DbTransaction Object</param>
        /// <returns>number of records affected</returns>
        public int Action(string sql, DbConnection dbConn, DbTransaction dbTx) {
            if (dbConn == null)
                throw new DataAccessException(new ArgumentNullException("connection dbConn cannot be null"), sql);
            int recordCount;
            try {

                DbCommand cmd = dbConn.CreateCommand();

                cmd.CommandText = sql;
                cmd.Transaction = dbTx;
                // The count is whatever the provider reports for the statement.
                recordCount = cmd.ExecuteNonQuery();

            }
            catch (Exception ex) {
                ex = new DataAccessException(ex, sql);
                throw ex;
            }

            return recordCount;
        }

        /// <summary>
        /// Start a populated transaction context
        /// </summary>
        /// <param name="dbConn">open connection</param>
        /// <param name="dbTx">active transaction</param>
        public void StartTx(out DbConnection dbConn, out DbTransaction dbTx) {
            // Cleared first so the catch block can tell how far setup got.
            dbConn = null;
            dbTx = null;
            try {
                dbConn = daoFactory.CreateConnection();
                dbConn.ConnectionString = sConnect;
                dbConn.Open();
                dbTx = dbConn.BeginTransaction();
            }
            catch (Exception ex) {
                // Cleanup is best effort; its own errors are swallowed so the original failure is
                // the one reported.
                try {
                    if (dbTx != null)
                        dbTx.Rollback();
                }
                catch { }
                try {
                    if (dbConn != null)
                        dbConn.Close();
                }
                catch { }
                // On failure the caller never receives a half-opened connection or transaction.
                dbTx = null;
                dbConn = null;
                // No statement is involved here, so "<unknown>" stands in for the SQL.
                ex = new DataAccessException(ex, "<unknown>");
                throw ex;
            }
        }

        /// <summary>
        /// Commit an active transaction
        /// </summary>
        /// <param name="dbConn">open database connection object</param>
        /// <param name="dbTx">active database transaction</param>
        public void CommitTx(ref DbConnection dbConn, ref DbTransaction dbTx) {

            // These checks throw before the finally block, so nothing is closed or cleared when an
            // argument is null.
            if (dbConn == null)
                throw new DataAccessException(new ArgumentNullException("connection dbConn cannot be null"), "<unknown>");
            if (dbTx == null)
                throw new DataAccessException(new ArgumentNullException("transaction dbTx object cannot be null"), "<unknown>");

            try {
                try {
                    dbTx.Commit();
                }
                catch (Exception ex) {
                    try {
                        // If the commit fails, a rollback is attempted before the error is
                        // rethrown.
                        dbTx.Rollback();
                    }
                    catch { }
                    ex = new DataAccessException(ex, "<unknown>");
                    throw ex;
                }
            }
            finally {
                // The connection is closed whether the commit succeeded or not, ending the
                // transaction context.
                try {
                    dbConn.Close();
                } catch {}
                // The caller's variables are cleared through ref, so they cannot be reused after
                // the context ends.
                dbTx = null;
                dbConn = null;
            }
        }  //CommitTx


        /// <summary>
        /// RollbackTx
        /// </summary>
        /// <param name="dbConn">open database connection object</param>
        /// <param name="dbTx">active database transaction</param>
        public void RollbackTx(ref DbConnection dbConn, ref DbTransaction dbTx) {

            if (dbConn == null)
                throw new DataAccessException(new ArgumentNullException("connection dbConn cannot be null"), "<unknown>");
            if (dbTx == null)
                throw new DataAccessException(new ArgumentNullException("transaction dbTx object cannot be null"), "<unknown>");

            try {
                try {
                    dbTx.Rollback();
                }
                catch (Exception ex) {
                    ex = new DataAccessException(ex, "<unknown>");
                    throw ex;
                }
            }
            finally {
                // As in CommitTx, the connection is always closed and the caller's references
                // nulled.
                try {
                    dbConn.Close();
                } catch { }

                dbTx = null;
                dbConn = null;
            }
        } //Rollback
    } // class GenericDataAccess
    /// <summary>
    /// Summary description for LLDataAccessFactory.
    /// </summary>
    public class LLDataAccess
    {
        public LLDataAccess(){}

        /// <summary>
        /// returns a GenericDataAccess Object
        /// </summary>
        public static GenericDataAccess data
        {
            get 
            {
                // Created on first access; the settings are read only then, so later configuration
                // changes are not picked up.
                if (_data == null) _data = instantiate();
                return _data;
            }
        }
        /// <summary>
        /// Connection string and provider come from application settings.
        /// </summary>
        private static GenericDataAccess instantiate() {
            // create a new Data Access Object using the connection info from the 
            // .Config file
            return new GenericDataAccess(
                Properties.Settings.Default.DatabaseConnectionString,
                Properties.Settings.Default.DatabaseProvider);
        }
        /// <summary>Internal data access intaniated instance. </summary>
        static GenericDataAccess _data;

    } // LLDataAccess
} // DataAccessTier
