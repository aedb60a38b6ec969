// Stand-in for Android.App of Mono.Android: the members EmployeeAppDroid calls. An activity records the intents
// it starts (Context.StartedActivities, StartedForResult) and the dialogs it shows; the notification manager keeps
// the channels and the notifications posted. PerformCreate and DispatchActivityResult are what the system calls
// on an activity; here the host calls them.
using System;
using System.Collections.Generic;
using Android.Content;
using Android.OS;

namespace Android.App
{
    public enum Result { Canceled = 0, Ok = -1 }

    public class Application : ContextWrapper
    {
        /// <summary>The application context; the host sets it to the device before anything starts.</summary>
        public static Context Context { get; set; }
    }

    public class Activity : ContextWrapper
    {
        public List<KeyValuePair<Intent, int>> StartedForResult { get; } = new List<KeyValuePair<Intent, int>>();
        public List<AlertDialog> Dialogs { get; } = new List<AlertDialog>();
        public bool IsFinishing { get; private set; }

        protected virtual void OnCreate(Bundle savedInstanceState) { }
        protected virtual void OnActivityResult(int requestCode, Result resultCode, Intent data) { }

        public void PerformCreate(Bundle savedInstanceState) => OnCreate(savedInstanceState);
        public void DispatchActivityResult(int requestCode, Result resultCode, Intent data) => OnActivityResult(requestCode, resultCode, data);

        /// <summary>
        /// This stub only records the intent and request code, where Android starts the activity.
        /// </summary>
        public void StartActivityForResult(Intent intent, int requestCode) =>
            StartedForResult.Add(new KeyValuePair<Intent, int>(intent, requestCode));

        // the caller plays the UI thread
        public void RunOnUiThread(Action action) => action();

        /// <summary>
        /// This stub only raises IsFinishing. Android finishes this activity and the activities
        /// below it in the task.
        /// </summary>
        public void FinishAffinity() => IsFinishing = true;
    }

    public class Service : ContextWrapper
    {
    }

    public class AlertDialog
    {
        readonly Context context;

        AlertDialog(Context context) { this.context = context; }

        public string Title { get; private set; }
        public string Message { get; private set; }
        public bool IsShowing { get; private set; }
        public Dictionary<string, EventHandler<DialogClickEventArgs>> Buttons { get; } = new Dictionary<string, EventHandler<DialogClickEventArgs>>();

        public void SetTitle(string title) => Title = title;
        public void SetMessage(string message) => Message = message;
        public void SetButton(string text, EventHandler<DialogClickEventArgs> handler) => Buttons[text] = handler;

        public void Show()
        {
            var activity = context as Activity ?? throw new InvalidOperationException("Unable to add window -- token null is not valid; is your activity running?");
            IsShowing = true;
            activity.Dialogs.Add(this);
        }

        public void Dismiss() => IsShowing = false;

        /// <summary>What a tap on a button does.</summary>
        public void Click(string text) => Buttons[text]?.Invoke(this, new DialogClickEventArgs());

        public class Builder : IDisposable
        {
            readonly Context context;
            readonly Dictionary<string, EventHandler<DialogClickEventArgs>> buttons = new Dictionary<string, EventHandler<DialogClickEventArgs>>();

            public Builder(Context context) { this.context = context; }
            /// <summary>
            /// This stub stores the theme, but Create does not use it, unlike Android, which styles
            /// the dialog with it.
            /// </summary>
            public Builder(Context context, int themeResId) { this.context = context; ThemeResId = themeResId; }

            public int ThemeResId { get; }

            public Builder SetPositiveButton(string text, EventHandler<DialogClickEventArgs> handler) { buttons[text] = handler; return this; }
            public Builder SetNegativeButton(string text, EventHandler<DialogClickEventArgs> handler) { buttons[text] = handler; return this; }

            public AlertDialog Create()
            {
                var dialog = new AlertDialog(context);
                foreach (var b in buttons) dialog.Buttons[b.Key] = b.Value;
                return dialog;
            }

            public void Dispose() { }
        }
    }

    public enum NotificationImportance { Default = 3, High = 4 }

    public enum NotificationVisibility { Private = 0, Public = 1 }

    [Flags]
    public enum NotificationDefaults { Sound = 1, Vibrate = 2, Lights = 4 }

    [Flags]
    public enum PendingIntentFlags { UpdateCurrent = 0x08000000 }

    public class NotificationChannel
    {
        public NotificationChannel(string id, string name, NotificationImportance importance)
        {
            Id = id; Name = name; Importance = importance;
        }

        public string Id { get; }
        public string Name { get; }
        public NotificationImportance Importance { get; }
        public int LightColor { get; set; }
        public NotificationVisibility LockscreenVisibility { get; set; }
    }

    public class Notification
    {
        public string ChannelId, Title, Text, Ticker, BigText;
        public int SmallIcon, Color, Priority, Defaults;
        public Android.Graphics.Bitmap LargeIcon;
        public Android.Net.Uri Sound;
        public PendingIntent ContentIntent;
        public bool AutoCancel;

        public override string ToString() =>
            $"[{ChannelId}] \"{Title}\": \"{Text}\" (big text \"{BigText}\", ticker \"{Ticker}\", small icon 0x{SmallIcon:x}, " +
            $"large icon 0x{LargeIcon?.ResourceId:x}, colour #{Color & 0xffffff:x6}, priority {Priority}, " +
            $"defaults {(NotificationDefaults)Defaults}, sound {Sound}, auto-cancel {AutoCancel}, opens {ContentIntent?.Intent})";
    }

    public class PendingIntent
    {
        PendingIntent(Intent intent) { Intent = intent; }

        public Intent Intent { get; }

        /// <summary>
        /// This stub ignores requestCode and flags and makes a new object on each call. In Android
        /// these decide whether a matching PendingIntent is reused and whether its extras are
        /// updated.
        /// </summary>
        public static PendingIntent GetActivity(Context context, int requestCode, Intent intent, PendingIntentFlags flags) => new PendingIntent(intent);
    }

    /// <summary>The device's status bar: channels and the notifications showing, by id.</summary>
    public class NotificationManager
    {
        public Dictionary<string, NotificationChannel> Channels { get; } = new Dictionary<string, NotificationChannel>();
        public Dictionary<int, Notification> Active { get; } = new Dictionary<int, Notification>();

        public void CreateNotificationChannel(NotificationChannel channel) => Channels[channel.Id] = channel;
        public void Notify(int id, Notification notification) => Active[id] = notification;
        public void CancelAll() => Active.Clear();
    }

    [AttributeUsage(AttributeTargets.Class)]
    public sealed class ActivityAttribute : Attribute
    {
        public string Label { get; set; }
        public string Theme { get; set; }
        public string Icon { get; set; }
        public bool MainLauncher { get; set; }
        public bool NoHistory { get; set; }
        public Android.Content.PM.ScreenOrientation ScreenOrientation { get; set; }
    }

    [AttributeUsage(AttributeTargets.Class)]
    public sealed class ServiceAttribute : Attribute
    {
    }

    [AttributeUsage(AttributeTargets.Class, AllowMultiple = true)]
    public sealed class IntentFilterAttribute : Attribute
    {
        public IntentFilterAttribute(string[] actions) { Actions = actions; }
        public string[] Actions { get; }
    }
}

namespace Android.Content
{
    public class DialogClickEventArgs : EventArgs
    {
    }
}

namespace Android.OS
{
    public sealed class Bundle
    {
    }

    public enum BuildVersionCodes { JellyBeanMr1 = 17, JellyBeanMr2 = 18, O = 26, Q = 29 }

    public static class Build
    {
        public static class VERSION
        {
            /// <summary>The device's API level; the host may set it.</summary>
            public static BuildVersionCodes SdkInt { get; set; } = BuildVersionCodes.Q;
        }
    }
}
