/*
 * Holds constant expand paths for session subsidy queries.
 */
namespace VALLANOR.CCS.Client;

public static class EntityExpandOptions
{       
        public struct SessionSubsidy
        {
                public const string SessionOfCares = nameof(SessionOfCares);
                /// <summary>
                /// Joins the two names into a nested path, giving "SessionOfCares/Entitlements".
                /// </summary>
                public const string Entitlements = $"{nameof(SessionOfCares)}/{nameof(Entitlements)}";
        }
}
