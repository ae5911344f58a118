// Stand-in for WSE 3's SOAP client base (Microsoft.Web.Services3.WebServicesClientProtocol): SOAP over System.Web.Services plus the WS-Security username token.
using System.IO;
using System.Linq;
using System.Text;
using System.Web.Services.Protocols;
using System.Xml;
using Microsoft.Web.Services3.Design;
using Microsoft.Web.Services3.Security.Tokens;

namespace Microsoft.Web.Services3
{
    /// <summary>A SOAP client whose requests carry the client credential in a WS-Security header
    /// when the policy set asks for it (UsernameOverTransportAssertion).</summary>
    public class WebServicesClientProtocol : SoapHttpClientProtocol
    {
        private Policy policy;
        private UsernameToken credential;

        /// <summary>Whether messages must be MTOM-encoded; requests here are always plain SOAP.</summary>
        public bool RequireMtom { get; set; }

        public void SetPolicy(Policy policy)
        {
            this.policy = policy;
        }

        public void SetClientCredential<TSecurityToken>(TSecurityToken token) where TSecurityToken : UsernameToken
        {
            credential = token;
        }

        protected override XmlWriter GetWriterForMessage(SoapClientMessage message, int bufferSize)
        {
            bool sendToken = credential != null && policy != null && policy.Assertions.OfType<UsernameOverTransportAssertion>().Any();
            if (!sendToken)
                return base.GetWriterForMessage(message, bufferSize);
            var text = new StreamWriter(message.Stream, RequestEncoding ?? new UTF8Encoding(false), bufferSize < 512 ? 512 : bufferSize);
            return new SecurityHeaderWriter(text, credential);
        }

        /// <summary>Writes the envelope as given, with the Security header put in before the Body
        /// (or first inside a Header the envelope already has).</summary>
        private sealed class SecurityHeaderWriter : XmlTextWriter
        {
            private readonly UsernameToken token;
            private string envelopeNs;
            private bool written;

            public SecurityHeaderWriter(TextWriter w, UsernameToken token) : base(w)
            {
                this.token = token;
            }

            public override void WriteStartElement(string prefix, string localName, string ns)
            {
                if (localName == "Envelope" && envelopeNs == null)
                    envelopeNs = ns;
                else if (!written && ns == envelopeNs && (localName == "Header" || localName == "Body"))
                {
                    written = true;
                    base.WriteStartElement(prefix, "Header", ns);
                    token.WriteSecurityHeader(this, ns);
                    if (localName == "Header")
                        return;
                    base.WriteEndElement();
                }
                base.WriteStartElement(prefix, localName, ns);
            }
        }
    }
}
