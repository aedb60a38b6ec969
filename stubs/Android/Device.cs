// Stand-in for Android.Locations, Android.Media, Android.Net, Android.Provider and Android.Runtime of Mono.Android:
// the members EmployeeAppDroid calls. The location manager's providers are switched by the host
// (SetTestProviderEnabled); the ContactsContract names are Android's own column and type names.
using System.Collections.Generic;

namespace Android.Locations
{
    public class LocationManager
    {
        public const string GpsProvider = "gps";
        public const string NetworkProvider = "network";

        readonly HashSet<string> enabled = new HashSet<string>();

        public bool IsProviderEnabled(string provider) => enabled.Contains(provider);

        /// <summary>
        /// Switches any provider name directly. Android throws unless a test provider of that name
        /// was added first.
        /// </summary>
        public void SetTestProviderEnabled(string provider, bool enabled)
        {
            if (enabled) this.enabled.Add(provider); else this.enabled.Remove(provider);
        }
    }
}

namespace Android.Media
{
    public enum RingtoneType { Ringtone = 1, Notification = 2, Alarm = 4 }

    public static class RingtoneManager
    {
        public static Android.Net.Uri GetDefaultUri(RingtoneType type) =>
            Android.Net.Uri.Parse("content://settings/system/" + (type == RingtoneType.Notification ? "notification_sound" : type.ToString().ToLowerInvariant()));
    }
}

namespace Android.Net
{
    public class Uri
    {
        readonly System.Uri uri;

        Uri(System.Uri uri) { this.uri = uri; }

        public static Uri Parse(string uriString) => new Uri(new System.Uri(uriString));
        public static Uri FromFile(Java.IO.File file) => new Uri(new System.Uri(file.AbsolutePath));

        public string Scheme => uri.Scheme;
        public string Path => uri.IsFile ? uri.LocalPath : uri.AbsolutePath;

        public override string ToString() => uri.AbsoluteUri;
    }
}

namespace Android.Provider
{
    public static class ContactsContract
    {
        public const string Authority = "com.android.contacts";

        public static class RawContacts
        {
            public static readonly Android.Net.Uri ContentUri = Android.Net.Uri.Parse("content://com.android.contacts/raw_contacts");

            public static class InterfaceConsts
            {
                public const string AccountType = "account_type";
                public const string AccountName = "account_name";
            }
        }

        public static class Data
        {
            public static readonly Android.Net.Uri ContentUri = Android.Net.Uri.Parse("content://com.android.contacts/data");

            public static class InterfaceConsts
            {
                public const string RawContactId = "raw_contact_id";
                public const string Mimetype = "mimetype";
            }
        }

        public static class CommonDataKinds
        {
            public static class StructuredName
            {
                public const string ContentItemType = "vnd.android.cursor.item/name";
                public const string GivenName = "data2";
            }

            public static class Phone
            {
                public const string ContentItemType = "vnd.android.cursor.item/phone_v2";
                public const string Number = "data1";

                public static class InterfaceConsts
                {
                    public const string Type = "data2";
                    public const string Label = "data3";
                }
            }

            public static class Email
            {
                public const string ContentItemType = "vnd.android.cursor.item/email_v2";

                public static class InterfaceConsts
                {
                    public const string Data = "data1";
                    public const string Type = "data2";
                    public const string Label = "data3";
                }
            }

            public static class StructuredPostal
            {
                public const string ContentItemType = "vnd.android.cursor.item/postal-address_v2";
                public const string FormattedAddress = "data1";
            }

            public static class Organization
            {
                public const string ContentItemType = "vnd.android.cursor.item/organization";
                public const string Company = "data1";
                public const string Title = "data4";
            }
        }
    }

    // named in `using static` only
    public static class MediaStore
    {
        public static class Images
        {
        }
    }
}

namespace Android.Runtime
{
    public static class ResourceIdManager
    {
        // the ids of library resources need no update here
        public static void UpdateIdValues() { }
    }
}
