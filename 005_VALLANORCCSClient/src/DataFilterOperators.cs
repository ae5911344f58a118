/*
 * Comparison operators for data filters: equal, less-or-equal, greater-or-equal.
 */
namespace VALLANOR.CCS.Client;

public enum DataFilterOperators
{
    Equals,
    LessAndEquals,
    GreaterAndEquals,
}
