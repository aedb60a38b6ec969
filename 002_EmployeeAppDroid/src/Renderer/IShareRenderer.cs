/*
 * Opens the system share sheet for plain text, with Note as the body and message as the subject.
 */
using System;
using System.Threading.Tasks;
using Android.Content;
using Xamarin.Forms;
using EmployeeApp.Helpers;
using EmployeeApp.Helpers.DependencyService;

namespace EmployeeApp.Droid.Renderer
{
    class IShareRenderer : IShare
    {
        public Task Show(string title, string message, string Note)
        {
            var intent = new Intent(Intent.ActionSend);
            intent.SetType("text/plain");
            intent.PutExtra(Intent.ExtraText, Note);
            intent.PutExtra(Intent.ExtraSubject, message ?? String.Empty);

            var chooserIntent = Intent.CreateChooser(intent, title ?? String.Empty);
            // SetFlags replaces the flags rather than adding to them, so after the next line only
            // NewTask is set.
            chooserIntent.SetFlags(ActivityFlags.ClearTop);
            chooserIntent.SetFlags(ActivityFlags.NewTask);
            
            Forms.Context.StartActivity(chooserIntent);
            // Returns an already completed task without waiting for the user to pick a target.
            return Task.FromResult(true);
        }
    }
}
