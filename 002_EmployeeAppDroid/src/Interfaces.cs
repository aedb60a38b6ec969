namespace EmployeeApp
{
    // The shared app's dependency-service contracts that the Android side implements in namespace EmployeeApp.

    public interface ICheckApp
    {
        /// <summary>True, and the app launched, when the package is installed.</summary>
        bool chkInstalled(string Package);
    }

    public interface ICheckGPSStatus
    {
        bool chkGPSStatus();
    }

    public interface IPushNotifications
    {
        void Register();
        void Unregister();
        void ClearAll();
        void ChangeToken();
    }
}

namespace EmployeeApp.Helpers
{
    public interface CloseCurrentApp
    {
        void ExitApp();
        void MinimizeTheApp();
    }
}
