// Stand-in for Microsoft.Web.Services (WSE 1.0): SoapContext, the client base class WebServicesClientProtocol
// (its RequestSoapContext's Security tokens go into the request's SOAP Security header) and, for the service,
// HttpSoapContext.RequestContext, filled by WebServicesExtension, the SoapExtension that the service's
// web.config registers (system.web/webServices/soapExtensionTypes). No password provider is configured in the
// Tracker, so tokens are read back as sent and not checked against a password.
using System;
using System.IO;
using System.Net;
using System.Text;
using System.Web;
using System.Web.Services.Protocols;
using System.Xml;

namespace Microsoft.Web.Services
{
    public class SoapContext
    {
        private readonly Security.Security security;

        public SoapContext() : this(new Security.Security()) { }

        internal SoapContext(Security.Security security) { this.security = security; }

        public Security.Security Security { get { return security; } }
    }

    public sealed class HttpSoapContext
    {
        internal const string ItemKey = "Microsoft.Web.Services.RequestContext";

        private HttpSoapContext() { }

        // The context of the SOAP request being served; Nothing outside a SOAP request.
        public static SoapContext RequestContext
        {
            get
            {
                HttpContext http = HttpContext.Current;
                return http == null ? null : (SoapContext)http.Items[ItemKey];
            }
        }
    }

    public class WebServicesClientProtocol : SoapHttpClientProtocol
    {
        private SoapContext requestSoapContext = new SoapContext();

        /// <summary>
        /// Only the request side is kept. WSE's client protocol also has a ResponseSoapContext
        /// filled from the reply's headers, which has no counterpart here, so the reply's SOAP
        /// headers are not read.
        /// </summary>
        public SoapContext RequestSoapContext { get { return requestSoapContext; } }

        protected override WebRequest GetWebRequest(Uri uri)
        {
            return new SecuredRequest(base.GetWebRequest(uri), requestSoapContext);
        }

        // Passes everything to the HTTP request, except that the SOAP envelope is buffered and gets the
        // Security header before it is sent.
        private sealed class SecuredRequest : WebRequest
        {
            private readonly WebRequest inner;
            private readonly SoapContext context;

            internal SecuredRequest(WebRequest inner, SoapContext context)
            {
                this.inner = inner;
                this.context = context;
            }

            public override string Method { get { return inner.Method; } set { inner.Method = value; } }
            public override Uri RequestUri { get { return inner.RequestUri; } }
            public override WebHeaderCollection Headers { get { return inner.Headers; } set { inner.Headers = value; } }
            public override string ContentType { get { return inner.ContentType; } set { inner.ContentType = value; } }
            /// <summary>
            /// A length set by the SOAP client is ignored, unlike on an HttpWebRequest, which keeps
            /// it. Send sets the length from the rewritten envelope, which the Security header
            /// makes longer.
            /// </summary>
            public override long ContentLength { get { return inner.ContentLength; } set { } }
            public override ICredentials Credentials { get { return inner.Credentials; } set { inner.Credentials = value; } }
            public override bool PreAuthenticate { get { return inner.PreAuthenticate; } set { inner.PreAuthenticate = value; } }
            public override int Timeout { get { return inner.Timeout; } set { inner.Timeout = value; } }
            public override IWebProxy Proxy { get { return inner.Proxy; } set { inner.Proxy = value; } }
            public override string ConnectionGroupName { get { return inner.ConnectionGroupName; } set { inner.ConnectionGroupName = value; } }

            public override Stream GetRequestStream() { return new EnvelopeStream(this); }

            public override WebResponse GetResponse() { return inner.GetResponse(); }

            public override void Abort() { inner.Abort(); }

            internal void Send(byte[] envelope)
            {
                XmlDocument doc = new XmlDocument();
                doc.PreserveWhitespace = true;
                doc.Load(new MemoryStream(envelope));
                Security.SecurityHeader.Write(doc, context.Security);
                MemoryStream output = new MemoryStream();
                XmlWriterSettings settings = new XmlWriterSettings();
                settings.Encoding = new UTF8Encoding(false);
                using (XmlWriter w = XmlWriter.Create(output, settings)) doc.Save(w);
                inner.ContentLength = output.Length;
                using (Stream s = inner.GetRequestStream()) output.WriteTo(s);
            }
        }

        private sealed class EnvelopeStream : MemoryStream
        {
            private SecuredRequest owner;

            internal EnvelopeStream(SecuredRequest owner) { this.owner = owner; }

            protected override void Dispose(bool disposing)
            {
                SecuredRequest o = owner;
                owner = null;
                if (o != null) o.Send(ToArray());
                base.Dispose(disposing);
            }
        }
    }

    // Server side: reads the request envelope's Security header into HttpSoapContext.RequestContext.
    public class WebServicesExtension : SoapExtension
    {
        private Stream wireStream;
        private MemoryStream workStream;

        public override object GetInitializer(Type serviceType) { return null; }

        public override object GetInitializer(LogicalMethodInfo methodInfo, SoapExtensionAttribute attribute) { return null; }

        public override void Initialize(object initializer) { }

        public override Stream ChainStream(Stream stream)
        {
            wireStream = stream;
            workStream = new MemoryStream();
            return workStream;
        }

        public override void ProcessMessage(SoapMessage message)
        {
            switch (message.Stage)
            {
                case SoapMessageStage.BeforeDeserialize:
                    Copy(wireStream, workStream);
                    workStream.Position = 0;
                    XmlDocument doc = new XmlDocument();
                    doc.Load(workStream);
                    workStream.Position = 0;
                    if (HttpContext.Current != null)
                        HttpContext.Current.Items[HttpSoapContext.ItemKey] = new SoapContext(Security.SecurityHeader.Read(doc));
                    break;
                case SoapMessageStage.AfterSerialize:
                    workStream.Position = 0;
                    Copy(workStream, wireStream);
                    break;
            }
        }

        private static void Copy(Stream from, Stream to)
        {
            byte[] buffer = new byte[8192];
            int n;
            while ((n = from.Read(buffer, 0, buffer.Length)) > 0) to.Write(buffer, 0, n);
            to.Flush();
        }
    }
}
