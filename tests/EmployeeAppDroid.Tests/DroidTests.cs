/*
 * Runs the app's Android platform code in the test process. Assembly setup points
 * Application.Context at a test device, starts the splash activity, checks that it starts
 * MainActivity and then creates MainActivity. After that, tests fetch the app's services through
 * Xamarin.Forms DependencyService. Each test drives one service or renderer and checks what the
 * Android objects record, such as started activities, canvas operations, content rows,
 * notifications or hub registrations. The device, MainActivity and app settings are static and
 * shared, so what one test starts or stores stays visible to the others.
 */
using System.Collections.Generic;
using System.IO;
using System.Linq;
using System.Threading;
using Android.App;
using Android.Content;
using Android.Graphics;
using Android.Locations;
using EmployeeApp;
using EmployeeApp.Droid;
using EmployeeApp.Helpers;
using EmployeeApp.Helpers.DependencyService;
using Firebase.Messaging;
using Microsoft.VisualStudio.TestTools.UnitTesting;
using Newtonsoft.Json;
using WindowsAzure.Messaging;
using Xamarin.Forms;
using Xamarin.Forms.Platform.Android;
using EditText = Android.Widget.EditText;
using Environment = System.Environment;
using IOPath = System.IO.Path;

namespace EmployeeAppDroid.Tests
{
    [TestClass]
    public class DroidTests
    {
        /// <summary>
        /// A fresh GUID per run keeps files such as the su scripts and picked pictures apart from
        /// those of earlier runs.
        /// </summary>
        static readonly string Storage = IOPath.Combine(System.IO.Path.GetTempPath(), "droid-tests-" + System.Guid.NewGuid().ToString("N"));
        static ContextImpl device;
        static MainActivity main;

        [AssemblyInitialize]
        public static void StartApp(TestContext _)
        {
            device = new ContextImpl("com.employeeapp.droid", Storage);
            // This is set before any activity is created, so code that reads the global
            // application context gets this device.
            Android.App.Application.Context = device;
            // Version name 2.3 and code 23 are what VersionAndBadge reads back as 2.3/23.
            device.PackageManager.Install("com.employeeapp.droid", "2.3", 23);
            var splash = new SplashActivity();
            // A null bundle is a first launch with no saved state. Single fails unless exactly one
            // activity was started.
            splash.PerformCreate(null);
            Assert.AreEqual(typeof(MainActivity), splash.StartedActivities.Single().Component);
            main = new MainActivity();
            main.PerformCreate(null);
        }

        static T Get<T>() where T : class => Xamarin.Forms.DependencyService.Get<T>();
        /// <summary>
        /// Builds the renderer for an element with MainActivity as its context and takes the first
        /// child of its view group, which the casts require to be an EditText.
        /// </summary>
        static EditText Field(VisualElement e) => (EditText)((Android.Views.ViewGroup)Platform.CreateRendererWithContext(e, main).View).GetChildAt(0);

        [TestMethod]
        public void FieldRenderers_OutlineAndPadding()
        {
            var entry = Field(new Entry());
            Assert.AreEqual("(25,0,25,0)", entry.Padding);
            Assert.AreEqual(Android.Text.InputTypes.ClassText | Android.Text.InputTypes.TextFlagNoSuggestions, entry.InputType);
            // Masking with ClassNumber checks the numeric class while ignoring any flags added to
            // it.
            Assert.AreEqual(Android.Text.InputTypes.ClassNumber, Field(new Entry { Keyboard = Keyboard.Numeric }).InputType & Android.Text.InputTypes.ClassNumber);
            Assert.AreEqual("GradientDrawable(fill #FFFFFFFF, corner 0, stroke 2px #FFE6E7E9)", Field(new DatePicker()).Background.ToString());
            var button = (Android.Views.ViewGroup)Platform.CreateRendererWithContext(new Xamarin.Forms.Button(), main).View;
            Assert.AreEqual("(0,0,0,0)", button.GetChildAt(0).Padding);
        }

        [TestMethod]
        public void FrameImageAndShapeRenderers_Draw()
        {
            var canvas = Draw(Platform.CreateRendererWithContext(new ExtendedFrame(), main).View, 300, 200);
            // The frame's outline is the last drawing step, a path around the full 300 by 200
            // bounds.
            Assert.AreEqual("DrawPath rect(0,0,300,200) Cw with Stroke 0.8px #FFD3D3D3 anti-alias", canvas.Operations.Last());
            canvas = Draw(Platform.CreateRendererWithContext(new Image(), main).View, 200, 150);
            CollectionAssert.Contains(canvas.Operations, "ClipPath circle(100,75 r70) Ccw");
            var view = new ShapeView();
            var shape = (ShapeRenderer)Platform.CreateRendererWithContext(view, main);
            // Setting the percentage must invalidate the control once. Drawn 200 wide, 25 percent
            // gives a bar 50 pixels wide and 8 high at the left edge.
            view.IndicatorPercentage = 25;
            Assert.AreEqual(1, shape.Control.InvalidateCount);
            Assert.AreEqual("DrawRect (0,0,50,8) with Fill 0px #FF1594D4 anti-alias", Draw(shape.Control, 200, 8).Operations.Single());
        }

        static Canvas Draw(Android.Views.View view, int width, int height)
        {
            view.Layout(0, 0, width, height);
            var canvas = new Canvas(Bitmap.CreateBitmap(width, height, Bitmap.Config.Argb8888));
            view.Draw(canvas);
            return canvas;
        }

        [TestMethod]
        public void RootChecker_TrueOnlyWhenSuAnswersUid0()
        {
            // PATH is put back in finally, even when an assertion fails, so later tests and
            // processes see the real one.
            string path = Environment.GetEnvironmentVariable("PATH");
            try
            {
                Assert.IsTrue(IsRootedWith("echo 'uid=0(root) gid=0(root)'"));
                Assert.IsFalse(IsRootedWith("echo 'uid=2000(shell) gid=2000(shell)'"));
                Environment.SetEnvironmentVariable("PATH", Directory.CreateDirectory(IOPath.Combine(Storage, "empty")).FullName);
                Assert.IsFalse(Get<IRootChecker>().IsRooted());
            }
            finally { Environment.SetEnvironmentVariable("PATH", path); }
        }

        static bool IsRootedWith(string answer)
        {
            // Each answer gets its own folder, named from the answer's hash, so the two scripts
            // don't overwrite each other.
            string bin = Directory.CreateDirectory(IOPath.Combine(Storage, "bin" + answer.GetHashCode())).FullName;
            // The script reads one input line, prints the answer, then reads one more line before
            // it exits.
            File.WriteAllText(IOPath.Combine(bin, "su"), "#!/bin/sh\nread cmd\n" + answer + "\nread cmd\n");
            System.Diagnostics.Process.Start("chmod", "+x " + IOPath.Combine(bin, "su")).WaitForExit();
            Environment.SetEnvironmentVariable("PATH", bin + ":/usr/bin:/bin");
            return Get<IRootChecker>().IsRooted();
        }

        [TestMethod]
        public void GpsStatus_FollowsGpsProvider()
        {
            var location = (LocationManager)device.GetSystemService(Context.LocationService);
            location.SetTestProviderEnabled(LocationManager.NetworkProvider, true);
            Assert.IsFalse(Get<ICheckGPSStatus>().chkGPSStatus());
            location.SetTestProviderEnabled(LocationManager.GpsProvider, true);
            Assert.IsTrue(Get<ICheckGPSStatus>().chkGPSStatus());
        }

        [TestMethod]
        public void CheckApp_LaunchesInstalledApp()
        {
            device.PackageManager.Install("com.android.calendar", "1", 1);
            // A found package is launched, so the last started activity belongs to it. An absent
            // one starts nothing, as the unchanged count shows.
            Assert.IsTrue(Get<ICheckApp>().chkInstalled("com.android.calendar"));
            Assert.AreEqual("com.android.calendar", device.StartedActivities.Last().Package);
            int started = device.StartedActivities.Count;
            Assert.IsFalse(Get<ICheckApp>().chkInstalled("com.example.absent"));
            Assert.AreEqual(started, device.StartedActivities.Count);
        }

        [TestMethod]
        public void ExitAndMinimize()
        {
            Get<CloseCurrentApp>().MinimizeTheApp();
            var home = main.StartedActivities.Last();
            Assert.AreEqual(Intent.CategoryHome, home.Categories.Single());
            Assert.AreEqual(ActivityFlags.NewTask, home.Flags);
            Get<CloseCurrentApp>().ExitApp();
            Assert.IsTrue(main.IsFinishing);
        }

        [TestMethod]
        public void Crypto_RoundTripAndUnreadableInput()
        {
            var crypto = Get<ICryptoService>();
            string secret = crypto.Encrypt("Employee 4711");
            Assert.AreNotEqual("Employee 4711", secret);
            // Plus signs turned into spaces, as URL decoding does to Base64, must still decrypt.
            // Text that cannot be decrypted comes back with its spaces turned into plus signs, and
            // empty text encrypts to empty.
            Assert.AreEqual("Employee 4711", crypto.Decrypt(secret.Replace('+', ' ')));
            Assert.AreEqual("not+base64", crypto.Decrypt("not base64"));
            Assert.AreEqual("", crypto.Encrypt(""));
        }

        [TestMethod]
        public void SaveAndLoad_FileInExternalFilesAndViewIntent()
        {
            Get<ISaveAndLoad>().SaveFile("a.txt", new byte[] { 65, 66 });
            string file = IOPath.Combine(device.GetExternalFilesDir("").AbsolutePath, "a.txt");
            Assert.AreEqual("AB", File.ReadAllText(file));
            Get<ISaveAndLoad>().LoadFile("a.txt", "text/plain");
            var view = main.StartedActivities.Last();
            Assert.AreEqual(file, view.Data.Path);
            Get<ISaveAndLoad>().DisplayAlert();
            Assert.AreEqual("Please Wait", main.Dialogs.Last().Title);
        }

        [TestMethod]
        public void PicturePicker_ReturnsPickedPicture_NullWhenCancelled()
        {
            string picture = IOPath.Combine(Storage, "p.png");
            File.WriteAllBytes(picture, new byte[] { 1, 2, 3 });
            // The task stays pending until a result for PickImageId is dispatched. Result blocks
            // until then, giving a stream of the three written bytes for Ok and null for Canceled.
            var picking = Get<IPicturePicker>().GetImageStreamAsync();
            Assert.AreEqual("image/*", main.StartedForResult.Last().Key.Target.Type);
            main.DispatchActivityResult(MainActivity.PickImageId, Result.Ok, new Intent().SetData(Android.Net.Uri.FromFile(new Java.IO.File(picture))));
            using (var stream = picking.Result) Assert.AreEqual(3, stream.Length);
            picking = Get<IPicturePicker>().GetImageStreamAsync();
            main.DispatchActivityResult(MainActivity.PickImageId, Result.Canceled, null);
            Assert.IsNull(picking.Result);
        }

        [TestMethod]
        public void SaveContacts_InsertsRawContactAndSixDataRows()
        {
            // Rows from earlier tests are skipped by counting them first. The seven new rows are
            // the raw contact and six data rows, each pointing back to it by raw_contact_id.
            int before = device.ContentResolver.Rows.Count;
            Get<ISaveContacts>().SaveContacts("Jane", "123", "Acme", "Engineer", "1 Street", "j@x.org");
            var rows = device.ContentResolver.Rows.Skip(before).ToList();
            Assert.AreEqual(7, rows.Count);
            Assert.IsTrue(rows.Skip(1).All(r => (long)r.Values["raw_contact_id"] == rows[0].Id));
            Assert.AreEqual("Engineer", rows[6].Values["data4"]);
        }

        [TestMethod]
        public void Share_ChooserForTextInNewTask()
        {
            // A null title gives an empty subject extra, and the chooser must run in a new task.
            Get<IShare>().Show(null, null, "note").Wait();
            var chooser = main.StartedActivities.Last();
            Assert.AreEqual(ActivityFlags.NewTask, chooser.Flags);
            Assert.AreEqual("note", chooser.Target.Extras[Intent.ExtraText]);
            Assert.AreEqual("", chooser.Target.Extras[Intent.ExtraSubject]);
        }

        [TestMethod]
        public void VersionAndBadge()
        {
            var version = Get<EmployeeApp.Helpers.DependencyService.Version>();
            Assert.AreEqual("2.3/23", version.GetCurrentVersion() + "/" + version.GetCurrentBuild());
            Get<IShortcutBadger>().SetBadge(4);
            Assert.AreEqual(4, Xamarin.ShortcutBadger.ShortcutBadger.Counts[device.PackageName]);
        }

        [TestMethod]
        public void NotificationStore_KeepsTheLast20()
        {
            // Clearing the store first makes the count exact. Of 22 stored, T1 and T2 are dropped
            // and the rest are kept oldest first, so T3 leads.
            Get<INotificationInfo>().SetNotificationInfo("");
            for (int i = 1; i <= 22; i++) new NotificationInfo().StoreNotification("T" + i, "D");
            var stored = JsonConvert.DeserializeObject<List<NotificationInfo>>(Get<INotificationInfo>().GetNotificationInfo());
            Assert.AreEqual(20, stored.Count);
            Assert.AreEqual("T3", stored[0].Title);
        }

        [TestMethod]
        public void Push_RegisterMessageAndLogout()
        {
            // Environment QA and subscriptions a;b must give the hub employeeAppHubQA with tags a
            // and b.
            Settings.SettingsCurrentEnvironment = "QA";
            Settings.SubscriptionList = "a;b";
            Get<IPushNotifications>().Register();
            WaitFor(() => NotificationHub.Registrations.Count == 1);
            // Register completes asynchronously, and this pause gives a duplicate registration
            // time to appear, which Single would then reject.
            Thread.Sleep(200);
            Assert.AreEqual("employeeAppHubQA a,b", Registrations().Single());

            var shown = ((NotificationManager)device.GetSystemService(Context.NotificationService)).Active;
            SettingsDroid.Badge = 0;
            // Data m holding Title#Body is split at the hash into the notification's title and
            // text, and the badge goes from 0 to 1.
            new MyFirebaseMessagingService().OnMessageReceived(new RemoteMessage("s", new Dictionary<string, string> { ["m"] = "Title#Body" }));
            Assert.AreEqual("Title: Body", shown.Values.Select(n => n.Title + ": " + n.Text).Single());
            Assert.AreEqual(1, SettingsDroid.Badge);

            var told = new List<string>();
            MessagingCenter.Subscribe<object>(told, Utilities.LogoutDeviceMessage, _ => told.Add("logout"));
            // A LOGOUT_USER_NOT message must remove the hub registration, send LogoutDeviceMessage
            // once and set SettingsDroid.Status.
            new MyFirebaseMessagingService().OnMessageReceived(new RemoteMessage("s", null, "LOGOUT_USER_NOT"));
            WaitFor(() => NotificationHub.Registrations.Count == 0);
            Assert.AreEqual("logout", told.Single());
            Assert.IsTrue(SettingsDroid.Status);
            Assert.AreEqual(0, Registrations().Count);
        }

        static List<string> Registrations()
        {
            // Registrations is read under its own lock and copied, since the hub can change it
            // from another thread.
            lock (NotificationHub.Registrations) return NotificationHub.Registrations.Select(r => r.HubName + " " + string.Join(",", r.Tags)).ToList();
        }

        static void WaitFor(System.Func<bool> done)
        {
            // Polls up to 100 times at 50 ms, about five seconds, and returns quietly on timeout,
            // leaving the following assertions to fail.
            for (int i = 0; i < 100 && !done(); i++) Thread.Sleep(50);
        }
    }
}
