/*
 * Holds a service's operating schedule as of DateOfEvent, made up of one OperationalDay per listed
 * day, each with its OpenCloses entries.
 */
using System;
using System.Collections.Generic;
using VALLANOR.CCS.Client.Converters;
using Newtonsoft.Json;

namespace VALLANOR.CCS.Client.Entities.CareVacancy
{
    public class OperationalDetails
    {
        [JsonProperty("dateOfEvent")]
        [JsonConverter(typeof(DateTimeJsonConverter))]
        public DateTime DateOfEvent { get; set; }

        [JsonProperty("OperationalDays")]
        public IList<OperationalDay> OperationalDays { get; set; }
    }
}
