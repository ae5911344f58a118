using System;
using System.Globalization;
using System.Net.Http;
using System.Threading.Tasks;
using Newtonsoft.Json.Linq;

namespace VALLANOR.CCS.Client.DeviceRegistration;

/// <summary>
/// PRODA's answer to a device activation or key refresh, with the new private key that was
/// registered; the key must be kept, as the device signs its logins with it from now on.
/// </summary>
public class RegistrationDeviceResult : ServiceResponse
{
    private const string ActiveStatus = "ACTIVE";

    public string DeviceName { get; set; }

    public string PRODAOrgId { get; set; }

    public string PrivateRSAKeysXml { get; set; }

    public string DeviceStatus { get; set; }

    public DateTime? DeviceExpiryOn { get; set; }

    public DateTime? KeyExpiryOn { get; set; }

    public DateTime? DeviceUpdatedOn { get; set; }

    /// <summary>
    /// True when PRODA answered that the device is active.
    /// </summary>
    public bool IsDeviceActivated => Success && string.Equals(DeviceStatus, ActiveStatus, StringComparison.OrdinalIgnoreCase);

    internal override async Task LoadFromResponseAsync(HttpResponseMessage response, object additionalParameters = null)
    {
        PrivateRSAKeysXml = additionalParameters as string;
        await base.LoadFromResponseAsync(response, additionalParameters);
        if (!Success)
        {
            return;
        }

        ResponseContentString = await response.Content.ReadAsStringAsync();
        var json = JObject.Parse(ResponseContentString);
        DeviceName = json.Value<string>("deviceName");
        PRODAOrgId = json.Value<string>("orgId");
        DeviceStatus = json.Value<string>("deviceStatus");
        DeviceExpiryOn = ParseDate(json["deviceExpiry"]);
        KeyExpiryOn = ParseDate(json["keyExpiry"]);
        DeviceUpdatedOn = DateTime.Now;
    }

    private static DateTime? ParseDate(JToken token)
    {
        if (token == null || token.Type == JTokenType.Null)
        {
            return null;
        }

        return token.Type == JTokenType.Date
            ? token.Value<DateTime>().ToLocalTime()
            : DateTime.Parse(token.ToString(), CultureInfo.InvariantCulture, DateTimeStyles.AdjustToUniversal | DateTimeStyles.AssumeUniversal).ToLocalTime();
    }
}
