/*
 * Bundles centre, guardian, child and session report for one proof of entitlement; only Child is
 * created by default, so the others stay null until set.
 */
namespace DordaNia.Reports.Entities
{
    public class ProofOfEntitlement
    {
        public CentreDetails CentreDetails { get; set; }

        public GuardianDetails Guardian { get; set; }

        public ChildDetails Child { get; set; } = new ChildDetails();

        public EntitlementSessionReport SessionReport { get; set; }
    }
}
