using System.Data;
using System.Collections;
using System.Data.SqlClient;

namespace Masonry.DataAccess
{
	/// <summary>
	/// Summary description for misaZo.
	/// </summary>
	public class misaZo : TALNENIX.DataAccess.talnenixDataAccess
	{
		public misaZo()
		{
		}

		/// <summary>
		/// Credentials are passed as parameters to "talnenixValidateUserID"; this method does no
		/// checking itself, so the caller must read the returned DataSet to decide success.
		/// </summary>
		public DataSet ValidateUserID(string cUserID, string cUserPassword, int nDatabaseKey)
		{
	
			ArrayList commandParameters = new ArrayList();
			
			commandParameters.Add(new SqlParameter("@cUserID", cUserID));
			commandParameters.Add(new SqlParameter("@cPassword", cUserPassword));

			return RetrieveData("talnenixValidateUserID", nDatabaseKey
				, commandParameters, 100);

		}
	}
}
