/*
 * Records the outcome of a service call as a success flag, the raw body text and a list of
 * ErrorDetails. LoadFromResponseAsync fills these from an HTTP response. On success it marks the
 * call as successful without reading the body. On failure it reads the body and parses its error
 * object, falling back to a single entry that holds the raw text or the status.
 * GenericServiceResponse builds on this to add a typed result.
 */
namespace VALLANOR.CCS.Client
{
    using System.Collections.Generic;
    using System.Linq;
    using System.Net.Http;
    using System.Threading.Tasks;

    using VALLANOR.CCS.Client.Entities;
    using VALLANOR.CCS.Client.Helpers;
    using VALLANOR.CCS.Client.Json;

    public class ServiceResponse
    {
        public bool Success { get; protected set; }

        public string ResponseContentString { get; protected set; }

        /// <summary>
        /// Starts empty, so a new or successful response can be enumerated without a null check.
        /// </summary>
        public IEnumerable<ErrorDetails> Errors { get; protected set; } = Enumerable.Empty<ErrorDetails>();

        public ServiceResponse() {}

        public ServiceResponse(bool success, IEnumerable<ErrorDetails> errors = null, string responseContentString = null)
        {
            this.Success = success;
            this.Errors = errors ?? Enumerable.Empty<ErrorDetails>();
            ResponseContentString = responseContentString;
        }

        internal virtual async Task LoadFromResponseAsync(HttpResponseMessage response, object additionalParameters = null)
        {
            // A success status returns before the body is read, so ResponseContentString stays
            // null.
            if (response.IsSuccessStatusCode)
            {
                Success = true;
                return;
            }

            try
            {
                if (response.Content != null)
                {
                    var json = await response.Content.ReadAsStringAsync();
                    ResponseContentString = json;
                    if (!TryParseErrorContentString(json))
                    {
                        // Fallback for bodies without a usable error object, such as plain text:
                        // the whole body becomes the message under the code unknown.
                        Errors = new List<ErrorDetails>() { new ErrorDetails() { Code = "unknown", Message = json } };
                    }
                }
                else
                {
                    Errors = new List<ErrorDetails>()
                    {
                        new ErrorDetails()
                        {
                            // StatusCode.ToString gives the enum name, such as NotFound, unlike
                            // the numeric code that ServiceResponseHelpers uses.
                            Code = response.StatusCode.ToString(),
                            Message = $"Server response with {response.ReasonPhrase}"
                        }
                    };
                }
            }
            catch (System.Exception exception)
            {
                // Only reading the body can throw here, because TryParseErrorContentString catches
                // its own failures.
                throw new InvalidResponseContentException("Could not parse the server response.", exception);
            }
        }

        /// <summary>
        /// Returns false instead of throwing for anything it cannot use: invalid JSON, a body with
        /// no error or Error object (the cast gives null and indexing then throws), or a missing or
        /// blank message.
        /// </summary>
        protected bool TryParseErrorContentString(string content)
        {
            try
            {
                var model = Newtonsoft.Json.Linq.JObject.Parse(content);
                var error = (model["error"] ?? model["Error"]) as Newtonsoft.Json.Linq.JObject;

                var errorDetail = new ErrorDetails
                {
                    Code = error["code"]?.ToString(),
                    Message = error["message"]?.ToString()
                };
                if (string.IsNullOrWhiteSpace(errorDetail.Message))
                {
                    throw new System.InvalidOperationException();
                }

                // The key match ignores case, so both Errordetails and ErrorDetails supply child
                // entries.
                var errors = error.GetValue("ErrorDetails", System.StringComparison.InvariantCultureIgnoreCase)?
                    .Select(token => new ErrorDetails
                    {
                        Code = token["code"]?.ToString(),
                        Message = token["message"]?.ToString()
                    });
                var result = new List<ErrorDetails> { errorDetail };
                if (errors != null)
                {
                    result.AddRange(errors);
                }

                // Keeps the first entry for each code, so the top-level error wins over a child
                // with the same code; for example, codes A, B, A leave A and B. Entries with a
                // null code are grouped together as well.
                this.Errors = result.GroupBy(g => g.Code).Select(t => t.First()).ToList();

                return true;
            }
            catch (System.Exception)
            {
                return false;
            }
        }
    }

    public class ErrorDetails
    {
        public string Code { get; set; }

        public string Message { get; set; }
    }
}
