/*
 * Records a number of offered child care places together with the date that count took effect,
 * both as required non-nullable values.
 */
using System;
using Newtonsoft.Json;
using VALLANOR.CCS.Client.Converters;

namespace VALLANOR.CCS.Client.Entities.AccountManagement.Service
{
    public class ChildCarePlaces
    {
        [JsonProperty("numberOffered")]
        public int NumberOffered { get; set; }

        [JsonProperty("numberOfferedDateOfEvent")]
        [JsonConverter(typeof(DateTimeJsonConverter))]
        public DateTime DateOfEvent { get; set; }
    }
}
