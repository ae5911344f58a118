/*
 * JSON property usage modes, from none through read/write to filter-only.
 */
namespace VALLANOR.CCS.Client
{
    public enum JsonPropertyBehaviours
    {
        None,
        ReadWrite,
        ReadOnly,
        WriteOnly,
        FilterOnly,
    }
}
