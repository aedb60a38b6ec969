// Stand-in for AxSHDocVw.AxWebBrowser, the ActiveX web browser wrapper (there is no COM/ActiveX here): a read-only
// text view that shows the navigated file, an HTML page as its text (tags dropped, rows and paragraphs on their own
// lines, cells separated by tabs).
using System;
using System.ComponentModel;
using System.IO;
using System.Net;
using System.Text.RegularExpressions;
using System.Windows.Forms;

namespace AxSHDocVw
{
    public class AxWebBrowser : TextBox, ISupportInitialize
    {
        public AxWebBrowser()
        {
            Multiline = true;
            ReadOnly = true;
            ScrollBars = ScrollBars.Both;
            WordWrap = true;
        }

        public ContainerControl ContainingControl { get; set; }
        public AxHost.State OcxState { get; set; }

        public void Navigate(string url)
        {
            Uri uri;
            string path = Uri.TryCreate(url, UriKind.Absolute, out uri) && uri.IsFile ? uri.LocalPath : url;
            string content = File.ReadAllText(path);
            if (Regex.IsMatch(content, "<html|<body|<table|<p>", RegexOptions.IgnoreCase)) content = HtmlText(content);
            Text = content;
        }

        private static string HtmlText(string html)
        {
            string s = Regex.Replace(html, "<(head|style|script)[^>]*>.*?</\\1>", "", RegexOptions.IgnoreCase | RegexOptions.Singleline);
            s = Regex.Replace(s, "\\s+", " ");
            s = Regex.Replace(s, "<br\\s*/?>|</(p|tr|div|h[1-6]|li|table)>", "\r\n", RegexOptions.IgnoreCase);
            s = Regex.Replace(s, "</t[dh]>", "\t", RegexOptions.IgnoreCase);
            s = Regex.Replace(s, "<[^>]+>", "");
            s = Regex.Replace(s, "[ \t]*\r\n[ \t]*", "\r\n");
            return WebUtility.HtmlDecode(s).Trim();
        }

        public void BeginInit() { }
        public void EndInit() { }
    }
}
