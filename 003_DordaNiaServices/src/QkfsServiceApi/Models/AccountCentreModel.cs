/*
 * Link entity joining one account to one centre. It holds both foreign keys plus the Qkfs
 * identifier, agreement, type, and applicant and beneficiary account numbers and names for that
 * pairing. Account and Centre reference the two linked objects.
 */
using System;

namespace DordaNia.Services.QkfsServiceApi.Models
{
    public class AccountCentreModel : BaseModel
    {
        public Guid CentreId { get; set; }
        public Guid AccountId { get; set; }
        public Guid QkfsId { get; set; }
        public string QkfsAgreementNumber { get; set; }
        public string QkfsType { get; set; }
        public string QkfsApplicantAccountNumber { get; set; }
        public string QkfsApplicantAccountName { get; set; }
        public string QkfsBeneficiaryAccountNumber { get; set; }
        public string QkfsBeneficiaryAccountName { get; set; }

        public AccountModel Account { get; set; }
        public CentreModel Centre { get; set; }
    }
}
