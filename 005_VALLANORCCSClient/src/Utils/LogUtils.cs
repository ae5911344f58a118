/*
 * Writes HTTP traffic to an ILogger. Requests are logged only when Trace is enabled, with headers
 * and body. Responses are logged at Trace when successful and at Error when not, so failures are
 * recorded even with tracing off. The Authorization header value is masked.
 */
namespace VALLANOR.CCS.Client.Utils
{
    using System;
    using System.Collections.Generic;
    using System.Net.Http;
    using System.Net.Http.Headers;
    using System.Threading.Tasks;

    using Microsoft.Extensions.Logging;

    internal static class LogUtils
    {
        public static bool ShouldLogHttpRequest(ILogger log)
        {
            return log.IsEnabled(LogLevel.Trace);
        }


        public static async Task LogRequestAsync(ILogger log, HttpRequestMessage request)
        {
            if (!ShouldLogHttpRequest(log)) return;

            try
            {
                LogHeaders(log, request.Headers);
                if (request.Content != null)
                {
                    var all = await request.Content.ReadAsStringAsync();
                    log.LogTrace("Request: {Content}", all);
                }
                else
                {
                    log.LogTrace("Request: no content");
                }
            }
            catch (Exception ex)
            {
                // A read failure is logged and swallowed here, not thrown to the caller.
                log.LogTrace(ex, "Error on read request content");
            }
        }

        public static async Task LogResponseAsync(ILogger log, HttpResponseMessage response)
        {
            // Returns early only for a success status when Trace is off; a failure status is
            // logged at Error regardless of the Trace setting.
            if (!log.IsEnabled(LogLevel.Trace) && response.IsSuccessStatusCode)
            {
                return;
            }

            var logLevel = LogLevel.Trace;
            if (!response.IsSuccessStatusCode)
            {
                logLevel = LogLevel.Error;
            }

            try
            {
                log.Log(logLevel, "Response Status: {StatusCode} {ReasonPhrase}", (int)response.StatusCode, response.ReasonPhrase);
                LogHeaders(log, response.Headers);

                var all = await response.Content.ReadAsStringAsync();
                log.Log(logLevel, "Response: {Content}", all);
            }
            catch (Exception ex)
            {
                // As with requests, a failure while reading the response is logged and swallowed.
                log.LogError(ex, "Error on read response content");
            }
        }

        public static void LogHeaders(ILogger log, HttpHeaders headers)
        {
            // Header logging depends on Trace alone, so a failed response logged at Error without
            // tracing comes without its headers.
            if (!ShouldLogHttpRequest(log)) return;

            foreach (KeyValuePair<string, IEnumerable<string>> entry in headers)
            {
                // Only the Authorization value is replaced with ***, matched in any letter case.
                // Every other header is logged in full, with its values joined by commas.
                var value = string.Equals(entry.Key, "Authorization", StringComparison.OrdinalIgnoreCase)
                    ? "***"
                    : string.Join(",", entry.Value);
                log.LogTrace("Header {Key} {Value}", entry.Key, value);
            }
        }
    }
}
