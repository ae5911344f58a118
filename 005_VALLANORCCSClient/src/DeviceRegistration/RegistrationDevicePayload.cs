namespace VALLANOR.CCS.Client.DeviceRegistration;

/// <summary>
/// What PRODA needs to activate a device: the device name and activation code (DAC) made on
/// PRODA for the organisation.
/// </summary>
public class RegistrationDevicePayload
{
    public string DeviceName { get; set; }

    public string PRODAOrgId { get; set; }

    public string DeviceActivationCode { get; set; }
}
