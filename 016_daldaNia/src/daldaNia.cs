/*
 * Passes a user ID, password and database key to misaZo's ValidateUserID and returns the DataSet
 * it produces.
 */
using System.Data;

using misaZo;

namespace daldaNia
{
	public class daldaNia : obleZo.obleZo
	{
		public daldaNia()
		{
		}

		public DataSet ValidateUser(string cUserID, string cPassword, int nDatabaseKey)
		{
			DataSet rDataSet = new DataSet();
			// Each call builds its own misaZo instance.
			misaZo.misaZo clsUser = new misaZo.misaZo();
			rDataSet = clsUser.ValidateUserID(cUserID, cPassword, nDatabaseKey);
			return rDataSet;
		}
	}
}
