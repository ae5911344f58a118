/*
 * Describes one day of care in a session report: times, hours, charges, an absence flag and the
 * entitlements applied to that day. Each SessionCareDate holds its own SessionCareEntitlement
 * list, initialised empty, each entry giving a type, amount, subsidised hours, recipient, reason
 * and processing time.
 */
using System;
using System.Collections.Generic;

namespace DordaNia.Reports.Entities.ProofOfEntitlements
{
    public class SessionCareDate
    {
        public DateTime Date { get; set; }
        public TimeSpan StartTime { get; set; }
        public TimeSpan EndTime { get; set; }
        public decimal HoursInSession { get; set; }

        public decimal AmountCharged { get; set; }
        public decimal HourlyAmountCharged { get; set; }

        public bool IsAbsent { get; set; }

        public IList<SessionCareEntitlement> Entitlements { get; set; } = new List<SessionCareEntitlement>();
    }

    public class SessionCareEntitlement
    {
        public string Type { get; set; }

        public decimal Amount { get; set; }
        public decimal SubsidisedHours { get; set; }

        public string Recipient { get; set; }

        public string Reason { get; set; }

        public DateTimeOffset ProcessedOn { get; set; }
    }
}
