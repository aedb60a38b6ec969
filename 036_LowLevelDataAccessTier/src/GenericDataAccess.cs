using System;
using System.Data;
using System.Data.Common;
using System.Text.RegularExpressions;
using System.Security;
using System.Diagnostics;

namespace LowLevelDataAccessTier {
	/// <summary>
	/// Provides operations for invoking Action and Select queries defined in .config file 
	///	Contains no BLOCKING or SQL-specific code (e.g. no SqlParameter[], no SQL Server object references)
	/// </summary>
	internal class GenericDataAccess {
			
		private string sConnect;
		private DbProviderFactory daoFactory;

		public GenericDataAccess(string ConnectionString, string DatabaseProvider) {
			// verify caller (public key token of the calling assembly)
			String sVerify = "d6d970fe93c225a7";
			StackTrace stackTrace = new StackTrace() ;
			// Frame 1 is the method that called this constructor, so only its assembly's token is
			// checked. A helper in another assembly standing between the real caller and this
			// class would be checked instead of the real caller.
			String sAssembly = stackTrace.GetFrame(1).GetMethod().ReflectedType.Assembly.FullName ;
			// An unsigned assembly reports "PublicKeyToken=null". That has fewer than 16
			// characters, so the match fails and the caller is refused.
			Match m = Regex.Match(sAssembly, "PublicKeyToken=(.{16})") ;
			if (! (m.Success && m.Groups[1].Value.Equals(sVerify))) {
				throw new SecurityException("Unauthorized caller") ;
			}
			sConnect = ConnectionString;
			// GetFactory throws if the provider name is not registered, so a bad provider fails
			// here rather than on the first query.
			daoFactory = DbProviderFactories.GetFactory(DatabaseProvider);
			}

		//=========== TRANSACTION methods

		/// <summary>
		/// Start a new Database Transaction, open connection, return connection and Tx object references
		/// Using the connection in a Select or Action method call after this will 
		///	be in the context of the returned Transaction
		/// Must call Commit or Rollback when work is done
		/// </summary>
		/// <param name="dbConn">Reference to a valid connection that has been opened in the context of a Transaction</param>
		/// <param name="dbTx">Reference to a valid Transaction object</param>
		public void StartTx( out DbConnection dbConn, out DbTransaction dbTx ) {
			//to clarify caller's code
			dbConn = null;
			dbTx = null;
			try {
				dbConn = daoFactory.CreateConnection();	
				dbConn.ConnectionString = sConnect;		
				dbConn.Open();
				dbTx = dbConn.BeginTransaction();
				}
			catch( Exception ex ) {
				//I'm not sure hoe ADO.NET handles nulls in these calls, so wrap everything in try/catch.
				//We are masking exceptions that were *already* masked, but that's not an issue because this op is rare.
				//In addition, we're rethrowing the DataAccessException: the caller is on the hook to catch it.
				try { dbTx.Rollback(); } catch {}
				try { dbConn.Close();  } catch {}
				//make sure we didn't hand back partial valid objects
				dbTx = null;
				dbConn = null;
				// No SQL has run yet, so there is no query text to report.
				ex = new DataAccessException(ex, "<unknown>");
				throw ex;
				}
			}
			
		/// <summary>
		/// (used within a Transaction) If no errors, commit changes to database and close connection. 
		/// </summary>
		/// <param name="dbConn">Reference to a valid connection that has been opened in the context of a Transaction</param>
		/// <param name="dbTx">Reference to a valid Transaction object</param>
		public void CommitTx(ref DbConnection dbConn, ref DbTransaction dbTx) {
			if( dbConn == null)
				throw new DataAccessException(new ArgumentNullException("connection cannot be null"), "<unknown>");
			if( dbTx == null)
				throw new DataAccessException(new ArgumentNullException("transaction object cannot be null"),"<unknown>");

			try {
				dbTx.Commit();
				}
			catch( Exception ex ) {
				//roll back on error
				try {	dbTx.Rollback();	}
				catch{}
				ex = new DataAccessException(ex, "<unknown>");
				throw ex;
				}
			finally {
				//-- make sure to close connection aboth on success or failure
				try {	dbConn.Close();	}
				catch{}
				//prevent reuse of Transaction and Connection objects
				dbTx = null;
				dbConn = null;
				}
			}
			
		/// <summary>
		/// (used within a Transaction) If error, rollback changes to database and close connection. Pass reference to Transaction and Connection object variables.
		/// </summary>
		/// <param name="dbConn">Reference to a valid connection that has been opened in the context of a Transaction</param>
		/// <param name="dbTx">Reference to a valid Transaction object</param>
		public void RollbackTx(ref DbConnection dbConn, ref DbTransaction dbTx) {
			if( dbConn == null) 
				throw new DataAccessException(new ArgumentNullException("connection cannot be null"), "<unknown>");
			if( dbTx == null)
				throw new DataAccessException(new ArgumentNullException("transaction object cannot be null"), "<unknown>");
			try {
				dbTx.Rollback();
				}
			catch( Exception ex ) {
				ex = new DataAccessException(ex, "<unknown>");
				throw ex;
				}
			finally {
				//-- make sure to close connection aboth on success or failure
				try {	dbConn.Close();	}
				catch{}
				//prevent reuse of Transaction and Connection objects
				dbTx = null;
				dbConn = null;
				}
			}

		//=========== EXECUTION methods

		/// <summary>
		/// (Standalone) executes a SELECT sql query, 
		///	populates/modifies DataSet and returns a reference to a DataSet 
		///	Tempoary connection opened and closed on SQL Server.
		/// </summary>
		/// <param name="sql">SQL Select query string</param>
		/// <returns>Reference to a populated DataSet</returns>
		public DataSet Select(string sql, string dataTableName) {
			DataSet ds;
			DbConnection dbConn = null;
			try {
				dbConn = daoFactory.CreateConnection();
				dbConn.ConnectionString = sConnect;	// sConnect member variable set in constructor
				dbConn.Open();

	 			// A null transaction runs the query outside any transaction on the temporary
	 			// connection.
	 			ds = this.Select(sql, dataTableName, dbConn, null);
				}
			finally {
				try {	
					// dbConn is still null if CreateConnection threw. The swallowed exception here
					// lets the original error propagate. Errors before the inner Select are not
					// wrapped in DataAccessException.
					dbConn.Close();	
					}
				catch{}
				}
			return ds;
			}

		/// <summary>
		/// (within a Transaction) Executes a SELECT sql query, 
		///	populates/modifies DataSet (on client, not on SQL Server!) and returns a reference to a DataSet 
		///	within the given SQL Connection object-- DOES NOT open or close connection
		/// </summary>
		/// <param name="sql">SQL Select query string</param>
		/// <param name="dbConn">Reference to an existing Connection object</param>
		/// <param name="dbTx">Reference to an existing Transaction object</param>
		/// <returns>Reference to a populated DataSet object</returns>
		public DataSet Select(string sql, string dataTableName, DbConnection dbConn, DbTransaction dbTx) {

			DataSet ds = new DataSet();
			if( dbConn == null )
				throw new DataAccessException(new ArgumentNullException("connection cannot be null"), sql);
			try {
				DbCommand dbCmd = dbConn.CreateCommand();
				dbCmd.CommandText = sql;
				// The transaction must belong to dbConn when one is given. A command on a
				// connection with an open transaction generally requires that transaction to be
				// set.
				dbCmd.Transaction = dbTx; //-- may be NULL but that's OK

				DbDataAdapter da = daoFactory.CreateDataAdapter();
				da.SelectCommand = dbCmd;
				// This line actually calls the SQL method on the database and fills the DataSet
				da.Fill(ds);
				// Fill names the first result table "Table", and this renames it to the caller's
				// name. If the query returns no result set, the lookup gives null and the rename
				// throws, which the catch below wraps with the SQL text.
				ds.Tables["Table"].TableName = dataTableName;
				}
			catch (Exception ex){
				ex = new DataAccessException(ex, sql);
				throw ex;
				}
			return ds;
			}

		/// <summary>
		/// (Standalone) Executes an ACTION sql query, returns number of rows affected.
		/// Tempoary connection opened and closed on SQL Server.
		/// </summary>
		/// <param name="sql">SQL Action query string</param>
		/// <returns>Number of rows affected by query</returns>
		public int Action(string sql) {
			DbConnection dbConn = null;
			int result;
			try {
				dbConn = daoFactory.CreateConnection();
				dbConn.ConnectionString = sConnect;	// sConnect member variable set in constructor
				dbConn.Open();

				// A null transaction runs the statement outside any transaction on the temporary
				// connection.
				result = this.Action(sql, dbConn, null);
				}
			finally {
				try {	
					// dbConn is still null if CreateConnection threw. Swallowing here keeps the
					// original error, unwrapped, as the one the caller sees.
					dbConn.Close();
					}
				catch{}
				}
			return result;
			}
		
		/// <summary>
		/// (within a Transaction) Executes an ACTION sql query within the given SQL Connection object, returns number of rows affected. DOES NOT open or close connection.
		/// </summary>
		/// <param name="sql">SQL Action query string</param>
		/// <param name="dbConn">Reference to an existing Connection object</param>
		/// <param name="dbTx">Reference to an existing Transaction object</param>
		/// <returns>Number of rows affected by query</returns>
		/// 
		/// ***Note!!! This method does NOT throw an exception for SQL Server (T-SQL) Errors with severity level < 16
		///	(An exception is only thrown if severity is 16 or greater)	
		public int Action(string sql, DbConnection dbConn, DbTransaction dbTx) {
			if(dbConn == null) 
				throw new DataAccessException(new ArgumentNullException("connection cannot be null"), sql);			
			int numAffected;
			try {
				DbCommand dbCmd = dbConn.CreateCommand();
				dbCmd.CommandText = sql;
				dbCmd.Transaction = dbTx; //-- may be NULL but that's OK
				// ADO.NET returns -1 for statements other than INSERT, UPDATE and DELETE, so
				// callers cannot treat the result as always being a row count.
				numAffected = dbCmd.ExecuteNonQuery();
				}
			catch (Exception ex) {
				ex = new DataAccessException(ex, sql);
				throw ex;
				}
			return numAffected;
			}
		}//end of class


	/// <summary>
	/// sql/sqlserver error exceptionhandler
	/// Returns error number and message in context of SQL string executed
	/// Usage: just pass the exception to the constructor with the SQL string, e.g.
	/// 
	///	catch( Exception ex ) {
	///	ex = new DataAccessException(ex, sSql);
	///	throw ex;
	///	}
	/// </summary>
	internal class DataAccessException: System.ApplicationException {
		private string m_SQL;
		public DataAccessException( Exception innerEx, string sql ) : base ("Data Access Error:", innerEx) {
			m_SQL = sql ;
		}
		public override string Message {
			get {
				string msg = base.Message;
				Exception inner = this.InnerException;
				// This walks the whole inner chain. For example, a wrapper around an error "A"
				// that wraps "B" yields "Data Access Error: A B".
				while (inner != null) {
					msg = msg + " " + inner.Message;
					inner = inner.InnerException;
				}

				// The query text is appended so the log shows exactly which statement failed. It
				// is "<unknown>" for transaction calls.
				msg = msg + "\n\nTrying to execute SQL=‘" + m_SQL + "'";
				return msg;
			}
		}
	}
}
