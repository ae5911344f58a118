/*
 * Handles the response to a session report submission, whose result is SubmitSessionReportResult.
 * When the HTTP status is not a success, LoadFromResponseAsync takes the SessionReport passed in
 * additionalParameters and first seeds Result with its service, enrolment and start date, so the
 * caller can tell which report failed. Then, whatever the status, it hands over to the base
 * loader.
 */
using System;
using System.Net.Http;
using System.Threading.Tasks;

namespace VALLANOR.CCS.Client.Entities.SessionReports.Responses
{
    public class SessionReportSubmissionResponse : GenericServiceResponse<SubmitSessionReportResult>
    {
        public SessionReportSubmissionResponse()
        {
        }

        /// <summary>
        /// Lets a caller build a response straight from a result and a success flag, without an
        /// HTTP round trip.
        /// </summary>
        public SessionReportSubmissionResponse(SubmitSessionReportResult result, bool success)
            : base(result, success)
        {
        }

        internal override async Task LoadFromResponseAsync(HttpResponseMessage response, object additionalParameters = null)
        {
            // If the status is a success, no seeding happens and Result comes only from what the
            // base loader does.
            if (response.IsSuccessStatusCode == false)
            {
                // If the status code isn't success, try to create a partial result.
                if (additionalParameters is SessionReport initial)
                {
                    // InitialSubmittedDate stays at its default in this partial result, because
                    // the submitted SessionReport passes on only three of its fields here.
                    Result = new SubmitSessionReportResult
                    {
                        ServiceId = initial.ServiceId,
                        EnrolmentId = initial.EnrolmentId,
                        ReportStartDate = initial.SessionReportStartDate
                    };
                }
            }

            // The base loader runs after the seeding and runs on both paths, so failure handling
            // never skips it.
            await base.LoadFromResponseAsync(response, additionalParameters);
        }
    }

    public sealed class SubmitSessionReportResult
    {
        [Newtonsoft.Json.JsonProperty("serviceID")]
        public string ServiceId { get; set; }

        [Newtonsoft.Json.JsonProperty("enrolmentID")]
        public string EnrolmentId { get; set; }

        [Newtonsoft.Json.JsonProperty("sessionReportStartDate"), Newtonsoft.Json.JsonConverter(typeof(Converters.DateTimeJsonConverter))]
        public DateTime ReportStartDate { get; set; }

        [Newtonsoft.Json.JsonProperty("initialSubmittedDateTime")]
        public DateTimeOffset InitialSubmittedDate { get; set; }
    }
}
