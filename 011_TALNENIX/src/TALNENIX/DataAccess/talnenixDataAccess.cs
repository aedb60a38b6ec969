using System.Collections;
using System.Configuration;
using System.Data;
using System.Data.SqlClient;

namespace TALNENIX.DataAccess
{
	/// <summary>
	/// Base of the data access classes: runs a stored procedure of the database chosen by its
	/// key. The host's .config maps each key to a connection string named by the key's number
	/// (connectionStrings: add name="1" connectionString="...").
	/// </summary>
	public class talnenixDataAccess
	{
		public talnenixDataAccess()
		{
		}

		/// <summary>
		/// Runs the procedure with the given SqlParameter objects and returns every result set it
		/// yields, as Table, Table1, ...
		/// </summary>
		public DataSet RetrieveData(string cProcedure, int nDatabaseKey, ArrayList commandParameters, int nTimeout)
		{
			DataSet ds = new DataSet();
			using (SqlConnection oConnection = new SqlConnection(GetConnectionString(nDatabaseKey)))
			{
				SqlCommand oCommand = new SqlCommand(cProcedure, oConnection);
				oCommand.CommandType = CommandType.StoredProcedure;
				oCommand.CommandTimeout = nTimeout;
				foreach (SqlParameter oParameter in commandParameters)
					oCommand.Parameters.Add(oParameter);
				new SqlDataAdapter(oCommand).Fill(ds);
			}
			return ds;
		}

		/// <summary>
		/// Renames the tables of DsTarget after the tables of DsTemplate, in order.
		/// </summary>
		public void SetTableNames(DataSet DsTarget, DataSet DsTemplate)
		{
			for (int i = 0; i < DsTarget.Tables.Count && i < DsTemplate.Tables.Count; i++)
				DsTarget.Tables[i].TableName = DsTemplate.Tables[i].TableName;
		}

		private string GetConnectionString(int nDatabaseKey)
		{
			ConnectionStringSettings oSettings = ConfigurationManager.ConnectionStrings[nDatabaseKey.ToString()];
			if (oSettings == null)
				throw new ConfigurationErrorsException("No connection string for database key " + nDatabaseKey);
			return oSettings.ConnectionString;
		}
	}
}
