/*
 * Pairs an age group with a plain JSON boolean saying whether vacancies are available.
 */
using Newtonsoft.Json;

namespace VALLANOR.CCS.Client.Entities.CareVacancy
{
    public sealed class SessionAgeGroup
    {
        [JsonProperty("ageGroup")]
        public string AgeGroup { get; set; }

        [JsonProperty("areVacanciesAvailable")]
        public bool AreVacanciesAvailable { get; set; }
    }
}
