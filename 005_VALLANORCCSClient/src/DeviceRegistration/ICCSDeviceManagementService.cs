/*
 * Registers a device from a payload and refreshes device access without one; both return a
 * RegistrationDeviceResult.
 */
using System.Threading;
using System.Threading.Tasks;

namespace VALLANOR.CCS.Client.DeviceRegistration;
public interface ICCSDeviceManagementService
{
    Task<RegistrationDeviceResult> RegisterDeviceAsync(RegistrationDevicePayload payload,
        CancellationToken cancellationToken = default);

    Task<RegistrationDeviceResult> RefreshDeviceAccessAsync(CancellationToken cancellationToken = default);
}
