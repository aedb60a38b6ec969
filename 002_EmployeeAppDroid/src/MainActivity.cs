/*
 * Runs the app's single activity. OnCreate stores this activity in the static fields, initializes
 * the current-activity plugin and Xamarin.Forms, then registers an Android implementation for each
 * shared contract, so DependencyService.Get works only after OnCreate has run. OnActivityResult
 * closes the picture-picking round trip: the code that starts the request with PickImageId must
 * set PickImageTaskCompletionSource first. The handler then completes that source with the picked
 * stream or with null.
 */
using System.IO;
using System.Threading.Tasks;
using Android.App;
using Android.Content;
using Android.Content.PM;
using Android.OS;
using EmployeeApp.Droid.Helpers.DependencyService;
using EmployeeApp.Droid.Renderer;
using EmployeeApp.Helpers;
using EmployeeApp.Helpers.DependencyService;
using Plugin.CurrentActivity;
using Xamarin.Forms;

namespace EmployeeApp.Droid
{
    /// <summary>
    /// The app's one screen. SplashActivity starts it; it sets up Xamarin.Forms and hands the platform services
    /// to the shared code, and returns the picked picture to PicturePickerImplementation.
    /// </summary>
    [Activity(Label = "EmployeeApp", Icon = "@drawable/loginLogo", Theme = "@style/AppTheme", ScreenOrientation = ScreenOrientation.Portrait)]
    public class MainActivity : Activity
    {
        /// <summary>
        /// Reassigned on every OnCreate, so it refers to the most recently created instance.
        /// </summary>
        public static MainActivity instance;
        public static Activity CurrentActivity;

        /// <summary>
        /// The request code OnActivityResult looks for; results with any other code reach only the
        /// base handler.
        /// </summary>
        public static readonly int PickImageId = 1000;
        /// <summary>
        /// Each request needs a fresh source: SetResult throws on one that is already completed,
        /// and a missing source makes the handler throw.
        /// </summary>
        public TaskCompletionSource<Stream> PickImageTaskCompletionSource { set; get; }

        protected override void OnCreate(Bundle savedInstanceState)
        {
            base.OnCreate(savedInstanceState);
            instance = this;
            CurrentActivity = this;
            // The plugin and Forms are given this activity before any service is registered, so
            // services and renderers created later resolve to this activity.
            CrossCurrentActivity.Current.Init(this, savedInstanceState);
            Forms.Init(this, savedInstanceState);

            // The list binds each interface to its Android class; Xamarin.Forms creates the
            // instance lazily on the first Get for that interface.
            Xamarin.Forms.DependencyService.Register<ICheckApp, CheckApplication>();
            Xamarin.Forms.DependencyService.Register<CloseCurrentApp, ExitCurrentApplication>();
            Xamarin.Forms.DependencyService.Register<ICryptoService, CryptoService>();
            Xamarin.Forms.DependencyService.Register<IPushNotifications, FirebaseIIDService>();
            Xamarin.Forms.DependencyService.Register<IImageRotationAnimation, ImageRotationAnim>();
            Xamarin.Forms.DependencyService.Register<DisplayAlert, AlertDisplay>();
            Xamarin.Forms.DependencyService.Register<IShortcutBadger, BadgerManager>();
            Xamarin.Forms.DependencyService.Register<IPicturePicker, PicturePickerImplementation>();
            Xamarin.Forms.DependencyService.Register<ISaveAndLoad, SaveAndLoad>();
            Xamarin.Forms.DependencyService.Register<IRootChecker, RootChecker>();
            Xamarin.Forms.DependencyService.Register<INotificationInfo, Helpers.DependencyService.NotificationManager>();
            Xamarin.Forms.DependencyService.Register<EmployeeApp.Helpers.DependencyService.Version, CurrentSystemVersion>();
            Xamarin.Forms.DependencyService.Register<ISaveContacts, ISaveContactsRenderer>();
            Xamarin.Forms.DependencyService.Register<IShare, IShareRenderer>();
        }

        protected override void OnActivityResult(int requestCode, Result resultCode, Intent intent)
        {
            base.OnActivityResult(requestCode, resultCode, intent);

            if (requestCode == PickImageId)
            {
                // A cancelled pick and a missing intent are treated alike, so whoever awaits the
                // stream has to handle null.
                if ((resultCode == Result.Ok) && (intent != null))
                {
                    // The stream is opened through this activity's ContentResolver from the
                    // intent's data URI.
                    PickImageTaskCompletionSource.SetResult(ContentResolver.OpenInputStream(intent.Data));
                }
                else
                {
                    PickImageTaskCompletionSource.SetResult(null);
                }
            }
        }
    }
}
