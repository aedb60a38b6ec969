using System;
namespace BusinessDataTiers.DataAccessTier
{
    /// <summary>
    /// An exception that wraps any database errors that we catch, also
    /// records the SQL that caused the exception to occur
    /// </summary>
    public class DataAccessException : ApplicationException
    {
        /// <summary>
        /// The SQL that caused the error
        /// </summary>
        private string m_SQL;
        /// <summary>
        /// Construct the exception
        /// </summary>
        /// <param name="innerEx">The inner exception</param>
        /// <param name="sql">The SQL that caused the error</param>
        public DataAccessException(Exception innerEx, string sql)
            : base("Data Access Error:", innerEx)
        {
            // Kept so Message can show which statement failed.
            m_SQL = sql;
        }
        /// <summary>
        /// message
        /// </summary>
        public override string Message
        {
            get
            {
                string sMessage = base.Message;
                
                // Walks the whole InnerException chain so nested provider errors appear in one
                // message, e.g. "Data Access Error: outer inner".
                for (Exception innerEx = this.InnerException;innerEx != null;innerEx = innerEx.InnerException)
                {
                    sMessage += " " + innerEx.Message;
                }
                // The SQL is appended last; StartTx, CommitTx and RollbackTx pass "<unknown>"
                // because they run no statement.
                sMessage += "\n\nTrying to execute SQL=‘" + m_SQL + "'"; 
                return sMessage;
            }
        }
    }
}
