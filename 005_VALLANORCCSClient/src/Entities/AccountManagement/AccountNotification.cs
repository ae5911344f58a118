/*
 * A dated notification message on an account; NotificationDate is non-nullable, so a reply without
 * it leaves DateTime.MinValue.
 */
using System;
using VALLANOR.CCS.Client.Converters;
using Newtonsoft.Json;
using Newtonsoft.Json.Converters;

namespace VALLANOR.CCS.Client.Entities.AccountManagement
{
    public sealed class AccountNotification
    {
        [JsonProperty("notification")]
        public string Notification { get; set; }

        [JsonProperty("notificationDate")]
        [JsonConverter(typeof(DateTimeJsonConverter))]
        public DateTime NotificationDate { get; set; }
    }
}
