namespace VALLANOR.CCS.Client.Entities.AccountManagement.Personnel
{
    /// <summary>
    /// A service the personnel has operated (OperationOfService); none of its fields is read or
    /// set by the program.
    /// </summary>
    public class PersonnelOperationOfService
    {
    }
}
