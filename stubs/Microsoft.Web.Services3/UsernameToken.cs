// Stand-in for WSE 3's username token (Microsoft.Web.Services3.Security.Tokens): the OASIS WS-Security UsernameToken.
using System;
using System.Security.Cryptography;
using System.Xml;

namespace Microsoft.Web.Services3.Security.Tokens
{
    public enum PasswordOption
    {
        SendPlainText
    }

    public class UsernameToken
    {
        private const string Wsse = "http://docs.oasis-open.org/wss/2004/01/oasis-200401-wss-wssecurity-secext-1.0.xsd";
        private const string Wsu = "http://docs.oasis-open.org/wss/2004/01/oasis-200401-wss-wssecurity-utility-1.0.xsd";
        private const string PasswordText = "http://docs.oasis-open.org/wss/2004/01/oasis-200401-wss-username-token-profile-1.0#PasswordText";
        private const string Base64Binary = "http://docs.oasis-open.org/wss/2004/01/oasis-200401-wss-soap-message-security-1.0#Base64Binary";

        private readonly string username;
        private readonly string password;

        public UsernameToken(string username, string password, PasswordOption passwordOption)
        {
            this.username = username;
            this.password = password;
        }

        /// <summary>Writes wsse:Security with this token (password as plain text, a fresh nonce and
        /// the creation time) into a SOAP header of the envelope namespace envelopeNs.</summary>
        internal void WriteSecurityHeader(XmlWriter w, string envelopeNs)
        {
            var nonce = new byte[16];
            using (var rng = RandomNumberGenerator.Create())
                rng.GetBytes(nonce);
            string created = DateTime.UtcNow.ToString("yyyy-MM-ddTHH:mm:ss.fffZ");

            w.WriteStartElement("wsse", "Security", Wsse);
            w.WriteAttributeString("mustUnderstand", envelopeNs, "1");
            w.WriteStartElement("wsse", "UsernameToken", Wsse);
            w.WriteAttributeString("wsu", "Id", Wsu, "SecurityToken-" + Guid.NewGuid());
            w.WriteElementString("wsse", "Username", Wsse, username);
            w.WriteStartElement("wsse", "Password", Wsse);
            w.WriteAttributeString("Type", PasswordText);
            w.WriteString(password);
            w.WriteEndElement();
            w.WriteStartElement("wsse", "Nonce", Wsse);
            w.WriteAttributeString("EncodingType", Base64Binary);
            w.WriteString(Convert.ToBase64String(nonce));
            w.WriteEndElement();
            w.WriteElementString("wsu", "Created", Wsu, created);
            w.WriteEndElement();
            w.WriteEndElement();
        }
    }
}
