/*
 * Vacancies for one session type on a day.
 */
using VALLANOR.CCS.Client.Converters;
using Newtonsoft.Json;
using System.Collections.Generic;

namespace VALLANOR.CCS.Client.Entities.CareVacancy
{
    public sealed class VacancyDaySession
    {
        [JsonProperty("sessionType")]
        public string SessionType { get; set; }

        /// <summary>
        /// Not initialized and has no list converter, so it stays null unless the JSON or a caller
        /// sets it.
        /// </summary>
        [JsonProperty("SessionVacancies")]
        public IList<SessionVacancy> SessionVacancies { get; set; }
    }
}
