// Plays the Android host for EmployeeAppDroid on the stand-ins in stubs/Android: sets up a device, starts the splash
// (which starts MainActivity), creates each renderer for its element, runs each dependency service, registers for
// push notifications and delivers a message and a logout message. It prints what each produced.
using System;
using System.Collections.Generic;
using System.IO;
using System.Linq;
using System.Threading;
using System.Xml.Linq;
using Android.App;
using Android.Content;
using Android.Graphics;
using Android.Locations;
using TextView = Android.Widget.TextView;
using EmployeeApp;
using EmployeeApp.Droid;
using EmployeeApp.Droid.Renderer;
using EmployeeApp.Helpers;
using EmployeeApp.Helpers.DependencyService;
using Firebase.Messaging;
using Plugin.CurrentActivity;
using WindowsAzure.Messaging;
using Xamarin.Forms;
using Xamarin.Forms.Platform.Android;
using AView = Android.Views.View;
using Color = Android.Graphics.Color;

static class Program
{
    /// <summary>
    /// The device context built in Main. Services and Push read its system services, package name,
    /// files folder, content rows and started activities, so Main must set it before they run.
    /// </summary>
    static ContextImpl device;
    /// <summary>
    /// Renderers are created with this activity as their context. The services record their
    /// dialogs, started activities and requests for result on it, and those are what the output
    /// reads back.
    /// </summary>
    static MainActivity main;

    /// <summary>
    /// Builds the device from the app's manifest, then runs the splash and the Renderers, Services
    /// and Push sections in that order on shared state.
    /// </summary>
    static void Main()
    {
        // the device: the app installed from its manifest, one more app, GPS on
        string storage = System.IO.Path.Combine(System.IO.Path.GetTempPath(), "employeeapp-droid-" + Environment.UserName);
        // versionName and versionCode are read under this namespace, while package is read as an
        // attribute with no namespace.
        XNamespace android = "http://schemas.android.com/apk/res/android";
        // Reads the manifest from Properties next to the executable; XDocument.Load throws if it
        // is not there.
        var manifest = XDocument.Load(System.IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "Properties", "AndroidManifest.xml")).Root;
        string package = (string)manifest.Attribute("package");
        // The storage folder carries the user name, so runs by different users keep their files
        // apart.
        device = new ContextImpl(package, storage, density: 2f);
        // Set before any activity is created, so code that reads Application.Context finds this
        // device.
        Android.App.Application.Context = device;
        // The explicit int cast on the attribute throws when versionCode is absent or not a
        // number.
        device.PackageManager.Install(package, (string)manifest.Attribute(android + "versionName"), (int)manifest.Attribute(android + "versionCode"));
        // A second installed package, so chkInstalled has a positive case; com.example.absent
        // later gives the negative one.
        device.PackageManager.Install("com.android.calendar", "11.0", 11);
        var location = (LocationManager)device.GetSystemService(Context.LocationService);
        // GPS starts on, so Services can report true and then false after switching it off.
        location.SetTestProviderEnabled(LocationManager.GpsProvider, true);

        Section("Splash");
        var splash = new SplashActivity();
        // PerformCreate runs the splash's OnCreate, which records the intent it starts; Last()
        // throws if it started none.
        splash.PerformCreate(null);
        Console.WriteLine("splash started: " + splash.StartedActivities.Last());
        // Activator.CreateInstance needs a public parameterless constructor on the intent's
        // component type, and the cast fails if the splash started another activity.
        main = (MainActivity)Activator.CreateInstance(splash.StartedActivities.Last().Component);
        // This is where OnCreate registers the dependency services; everything after relies on it.
        main.PerformCreate(null);
        // Each comparison prints True when OnCreate pointed that static or plugin at this
        // activity.
        Console.WriteLine($"MainActivity created: instance {MainActivity.instance == main}, CurrentActivity {MainActivity.CurrentActivity == main}, " +
                          $"CrossCurrentActivity {CrossCurrentActivity.Current.Activity == main}, Forms.Context {Forms.Context == main}");

        // The order matters: Services turns GPS off and calls ExitApp on main, so steps that need
        // those states must run before it.
        Renderers();
        Services();
        Push();
    }

    static void Renderers()
    {
        Section("Renderers");
        Field(new Entry());
        // A Numeric Entry beside a plain one, so the two lines differ only in what the keyboard
        // setting changes.
        Field(new Entry { Keyboard = Keyboard.Numeric });
        Field(new Button());
        Field(new DatePicker());
        Field(new TimePicker());
        Field(new Picker());
        // A renderer is passed in here, so Field binds the element with SetElement instead of the
        // platform lookup.
        Field(new Editor(), new IEditorRenderer());
        // The cast is to the type passed in, so it cannot fail, and it gives access to the native
        // control's paint flags.
        var label = (ILabelRenderer)Field(new Label(), new ILabelRenderer());
        Console.WriteLine("  label paint flags: " + label.Control.PaintFlags);

        // CreateRendererWithContext picks the renderer registered for the element type; the
        // printed type name shows which one it picked.
        var frame = Platform.CreateRendererWithContext(new ExtendedFrame(), main);
        Console.WriteLine($"ExtendedFrame -> {frame.GetType().Name}, drawn on 300x200:");
        Draw(frame.View, 300, 200);

        var image = (ImageRotateRenderer)Platform.CreateRendererWithContext(new Image(), main);
        Console.WriteLine($"Image -> {image.GetType().Name}, layer {image.LayerType}, drawn on 200x150:");
        // For images, the renderer itself is the view laid out and drawn.
        Draw(image, 200, 150);
        // SdkInt is settable here. Creating one Image at API 17 shows the layer type chosen for
        // old versions, and Q is restored at once so later code sees it.
        Android.OS.Build.VERSION.SdkInt = Android.OS.BuildVersionCodes.JellyBeanMr1;
        var oldImage = Platform.CreateRendererWithContext(new Image(), main);
        Android.OS.Build.VERSION.SdkInt = Android.OS.BuildVersionCodes.Q;
        Console.WriteLine($"Image on API 17 -> layer {oldImage.View.LayerType}");

        var shapeView = new ShapeView();
        var shape = (ShapeRenderer)Platform.CreateRendererWithContext(shapeView, main);
        // Laid out before the first InvalidateCount read, so the count printed after setting
        // IndicatorPercentage shows only what that change caused.
        shape.Control.Layout(0, 0, 200, 8);
        Console.WriteLine($"ShapeView -> {shape.GetType().Name} holding {shape.Control.GetType().Name} (density {shape.Control.Density}), redraws {shape.Control.InvalidateCount}");
        // The bindable property changes on the element after its renderer exists, and the redraw
        // count tells whether the change reached the native view.
        shapeView.IndicatorPercentage = 40;
        Console.WriteLine($"  IndicatorPercentage 40 -> redraws {shape.Control.InvalidateCount}, drawn:");
        // Shape.OnDraw fills Width * percentage / 100, here 200 * 40 / 100 = 80, so a single 80 by
        // 8 rectangle in the app colour should appear among the operations.
        Draw(shape.Control, 200, 8);
    }

    /// <summary>
    /// Returns the renderer so callers can reach its control. With no renderer given it asks the
    /// platform for one; otherwise it binds the element to the one passed.
    /// </summary>
    static IVisualElementRenderer Field(VisualElement element, IVisualElementRenderer renderer = null)
    {
        if (renderer == null) renderer = Platform.CreateRendererWithContext(element, main);
        else renderer.SetElement(element);
        // Assumes the renderer's view is a ViewGroup whose first child is a TextView; both casts
        // throw for any other layout.
        var control = (TextView)((Android.Views.ViewGroup)renderer.View).GetChildAt(0);
        string keyboard = element is Entry entry && entry.Keyboard == Keyboard.Numeric ? " (Numeric)" : "";
        // A null Background prints as default background instead of throwing.
        Console.WriteLine($"{element.GetType().Name}{keyboard} -> {renderer.GetType().Name}: {control.Background?.ToString() ?? "default background"}, " +
                          $"padding {control.Padding}, gravity {control.Gravity}, input {control.InputType}, min lines {control.MinLines}");
        return renderer;
    }

    /// <summary>
    /// Lays the view out at the given size, draws it onto a canvas over a new ARGB bitmap, and
    /// prints each operation the canvas recorded, one per line.
    /// </summary>
    static void Draw(AView view, int width, int height)
    {
        view.Layout(0, 0, width, height);
        var canvas = new Canvas(Bitmap.CreateBitmap(width, height, Bitmap.Config.Argb8888));
        view.Draw(canvas);
        foreach (var op in canvas.Operations) Console.WriteLine("    " + op);
    }

    /// <summary>
    /// Fetches each registered service, runs it against the device and prints the result. Several
    /// steps change device or activity state, such as GPS, PATH, files, finishing and stored
    /// settings, and later steps see those changes.
    /// </summary>
    static void Services()
    {
        Section("Dependency services");
        var root = Xamarin.Forms.DependencyService.Get<IRootChecker>();
        // This first check uses the real PATH of the machine running it, so its result differs
        // between machines.
        Console.WriteLine("rooted (this machine's su): " + root.IsRooted());
        string path = Environment.GetEnvironmentVariable("PATH");
        // Points PATH at a folder this program puts nothing into, then restores the saved PATH so
        // the change lasts only for the one check.
        string noSu = Directory.CreateDirectory(System.IO.Path.Combine(System.IO.Path.GetTempPath(), "employeeapp-nosu")).FullName;
        Environment.SetEnvironmentVariable("PATH", noSu);
        Console.WriteLine("rooted (no su on the device): " + root.IsRooted());
        Environment.SetEnvironmentVariable("PATH", path);

        var gps = Xamarin.Forms.DependencyService.Get<ICheckGPSStatus>();
        Console.Write("GPS on: " + gps.chkGPSStatus());
        ((LocationManager)device.GetSystemService(Context.LocationService)).SetTestProviderEnabled(LocationManager.GpsProvider, false);
        Console.WriteLine(", after switching it off: " + gps.chkGPSStatus());

        var apps = Xamarin.Forms.DependencyService.Get<ICheckApp>();
        // chkInstalled also launches a package it finds, so the device's last started activity is
        // printed next to the result.
        Console.WriteLine("com.android.calendar installed: " + apps.chkInstalled("com.android.calendar") + ", launched: " + device.StartedActivities.LastOrDefault());
        Console.WriteLine("com.example.absent installed: " + apps.chkInstalled("com.example.absent"));

        var close = Xamarin.Forms.DependencyService.Get<CloseCurrentApp>();
        close.MinimizeTheApp();
        Console.WriteLine("minimize: " + main.StartedActivities.Last());
        // ExitApp marks main as finishing, but later steps still use main for dialogs and started
        // activities.
        close.ExitApp();
        Console.WriteLine("exit: activity finishing " + main.IsFinishing);

        var crypto = Xamarin.Forms.DependencyService.Get<ICryptoService>();
        string secret = crypto.Encrypt("Employee 4711");
        Console.WriteLine($"encrypt \"Employee 4711\" -> {secret} -> decrypt -> \"{crypto.Decrypt(secret)}\"");

        var files = Xamarin.Forms.DependencyService.Get<ISaveAndLoad>();
        files.SaveFile("payslip.txt", System.Text.Encoding.UTF8.GetBytes("March payslip"));
        // Builds the path where SaveFile should write, in the external files folder; ReadAllText
        // throws if the file went elsewhere.
        string saved = System.IO.Path.Combine(device.GetExternalFilesDir("").AbsolutePath, "payslip.txt");
        Console.WriteLine($"saved {saved}: \"{File.ReadAllText(saved)}\"");
        files.LoadFile("payslip.txt", "text/plain");
        Console.WriteLine("load: " + main.StartedActivities.Last());
        files.DisplayAlert();
        Dialog(main.Dialogs.Last());

        var picker = Xamarin.Forms.DependencyService.Get<IPicturePicker>();
        // Not awaited. The task completes only when main receives the matching activity result, so
        // the pending request is read first.
        var picking = picker.GetImageStreamAsync();
        var request = main.StartedForResult.Last();
        Console.WriteLine($"pick a picture: {request.Key} for request {request.Value}");
        string picture = System.IO.Path.Combine(device.GetExternalFilesDir("Pictures").AbsolutePath, "photo.png");
        // Seven bytes are written, so the stream the picker returns should report a length of 7.
        File.WriteAllBytes(picture, new byte[] { 0x89, 0x50, 0x4E, 0x47, 1, 2, 3 });
        // Delivers the gallery's answer with the same request code the picker used.
        // MainActivity.OnActivityResult then opens the file URI and completes the picker's task.
        main.DispatchActivityResult(request.Value, Result.Ok, new Intent().SetData(Android.Net.Uri.FromFile(new Java.IO.File(picture))));
        // Result blocks until that completion; the using disposes the returned stream.
        using (var stream = picking.Result) Console.WriteLine($"  the gallery returned {picture}: {stream.Length} bytes");

        Xamarin.Forms.DependencyService.Get<ISaveContacts>().SaveContacts("Jane Doe", "+44 20 7946 0000", "Example Ltd", "Engineer", "1 High Street, London", "jane@example.com");
        Console.WriteLine("contact saved:");
        // Prints every row the contact save inserted through the device's content resolver, with
        // null values shown as null.
        foreach (var row in device.ContentResolver.Rows)
            Console.WriteLine($"    {row.Uri}/{row.Id}: " + string.Join(", ", row.Values.Select(v => v.Key + "=" + (v.Value ?? "null"))));

        // Wait() blocks until the share task ends, so the started activity is recorded before it
        // is read.
        Xamarin.Forms.DependencyService.Get<IShare>().Show("Share with", "Employee contact", "Jane Doe +44 20 7946 0000").Wait();
        Console.WriteLine("share: " + main.StartedActivities.Last());

        var version = Xamarin.Forms.DependencyService.Get<EmployeeApp.Helpers.DependencyService.Version>();
        Console.WriteLine($"version {version.GetCurrentVersion()} build {version.GetCurrentBuild()}");

        Xamarin.Forms.DependencyService.Get<IShortcutBadger>().SetBadge(3);
        // Counts is indexed by package name; the indexer throws if SetBadge recorded nothing for
        // this package.
        Console.WriteLine($"badge 3: SettingsDroid.Badge {SettingsDroid.Badge}, launcher {Xamarin.ShortcutBadger.ShortcutBadger.Counts[device.PackageName]}");

        // Stores 22 entries one at a time; the count printed next shows how many StoreNotification
        // kept, and the first and last titles show which ones survived.
        for (int i = 1; i <= 22; i++) new NotificationInfo().StoreNotification("Title " + i, "Text " + i);
        var stored = Newtonsoft.Json.JsonConvert.DeserializeObject<List<NotificationInfo>>(
            Xamarin.Forms.DependencyService.Get<INotificationInfo>().GetNotificationInfo());
        Console.WriteLine($"22 notifications stored: {stored.Count} kept, {stored.First().Title} .. {stored.Last().Title}");
        // Resets the stored value before Push, which prints what its own messages store.
        Xamarin.Forms.DependencyService.Get<INotificationInfo>().SetNotificationInfo("");

        var alert = Xamarin.Forms.DependencyService.Get<EmployeeApp.Helpers.DependencyService.DisplayAlert>();
        alert.DisplayAlert("Saved", "The contact was saved.", "OK");
        Dialog(main.Dialogs.Last());
        // DisplayAlertQuestion returns before anyone presses a button, and the dialog it left is
        // printed after.
        Console.WriteLine("question answered at once: " + alert.DisplayAlertQuestion("Log out", "Log out now?", "Yes", "No"));
        Dialog(main.Dialogs.Last());

        var image = new Image();
        Platform.CreateRendererWithContext(image, main);
        var rotation = Xamarin.Forms.DependencyService.Get<IImageRotationAnimation>();
        rotation.StartRotation();
        // The rotation runs on its own while this thread sleeps, so the printed angles depend on
        // real timing.
        Thread.Sleep(500);
        Console.Write($"rotation after 0.5 s: {image.Rotation:0}°");
        rotation.StopRotation();
        Thread.Sleep(2500);
        Console.WriteLine($", 2.5 s after stop: {image.Rotation:0}°");

        // Created directly rather than fetched from DependencyService, and asked for the two I18n
        // interfaces.
        var getter = new DependencyGetter();
        Console.WriteLine($"localizer: {getter.Get<Naxam.I18n.ILocalizer>().GetType().Name}, resources: {getter.Get<Naxam.I18n.ILocalizedResourceProvider>().GetType().Name}");
    }

    /// <summary>
    /// Button labels print in the order of the Buttons keys.
    /// </summary>
    static void Dialog(AlertDialog dialog) =>
        Console.WriteLine($"  dialog \"{dialog.Title}\": \"{dialog.Message}\" [{string.Join("|", dialog.Buttons.Keys)}] showing {dialog.IsShowing}");

    /// <summary>
    /// Registers for push, then sends the messaging service a data message, a body-only message, a
    /// logout and a message after logout. It prints what each one changed in the settings, the
    /// notifications, the hub and MessagingCenter.
    /// </summary>
    static void Push()
    {
        Section("Push notifications");
        var notifications = (Android.App.NotificationManager)device.GetSystemService(Context.NotificationService);
        var messages = new List<string>();
        // The list is the subscriber, and each callback appends the name of the message the
        // service sent to the shared app.
        MessagingCenter.Subscribe<object>(messages, Utilities.RefreshAppMessage, _ => messages.Add(Utilities.RefreshAppMessage));
        MessagingCenter.Subscribe<object>(messages, Utilities.LogoutDeviceMessage, _ => messages.Add(Utilities.LogoutDeviceMessage));

        Settings.SettingsCurrentEnvironment = "DEV";
        // Two tags split at ';', which the registrations printed below should carry for the DEV
        // hub.
        Settings.SubscriptionList = "News;Shifts";
        Xamarin.Forms.DependencyService.Get<IPushNotifications>().Register();
        // Register completes in the background, so this polls until the hub holds a registration.
        Wait(() => NotificationHub.Registrations.Count > 0);
        Console.WriteLine("token: " + SettingsDroid.FCMToken);
        Registrations();

        var service = new MyFirebaseMessagingService();
        // One message carries its text in the data under key message, and the other has null data
        // and only a body, so both forms pass through OnMessageReceived.
        service.OnMessageReceived(new RemoteMessage("sender", new Dictionary<string, string> { ["message"] = "Shift change#Your shift starts at 9:00" }));
        Thread.Sleep(5); // the notification id is the clock's millisecond
        service.OnMessageReceived(new RemoteMessage("sender", null, "Payslips are ready"));
        Console.WriteLine($"two messages: app told {string.Join(", ", messages)}; badge {SettingsDroid.Badge}, launcher {Xamarin.ShortcutBadger.ShortcutBadger.Counts[device.PackageName]}");
        foreach (var n in notifications.Active.Values) Console.WriteLine("  shown " + n);
        Console.WriteLine("  stored " + SettingsDroid.NotificationInfo);

        // Cleared so the logout line lists only what the logout message sent.
        messages.Clear();
        service.OnMessageReceived(new RemoteMessage("sender", new Dictionary<string, string> { ["message"] = "LOGOUT_USER_NOT" }));
        // The logout ends with the hub losing its registrations, and this waits for that.
        Wait(() => NotificationHub.Registrations.Count == 0);
        Console.WriteLine($"logout: app told {string.Join(", ", messages)}; Status {SettingsDroid.Status}, badge {SettingsDroid.Badge}, stored {SettingsDroid.NotificationInfo}");
        Console.WriteLine("  shown " + notifications.Active.Values.Last());
        Registrations();
        // Counted before the after-logout message, so the difference printed is how many
        // notifications that message added.
        int shown = notifications.Active.Count;
        service.OnMessageReceived(new RemoteMessage("sender", new Dictionary<string, string> { ["message"] = "After logout" }));
        Console.WriteLine($"a message after logout: {notifications.Active.Count - shown} shown");
    }

    static void Registrations()
    {
        // Locked while counting and enumerating, because registration changes the list from
        // another thread.
        lock (NotificationHub.Registrations)
        {
            Console.WriteLine($"hub registrations: {NotificationHub.Registrations.Count}");
            foreach (var r in NotificationHub.Registrations)
                Console.WriteLine($"  {r.HubName}: tags {string.Join(",", r.Tags)}");
        }
    }

    static void Wait(Func<bool> done)
    {
        // Polls at most 100 times, 50 ms apart, so it gives up after about 5 s. On timeout it
        // returns without an error, and callers print whatever state exists.
        for (int i = 0; i < 100 && !done(); i++) Thread.Sleep(50);
    }

    static void Section(string name) => Console.WriteLine("\n== " + name);
}
