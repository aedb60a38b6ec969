using System.Resources;

namespace EmployeeApp
{
    /// <summary>
    /// The shared Xamarin.Forms app; of it, the Android side uses only the string table it localizes with.
    /// </summary>
    public class App : Xamarin.Forms.Application
    {
        public static ResourceManager ResManager { get; set; }
    }
}
