/*
 * Holds one inclusion code for a fee age group; its only constructor requires the code.
 */
using Newtonsoft.Json;

namespace VALLANOR.CCS.Client.Entities.CareVacancy
{
    public class FeeInclusion
    {
        [JsonProperty("inclusionCode")]
        public string Code { get; set; }

        public FeeInclusion(string code)
        {
            Code = code;
        }
    }
}
