/*
 * Checks whether another app is installed on the device and launches it if it is. chkInstalled
 * probes the package manager through the current activity and then passes the package name to
 * LaunchPackage, so a true result means a launch was also started.
 */
using System;
using Android.App;
using Android.Content;
using Android.Content.PM;
using Android.OS;
using Android.Runtime;
using Android.Views;
using Android.Widget;
using Plugin.CurrentActivity;

namespace EmployeeApp.Droid
{
    public class CheckApplication : ICheckApp
    {
        public bool chkInstalled(string Package)
        {
            try
            {
                // GetPackageInfo throws when the package is not installed. The catch turns that,
                // or any exception from the launch, into false.
                CrossCurrentActivity.Current.Activity
                    .BaseContext.PackageManager
                    .GetPackageInfo(Package, PackageInfoFlags.Activities);
                LaunchPackage(Package);
                return true;
            }
            catch (Exception x)
            { return false; }
        }
        public static void LaunchPackage(string packageName)
        {
            Intent launchIntent = CrossCurrentActivity.Current.Activity
                .BaseContext.PackageManager
                .GetLaunchIntentForPackage(packageName);
            CrossCurrentActivity.Current.Activity.BaseContext.StartActivity(launchIntent);
        }
    }
}
