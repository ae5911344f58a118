using System;
using System.ComponentModel.DataAnnotations;

namespace DordaNia.Services.PaymentGateways.Primitives
{
    /// <summary>
    /// A family as a gateway customer. CustomerId is the family's own id; GatewayCustomerId is the
    /// id the gateway gave it (empty until the customer is created there).
    /// </summary>
    public class CustomerGateway : GatewayEntityBase
    {
        public string CustomerId { get; set; }

        public string GatewayCustomerId { get; set; }

        public string GeneralReference { get; set; }

        [Required]
        public string FirstName { get; set; }

        [Required]
        public string LastName { get; set; }

        public string Email { get; set; }

        public string MobileNumber { get; set; }

        public DateTime? BirthDate { get; set; }

        public DateTime? ContractStartDate { get; set; }

        public string Status { get; set; }

        public string StatusReason { get; set; }

        public CustomerGatewayAddress Address { get; set; } = new CustomerGatewayAddress();
    }

    public class CustomerGatewayAddress
    {
        /// <summary>
        /// A blank address, used where a customer has none. Not to be changed.
        /// </summary>
        public static readonly CustomerGatewayAddress Empty = new CustomerGatewayAddress();

        public string StreetLine1 { get; set; }

        public string StreetLine2 { get; set; }

        public string Suburb { get; set; }

        public string City { get; set; }

        public string State { get; set; }

        public string PostCode { get; set; }
    }
}
