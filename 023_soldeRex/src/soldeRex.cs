namespace soldeRex
{
    public class soldeRex
    {
        /// <summary>
        /// The backing fields are static, so every instance's properties read and write the same
        /// shared values.
        /// </summary>
        private static bool _lAppRunning;
        private static string _cUserID;
        private static string _cUserPassword;

        public bool lAppRunning
        {
            get { return _lAppRunning; }
            set { _lAppRunning = value; }
        }

        public string cUserID
        {
            get { return _cUserID; }
            set { _cUserID = value; }
        }

        public string cUserPassword
        {
            get { return _cUserPassword; }
            set { _cUserPassword = value; }
        }

        /// <summary>
        /// Each new instance resets the shared ID and password to empty for all instances, while
        /// lAppRunning keeps its current value, which is false until first set.
        /// </summary>
        public soldeRex()
        {
            cUserID = "";
            cUserPassword = "";
        }
    }
}
