// Stand-in for the AndroidX bindings (Xamarin.AndroidX.Core, Xamarin.AndroidX.AppCompat): the members
// EmployeeAppDroid calls. NotificationCompat.Builder fills an Android.App.Notification; NotificationManagerCompat
// works on the device's notification manager.
using Android.App;
using Android.Content;

namespace AndroidX.Core.App
{
    public class NotificationManagerCompat
    {
        readonly NotificationManager manager;

        NotificationManagerCompat(NotificationManager manager) { this.manager = manager; }

        public static NotificationManagerCompat From(Context context) =>
            new NotificationManagerCompat((NotificationManager)context.GetSystemService(Context.NotificationService));

        public void CancelAll() => manager.CancelAll();
    }

    public static class NotificationCompat
    {
        public abstract class Style
        {
            internal abstract void Apply(Notification notification);
        }

        public class BigTextStyle : Style
        {
            string text;

            public BigTextStyle BigText(string cs) { text = cs; return this; }

            internal override void Apply(Notification notification) => notification.BigText = text;
        }

        public class Builder
        {
            readonly Notification n = new Notification();
            Style style;

            /// <summary>
            /// This stub ignores the context and sets only the channel id. The AndroidX builder
            /// also sets the notification's post time when it is constructed.
            /// </summary>
            public Builder(Context context, string channelId) { n.ChannelId = channelId; }

            public Builder SetContentIntent(PendingIntent intent) { n.ContentIntent = intent; return this; }
            public Builder SetSmallIcon(int icon) { n.SmallIcon = icon; return this; }
            public Builder SetLargeIcon(Android.Graphics.Bitmap icon) { n.LargeIcon = icon; return this; }
            public Builder SetTicker(string tickerText) { n.Ticker = tickerText; return this; }
            public Builder SetColor(int argb) { n.Color = argb; return this; }
            public Builder SetContentTitle(string title) { n.Title = title; return this; }
            public Builder SetContentText(string text) { n.Text = text; return this; }
            public Builder SetStyle(Style style) { this.style = style; return this; }
            public Builder SetPriority(int pri) { n.Priority = pri; return this; }
            public Builder SetDefaults(int defaults) { n.Defaults = defaults; return this; }
            public Builder SetSound(Android.Net.Uri sound) { n.Sound = sound; return this; }
            public Builder SetAutoCancel(bool autoCancel) { n.AutoCancel = autoCancel; return this; }

            public Notification Build()
            {
                style?.Apply(n);
                return n;
            }
        }
    }
}

namespace AndroidX.AppCompat.Widget
{
    // named in a using alias only
    public class Toolbar
    {
    }
}
