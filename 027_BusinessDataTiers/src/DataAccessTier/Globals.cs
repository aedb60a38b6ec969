using System.Diagnostics;
using log4net;

namespace BusinessDataTiers.DataAccessTier
{
    /// <summary>
    /// Class for things that should be accessible everywhere in this library
    /// </summary>
    class Globals
    {
        // we will log to this trace switch
        public static readonly TraceSwitch DataAccessTierTrace =
            new TraceSwitch("DataAccessTierTraceValue", "Trace of the Data Access Tier");

        // you can log also to a log4net logger
        public static readonly ILog Logger = LogManager.GetLogger("DataAccessTierLog4Net");

        
    }
}
