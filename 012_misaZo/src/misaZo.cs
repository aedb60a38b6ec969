/*
 * Subclasses the base data-access class, adding only a parameterless constructor.
 */
using talnenixDataAccess;

namespace misaZo
{
    public class misaZo : talnenixDataAccess.talnenixDataAccess
    {
        /// <summary>
        /// Does nothing beyond calling the base parameterless constructor.
        /// </summary>
        public misaZo()
            : base()
        {
        }
    }
}
