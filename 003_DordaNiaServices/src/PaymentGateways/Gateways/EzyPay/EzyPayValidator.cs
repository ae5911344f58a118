using System;
using System.Collections.Generic;
using DordaNia.Services.PaymentGateways.Primitives;

namespace DordaNia.Services.PaymentGateways.Gateways.EzyPay
{
    /// <summary>
    /// EzyPay needs a customer's e-mail and an address object besides the names.
    /// </summary>
    public class EzyPayValidator : EntityValidatorBase
    {
        public static readonly EzyPayValidator Instance = new EzyPayValidator();

        protected override IEnumerable<string> ValidateCustomer(CustomerGateway customer)
        {
            return Required(
                Tuple.Create<string, object>(nameof(customer.Email), customer.Email),
                Tuple.Create<string, object>(nameof(customer.Address), customer.Address));
        }
    }
}
