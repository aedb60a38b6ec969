/*
 * Stores one user name and user ID pair that every instance of the class shares.
 */
namespace MasonryLocalBusinessObjects
{
    public class MasonryUserObject
    {
        /// <summary>
        /// These fields are static, so a value set through any instance is seen by all instances.
        /// </summary>
        private static string _cUserName;
        private static string _cUserID;

        public string cUserName
        {
            get { return _cUserName; }
            set { _cUserName = value; }
        }


        public string cUserID
        {
            get { return _cUserID; }
            set { _cUserID = value; }
        }
    }
}
