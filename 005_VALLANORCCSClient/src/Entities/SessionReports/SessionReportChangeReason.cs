/*
 * Holds one timestamped change reason text.
 */
using System;

namespace VALLANOR.CCS.Client.Entities.SessionReports
{
    public sealed class SessionReportChangeReason
    {
        [Newtonsoft.Json.JsonProperty("timeStamp")]
        public DateTimeOffset TimeStamp { get; set; }

        [Newtonsoft.Json.JsonProperty("reasonText")]
        public string ReasonText { get; set; }
    }
}
