/*
 * Writes files into the app's own external files folder, opens them in another app by MIME type,
 * and shows a download-in-progress dialog. SaveFile and LoadFile resolve names against the same
 * folder, so a file saved under a name can later be opened with that name and a type. DisplayAlert
 * keeps its dialog in a field so the button handler can dismiss it.
 */
using AndroidX.Core.App;
using EmployeeApp.Droid.Helpers.DependencyService;
using EmployeeApp.Helpers.DependencyService;
using EmployeeApp.Models;
using Java.IO;
using WindowsAzure.Messaging;
using Naxam.I18n;
using Newtonsoft.Json;
using Plugin.CurrentActivity;
using Plugin.Media;
using Rg.Plugins.Popup;
using System;
using Xamarin.Essentials;
using Xamarin.Forms.Platform.Android;
using static Android.Accounts.Account;
using Android.Content;
using Android.Content.PM;
using Android.OS;
using Android.Runtime;
using Android.Views;
using Android.Widget;
using Android.Provider;
using Xamarin.Forms;
using Android.Graphics;
using EmployeeApp.Droid.Renderer;
using EmployeeApp.Helpers.etc;
using System.IO;
using EmployeeApp.Helpers;
using EmployeeApp.Droid;
using Android;
using Android.Content.Res;
using Android.Media;
using Android.Util;
using Java.Lang;
using static Android.Views.ScaleGestureDetector;
using Android.Graphics.Drawables;
using Com.Ttsai.Blurdialogfragment.View;
using static Android.Views.View;
using Android.Views.Animations;
using static Android.Provider.MediaStore;
using Java.Nio.Channels;
using Net.JMTian.BlurView;
using AndroidX.AppCompat.Widget;
using static Java.Net.Proxy;
using System.Net.Mail;
using Java.Util;
using Firebase.Iid;

namespace EmployeeApp.Droid
{
    public class SaveAndLoad : ISaveAndLoad
    {
        /// <summary>
        /// Holds the dialog from the most recent DisplayAlert call.
        /// </summary>
        Android.App.AlertDialog alert;


        public void SaveFile(string filename, byte[] bytes)
        {
            // GetExternalFilesDir with an empty type gives the root of the app-specific external
            // folder. WriteAllBytes creates the file or overwrites an existing one.
            string documentsPath = Android.App.Application.Context.GetExternalFilesDir("").AbsolutePath;
            var filePath = System.IO.Path.Combine(documentsPath, filename);
            System.IO.File.WriteAllBytes(filePath, bytes);
        }

        public void LoadFile(string filename, string filetype)
        {
            Intent intent = new Intent(Intent.ActionView);
            string documentsPath = Android.App.Application.Context.GetExternalFilesDir("").AbsolutePath;
            string filePath = System.IO.Path.Combine(documentsPath, filename);
            // filetype is a MIME type such as "application/pdf". Android uses it to choose an app
            // that can open the file URI.
            intent.SetDataAndType(Android.Net.Uri.FromFile(new Java.IO.File(filePath)), filetype);

            try
            {
                // Any exception from starting the viewer, for example when no app handles the
                // type, is shown as a long toast with its message on the UI thread.
                Forms.Context.StartActivity(intent);
            }
            catch (System.Exception x)
            {
                var msg = x.Message;
                MainActivity.instance.RunOnUiThread(() =>
                {
                    Toast.MakeText(MainActivity.instance, msg, ToastLength.Long).Show();
                });
            }
        }

        public void DisplayAlert()
        {
            // The dialog is built and shown on the UI thread, so this can be called from a
            // background task. Its button only dismisses the dialog and does not stop the
            // download.
            MainActivity.instance.RunOnUiThread(() =>
            {
                var builder = new Android.App.AlertDialog.Builder(MainActivity.instance);
                alert = builder.Create();

                alert.SetTitle("Please Wait");
                alert.SetButton("Download in background", (s, e) =>
                {
                    alert.Dismiss();
                });
                alert.SetMessage("Selected file is now downloading. We will open it for you once the download is completed.");
                alert.Show();
            });
        }
    }
}
