// Stand-in for WinFormsEx.SplashScreen: a borderless, centred window that shows the given image from construction
// until Close is called.
using System.Drawing;
using System.Windows.Forms;

namespace WinFormsEx
{
    public class SplashScreen : Form
    {
        public SplashScreen(Bitmap image)
        {
            FormBorderStyle = FormBorderStyle.None;
            StartPosition = FormStartPosition.CenterScreen;
            ShowInTaskbar = false;
            BackgroundImage = image;
            ClientSize = image.Size;
            Show();
            Refresh();
        }
    }
}
