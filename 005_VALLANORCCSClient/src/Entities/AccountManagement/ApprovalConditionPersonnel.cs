using System;
using VALLANOR.CCS.Client.Converters;
using Newtonsoft.Json;
using Newtonsoft.Json.Converters;

namespace VALLANOR.CCS.Client.Entities.AccountManagement
{
    /// <summary>
    /// A person named in an approval condition. DateEducationToBeCompleted is non-nullable, so an
    /// absent value reads as DateTime.MinValue.
    /// </summary>
    public sealed class ApprovalConditionPersonnel
    {
        /// <summary>
        ///The unique identifier for records of this type.
        /// </summary>        
        [JsonProperty("personID")]
        public string PersonId { get; set; }

        /// <summary>
        ///The first (given) name of the person.
        /// </summary>        
        [JsonProperty("firstName")]
        public string FirstName { get; set; }

        /// <summary>
        ///The last (family) name of the person.
        /// </summary>        
        [JsonProperty("lastName")]
        public string LastName { get; set; }

        /// <summary>
        ///Date person needs to complete their child protection online learning module.
        /// </summary>        
        [JsonProperty("dateEducationToBeCompleted")]
        [JsonConverter(typeof(DateTimeJsonConverter))]
        public DateTime DateEducationToBeCompleted { get; set; }

        /// <summary>
        ///Type of restriction.
        /// </summary>        
        [JsonProperty("restrictionType")]
        public string RestrictionType { get; set; }
    }
}
