/*
 * Holds the weekly vacancy picture: the week's start date and one VacancyDays entry per listed
 * day.
 */
using System;
using System.Collections.Generic;
using VALLANOR.CCS.Client.Converters;
using Newtonsoft.Json;

namespace VALLANOR.CCS.Client.Entities.CareVacancy
{
    public sealed class Vacancies
    {
        /// <summary>
        /// The JSON key is CCSWeekStartDate, and the value is read and written through
        /// DateTimeJsonConverter.
        /// </summary>
        [JsonProperty("CCSWeekStartDate")]
        [JsonConverter(typeof(DateTimeJsonConverter))]
        public DateTime WeekStartDate { get; set; }

        [JsonProperty("Days")]
        public IList<VacancyDays> Days { get; set; }
    }
}
