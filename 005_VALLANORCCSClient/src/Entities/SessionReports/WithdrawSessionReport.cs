/*
 * Describes a session report withdrawal. It carries the service id and reasons in JSON, plus an
 * enrolment and start date on the object.
 */
using System;
using Newtonsoft.Json;

namespace VALLANOR.CCS.Client.Entities.SessionReports
{
    /// <summary>
    /// OptIn serialization means only members marked JsonProperty are read or written.
    /// ReportStartDate and EnrolmentId therefore never appear in the JSON body.
    /// </summary>
    [JsonObject(MemberSerialization = MemberSerialization.OptIn)]
    public class WithdrawSessionReport : CCSEntityBase
    {
        public DateTime ReportStartDate { get; set; }
        public string EnrolmentId { get; set; }

        [JsonProperty("serviceID")]
        public string ServiceId { get; set; }

        [JsonProperty("withdrawReason")]
        public string Reason { get; set; }

        [JsonProperty("reasonForLateWithdrawal")]
        public string ReasonForLateWithdrawal { get; set; }
    }
}
