/*
 * Holds, as compile-time constants, a hub name and an Azure Service Bus style connection string
 * for each of three environments: production, QA and development.
 */
namespace EmployeeApp.Droid
{
    /// <summary>
    /// Being const, these values are copied into each calling assembly at build time, so changing
    /// one needs those callers rebuilt.
    /// </summary>
    public static class AndAppConsts
    {
        /// <summary>
        /// Each hub name pairs with the connection string that carries the same suffix.
        /// </summary>
        public const string Hub_Name_PRD = "employeeapp_notificationHub";
        public const string DefaultListenSharedAccessSignature_PRD = "Endpoint=sb://notifications-prd.example/;SharedAccessKeyName=DefaultListenSharedAccessSignature;SharedAccessKey=<SHARED_ACCESS_KEY_PRD>";
        public const string Hub_Name_QA = "employeeAppHubQA";
        public const string DefaultListenSharedAccessSignature_QA = "Endpoint=sb://notifications-qa.example/;SharedAccessKeyName=DefaultListenSharedAccessSignature;SharedAccessKey=<SHARED_ACCESS_KEY_QA>";
        public const string Hub_Name_DEV = "employeeapp_notificationHub_DEV";
        public const string DefaultListenSharedAccessSignature_DEV = "Endpoint=sb://notifications-dev.example/;SharedAccessKeyName=DefaultListenSharedAccessSignature;SharedAccessKey=<SHARED_ACCESS_KEY_DEV>";
    }
}
