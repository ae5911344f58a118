namespace DordaNia.Services.PaymentGateways.Primitives
{
    /// <summary>
    /// Outcome of a gateway call: either successful, or an error with the gateway's reason and
    /// code. Gateways return errors as results instead of throwing.
    /// </summary>
    public class GatewayResult
    {
        public bool WasSuccessful { get; protected set; }

        public string ErrorCode { get; protected set; }

        public string ErrorReason { get; protected set; }

        public static GatewayResult Success()
        {
            return new GatewayResult { WasSuccessful = true };
        }

        public static GatewayResult<T> Success<T>(T result)
        {
            return new GatewayResult<T>(result);
        }

        public static GatewayResult Error(string reason, string code = null)
        {
            return new GatewayResult { ErrorReason = reason, ErrorCode = code };
        }

        public static GatewayResult<T> Error<T>(string reason, string code = null)
        {
            return new GatewayResult<T>(reason, code);
        }
    }

    /// <summary>
    /// A gateway outcome that carries a payload; Result is the default value on error.
    /// </summary>
    public class GatewayResult<T> : GatewayResult
    {
        internal GatewayResult(T result)
        {
            WasSuccessful = true;
            Result = result;
        }

        internal GatewayResult(string reason, string code)
        {
            ErrorReason = reason;
            ErrorCode = code;
        }

        public T Result { get; }
    }
}
