/*
 * Holds one time-in and time-out pair within a care session. Both values are read as TimeSpans
 * through TimeSpanJsonConverter.
 */
using System;
using VALLANOR.CCS.Client.Converters;
using Newtonsoft.Json;

namespace VALLANOR.CCS.Client.Entities.SessionReports
{
    public sealed class AttendanceTime
    {
        [JsonProperty("timeIn"), JsonConverter(typeof(TimeSpanJsonConverter))]
        public TimeSpan TimeIn { get; set; }
        
        [JsonProperty("timeOut"), JsonConverter(typeof(TimeSpanJsonConverter))]
        public TimeSpan TimeOut { get; set; }
    }
}
