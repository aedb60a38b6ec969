/*
 * Forwards employee lookups by first and last name to a BusinessTierServer.Employees instance held
 * through the IBusinessTierServer interface.
 */
using System;
using BusinessTierCommon;
using BusinessTierServer;

namespace BusinessDataTiers.BusinessTier {
    public class Employees {
        private IBusinessTierServer server;
        
        /// <summary>
        /// Each wrapper builds its own server object here, so Lookup can be called right after
        /// construction.
        /// </summary>
        public Employees() {
            server = new BusinessTierServer.Employees();
        }
        public Employee Lookup(String firstname, String lastname) {
            return server.Lookup(firstname, lastname);
        }
    }
}
