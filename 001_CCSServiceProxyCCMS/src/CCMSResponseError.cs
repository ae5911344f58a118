namespace CCSServiceProxy.CCMS
{
    /// <summary>
    /// Represents the error returned by CCMS.
    /// </summary>
    public class CCMSResponseError
    {
        /// <summary>
        /// Filled by deserializing the body of a failed CCMS response.
        /// </summary>
        public string FaultCode { get; set; }

        public string Category { get; set; }

        public string ReferenceID { get; set; }

        public string RawFaultData { get; set; }

        public string FaultText { get; set; }
    }
}
