/*
 * Describes one service offering on a day: whether the centre is open and its opening and closing
 * times.
 */
using System;
using VALLANOR.CCS.Client.Converters;
using Newtonsoft.Json;

namespace VALLANOR.CCS.Client.Entities.CareVacancy
{
    public sealed class OpenCloses
    {
        [JsonProperty("serviceBeingOffered")]
        public string ServiceOffered { get; set; }

        [JsonProperty("isCentreOpen")]
        [JsonConverter(typeof(BooleanJsonConverter))]
        public bool IsCentreOpen { get; set; }

        /// <summary>
        /// OpenTime and CloseTime have no converter, so Newtonsoft's default TimeSpan handling
        /// applies, unlike EnrolmentSession's times, which use TimeSpanJsonConverter.
        /// </summary>
        [JsonProperty("openTime")]
        public TimeSpan OpenTime { get; set; }

        [JsonProperty("closeTime")]
        public TimeSpan CloseTime { get; set; }
    }
}
