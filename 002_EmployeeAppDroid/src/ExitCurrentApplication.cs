/*
 * Closes the app or sends it to the background on request. Both methods post their work to the UI
 * thread through MainActivity.instance, so they can be called from any thread once that activity
 * exists.
 */
using Android.App;
using Android.Content;
using Android.Content.PM;
using Android.Graphics;
using Android.OS;
using Android.Runtime;
using Android.Views;
using Android.Widget;
using EmployeeApp.Helpers;
using EmployeeApp.Helpers.Behavior.TabIndicator;
using FFImageLoading.Forms.Platform;
using Java.Util;
using Xamarin.Forms;
using static Android.Provider.ContactsContract;

namespace EmployeeApp.Droid
{
    public class ExitCurrentApplication : CloseCurrentApp
    {
        public void ExitApp()
        {
            // FinishAffinity finishes the activity behind Forms.Context together with the
            // activities beneath it in the task that share its affinity.
            MainActivity.instance.RunOnUiThread(() =>
            {
                ((Activity)Forms.Context).FinishAffinity();
            });
        }

        public void MinimizeTheApp()
        {
            MainActivity.instance.RunOnUiThread(() =>
            {
                // Starting the home screen puts this app in the background without finishing any
                // of its activities.
                Intent startMain = new Intent(Intent.ActionMain);
                startMain.AddCategory(Intent.CategoryHome);
                startMain.SetFlags(ActivityFlags.NewTask);
                MainActivity.instance.StartActivity(startMain);
            });
        }
    }
}
