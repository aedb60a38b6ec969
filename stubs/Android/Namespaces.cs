// Stand-in for the namespaces and classes that EmployeeAppDroid names in using directives (using static included)
// and calls nothing of: Android, Java and AndroidX bindings, CorePush, Rg.Plugins.Popup, FFImageLoading,
// Naxam.Controls, Xam.Plugin.Media, BlurDialogFragment and BlurView. Each holds nothing.

namespace Android.Media.Effect
{
    /// <summary>
    /// Account, Api, ScriptIntrinsicBlur, AudioRecord, ScaleGestureDetector and Proxy are empty
    /// static classes here, whereas the real ones are instantiable classes with members.
    /// </summary>
    static class NamespaceHolder { }
}

namespace Android.Views.Animations
{
    static class NamespaceHolder { }
}

namespace Android.Telephony
{
    static class NamespaceHolder { }
}

namespace Java.Util
{
    static class NamespaceHolder { }
}

namespace Java.Lang.Reflect
{
    static class NamespaceHolder { }
}

namespace Java.Security
{
    static class NamespaceHolder { }
}

namespace Java.Nio.Channels
{
    static class NamespaceHolder { }
}

namespace Javax.Crypto.Spec
{
    static class NamespaceHolder { }
}

namespace AndroidX.AppCompat.App
{
    static class NamespaceHolder { }
}

namespace CorePush.Google
{
    static class NamespaceHolder { }
}

namespace CorePush.Interfaces
{
    static class NamespaceHolder { }
}

namespace Rg.Plugins.Popup.Enums
{
    static class NamespaceHolder { }
}

namespace FFImageLoading.Forms.Platform
{
    static class NamespaceHolder { }
}

namespace Naxam.Controls.Forms.Platform.Android
{
    static class NamespaceHolder { }
}

namespace Naxam.Controls.Platform.Droid.Popup
{
    static class NamespaceHolder { }
}

namespace MediaPlugin
{
    static class NamespaceHolder { }
}

namespace Plugin.Media
{
    static class NamespaceHolder { }
}

namespace Com.Ttsai.Blurdialogfragment.View
{
    static class NamespaceHolder { }
}

namespace Net.JMTian.BlurView
{
    static class NamespaceHolder { }
}

namespace Android.Accounts
{
    public static class Account { }
}

namespace Android.Gms.Common.Apis
{
    public static class Api { }
}

namespace Android.Renderscripts
{
    public static class ScriptIntrinsicBlur { }
}

namespace Android.Media
{
    public static class AudioRecord { }
}

namespace Android.Views
{
    public static class ScaleGestureDetector { }
}

namespace Java.Net
{
    public static class Proxy { }
}
