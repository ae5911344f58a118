/*
 * Builds a JWT string from deviceName, prodaOrgId and privateKey.
 */
using System.Threading.Tasks;

namespace VALLANOR.CCS.Client;

public interface IJwtTokenGenerator
{
    Task<string> GenerateAsync(string deviceName, string prodaOrgId, string privateKey);
}
