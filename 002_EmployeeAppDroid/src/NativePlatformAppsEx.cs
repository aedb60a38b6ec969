/*
 * Gathers small platform services: an image spin animation, native alert dialogs, the launcher
 * badge and the stored notification history. AlertDisplay builds a new Android dialog on each call
 * and shows it on the UI thread of MainActivity.instance. BadgerManager and NotificationInfo share
 * state with the messaging service through SettingsDroid: the badge counter, and a JSON list of at
 * most 20 notifications.
 */
using Android.App;
using Android.Content;
using Android.Content.PM;
using Android.OS;
using Android.Runtime;
using Android.Views;
using Android.Widget;
using EmployeeApp.Helpers;
using EmployeeApp.Helpers.DependencyService;
using EmployeeApp.Models;
using MediaPlugin;
using Naxam.Controls.Forms;
using Naxam.Controls.Forms.Platform.Android;
using Newtonsoft.Json;
using Plugin.CurrentActivity;
using Rg.Plugins.Popup.Enums;
using System;
using System.Collections.Generic;
using Xamarin.Forms;
using Xamarin.Forms.Platform;
using Xamarin.Forms.Platform.Android;
using static Android.Gms.Common.Apis.Api;
using static Android.Media.AudioRecord;
using AlertDialog = Android.App.AlertDialog;
using Toolbar = AndroidX.AppCompat.Widget.Toolbar;

namespace EmployeeApp.Droid
{
    public class ImageRotationAnim : IImageRotationAnimation
    {
        /// <summary>
        /// Start and stop both act on this one renderer instance, created together with the
        /// service.
        /// </summary>
        ImageRotateRenderer image = new ImageRotateRenderer();

        public void StartRotation()
        {
            image.StartRotate();
        }

        public void StopRotation()
        {
            image.StopRotate();
        }
    }

    public class AlertDisplay : DisplayAlert
    {
        AlertDialog alert = dlg.Create();
        /// <summary>
        /// Static, so all AlertDisplay instances share one builder. The static initializer runs
        /// before the instance initializer above, so dlg is already set when alert is created.
        /// MainActivity.instance must exist when the type is first used.
        /// </summary>
        static AlertDialog.Builder dlg = new AlertDialog.Builder(MainActivity.instance, Resource.Style.AppTheme);

        public void DisplayAlert(string title, string message, string button)
        {
            // Each call replaces the shared builder and dialog, so the alert field refers to the
            // dialog from the latest call.
            dlg.Dispose();
            dlg = new AlertDialog.Builder(MainActivity.instance, Resource.Style.AppTheme);
            alert = dlg.Create();
             MainActivity.instance.RunOnUiThread(() =>
             {

                 if (alert != null)
                 {
                     alert.Dismiss();                     
                 }

                 alert.SetTitle(title);
                 // The handler dismisses whatever dialog the alert field holds at the moment of
                 // the tap.
                 alert.SetButton(button, (s, e) =>
                 {
                     alert.Dismiss();
                 });
                 alert.SetMessage(message);
                 alert.Show();
             });
        } // end DisplayAlert()

        public bool DisplayAlertQuestion(string title, string message, string posbtn, string negbtn)
        {
            // This flag is what the method returns, and it stays false. The call returns right
            // after scheduling the dialog, and both button handlers only dismiss it.
            bool bol = false;
            dlg.Dispose();

            dlg = new AlertDialog.Builder(MainActivity.instance, Resource.Style.AppTheme);
            dlg.SetPositiveButton(posbtn, (senderAlert, args) =>
            {
                alert.Dismiss();
            });
            dlg.SetNegativeButton(negbtn, (senderAlert, args) => {

                alert.Dismiss();
            });

            alert = dlg.Create();
            MainActivity.instance.RunOnUiThread(() =>
            {

                if (alert != null)
                {
                    alert.Dismiss();
                }

                alert.SetTitle(title);
                alert.SetMessage(message);
                alert.Show();
            });

            return bol;
        }
    }

    public class BadgerManager : IShortcutBadger
    {
        public void SetBadge(int count)
        {
            // Stores the count where the messaging service increments it, so the next incoming
            // message counts up from this value.
            SettingsDroid.Badge = count;
            Xamarin.ShortcutBadger.ShortcutBadger.SetBadge(CrossCurrentActivity.Current.Activity, count);
        }
    }
  
    public class NotificationInfo
    {
        public DateTime Received { get; set; }
        public string Title { get; set; }
        public string Description { get; set; }
        public bool Read { get; set; }

        public NotificationInfo()
        {

        }

        public NotificationInfo(DateTime received, string title, string description, bool read)
        {
            this.Received = received;
            this.Title = title;
            this.Description = description;
            this.Read = read;
        }

        /// <summary>
        /// Reads the JSON history from SettingsDroid.NotificationInfo, appends an unread entry
        /// stamped with local time, and writes the whole list back.
        /// </summary>
        public void StoreNotification(string title,string description)
        {
             List < NotificationInfo > informationList = JsonConvert.DeserializeObject<List<NotificationInfo>>(SettingsDroid.NotificationInfo);

            // When the stored text yields no list, for example an empty string, a new list is
            // started.
            if (informationList == null)
            {
                informationList = new List<NotificationInfo>();
            }

            // Persistence only 20 notifications
            if(informationList.Count >= 20)
            {
                // Drops the oldest entry, so a full list of 20 is back at 20 after the append.
                informationList.RemoveAt(0);
            }
            informationList.Add(new NotificationInfo(DateTime.Now, title, description, false));

            // Store this back ..
            SettingsDroid.NotificationInfo = JsonConvert.SerializeObject(informationList);
        }
    }
}
