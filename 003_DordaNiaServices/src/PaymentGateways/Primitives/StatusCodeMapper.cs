using System;
using System.Collections.Generic;

namespace DordaNia.Services.PaymentGateways.Primitives
{
    /// <summary>
    /// Builds the status-code mapper of a gateway (by its GatewayCode).
    /// </summary>
    public static class StatusCodeMapperFactory
    {
        public static IStatusCodeMapper CreateMapper(string gatewayCode)
        {
            switch (gatewayCode)
            {
                case "ezidebit":
                    return new TableStatusCodeMapper(new Dictionary<string, string[,]>
                    {
                        [StatusCodeScopes.PaymentStatus] = new[,]
                        {
                            { PaymentStatus.TRANSACTION_STATUS_PAID, "S" },
                            { PaymentStatus.TRANSACTION_STATUS_PENDING, "P" },
                            { PaymentStatus.TRANSACTION_STATUS_PENDING, "W" },
                            { PaymentStatus.TRANSACTION_STATUS_FAILED, "F" },
                            { PaymentStatus.TRANSACTION_STATUS_FAILED, "D" }
                        },
                        [StatusCodeScopes.PaymentType] = new[,] { { "bank", "DR" }, { "credit-card", "CR" } },
                        [StatusCodeScopes.CustomerStatus] = new[,]
                        {
                            { "active", "A" }, { "new", "N" }, { "hold", "H" }, { "cancelled", "C" }, { "waiting", "W" }
                        }
                    });
                case "ezypay":
                    return new TableStatusCodeMapper(new Dictionary<string, string[,]>
                    {
                        [StatusCodeScopes.PaymentStatus] = new[,]
                        {
                            { PaymentStatus.TRANSACTION_STATUS_PAID, "paid" },
                            { PaymentStatus.TRANSACTION_STATUS_PENDING, "processing" },
                            { PaymentStatus.TRANSACTION_STATUS_PENDING, "unpaid" },
                            { PaymentStatus.TRANSACTION_STATUS_FAILED, "past_due" },
                            { PaymentStatus.TRANSACTION_STATUS_CANCELLED, "written_off" },
                            { PaymentStatus.TRANSACTION_STATUS_CANCELLED, "void" },
                            { PaymentStatus.TRANSACTION_STATUS_REFUNDED, "refunded" },
                            { PaymentStatus.TRANSACTION_STATUS_REFUNDED, "partially_refunded" }
                        },
                        [StatusCodeScopes.PaymentType] = new[,] { { "bank", "bank" }, { "credit-card", "card" } },
                        [StatusCodeScopes.CustomerStatus] = new[,] { { "active", "active" }, { "cancelled", "cancelled" } }
                    });
                case "childcare-easypay":
                    return new TableStatusCodeMapper(new Dictionary<string, string[,]>
                    {
                        [StatusCodeScopes.PaymentStatus] = new[,]
                        {
                            { PaymentStatus.TRANSACTION_STATUS_PAID, "approved" },
                            { PaymentStatus.TRANSACTION_STATUS_PAID, "successful" },
                            { PaymentStatus.TRANSACTION_STATUS_PENDING, "pending" },
                            { PaymentStatus.TRANSACTION_STATUS_PENDING, "processing" },
                            { PaymentStatus.TRANSACTION_STATUS_PENDING, "scheduled" },
                            { PaymentStatus.TRANSACTION_STATUS_FAILED, "declined" },
                            { PaymentStatus.TRANSACTION_STATUS_FAILED, "dishonoured" },
                            { PaymentStatus.TRANSACTION_STATUS_FAILED, "failed" },
                            { PaymentStatus.TRANSACTION_STATUS_CANCELLED, "cancelled" },
                            { PaymentStatus.TRANSACTION_STATUS_REFUNDED, "refunded" }
                        },
                        [StatusCodeScopes.PaymentType] = new[,] { { "bank", "bank" }, { "credit-card", "card" } },
                        [StatusCodeScopes.CustomerStatus] = new[,] { { "active", "active" }, { "cancelled", "cancelled" } }
                    });
                default:
                    throw new ArgumentException($"No status code mapper for gateway '{gatewayCode}'.", nameof(gatewayCode));
            }
        }

        /// <summary>
        /// Maps by table, one table per scope, each row { internal, gateway }. Gateway codes match
        /// without regard to case; the first row wins where one code stands twice. A code outside
        /// the table is returned unchanged.
        /// </summary>
        private class TableStatusCodeMapper : IStatusCodeMapper
        {
            private readonly IDictionary<string, string[,]> _tables;

            public TableStatusCodeMapper(IDictionary<string, string[,]> tables)
            {
                _tables = tables;
            }

            public string ToGatewayStatus(string scope, string status)
            {
                return Find(scope, status, 0, 1);
            }

            public string FromGatewayStatus(string scope, string status)
            {
                return Find(scope, status, 1, 0);
            }

            private string Find(string scope, string value, int from, int to)
            {
                if (value == null || !_tables.TryGetValue(scope, out var table))
                {
                    return value;
                }

                for (var row = 0; row < table.GetLength(0); row++)
                {
                    if (string.Equals(table[row, from], value, StringComparison.OrdinalIgnoreCase))
                    {
                        return table[row, to];
                    }
                }

                return value;
            }
        }
    }

    public static class StatusCodeScopes
    {
        public const string PaymentStatus = "payment-status";
        public const string PaymentType = "payment-type";
        public const string CustomerStatus = "customer-status";
    }

    public static class StatusCodeMapperExtensions
    {
        public static string PaymentStatusFromGateway(this IStatusCodeMapper mapper, string gatewayStatus)
        {
            return mapper.FromGatewayStatus(StatusCodeScopes.PaymentStatus, gatewayStatus);
        }

        public static string PaymentStatusToGateway(this IStatusCodeMapper mapper, string status)
        {
            return mapper.ToGatewayStatus(StatusCodeScopes.PaymentStatus, status);
        }

        public static string PaymentTypeFromGateway(this IStatusCodeMapper mapper, string gatewayType)
        {
            return mapper.FromGatewayStatus(StatusCodeScopes.PaymentType, gatewayType);
        }

        public static string CustomerStatusFromGateway(this IStatusCodeMapper mapper, string gatewayStatus)
        {
            return mapper.FromGatewayStatus(StatusCodeScopes.CustomerStatus, gatewayStatus);
        }
    }
}
