using System;
using System.Collections.Generic;
using DordaNia.Services.PaymentGateways.Primitives;

namespace DordaNia.Services.PaymentGateways.Gateways.ChildcareEasyPay
{
    /// <summary>
    /// A Childcare EasyPay profile needs contact details, a full address and the date payments
    /// start.
    /// </summary>
    public class ChildcareEasyPayValidator : EntityValidatorBase
    {
        public static readonly ChildcareEasyPayValidator Instance = new ChildcareEasyPayValidator();

        protected override IEnumerable<string> ValidateCustomer(CustomerGateway customer)
        {
            var address = customer.Address ?? CustomerGatewayAddress.Empty;
            return Required(
                Tuple.Create<string, object>(nameof(customer.Email), customer.Email),
                Tuple.Create<string, object>(nameof(customer.MobileNumber), customer.MobileNumber),
                Tuple.Create<string, object>(nameof(customer.ContractStartDate), customer.ContractStartDate),
                Tuple.Create<string, object>(nameof(address.StreetLine1), address.StreetLine1),
                Tuple.Create<string, object>(nameof(address.Suburb), address.Suburb),
                Tuple.Create<string, object>(nameof(address.State), address.State),
                Tuple.Create<string, object>(nameof(address.PostCode), address.PostCode));
        }
    }
}
