/*
 * Removes the native padding from every Xamarin.Forms Button on Android once its control exists,
 * so content can use the button's full bounds.
 */
using EmployeeApp;
using EmployeeApp.Droid;
using Xamarin.Forms;
using Xamarin.Forms.Platform.Android;


[assembly: ExportRendererAttribute(typeof(Button), typeof(IButtonRenderer))]
namespace EmployeeApp.Droid
{
    class IButtonRenderer : ButtonRenderer
    {
        protected override void OnElementChanged(ElementChangedEventArgs<Button> e)
        {
            base.OnElementChanged(e);
            if (Control == null) return;

            Control?.SetPadding(0, 0, 0, 0);
        }
    }
}
