using System;

namespace VALLANOR.CCS.Client
{
	/// <summary>
	/// The exception that is thrown when deserialising the CCS Response content fails.
	/// </summary>
	public class InvalidResponseContentException : Exception
	{
		/// <summary>
		/// Initializes a new instance of the <see cref="InvalidResponseContentException"/> class.
		/// </summary>
		/// <param name="message">The message.</param>
		/// <param name="innerException">The inner exception.</param>
		public InvalidResponseContentException(string message, Exception innerException)
			: base(message, innerException) { }
	}
}
