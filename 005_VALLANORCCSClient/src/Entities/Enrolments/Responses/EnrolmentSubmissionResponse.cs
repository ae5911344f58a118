/*
 * Wraps a CcsEnrolmentNotice as the payload of a GenericServiceResponse for enrolment submissions.
 */
namespace VALLANOR.CCS.Client.Entities.Enrolments.Responses
{
    public class EnrolmentSubmissionResponse : GenericServiceResponse<CcsEnrolmentNotice>
    {
    }
}
