using System;

namespace CCSServiceProxy.CCMS
{
    /// <summary>
    /// Thrown when CCMS returns an unsuccessful response.
    /// </summary>
    public sealed class CCMSResponseFailException : Exception
    {
        /// <summary>
        /// Gets the error response.
        /// </summary>
        public CCMSResponseError ErrorResponse { get; }

        /// <summary>
        /// The exception message is the fault text, or null when the error response is null.
        /// </summary>
        public CCMSResponseFailException(CCMSResponseError errorResponse) : base(errorResponse?.FaultText)
        {
            ErrorResponse = errorResponse;
        }
    }
}
