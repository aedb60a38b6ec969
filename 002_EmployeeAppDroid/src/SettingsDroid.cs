namespace EmployeeApp.Droid
{
    /// <summary>
    /// The Android side's own settings: the push token, the logged-out flag, the badge count and the stored
    /// notifications (a JSON list, see NotificationInfo).
    /// </summary>
    public static class SettingsDroid
    {
        public static string FCMToken { get; set; }

        /// <summary>True once the server has logged this device out; no message is shown then.</summary>
        public static bool Status { get; set; }

        public static int Badge { get; set; }

        public static string NotificationInfo { get; set; } = string.Empty;

        /// <summary>Forgets what belongs to the user who was logged out; the token and the flag stay.</summary>
        public static void resetSettings()
        {
            Badge = 0;
            NotificationInfo = string.Empty;
        }
    }
}
