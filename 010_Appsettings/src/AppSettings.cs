/*
 * Holds a user's name, email address, connection type and two location strings as public fields,
 * all set together by one constructor.
 */
using System;

namespace Appsettings {
    [Serializable]
    public class AppSettings
    {
        public string LastName;
        public string FirstName;
        public string EmailAddress;
        public string TypeOfConnection;
        public string LANLocation;
        public string WSLocation;

        /// <summary>
        /// The parameters put FirstName before LastName, the reverse of the field order, so
        /// positional callers must pass the first name first.
        /// </summary>
        public AppSettings(string FirstName, string LastName, string EmailAddress, 
            string TypeOfConnection, string LANLocation, string WSLocation) {
            this.FirstName = FirstName;
            this.LastName = LastName;
            this.EmailAddress = EmailAddress;
            this.TypeOfConnection = TypeOfConnection;
            this.LANLocation = LANLocation;
            this.WSLocation = WSLocation;
        }
    }
}
