/*
 * Carries a serious incident report as notification text, steps taken and incident date;
 * IncidentDate is non-nullable, so an unset date still reaches the converter as default(DateTime).
 */
using System;
using Newtonsoft.Json;
using VALLANOR.CCS.Client.Converters;

namespace VALLANOR.CCS.Client.Entities.AccountManagement.Service
{
    public class SeriousIncidentsNotification
    {
        [JsonProperty("notification")]
        public string Notification { get; set; }
        
        [JsonProperty("stepsTaken")]
        public string StepsTaken { get; set; }

        [JsonProperty("dateOfSeriousIncident")]
        [JsonConverter(typeof(DateTimeJsonConverter))]
        public DateTime IncidentDate { get; set; }
    }


}
