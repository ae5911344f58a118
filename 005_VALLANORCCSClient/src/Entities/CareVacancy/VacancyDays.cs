/*
 * Holds one day's vacancy data: the day, an overall availability flag and that day's sessions.
 */
using System.Collections.Generic;
using VALLANOR.CCS.Client.Converters;
using VALLANOR.CCS.Client.Converters.Entities;
using Newtonsoft.Json;

namespace VALLANOR.CCS.Client.Entities.CareVacancy
{
    /// <summary>
    /// This class-level converter handles the whole type in place of default serialisation, so how
    /// the property attributes below apply depends on VacancyDayJsonConverter.
    /// </summary>
    [JsonConverter(typeof(VacancyDayJsonConverter))]
    public sealed class VacancyDays
    {
        [JsonProperty("day")]
        public string Day { get; set; }

        /// <summary>
        /// The flag is nullable, so it stays null when the day carries no availability value.
        /// </summary>
        [JsonProperty("areVacanciesAvailable")]
        [JsonConverter(typeof(BooleanJsonConverter))]
        public bool? AreVacanciesAvailable { get; set; }

        [JsonProperty("Sessions")]
        public IList<VacancyDaySession> Sessions { get; set; }
    }
}
