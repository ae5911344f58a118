namespace VALLANOR.CCS.Client.Entities.AccountManagement
{
}
