// Stand-in for Android.Content, Android.Content.PM, Android.Content.Res and Android.Util.DisplayMetrics of
// Mono.Android: the members EmployeeAppDroid calls. ContextImpl plays the device: it holds the installed packages,
// the content provider, the system services and the external files folder that the host sets up. Every context
// records the intents started from it.
using System;
using System.Collections.Generic;
using System.IO;
using Android.Content.PM;
using Android.Content.Res;
using Android.Util;

namespace Android.Content
{
    public abstract class Context
    {
        public const string NotificationService = "notification";
        public const string LocationService = "location";

        public abstract object GetSystemService(string name);
        public abstract PackageManager PackageManager { get; }
        public abstract string PackageName { get; }
        public abstract ContentResolver ContentResolver { get; }
        public abstract Resources Resources { get; }
        public abstract Java.IO.File GetExternalFilesDir(string type);

        /// <summary>The intents started from this context, oldest first.</summary>
        public List<Intent> StartedActivities { get; } = new List<Intent>();

        /// <summary>
        /// Only records the intent; Android would also launch the activity it names.
        /// </summary>
        public virtual void StartActivity(Intent intent)
        {
            if (intent == null) throw new ArgumentNullException(nameof(intent));
            StartedActivities.Add(intent);
        }

        public void StartActivity(Type type) => StartActivity(new Intent(this, type));
    }

    /// <summary>The device: what the host sets up before it starts an activity.</summary>
    public class ContextImpl : Context
    {
        readonly string filesRoot;
        readonly Dictionary<string, object> services = new Dictionary<string, object>();

        public ContextImpl(string packageName, string filesRoot, float density = 1f)
        {
            PackageName = packageName;
            this.filesRoot = filesRoot;
            Resources = new Resources(density);
            services[LocationService] = new Android.Locations.LocationManager();
            services[NotificationService] = new Android.App.NotificationManager();
        }

        /// <summary>
        /// Only the location and notification services are registered, so any other name that
        /// Android would serve, such as the clipboard service, gives null here.
        /// </summary>
        public override object GetSystemService(string name) => services.TryGetValue(name, out var s) ? s : null;
        public override PackageManager PackageManager { get; } = new PackageManager();
        public override string PackageName { get; }
        public override ContentResolver ContentResolver { get; } = new ContentResolver();
        public override Resources Resources { get; }

        public override Java.IO.File GetExternalFilesDir(string type)
        {
            string dir = Path.Combine(filesRoot, "Android", "data", PackageName, "files", type ?? "");
            Directory.CreateDirectory(dir);
            return new Java.IO.File(dir);
        }
    }

    public class ContextWrapper : Context
    {
        Context baseContext;

        public ContextWrapper() { }
        public ContextWrapper(Context @base) { baseContext = @base; }

        /// <summary>The context this one wraps; the application's when none was given.</summary>
        public Context BaseContext => baseContext ?? Android.App.Application.Context;

        public override object GetSystemService(string name) => BaseContext.GetSystemService(name);
        public override PackageManager PackageManager => BaseContext.PackageManager;
        public override string PackageName => BaseContext.PackageName;
        public override ContentResolver ContentResolver => BaseContext.ContentResolver;
        public override Resources Resources => BaseContext.Resources;
        public override Java.IO.File GetExternalFilesDir(string type) => BaseContext.GetExternalFilesDir(type);
    }

    [Flags]
    public enum ActivityFlags
    {
        ClearTop = 0x04000000,
        NewTask = 0x10000000
    }

    public class Intent
    {
        public const string ActionMain = "android.intent.action.MAIN";
        public const string ActionView = "android.intent.action.VIEW";
        public const string ActionSend = "android.intent.action.SEND";
        public const string ActionGetContent = "android.intent.action.GET_CONTENT";
        public const string ActionChooser = "android.intent.action.CHOOSER";
        public const string CategoryHome = "android.intent.category.HOME";
        public const string CategoryLauncher = "android.intent.category.LAUNCHER";
        public const string ExtraText = "android.intent.extra.TEXT";
        public const string ExtraSubject = "android.intent.extra.SUBJECT";
        public const string ExtraTitle = "android.intent.extra.TITLE";

        public Intent() { }
        public Intent(string action) { Action = action; }
        /// <summary>
        /// The context is ignored here, while Android takes the component's package from it.
        /// </summary>
        public Intent(Context packageContext, Type type) { Component = type; }

        public string Action { get; private set; }
        public string Type { get; private set; }
        public Android.Net.Uri Data { get; private set; }
        public string Package { get; private set; }
        public Type Component { get; }
        public ActivityFlags Flags { get; private set; }
        public List<string> Categories { get; } = new List<string>();
        public Dictionary<string, string> Extras { get; } = new Dictionary<string, string>();
        /// <summary>For a chooser: the intent the user chooses an app for.</summary>
        public Intent Target { get; private set; }

        public Intent SetAction(string action) { Action = action; return this; }
        /// <summary>
        /// Android's SetType also clears any data set before; this stub keeps it.
        /// </summary>
        public Intent SetType(string type) { Type = type; return this; }
        public Intent SetDataAndType(Android.Net.Uri data, string type) { Data = data; Type = type; return this; }
        /// <summary>
        /// Android's SetData also clears any type set before; this stub keeps it, so only
        /// SetDataAndType behaves the same on both.
        /// </summary>
        public Intent SetData(Android.Net.Uri data) { Data = data; return this; }
        public Intent SetPackage(string packageName) { Package = packageName; return this; }
        public Intent SetFlags(ActivityFlags flags) { Flags = flags; return this; }
        public Intent AddCategory(string category) { Categories.Add(category); return this; }
        public Intent PutExtra(string name, string value) { Extras[name] = value; return this; }

        public static Intent CreateChooser(Intent target, string title)
        {
            var chooser = new Intent(ActionChooser) { Target = target };
            chooser.PutExtra(ExtraTitle, title);
            return chooser;
        }

        public override string ToString()
        {
            var parts = new List<string>();
            if (Action != null) parts.Add("act=" + Action);
            if (Categories.Count > 0) parts.Add("cat=[" + string.Join(",", Categories) + "]");
            if (Data != null) parts.Add("dat=" + Data);
            if (Type != null) parts.Add("typ=" + Type);
            if (Package != null) parts.Add("pkg=" + Package);
            if (Component != null) parts.Add("cmp=" + Component.Name);
            if (Flags != 0) parts.Add("flg=" + Flags);
            // Each extra is printed as the last dotted part of its key with its value, while
            // Android prints only "(has extras)".
            foreach (var e in Extras) parts.Add(e.Key.Substring(e.Key.LastIndexOf('.') + 1) + "=\"" + e.Value + "\"");
            if (Target != null) parts.Add("target={" + Target + "}");
            return "Intent { " + string.Join(" ", parts) + " }";
        }
    }

    /// <summary>The device's content provider: applies batches of inserts and keeps the rows.</summary>
    public class ContentResolver
    {
        long nextId;

        public class Row
        {
            public string Authority, Uri;
            public long Id;
            public Dictionary<string, object> Values;
        }

        public List<Row> Rows { get; } = new List<Row>();

        /// <summary>
        /// Inserts are kept as rows in memory with ids counting from 1 per resolver. No provider is
        /// called and no operation is checked.
        /// </summary>
        public ContentProviderResult[] ApplyBatch(string authority, IList<ContentProviderOperation> operations)
        {
            var results = new ContentProviderResult[operations.Count];
            for (int i = 0; i < operations.Count; i++)
            {
                var op = operations[i];
                var values = new Dictionary<string, object>(op.Values);
                foreach (var back in op.BackReferences)
                    values[back.Key] = results[back.Value].Id;
                var row = new Row { Authority = authority, Uri = op.Uri.ToString(), Id = ++nextId, Values = values };
                Rows.Add(row);
                results[i] = new ContentProviderResult(row.Id);
            }
            return results;
        }

        /// <summary>
        /// Opens the URI's path as a host file whatever the scheme. Android resolves content URIs
        /// through their provider.
        /// </summary>
        public Stream OpenInputStream(Android.Net.Uri uri) => File.OpenRead(uri.Path);
    }

    public class ContentProviderResult
    {
        public ContentProviderResult(long id) { Id = id; }
        public long Id { get; }
    }

    public class ContentProviderOperation
    {
        internal Android.Net.Uri Uri;
        internal Dictionary<string, object> Values = new Dictionary<string, object>();
        internal Dictionary<string, int> BackReferences = new Dictionary<string, int>();

        public static Builder NewInsert(Android.Net.Uri uri) => new Builder(new ContentProviderOperation { Uri = uri });

        public class Builder
        {
            readonly ContentProviderOperation op;
            internal Builder(ContentProviderOperation op) { this.op = op; }

            public Builder WithValue(string key, object value) { op.Values[key] = value; return this; }
            public Builder WithValueBackReference(string key, int previousResult) { op.BackReferences[key] = previousResult; return this; }
            public ContentProviderOperation Build() => op;
        }
    }
}

namespace Android.Content.PM
{
    public enum PackageInfoFlags { Activities = 1 }

    public enum ScreenOrientation { Unspecified = -1, Portrait = 1 }

    public class PackageInfo
    {
        public string PackageName;
        public string VersionName;
        public int VersionCode;
    }

    /// <summary>The device's installed packages; the host installs them.</summary>
    public class PackageManager
    {
        readonly Dictionary<string, PackageInfo> installed = new Dictionary<string, PackageInfo>();

        public class NameNotFoundException : Java.Lang.Exception
        {
            public NameNotFoundException(string name) : base(name) { }
        }

        public void Install(string packageName, string versionName, int versionCode) =>
            installed[packageName] = new PackageInfo { PackageName = packageName, VersionName = versionName, VersionCode = versionCode };

        public PackageInfo GetPackageInfo(string packageName, PackageInfoFlags flags)
        {
            if (packageName == null || !installed.TryGetValue(packageName, out var info)) throw new NameNotFoundException(packageName);
            return info;
        }

        public Intent GetLaunchIntentForPackage(string packageName)
        {
            if (packageName == null || !installed.ContainsKey(packageName)) return null;
            // Android's launch intent names the package's launcher activity as its component. This
            // one names only the package.
            return new Intent(Intent.ActionMain).AddCategory(Intent.CategoryLauncher).SetPackage(packageName)
                .SetFlags(ActivityFlags.NewTask);
        }
    }
}

namespace Android.Content.Res
{
    public class Resources
    {
        public Resources(float density) { DisplayMetrics = new DisplayMetrics { Density = density }; }
        public DisplayMetrics DisplayMetrics { get; }
    }
}

namespace Android.Util
{
    public class DisplayMetrics
    {
        public float Density;
    }

    // logcat: written to standard error
    public static class Log
    {
        public static int Debug(string tag, string msg)
        {
            // Returns 0, while Android's Log.Debug returns the number of bytes written.
            Console.Error.WriteLine("D/" + tag + ": " + msg);
            return 0;
        }
    }
}
