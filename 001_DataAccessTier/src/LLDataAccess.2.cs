using System;

namespace DataAccessTier
{
    /// <summary>
    /// Summary description for LLDataAccessFactory.
    /// </summary>
    public class LLDataAccess
    {
        public LLDataAccess(){}

        /// <summary>
        /// returns a GenericDataAccess Object
        /// </summary>
        public static GenericDataAccess data
        {
            get 
            {
                // Created on first access; the settings are read only then, so later configuration
                // changes are not picked up.
                if (_data == null) _data = instantiate();
                return _data;
            }
        }
        /// <summary>
        /// Connection string and provider come from application settings.
        /// </summary>
        private static GenericDataAccess instantiate() {
            // create a new Data Access Object using the connection info from the 
            // .Config file
            GenericDataAccess gda = new GenericDataAccess(
                Properties.Settings.Default.DatabaseConnectionString,
                Properties.Settings.Default.DatabaseProvider);
            return gda;
        }
        /// <summary>Internal data access intaniated instance. </summary>
        static GenericDataAccess _data;

    } // LLDataAccess
} // DataAccessTier
