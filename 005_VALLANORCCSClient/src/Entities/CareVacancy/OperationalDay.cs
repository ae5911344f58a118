/*
 * Groups a day name with that day's list of OpenCloses entries, as nested inside
 * OperationalDetails.
 */
using System.Collections.Generic;
using Newtonsoft.Json;

namespace VALLANOR.CCS.Client.Entities.CareVacancy
{
    public sealed class OperationalDay
    {
        [JsonProperty("day")]
        public string Day { get; set; }

        [JsonProperty("OpenCloses")]
        public IList<OpenCloses> OpenCloses { get; set; }
    }
}
