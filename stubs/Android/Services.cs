// Stand-ins for the outside services and plugins EmployeeAppDroid calls: Plugin.CurrentActivity, Firebase
// (FirebaseApp, FirebaseInstanceId, FirebaseMessagingService, RemoteMessage), WindowsAzure.Messaging
// (NotificationHub: the hub's registrations are kept in Registrations, as the service would keep them),
// Xamarin.ShortcutBadger (the launcher's badge counts) and Naxam.I18n. Only the members the code calls.
using System;
using System.Collections.Generic;
using System.Resources;
using Android.App;
using Android.Content;
using Android.OS;

namespace Plugin.CurrentActivity
{
    /// <summary>
    /// Nothing here reaches a network: Init only keeps the activity given, where the plugin also
    /// follows activity lifecycle callbacks to keep Activity current, and tokens and hub
    /// registrations are made up locally.
    /// </summary>
    public interface ICurrentActivity
    {
        Activity Activity { get; set; }
        void Init(Activity activity, Bundle bundle);
    }

    public static class CrossCurrentActivity
    {
        class CurrentActivityImplementation : ICurrentActivity
        {
            public Activity Activity { get; set; }
            public void Init(Activity activity, Bundle bundle) => Activity = activity;
        }

        public static ICurrentActivity Current { get; } = new CurrentActivityImplementation();
    }
}

namespace Firebase
{
    public class FirebaseApp
    {
        FirebaseApp(Context context) { ApplicationContext = context; }

        public Context ApplicationContext { get; }
        public static FirebaseApp Instance { get; private set; }

        /// <summary>
        /// The real InitializeApp returns null when the app's resources lack the Firebase settings;
        /// here it always creates the instance.
        /// </summary>
        public static FirebaseApp InitializeApp(Context context) => Instance ?? (Instance = new FirebaseApp(context));
    }
}

namespace Firebase.Iid
{
    public class FirebaseInstanceId
    {
        readonly Dictionary<string, string> tokens = new Dictionary<string, string>();
        static FirebaseInstanceId instance;

        public static FirebaseInstanceId Instance
        {
            get
            {
                if (FirebaseApp.Instance == null)
                    throw new Java.Lang.Exception("Default FirebaseApp is not initialized in this process.");
                return instance ?? (instance = new FirebaseInstanceId());
            }
        }

        // one token per sender and scope for this app install
        public string GetToken(string authorizedEntity, string scope)
        {
            // The token is made locally, so this never blocks or fails; the real call asks the
            // server and throws IOException when that request fails.
            lock (tokens)
            {
                string key = authorizedEntity + "|" + scope;
                if (!tokens.TryGetValue(key, out var token))
                    tokens[key] = token = Guid.NewGuid().ToString("N") + ":" + scope;
                return token;
            }
        }
    }
}

namespace Firebase.Messaging
{
    public class RemoteMessage
    {
        readonly Notification notification;

        /// <summary>What the messaging server delivers: a data message, or one with a notification body.</summary>
        public RemoteMessage(string from, IDictionary<string, string> data, string notificationBody = null)
        {
            From = from;
            Data = data ?? new Dictionary<string, string>();
            if (notificationBody != null) notification = new Notification { Body = notificationBody };
        }

        public string From { get; }
        public IDictionary<string, string> Data { get; }

        public Notification GetNotification() => notification;

        public class Notification
        {
            public string Body { get; internal set; }
        }
    }

    public class FirebaseMessagingService : Service
    {
        public virtual void OnMessageReceived(RemoteMessage message) { }
    }
}

namespace WindowsAzure.Messaging
{
    public class Registration
    {
        public string HubName, RegistrationId, PNSHandle;
        public string[] Tags;
    }

    public class NotificationHub
    {
        /// <summary>The hubs' registrations, as the service keeps them.</summary>
        public static readonly List<Registration> Registrations = new List<Registration>();

        readonly string hubName;

        public NotificationHub(string notificationHubPath, string connectionString, Context context)
        {
            if (string.IsNullOrEmpty(connectionString)) throw new ArgumentException("connectionString");
            hubName = notificationHubPath;
        }

        public Registration Register(string pnsHandle, params string[] tags)
        {
            if (string.IsNullOrEmpty(pnsHandle)) throw new ArgumentException("pnsHandle");
            var registration = new Registration
            {
                HubName = hubName, PNSHandle = pnsHandle, Tags = tags ?? new string[0],
                RegistrationId = Guid.NewGuid().ToString("N")
            };
            lock (Registrations)
            {
                Registrations.RemoveAll(r => r.HubName == hubName && r.PNSHandle == pnsHandle);
                Registrations.Add(registration);
            }
            return registration;
        }

        public void UnregisterAll(string pnsHandle)
        {
            if (string.IsNullOrEmpty(pnsHandle)) throw new ArgumentException("pnsHandle");
            lock (Registrations) Registrations.RemoveAll(r => r.HubName == hubName && r.PNSHandle == pnsHandle);
        }
    }
}

namespace Xamarin.ShortcutBadger
{
    public static class ShortcutBadger
    {
        /// <summary>The launcher's badge count per package.</summary>
        public static readonly Dictionary<string, int> Counts = new Dictionary<string, int>();

        public static void SetBadge(Context context, int badgeCount) => Counts[context.PackageName] = badgeCount;
    }
}

namespace Naxam.I18n
{
    public interface ILocalizer
    {
    }

    public interface ILocalizedResourceProvider
    {
    }

    public class LocalizedResourceProvider : ILocalizedResourceProvider
    {
        public LocalizedResourceProvider(ILocalizer localizer, ResourceManager resourceManager)
        {
            Localizer = localizer;
            ResourceManager = resourceManager;
        }

        public ILocalizer Localizer { get; }
        public ResourceManager ResourceManager { get; }
    }
}

namespace Naxam.I18n.Droid
{
    public class Localizer : Naxam.I18n.ILocalizer
    {
    }
}

namespace Naxam.I18n.Forms
{
    public interface IDependencyGetter
    {
        T Get<T>();
    }
}
