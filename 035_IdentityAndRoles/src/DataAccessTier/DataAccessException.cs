/*
 * Wraps a data access failure so that the SQL being run travels with it, and builds its message
 * from the whole chain of inner exceptions followed by that SQL.
 */
using System;

// Data access exception

namespace DataAccessTier
{
    public class DataAccessException : ApplicationException
    {
        private string m_SQL;
        public DataAccessException(Exception innerEx, string sql) : base("Data Access Error:", innerEx)
        {
            m_SQL = sql;
        }
        public override string Message
        {
            get
            {
                string msg = base.Message;
                // Walks every nested inner exception, so a provider error inside another exception
                // gives "Data Access Error: A B".
                for (Exception e=this.InnerException; e!=null;e=e.InnerException)
                {
                    msg = msg+" "+e.Message;
                }
                msg = msg+"\n\nTrying to execute SQL=‘"+m_SQL+"'";
                return msg;
            }
        }

    }
}
