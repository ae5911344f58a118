/*
 * Wraps one record string under the JSON key record, with an empty constructor for the serializer
 * and object initialisers and a one-argument shorthand.
 */
using Newtonsoft.Json;

namespace VALLANOR.CCS.Client.Entities.AccountManagement.Service
{
    public class ApprovalConditionRecord
    {
        [JsonProperty("record")]
        public string Record { get; set; }

        public ApprovalConditionRecord() { }

        public ApprovalConditionRecord(string record)
        {
            Record = record;
        }
    }
}
