/*
 * Groups the fee age groups under one session type, as listed in Fees.SessionFees.
 */
using System.Collections.Generic;
using Newtonsoft.Json;

namespace VALLANOR.CCS.Client.Entities.CareVacancy
{
    public sealed class SessionFees
    {
        [JsonProperty("sessionType")]
        public string SessionType { get; set; }

        [JsonProperty("AgeGroups")]
        public IList<FeeAgeGroup> AgeGroups { get; set; }
    }
}
