// Stand-in for WSE 3's client policy (Microsoft.Web.Services3.Design): the assertions a SOAP client applies.
using System.Collections.ObjectModel;

namespace Microsoft.Web.Services3.Design
{
    public class Policy
    {
        public Policy()
        {
        }

        public Policy(params PolicyAssertion[] assertions)
        {
            foreach (var assertion in assertions)
                Assertions.Add(assertion);
        }

        public Collection<PolicyAssertion> Assertions { get; } = new Collection<PolicyAssertion>();
    }

    public abstract class PolicyAssertion
    {
    }

    /// <summary>Sends the client's username token in the message; the transport (https) protects it.</summary>
    public class UsernameOverTransportAssertion : PolicyAssertion
    {
    }
}
