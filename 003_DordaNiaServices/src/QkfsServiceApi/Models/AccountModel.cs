/*
 * Account with a name, a Qkfs app key and secret, and its centre links through the AccountCentre
 * collection.
 */
using System.Collections.Generic;

namespace DordaNia.Services.QkfsServiceApi.Models
{
    public class AccountModel: BaseModel
    {
        public string Name { get; set; }
        public string QkfsAppSecret { get; set; }
        public string QkfsAppKey { get; set; }

        public IEnumerable<AccountCentreModel> AccountCentre { get; set; }
    }
}
