// Stand-in for Microsoft.ApplicationBlocks.Data (SqlHelper, SqlHelperParameterCache): only the members that
// Tracker.DataAccess (024) calls, written from those calls. Named parameter sets skip empty (Nothing) slots
// and send Nothing values as DBNull; positional values fill the stored procedure's parameters as the server
// reports them (return value left out), in order, and must match their count. Readers close their connection.
using System;
using System.Collections;
using System.Data;
using System.Data.SqlClient;

namespace Microsoft.ApplicationBlocks.Data
{
    /// <summary>
    /// SqlParameter objects handed in stay in the finished command's parameter collection. The real
    /// helper clears that collection after running the command (for readers, only when every
    /// parameter is input). Passing the same objects to a later call therefore makes
    /// SqlParameterCollection.Add throw ArgumentException here, where the real helper accepts them.
    /// </summary>
    public sealed class SqlHelper
    {
        private SqlHelper() { }

        public static int ExecuteNonQuery(string connectionString, CommandType commandType, string commandText, params SqlParameter[] commandParameters)
        {
            using (SqlConnection connection = new SqlConnection(connectionString))
            {
                connection.Open();
                using (SqlCommand command = PrepareCommand(connection, commandType, commandText, commandParameters))
                    return command.ExecuteNonQuery();
            }
        }

        public static int ExecuteNonQuery(string connectionString, string spName, params object[] parameterValues)
        {
            return ExecuteNonQuery(connectionString, CommandType.StoredProcedure, spName, Positional(connectionString, spName, parameterValues));
        }

        public static SqlDataReader ExecuteReader(string connectionString, CommandType commandType, string commandText)
        {
            return ExecuteReader(connectionString, commandType, commandText, (SqlParameter[])null);
        }

        public static SqlDataReader ExecuteReader(string connectionString, CommandType commandType, string commandText, params SqlParameter[] commandParameters)
        {
            SqlConnection connection = new SqlConnection(connectionString);
            try
            {
                connection.Open();
                SqlCommand command = PrepareCommand(connection, commandType, commandText, commandParameters);
                return command.ExecuteReader(CommandBehavior.CloseConnection);
            }
            catch
            {
                connection.Close();
                throw;
            }
        }

        public static SqlDataReader ExecuteReader(string connectionString, string spName, params object[] parameterValues)
        {
            return ExecuteReader(connectionString, CommandType.StoredProcedure, spName, Positional(connectionString, spName, parameterValues));
        }

        public static DataSet ExecuteDataset(string connectionString, CommandType commandType, string commandText)
        {
            using (SqlConnection connection = new SqlConnection(connectionString))
            {
                connection.Open();
                DataSet ds = new DataSet();
                using (SqlCommand command = PrepareCommand(connection, commandType, commandText, null))
                using (SqlDataAdapter adapter = new SqlDataAdapter(command))
                    adapter.Fill(ds);
                return ds;
            }
        }

        private static SqlCommand PrepareCommand(SqlConnection connection, CommandType commandType, string commandText, SqlParameter[] commandParameters)
        {
            SqlCommand command = new SqlCommand(commandText, connection);
            command.CommandType = commandType;
            if (commandParameters != null)
            {
                foreach (SqlParameter p in commandParameters)
                {
                    if (p == null) continue;
                    if ((p.Direction == ParameterDirection.Input || p.Direction == ParameterDirection.InputOutput) && p.Value == null)
                        p.Value = DBNull.Value;
                    command.Parameters.Add(p);
                }
            }
            return command;
        }

        // No values: the procedure runs without parameters. Otherwise the values fill its discovered parameters by position.
        private static SqlParameter[] Positional(string connectionString, string spName, object[] parameterValues)
        {
            if (parameterValues == null || parameterValues.Length == 0) return null;
            SqlParameter[] parameters = SqlHelperParameterCache.GetSpParameterSet(connectionString, spName);
            if (parameters.Length != parameterValues.Length)
                throw new ArgumentException("Parameter count does not match Parameter Value count.");
            for (int i = 0; i < parameters.Length; i++)
                parameters[i].Value = parameterValues[i] ?? DBNull.Value;
            return parameters;
        }
    }

    public sealed class SqlHelperParameterCache
    {
        private static readonly Hashtable cache = Hashtable.Synchronized(new Hashtable());

        private SqlHelperParameterCache() { }

        // Stores a copy of the set under the connection string and command text.
        public static void CacheParameterSet(string connectionString, string commandText, params SqlParameter[] commandParameters)
        {
            // Discovery below reads its own key ending in ":discovered", so a set stored here
            // never replaces the server's list, unlike the real helper, where both use the key
            // connection string, colon, procedure name.
            cache[connectionString + ":" + commandText] = Clone(commandParameters);
        }

        // The parameters of a stored procedure, without its return value, asked of the server once per
        // connection string and then copied from the cache.
        internal static SqlParameter[] GetSpParameterSet(string connectionString, string spName)
        {
            string key = connectionString + ":" + spName + ":discovered";
            SqlParameter[] cached = (SqlParameter[])cache[key];
            if (cached == null)
            {
                using (SqlConnection connection = new SqlConnection(connectionString))
                using (SqlCommand command = new SqlCommand(spName, connection))
                {
                    connection.Open();
                    command.CommandType = CommandType.StoredProcedure;
                    SqlCommandBuilder.DeriveParameters(command);
                    ArrayList found = new ArrayList();
                    foreach (SqlParameter p in command.Parameters)
                        if (p.Direction != ParameterDirection.ReturnValue) found.Add(p);
                    command.Parameters.Clear();
                    cached = (SqlParameter[])found.ToArray(typeof(SqlParameter));
                }
                cache[key] = cached;
            }
            return Clone(cached);
        }

        private static SqlParameter[] Clone(SqlParameter[] source)
        {
            if (source == null) return null;
            SqlParameter[] copy = new SqlParameter[source.Length];
            for (int i = 0; i < source.Length; i++)
                if (source[i] != null) copy[i] = (SqlParameter)((ICloneable)source[i]).Clone();
            return copy;
        }
    }
}
