namespace EmployeeApp.Helpers
{
    /// <summary>
    /// The shared app's settings that the Android side reads: which push hub (DEV, QA or PRD) and the tags
    /// (separated by ';') the user subscribes to.
    /// </summary>
    public static class Settings
    {
        public static string SettingsCurrentEnvironment { get; set; } = "PRD";

        public static string SubscriptionList { get; set; } = string.Empty;
    }
}
