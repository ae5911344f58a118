/*
 * Response for reading an ACCS percentage, with its own deserialization.
 */
namespace VALLANOR.CCS.Client.Entities.ACCS
{
    using VALLANOR.CCS.Client.Json;

    public class ReadPercentageServiceResponse : GenericServiceResponse<ACCSPercentage>
    {
        protected override T DeserializeJson<T>(string jsonContent)
        {
            // Passes the name ACCSPercentage to EntityJsonConvert instead of using the base
            // class's deserialization.
            return EntityJsonConvert.Deserialize<T>(jsonContent, "ACCSPercentage");
        }
    }
}
