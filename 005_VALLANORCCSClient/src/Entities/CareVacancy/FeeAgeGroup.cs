/*
 * Maps one age group's usual fee and its list of FeeInclusion entries, as nested inside
 * SessionFees.
 */
using System.Collections.Generic;
using VALLANOR.CCS.Client.Converters;
using Newtonsoft.Json;

namespace VALLANOR.CCS.Client.Entities.CareVacancy
{
    public sealed class FeeAgeGroup
    {
        [JsonProperty("ageGroup")]
        public string AgeGroup { get; set; }

        /// <summary>
        /// The extra true is passed to the NumberJsonConverter constructor; it is the same form
        /// used for other amounts in this client.
        /// </summary>
        [JsonProperty("usualFeeAmount")]
        [JsonConverter(typeof(NumberJsonConverter), true)]
        public decimal UsualFeeAmount { get; set; }

        [JsonProperty("Inclusions")]
        public IList<FeeInclusion> Inclusions { get; set; }
    }
}
