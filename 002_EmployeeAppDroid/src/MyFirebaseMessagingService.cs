/*
 * Handles incoming Firebase messages, turning each one into either a logout or a local
 * notification. OnMessageReceived takes the text from the notification payload or the data map. A
 * logout command resets settings, posts a notice and unregisters from the hub through
 * FirebaseIIDService. Any other text, while the user is not logged out, refreshes the app, goes
 * out through SendNotification and raises the launcher badge. SendNotification also appends each
 * message to the stored history through NotificationInfo.
 */
using Android.App;
using Android.Content;
using Android.Media;
using Android.OS;
using Android.Util;
using Android.Views;
using Android.Widget;
using EmployeeApp.Droid;
using System;
using Firebase.Messaging;
using System.Linq;
using Naxam.I18n;
using System.Timers;
using CorePush.Google;
using Android.Graphics;
using Newtonsoft.Json;
using Xamarin.ShortcutBadger;

namespace EmployeeApp.Droid
{
    [Service]
    [IntentFilter(new[] { "com.google.firebase.MESSAGING_EVENT" })]
    public class MyFirebaseMessagingService : FirebaseMessagingService
    {
        const string TAG = "FirebaseMsgService";
        const string PRIMARY_CHANNEL = "default";

        NotificationManager manager;
        // Fetched from the system on first use and cached in the field for later calls.
        NotificationManager Manager
        {
            get
            {
                if (manager == null)
                    manager = (NotificationManager)GetSystemService(NotificationService);
                return manager;
            }
        }

        public override void OnMessageReceived(RemoteMessage message)
        {
            string res = string.Empty;

            Log.Debug(TAG, "From: " + message.From);

            if (message.GetNotification() != null)
            {
                Log.Debug(TAG, "Notification Message Body: " + message.GetNotification().Body);
                res = message.GetNotification().Body;
            }
            else
            {
                // Data-only messages carry their text in the first data value. An empty data map
                // makes First throw here, outside the try blocks below.
                res = message.Data.Values.First();
            }

            if (!string.IsNullOrEmpty(res))
            {
                // Only the trimmed text "LOGOUT_USER_NOT" is treated as a logout command; any
                // other text is an ordinary message.
                if (!res.Trim().Equals("LOGOUT_USER_NOT"))
                {
                    try
                    {
                        // Check if current logout then dont show any alert
                        if (!SettingsDroid.Status)
                        {                            
                            Utilities.refreshApp();

                            SendNotification("Message", res);
                            // The counter is kept in SettingsDroid.Badge, the same value that
                            // BadgerManager.SetBadge overwrites, so each message counts up from
                            // the last value set.
                            SettingsDroid.Badge = SettingsDroid.Badge + 1;
                            ShortcutBadger.SetBadge(this, SettingsDroid.Badge);
                        }
                    }
                    catch (System.Exception x)
                    {
                    }
                }

                else
                {
                    try
                    {
                        // Setting Status marks the device as logged out, which makes the other
                        // branch drop later messages.
                        SettingsDroid.Status = true;
                        SettingsDroid.resetSettings();
                        Utilities.logoutDevice();
                        SendNotification("INFO", "You have been logged out successfully. Thank you for using this app.");
                        // A new service instance is created only to reach Unregister, which
                        // removes the hub registrations for SettingsDroid.FCMToken.
                        new FirebaseIIDService().Unregister();
                    }
                    catch (System.Exception x)
                    {
                    }
                }
            }
        }

        void SendNotification(string title, string desc)
        {
            // Text of the form "Title#Body" is split: "Payroll#Slip ready" gives the title
            // "Payroll" and the body "Slip ready". With more '#' characters, only the first two
            // parts are used. Text without '#' keeps its body and gets the fixed app title.
            if (desc.ToLower().Contains("#"))
            {
                string[] spl = desc.Split('#');
                title = spl[0];
                desc = spl[1];

            }
            else
            {
                title = "Message from LANVERIA";
            }


            NotificationInfo notificationInfo = new NotificationInfo();
            // The message is written to the stored history before it is shown, so it is kept even
            // if posting fails.
            notificationInfo.StoreNotification(title, desc);

            NotificationManager notificationManager =
              GetSystemService(Context.NotificationService) as NotificationManager;

            var intent = new Intent(this, typeof(MainActivity));

            Bitmap largeIcon = BitmapFactory.DecodeResource(Resources, Resource.Drawable.loginLogo);

            Android.App.Notification notification;
            // Notification channels exist from Android 8.0 (API 26) onward. Creating the channel
            // again with the same id leaves the existing channel's importance as the first call
            // set it.
            if (Build.VERSION.SdkInt >= BuildVersionCodes.O)
            {
                NotificationChannel notificationChannel = new NotificationChannel(PRIMARY_CHANNEL, "LANVERIA Push Notification", NotificationImportance.High);
                notificationChannel.LightColor = (int)Color.Green;
                notificationChannel.LockscreenVisibility = NotificationVisibility.Private;
                Manager.CreateNotificationChannel(notificationChannel);
            }

                // Tapping the notification opens MainActivity, and auto-cancel removes it once
                // tapped.
                notification = new AndroidX.Core.App.NotificationCompat.Builder(this, PRIMARY_CHANNEL)
                                .SetContentIntent(PendingIntent.GetActivity(this, 0, intent, 0))
                                .SetSmallIcon(Resource.Drawable.iconOneSignal)
                                .SetLargeIcon(largeIcon)
                                .SetTicker(title)
                                .SetColor(Color.ParseColor("#1594d4"))
                                .SetContentTitle(title)
                                .SetStyle(new AndroidX.Core.App.NotificationCompat.BigTextStyle().BigText(desc))
                                .SetContentText(desc)
                                .SetPriority(1)
                                .SetDefaults((int)NotificationDefaults.Vibrate)
                                .SetSound(RingtoneManager.GetDefaultUri(RingtoneType.Notification))
                                .SetAutoCancel(true)
                                .Build();
                // The id is the millisecond part of the clock, from 0 to 999. A message at
                // 10:00:05.123 gets 123, and a later message whose millisecond is also 123
                // replaces it instead of adding a second notification.
                int requestId = System.DateTime.Now.Millisecond;

            notificationManager.Notify(requestId, notification);
        }
    }
}
