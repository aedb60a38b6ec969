/*
 * Reports whether the device's GPS location provider is enabled, exposed to shared code through
 * the Xamarin.Forms DependencyService registration below. It returns false when that provider is
 * disabled and true otherwise.
 */
using Android.Content.Res;
using Android.Graphics;
using Android.Locations;
using Android.Views;
using EmployeeApp.Droid;
using Plugin.CurrentActivity;
using Xamarin.Forms;
using Xamarin.Forms.Platform.Android;
using AView = Android.Views.View;
[assembly: Dependency(typeof(CheckGPSStatus))]
namespace EmployeeApp.Droid
{
    public class CheckGPSStatus : ICheckGPSStatus
    {
        public bool chkGPSStatus()
        {
            LocationManager statusCheck = (LocationManager)Xamarin.Forms.Forms.Context.GetSystemService("location");
            if (!statusCheck.IsProviderEnabled(LocationManager.GpsProvider))
            {
                return false;
            }
            return true;
        }
    }
}
