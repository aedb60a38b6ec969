/*
 * Reads the installed package's version name and version code from the Android package manager,
 * using the current Forms context, and returns each as a string.
 */
using System;
using Android.Content;
using Android.Content.PM;
using Android.Telephony;
using Xamarin.Forms;

namespace EmployeeApp.Droid.Helpers.DependencyService
{
    public class CurrentSystemVersion : EmployeeApp.Helpers.DependencyService.Version
    {
        public string GetCurrentVersion()
        {
            Context context = Forms.Context;
            return context.PackageManager.GetPackageInfo(context.PackageName, 0).VersionName;
        }

        public string GetCurrentBuild()
        {
            Context context = Forms.Context;
            // The integer version code is returned as its decimal text.
            return context.PackageManager.GetPackageInfo(context.PackageName, 0).VersionCode.ToString();
        }
    }
}
