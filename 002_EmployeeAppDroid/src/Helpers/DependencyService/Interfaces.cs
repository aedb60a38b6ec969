/*
 * Each contract here is bound to an Android class in MainActivity.OnCreate and fetched by shared
 * code through Xamarin.Forms.DependencyService.Get. Calls made before that registration find no
 * implementation. Most calls return right away. The picture picker and the share return tasks
 * instead, and the picker's task finishes only after MainActivity receives the gallery result.
 */
using System.IO;
using System.Threading.Tasks;

namespace EmployeeApp.Helpers.DependencyService
{
    // The shared app's dependency-service contracts that the Android side implements.

    public interface ICryptoService
    {
        /// <summary>
        /// Decrypt is meant to take what Encrypt returned, so a round trip gives back the original
        /// text.
        /// </summary>
        string Encrypt(string value);
        string Decrypt(string cipherText);
    }

    public interface IImageRotationAnimation
    {
        void StartRotation();
        void StopRotation();
    }

    public interface DisplayAlert
    {
        void DisplayAlert(string title, string message, string button);
        bool DisplayAlertQuestion(string title, string message, string posbtn, string negbtn);
    }

    public interface IShortcutBadger
    {
        void SetBadge(int count);
    }

    public interface IPicturePicker
    {
        /// <summary>
        /// Completes with the picked stream, or with null when the pick is cancelled or no intent
        /// comes back; MainActivity.OnActivityResult decides which.
        /// </summary>
        Task<Stream> GetImageStreamAsync();
    }

    public interface ISaveAndLoad
    {
        void SaveFile(string filename, byte[] bytes);
        void LoadFile(string filename, string filetype);
        void DisplayAlert();
    }

    public interface IRootChecker
    {
        bool IsRooted();
    }

    public interface INotificationInfo
    {
        string GetNotificationInfo();
        void SetNotificationInfo(string value);
    }

    public interface Version
    {
        string GetCurrentVersion();
        string GetCurrentBuild();
    }

    public interface ISaveContacts
    {
        /// <summary>
        /// The six values are passed in this order, and the example prints each value it inserted,
        /// showing null for any that is null.
        /// </summary>
        void SaveContacts(string FullName, string PhoneNumber, string CompanyName, string JobTitle, string Address, string Email);
    }

    public interface IShare
    {
        Task Show(string title, string message, string Note);
    }
}
