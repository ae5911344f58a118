/*
 * Reads the CCSEntityDescription attribute from an entity type, giving null when the type has
 * none.
 */
namespace VALLANOR.CCS.Client.Utils
{
    using System.Reflection;

    using VALLANOR.CCS.Client.Entities;

    internal static class EntityUtils
    {
        public static CCSEntityDescriptionAttribute GetEntityDescription<T>()
        {
            return typeof(T).GetTypeInfo().GetCustomAttribute<CCSEntityDescriptionAttribute>();
        }
    }
}
