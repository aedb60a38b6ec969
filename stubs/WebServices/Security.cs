// Stand-in for Microsoft.Web.Services.Security (WSE 1.0): the members the Tracker's proxy (017 App.GetProxy) and
// service (004 DataServ1.Authenticater) use. A UsernameToken carries user, password (hashed, plain or none),
// nonce and creation time; SecurityHeader writes it into and reads it from a SOAP Security header. A Signature
// only names its token: it is kept with the context and not sent.
using System;
using System.Collections;
using System.Security.Cryptography;
using System.Text;
using System.Xml;

namespace Microsoft.Web.Services.Security
{
    public enum PasswordOption { SendNone, SendHashed, SendPlainText }

    public interface ISecurityElement { }

    public abstract class SecurityToken { }

    public class UsernameToken : SecurityToken
    {
        private readonly string username;
        private readonly string password;
        private readonly PasswordOption passwordOption;
        private readonly byte[] nonce;
        private readonly DateTime created;

        public UsernameToken(string username, string password, PasswordOption passwordOption)
        {
            this.username = username;
            this.password = password;
            this.passwordOption = passwordOption;
            nonce = new byte[16];
            new RNGCryptoServiceProvider().GetBytes(nonce);
            created = DateTime.UtcNow;
        }

        // A token read back from a message: the password is the text that was sent (the digest when hashed).
        internal UsernameToken(string username, string password, PasswordOption passwordOption, byte[] nonce, DateTime created)
        {
            this.username = username;
            this.password = password;
            this.passwordOption = passwordOption;
            this.nonce = nonce;
            this.created = created;
        }

        public string Username { get { return username; } }
        public string Password { get { return password; } }
        public PasswordOption PasswordOption { get { return passwordOption; } }
        public byte[] Nonce { get { return nonce; } }
        public DateTime Created { get { return created; } }

        // Base64 of SHA-1 over nonce, creation time and password.
        internal static string Digest(byte[] nonce, string created, string password)
        {
            byte[] c = Encoding.UTF8.GetBytes(created);
            byte[] p = Encoding.UTF8.GetBytes(password ?? "");
            byte[] all = new byte[nonce.Length + c.Length + p.Length];
            nonce.CopyTo(all, 0);
            c.CopyTo(all, nonce.Length);
            p.CopyTo(all, nonce.Length + c.Length);
            using (SHA1 sha = SHA1.Create())
                return Convert.ToBase64String(sha.ComputeHash(all));
        }
    }

    public class Signature : ISecurityElement
    {
        private readonly SecurityToken token;

        public Signature(SecurityToken token) { this.token = token; }

        public SecurityToken SecurityToken { get { return token; } }
    }

    public class SecurityTokenCollection : CollectionBase
    {
        public int Add(SecurityToken token) { return List.Add(token); }
        public SecurityToken this[int index] { get { return (SecurityToken)List[index]; } }
    }

    public class SecurityElementCollection : CollectionBase
    {
        public int Add(ISecurityElement element) { return List.Add(element); }
    }

    public class Security
    {
        private readonly SecurityTokenCollection tokens = new SecurityTokenCollection();
        private readonly SecurityElementCollection elements = new SecurityElementCollection();

        public SecurityTokenCollection Tokens { get { return tokens; } }
        public SecurityElementCollection Elements { get { return elements; } }
    }

    // The Security header in the SOAP envelope: written by the client protocol, read by the service extension.
    internal static class SecurityHeader
    {
        internal const string Soap = "http://schemas.xmlsoap.org/soap/envelope/";
        internal const string Wsse = "http://schemas.xmlsoap.org/ws/2002/07/secext";
        internal const string Wsu = "http://schemas.xmlsoap.org/ws/2002/07/utility";

        internal static void Write(XmlDocument envelope, Security security)
        {
            if (security.Tokens.Count == 0) return;
            XmlElement root = envelope.DocumentElement;
            XmlElement header = (XmlElement)root.SelectSingleNode("*[local-name()='Header']");
            if (header == null)
            {
                header = envelope.CreateElement(root.Prefix, "Header", root.NamespaceURI);
                root.PrependChild(header);
            }
            XmlElement sec = envelope.CreateElement("wsse", "Security", Wsse);
            header.AppendChild(sec);
            // Only UsernameTokens go into the header, and any other token in the collection is
            // skipped without a message, whereas WSE 1.0 also writes other kinds, such as X.509
            // tokens.
            foreach (SecurityToken t in security.Tokens)
            {
                UsernameToken u = t as UsernameToken;
                if (u == null) continue;
                string created = XmlConvert.ToString(u.Created, XmlDateTimeSerializationMode.Utc);
                XmlElement token = Child(sec, "wsse", "UsernameToken", Wsse, null);
                Child(token, "wsse", "Username", Wsse, u.Username);
                if (u.PasswordOption == PasswordOption.SendHashed)
                    Child(token, "wsse", "Password", Wsse, UsernameToken.Digest(u.Nonce, created, u.Password)).SetAttribute("Type", "wsse:PasswordDigest");
                else if (u.PasswordOption == PasswordOption.SendPlainText)
                    Child(token, "wsse", "Password", Wsse, u.Password).SetAttribute("Type", "wsse:PasswordText");
                Child(token, "wsse", "Nonce", Wsse, Convert.ToBase64String(u.Nonce));
                Child(token, "wsu", "Created", Wsu, created);
            }
        }

        internal static Security Read(XmlDocument envelope)
        {
            Security security = new Security();
            XmlNamespaceManager ns = new XmlNamespaceManager(envelope.NameTable);
            ns.AddNamespace("wsse", Wsse);
            ns.AddNamespace("wsu", Wsu);
            foreach (XmlElement token in envelope.SelectNodes("/*/*[local-name()='Header']/wsse:Security/wsse:UsernameToken", ns))
            {
                XmlElement password = (XmlElement)token.SelectSingleNode("wsse:Password", ns);
                PasswordOption option = PasswordOption.SendNone;
                if (password != null)
                    option = password.GetAttribute("Type") == "wsse:PasswordDigest" ? PasswordOption.SendHashed : PasswordOption.SendPlainText;
                XmlNode nonce = token.SelectSingleNode("wsse:Nonce", ns);
                XmlNode created = token.SelectSingleNode("wsu:Created", ns);
                security.Tokens.Add(new UsernameToken(Text(token.SelectSingleNode("wsse:Username", ns)),
                    password == null ? null : password.InnerText, option,
                    nonce == null ? new byte[0] : Convert.FromBase64String(nonce.InnerText),
                    created == null ? DateTime.MinValue : XmlConvert.ToDateTime(created.InnerText, XmlDateTimeSerializationMode.Utc)));
            }
            return security;
        }

        private static XmlElement Child(XmlElement parent, string prefix, string name, string ns, string text)
        {
            XmlElement e = parent.OwnerDocument.CreateElement(prefix, name, ns);
            if (text != null) e.InnerText = text;
            parent.AppendChild(e);
            return e;
        }

        private static string Text(XmlNode node) { return node == null ? null : node.InnerText; }
    }
}
