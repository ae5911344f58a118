/*
 * Pairs a vacancy type with its list of SessionAgeGroup entries, each giving availability per age
 * group.
 */
using System.Collections.Generic;
using Newtonsoft.Json;

namespace VALLANOR.CCS.Client.Entities.CareVacancy
{
    public sealed class SessionVacancy
    {
        [JsonProperty("vacancyType")]
        public string VacancyType { get; set; }

        [JsonProperty("SessionAgeGroups")]
        public IList<SessionAgeGroup> SessionAgeGroups { get; set; }
    }
}
