/*
 * Stores and returns notification info by passing reads and writes straight through to
 * SettingsDroid.NotificationInfo, so both methods share that one setting.
 */
using EmployeeApp.Helpers.DependencyService;

namespace EmployeeApp.Droid.Helpers.DependencyService
{
    public class NotificationManager : INotificationInfo
    {
        public string GetNotificationInfo()
        {
            return SettingsDroid.NotificationInfo;
        }

        public void SetNotificationInfo(string value)
        {
            SettingsDroid.NotificationInfo = value;
        }
    }
}
