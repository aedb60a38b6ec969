/*
 * Registers the device for push notifications: it gets a Firebase token, then records it with an
 * Azure Notification Hub chosen by the current environment, tagged with the user's subscriptions.
 * Register clears shown notifications, fetches the token off the UI thread and calls
 * SendRegistrationToServer. That method first removes earlier registrations for the stored token
 * through RemoveTags, then registers again. The hub field is shared by both steps, and the token
 * is kept in SettingsDroid.FCMToken between them.
 */
using System;
using System.Threading.Tasks;
using Android.App;
using Android.Content;
using Android.OS;
using Android.Runtime;
using Android.Util;
using Android.Views;
using Android.Widget;
using AndroidX.Core.App;
using CorePush.Google;
using CorePush.Interfaces;
using Firebase;
using Firebase.Iid;
using Firebase.Messaging;
using WindowsAzure.Messaging;
using Newtonsoft.Json;

namespace EmployeeApp.Droid
{
    [Service]
    [IntentFilter(new[] { "com.google.firebase.INSTANCE_ID_EVENT" })]
    public class FirebaseIIDService : FirebaseMessagingService, IPushNotifications
    {
        // Reassigned by RemoveTags and SendRegistrationToServer on each call. Only DEV, QA and PRD
        // select a hub; any other environment value leaves the previous value in place.
        NotificationHub hub;

        public void Register()
        {
            // Removes every notification this app is currently showing before registering again.
            ClearAll();
            FirebaseApp.InitializeApp(MainActivity.CurrentActivity);


            Task.Run(() => {
                // GetToken is a blocking call, so it runs on a pool thread. A null token skips
                // both storing and registration.
                string FCMToken = FirebaseInstanceId.Instance.GetToken("<FIREBASE_SENDER_ID>", "GCM");
                
                if (FCMToken != null)
                {
                   SettingsDroid.FCMToken = FCMToken;
                    SendRegistrationToServer(SettingsDroid.FCMToken);
                }

            });
        }

        public void ClearAll()
        {
            AndroidX.Core.App.NotificationManagerCompat m = AndroidX.Core.App.NotificationManagerCompat.From(Android.App.Application.Context);
            m.CancelAll();

        }
        public void Unregister()
        {
            // RemoveTags is started without being awaited, so Unregister returns before the hub
            // call finishes.
            RemoveTags();
        }

        // Declared async void, so callers cannot await it or see its errors. Every exception,
        // including a failed hub call, is caught and dropped.
        async void SendRegistrationToServer(string token)
        {         
            try
            {
                // Unregistering first means the token carries only the tag set built below, not
                // tags from an earlier registration.
                await RemoveTags();

                if (EmployeeApp.Helpers.Settings.SettingsCurrentEnvironment == "DEV")
                {
                     hub = new NotificationHub("employeeapp_notificationHub_DEV",
                                   "Endpoint=sb://notifications-dev.example/;SharedAccessKeyName=DefaultListenSharedAccessSignature;SharedAccessKey=<DEV_SHARED_ACCESS_KEY>", MainActivity.instance);
                }

                else if(EmployeeApp.Helpers.Settings.SettingsCurrentEnvironment == "QA")
                {
                     hub = new NotificationHub("employeeAppHubQA",
                        "Endpoint=sb://notifications-qa.example/;SharedAccessKeyName=DefaultListenSharedAccessSignature;SharedAccessKey=<QA_SHARED_ACCESS_KEY>", MainActivity.instance);
                }

                else if(EmployeeApp.Helpers.Settings.SettingsCurrentEnvironment == "PRD")
                {
                     hub = new NotificationHub("employeeapp_notificationHub",
                      "Endpoint=sb://notifications.example/;SharedAccessKeyName=DefaultListenSharedAccessSignature;SharedAccessKey=<PRD_SHARED_ACCESS_KEY>", MainActivity.instance);
                }

                string[] tags = null;
                if (!string.IsNullOrEmpty(EmployeeApp.Helpers.Settings.SubscriptionList))
                {
                    // SubscriptionList is separated by ';'. "a;b" gives the tags "a" and "b", and
                    // an empty list registers with null tags.
                    tags = EmployeeApp.Helpers.Settings.SubscriptionList.Split(';');
                }
                
                // The hub call blocks, so it runs on a pool thread and is awaited; registration is
                // skipped while no token is stored.
                await Task.Run(() => {
                    if (!string.IsNullOrEmpty(SettingsDroid.FCMToken))
                    {
                        var hubRegistration = hub.Register(token, tags).RegistrationId;
                    }
                });

            }
            catch (System.Exception r)
            {
            }
        }

        async Task RemoveTags()
        {
            try
            {
                //Azure environment setup
                if (EmployeeApp.Helpers.Settings.SettingsCurrentEnvironment == "DEV")
                {
                         hub = new NotificationHub("employeeapp_notificationHub_DEV",
                                   "Endpoint=sb://notifications-dev.example/;SharedAccessKeyName=DefaultListenSharedAccessSignature;SharedAccessKey=<DEV_SHARED_ACCESS_KEY>", MainActivity.instance);                              
                    
                }

                else if (EmployeeApp.Helpers.Settings.SettingsCurrentEnvironment == "QA")
                {
                         hub = new NotificationHub("employeeAppHubQA",
                        "Endpoint=sb://notifications-qa.example/;SharedAccessKeyName=DefaultListenSharedAccessSignature;SharedAccessKey=<QA_SHARED_ACCESS_KEY>", MainActivity.instance);                              
                    
                }

                else if (EmployeeApp.Helpers.Settings.SettingsCurrentEnvironment == "PRD")
                {
                         hub = new NotificationHub("employeeapp_notificationHub",
                     "Endpoint=sb://notifications.example/;SharedAccessKeyName=DefaultListenSharedAccessSignature;SharedAccessKey=<PRD_SHARED_ACCESS_KEY>", MainActivity.instance);                              
                    
                }

                await Task.Run(() =>
                {
                    // UnregisterAll drops all hub registrations for the stored token. A failure is
                    // caught and ignored, so SendRegistrationToServer still goes on to register.
                    hub.UnregisterAll(SettingsDroid.FCMToken);
                });

            }catch(System.Exception r)
            {
            }
        }

        public void ChangeToken()
        {
            // Re-runs the full registration, which fetches the current token and replaces the hub
            // registration.
            Register();

        }
    }
}
