namespace VALLANOR.CCS.Client.Entities.AccountManagement.Personnel
{
    /// <summary>
    /// A personnel's previous history record (PreviousHistory); none of its fields is read or set
    /// by the program.
    /// </summary>
    public class PersonnelPreviousHistory
    {
    }
}
