/*
 * Pairs an event date with the addresses recorded for a service's location; the address list
 * starts empty so addresses can be added directly.
 */
using System;
using System.Collections.Generic;
using Newtonsoft.Json;
using VALLANOR.CCS.Client.Converters;

namespace VALLANOR.CCS.Client.Entities.AccountManagement.Service
{
    public class ServiceLocationOfRecord
    {
        [JsonProperty("dateOfEvent")]
        [JsonConverter(typeof(DateTimeJsonConverter))]
        public DateTime DateOfEvent { get; set; }

        [JsonProperty("Address")]
        [JsonConverter(typeof(ListResultJsonConverter))]
        public IList<AccountAddress> Addresses { get; set; } = new List<AccountAddress>();
    }
}
