namespace BusinessDataTiers.DataAccessTier
{
    /// <summary>
    /// Holds one GenericDataAccess built from the application settings, shared by every caller in
    /// the library.
    /// </summary>
    public class LLDataAccess
    {
        private static GenericDataAccess m_data = null;
        /// <summary>
        /// Our data access object for the whole library
        /// </summary>
        public static GenericDataAccess data
        {
            get
            {
                // Created on first use; the check is not locked, so two threads arriving together
                // can each build an instance.
                if (m_data == null)
                    m_data = instantiate();
                return m_data;
            }
        }
        /// <summary>
        /// Create our data access layer object
        /// </summary>
        /// <returns></returns>
        private static GenericDataAccess instantiate()
        {
            return new GenericDataAccess(Properties.Settings.Default.DatabaseConnectionString, Properties.Settings.Default.DatabaseProvider);
        }
    }
}
