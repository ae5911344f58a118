namespace VALLANOR.CCS.Client.Entities.AccountManagement.Personnel
{
    /// <summary>
    /// Submission result whose payload is the personnel echoed back by the service.
    /// </summary>
    public class SubmitPersonnelServiceResponse : GenericServiceResponse<CCSPersonnel>
    {
    }
}
