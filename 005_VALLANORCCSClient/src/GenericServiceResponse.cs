/*
 * Extends ServiceResponse with a typed result. On a success status the body is read, kept as raw
 * text and unwrapped from its d envelope into TResult. On a failure status the base class fills
 * Success and Errors instead.
 */
namespace VALLANOR.CCS.Client
{
    using System;
    using System.Net.Http;
    using System.Threading.Tasks;
    using VALLANOR.CCS.Client.Json;

    public class GenericServiceResponse<TResult> : ServiceResponse
        where TResult : class
    {
        public TResult Result { get; protected set; }

        public GenericServiceResponse()
        {

        }

        public GenericServiceResponse(TResult result, bool success)
        {
            this.Result = result;
            this.Success = success;
        }

        /// <summary>
        /// Virtual, so a subclass can unwrap the body differently. The default expects a d
        /// property; a body without it throws, and that surfaces as
        /// InvalidResponseContentException.
        /// </summary>
        protected virtual T DeserializeJson<T>(string jsonContent)
        {
            return EntityJsonConvert.Deserialize<T>(jsonContent);
        }

        internal override async Task LoadFromResponseAsync(HttpResponseMessage response, object additionalParameters = null)
        {
            if (response.IsSuccessStatusCode == false)
            {
                await base.LoadFromResponseAsync(response, null);
                return;
            }

            // Success is set before the body is read, so it is already true when deserialisation
            // throws below.
            Success = true;

            try
            {
                var json = await response.Content.ReadAsStringAsync();
                ResponseContentString = json;
                Result = DeserializeJson<TResult>(json);
            }
            catch (Exception ex)
            {
                throw new InvalidResponseContentException("Server Response could not be deserialized to " + typeof(TResult).Name, ex);
            }
        }
    }
}
