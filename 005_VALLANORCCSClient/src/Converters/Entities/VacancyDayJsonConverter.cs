using System;
using System.Collections.Generic;
using Newtonsoft.Json;
using Newtonsoft.Json.Linq;
using VALLANOR.CCS.Client.Entities.CareVacancy;

namespace VALLANOR.CCS.Client.Converters.Entities
{
    /// <summary>
    /// A vacancy day is sent either with a plain availability flag or with its sessions, never
    /// both: when the flag is set the sessions are left out, otherwise the sessions are written.
    /// </summary>
    public class VacancyDayJsonConverter : JsonConverter
    {
        private static readonly BooleanJsonConverter FlagConverter = new BooleanJsonConverter();
        private static readonly ListResultJsonConverter SessionsConverter = new ListResultJsonConverter();

        public override bool CanConvert(Type objectType)
        {
            return objectType == typeof(VacancyDays);
        }

        public override object ReadJson(JsonReader reader, Type objectType, object existingValue, JsonSerializer serializer)
        {
            if (reader.TokenType == JsonToken.Null)
            {
                return null;
            }

            var json = JObject.Load(reader);
            var day = new VacancyDays { Day = json["day"]?.ToString() };

            var flag = json["areVacanciesAvailable"];
            if (flag != null)
            {
                using (var flagReader = flag.CreateReader())
                {
                    flagReader.Read();
                    day.AreVacanciesAvailable = (bool?)FlagConverter.ReadJson(flagReader, typeof(bool?), null, serializer);
                }
            }

            var sessions = json["Sessions"];
            if (sessions != null)
            {
                using (var sessionsReader = sessions.CreateReader())
                {
                    sessionsReader.Read();
                    day.Sessions = (IList<VacancyDaySession>)SessionsConverter.ReadJson(sessionsReader, typeof(IList<VacancyDaySession>), null, serializer);
                }
            }

            return day;
        }

        public override void WriteJson(JsonWriter writer, object value, JsonSerializer serializer)
        {
            var day = (VacancyDays)value;

            writer.WriteStartObject();
            writer.WritePropertyName("day");
            writer.WriteValue(day.Day);

            if (day.AreVacanciesAvailable.HasValue)
            {
                writer.WritePropertyName("areVacanciesAvailable");
                FlagConverter.WriteJson(writer, day.AreVacanciesAvailable.Value, serializer);
            }
            else if (day.Sessions != null)
            {
                writer.WritePropertyName("Sessions");
                SessionsConverter.WriteJson(writer, day.Sessions, serializer);
            }

            writer.WriteEndObject();
        }
    }
}
