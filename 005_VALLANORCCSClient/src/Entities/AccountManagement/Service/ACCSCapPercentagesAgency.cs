/*
 * Carries an agency name, which Newtonsoft.Json writes and reads under the JSON key "name".
 */
namespace VALLANOR.CCS.Client.Entities.AccountManagement.Service
{
    using Newtonsoft.Json;

    public class ACCSCapPercentagesAgency
    {
        [JsonProperty("name")]
        public string Name { get; set; }

        /// <summary>
        /// Leaves Name null until it is set.
        /// </summary>
        public ACCSCapPercentagesAgency() {}
        public ACCSCapPercentagesAgency(string name)
        {
            Name = name;
        }
    }
}
