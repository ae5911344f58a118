using System;

namespace VALLANOR.CCS.Client
{
    /// <summary>
    /// The exception that is thrown when PRODA refuses to issue an access token.
    /// </summary>
    public class CCSAuthFailException : Exception
    {
        /// <summary>
        /// The error code PRODA answered with, e.g. "invalid_grant".
        /// </summary>
        public string ErrorCode { get; }

        /// <summary>
        /// Initializes a new instance of the <see cref="CCSAuthFailException"/> class.
        /// </summary>
        /// <param name="errorDescription">The error description, used as the message.</param>
        /// <param name="errorCode">The error code.</param>
        public CCSAuthFailException(string errorDescription, string errorCode)
            : base(errorDescription)
        {
            ErrorCode = errorCode;
        }
    }
}
