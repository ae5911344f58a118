namespace VALLANOR.CCS.Client.Entities.AccountManagement.Personnel
{
    using Newtonsoft.Json;

    /// <summary>
    /// The declarations given when a personnel is submitted: which checks were done and whether
    /// any adverse event is known.
    /// </summary>
    public class PersonnelDeclarations
    {
        [JsonProperty("adverseEvents")]
        public bool AdverseEvents { get; set; }

        [JsonProperty("australianFinancialSecurityAuthority")]
        public bool AustralianFinancialSecurityAuthority { get; set; }

        [JsonProperty("australianSecuritiesInvestmentsCommission")]
        public bool AustralianSecuritiesInvestmentsCommission { get; set; }

        [JsonProperty("policeCheck")]
        public bool PoliceCheck { get; set; }

        [JsonProperty("WWCC")]
        public bool WWCC { get; set; }
    }
}
