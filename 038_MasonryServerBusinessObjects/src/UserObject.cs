using System.Data;
using TALNENIX.Business;
using Masonry.Server.BusinessObjects;
using Masonry.DataAccess;
using Masonry.DataSets;

/// <summary>
/// Summary description for UserObject.
/// </summary>
/// 
namespace Masonry.Server.BusinessObjects
{
    /// <summary>
    /// Stateless wrapper for login checks; the result returns as an XML string.
    /// </summary>
    public class UserObject : obleZo
    {
        /// <summary>default constructor
        /// Default Ctor
        /// </summary>
        public UserObject()
        {
        }

        #region Methods
        /// <summary>
        /// Reference Method that delegates to corresponding method in the 
        /// related DataAccess object accessing the data.
        /// </summary>
        /// <param name="cUserID">User ID to validate.</param>
        /// <param name="cPassword">Password of the user.</param>
        /// <param name="nDatabaseKey">Current Projects Database Key.</param>
        /// <returns>XMLString of the user data.</returns>
        public string ValidateUser(string cUserID, string cPassword, int nDatabaseKey)
        {
            misaZo oUserDataAccess = new misaZo();
            // Validation is scoped to the project database chosen by nDatabaseKey, so one user ID
            // can give different results in different databases.
            DataSet dsUserData = oUserDataAccess.ValidateUserID(cUserID, cPassword, nDatabaseKey);

            // The caller decides whether the login succeeded from the XML contents, since this
            // method returns a string in every case.
            return (dsUserData.GetXml());
        }

        #endregion
    }
}
