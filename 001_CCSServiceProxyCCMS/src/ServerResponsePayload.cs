namespace CCSServiceProxy.CCMS
{
    /// <summary>
    /// Represents the outcome of a server call.
    /// </summary>
    public class ServerResponsePayload
    {
        /// <summary>
        /// Gets or sets a value indicating whether the call was successful.
        /// </summary>
        public bool WasSuccessful { get; set; }

        /// <summary>
        /// Gets or sets the error message.
        /// </summary>
        public string ErrorMessage { get; set; }

        /// <summary>
        /// Builds a failed outcome that carries no content.
        /// </summary>
        public static ServerResponsePayload Error(string errorMessage)
        {
            return new ServerResponsePayload { WasSuccessful = false, ErrorMessage = errorMessage };
        }

        public static ServerResponsePayload<TResult> Success<TResult>(TResult content)
        {
            return new ServerResponsePayload<TResult> { WasSuccessful = true, Content = content };
        }

        /// <summary>
        /// Builds a failed outcome that can still carry content along with the error message.
        /// </summary>
        public static ServerResponsePayload<TResult> Error<TResult>(string errorMessage, TResult content)
        {
            return new ServerResponsePayload<TResult> { WasSuccessful = false, ErrorMessage = errorMessage, Content = content };
        }
    }

    /// <summary>
    /// Represents the outcome of a server call with content.
    /// </summary>
    public class ServerResponsePayload<TReturn> : ServerResponsePayload
    {
        /// <summary>
        /// Gets or sets the content.
        /// </summary>
        public TReturn Content { get; set; }
    }
}
