/*
 * Holds one status entry for a session report: the status code, its text, the reason and the
 * timestamp.
 */
using System;

namespace VALLANOR.CCS.Client.Entities.SessionReports
{
    public sealed class SessionReportStatus
    {
        [Newtonsoft.Json.JsonProperty("statusText")]
        public string StatusText { get; set; }

        [Newtonsoft.Json.JsonProperty("timeStamp")]
        public DateTimeOffset TimeStamp { get; set; }

        [Newtonsoft.Json.JsonProperty("status")]
        public string Status { get; set; }

        [Newtonsoft.Json.JsonProperty("reason")]
        public string Reason { get; set; }
    }
}
