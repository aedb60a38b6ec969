using Xamarin.Forms;

namespace EmployeeApp.Droid
{
    /// <summary>
    /// Tells the shared app, through MessagingCenter, what a push message asks for.
    /// </summary>
    public static class Utilities
    {
        public const string RefreshAppMessage = "RefreshApp";
        public const string LogoutDeviceMessage = "LogoutDevice";

        public static void refreshApp()
        {
            MessagingCenter.Send<object>(typeof(Utilities), RefreshAppMessage);
        }

        public static void logoutDevice()
        {
            MessagingCenter.Send<object>(typeof(Utilities), LogoutDeviceMessage);
        }
    }
}
