/*
 * Turns a failed HTTP response into a list of ErrorDetails. Non-JSON content gives one entry
 * holding the numeric status code. JSON content is parsed for a top-level error, unwrapped from an
 * optional error property, followed by any child entries under Errordetails. If parsing throws, a
 * single invalid_response entry carries the exception message instead.
 */
namespace VALLANOR.CCS.Client.Helpers
{
    using System.Collections.Generic;
    using System.Net.Http;
    using System.Threading.Tasks;

    using Newtonsoft.Json.Linq;

    public static class ServiceResponseHelpers
    {
        public static async Task<IEnumerable<ErrorDetails>> ParseErrorAsync(HttpResponseMessage response)
        {
            if (!IsJsonContent(response))
            {
                return new List<ErrorDetails>
                {
                    new ErrorDetails()
                    {
                        // The code is the numeric status, so 404 becomes "404", not the enum name.
                        Code = ((int)response.StatusCode).ToString(),
                        Message = $"Request results with generic status code {(int)response.StatusCode}",
                    }
                };
            }

            try
            {
                return ParseErrorFromJsonContent(await response.Content.ReadAsStringAsync());
            }
            catch (System.Exception exception)
            {
                return new List<ErrorDetails> { new ErrorDetails() { Code = "invalid_response", Message = "Could not parse the server response. " + exception.Message } };
            }
        }

        private static IList<ErrorDetails> ParseErrorFromJsonContent(string responseContent)
        {
            // The message may be a plain string or an object whose value property holds the text;
            // for example, a message of {"value":"x"} gives x.
            ErrorDetails ParseTopLevelError(JObject errorObject)
            {
                return new ErrorDetails()
                {
                    Code = $"{errorObject["code"]}",
                    Message = errorObject["message"].Type == JTokenType.String
                                  ? $"{errorObject["message"]}"
                                  : $"{errorObject["message"]["value"]}"
                };
            }

            var errors = new List<ErrorDetails>();
            var json = JObject.Parse(responseContent);
            // The lookup ignores case, so Error or ERROR also unwraps. If the wrapper is not an
            // object, the cast gives null and ParseTopLevelError throws, which ParseErrorAsync
            // turns into invalid_response.
            if (json.TryGetValue("error", System.StringComparison.InvariantCultureIgnoreCase, out var error) && error != null)
            {
                json = error as JObject;
            }

            var parentErrorDetails = ParseTopLevelError(json);
            errors.Add(parentErrorDetails);

            // ContainsKey is case-sensitive, unlike the error lookup above, so only the exact key
            // Errordetails adds child entries.
            if (json.ContainsKey("Errordetails"))
            {
                var childErrorDetails = json["Errordetails"].ToObject<IEnumerable<ErrorDetails>>();
                errors.AddRange(childErrorDetails);
            }

            return errors;
        }

        private static bool IsJsonContent(HttpResponseMessage r)
        {
            // Any media type containing json counts, such as application/json. Missing content or
            // a missing Content-Type header counts as not JSON.
            return r.Content?.Headers?.ContentType?.MediaType?.Contains("json") == true;
        }
    }
}
