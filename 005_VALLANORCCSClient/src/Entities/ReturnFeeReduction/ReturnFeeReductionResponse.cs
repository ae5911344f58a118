/*
 * Ties GenericServiceResponse to ReturnFeeReductionResult, so this response's Result has that
 * type.
 */
namespace VALLANOR.CCS.Client.Entities.ReturnFeeReduction
{
    public class ReturnFeeReductionResponse : GenericServiceResponse<ReturnFeeReductionResult>
    {
    }
}
