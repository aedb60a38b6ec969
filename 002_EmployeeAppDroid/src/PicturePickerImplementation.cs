using System.Threading.Tasks;
using Android.Content;
using Android.Provider;
using EmployeeApp.Helpers.DependencyService;
using System.IO;

namespace EmployeeApp.Droid
{
    public class PicturePickerImplementation : IPicturePicker
    {
        public Task<Stream> GetImageStreamAsync()
        {
            // Define the Intent for getting images

            Intent intent = new Intent();
            intent.SetType("image/*");
            intent.SetAction(Intent.ActionGetContent);

            // Start the picture-picker activity (resumes in MainActivity.cs)
            MainActivity.instance.StartActivityForResult(Intent.CreateChooser(intent, "Select Picture"), MainActivity.PickImageId);

            // Save the TaskCompletionSource object as a MainActivity property
            MainActivity.instance.PickImageTaskCompletionSource = new TaskCompletionSource<Stream>();

            // Return Task object
            return MainActivity.instance.PickImageTaskCompletionSource.Task;
        }
    }
}
