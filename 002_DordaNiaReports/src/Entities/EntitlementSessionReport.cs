/*
 * Carries one entitlement session report for a date range: processing status, absence count, first
 * submission time, fee, hours, entitlement and paid amounts, and the per-day care dates. CareDates
 * starts as an empty list, so days can be appended without a null check.
 */
using System;
using System.Collections.Generic;
using DordaNia.Reports.Entities.ProofOfEntitlements;

namespace DordaNia.Reports.Entities
{
    public class EntitlementSessionReport
    {
        public DateTime StartDate { get; set; }

        public DateTime EndDate { get; set; }

        public string ProcessingStatus { get; set; }

        public int TotalAbsenceDays { get; set; }

        public DateTimeOffset InitialSubmittedTime { get; set; }

        public decimal FeeCharged { get; set; }

        public decimal HoursInCare { get; set; }

        public decimal EntitlementAmount { get; set; }

        public decimal SubsidisedHours { get; set; }

        public decimal PreSchoolSubsidisedHours { get; set; }

        public decimal ServiceAmountPaid { get; set; }
        public decimal IndividualAmountPaid { get; set; }

        public IList<SessionCareDate> CareDates { get; set; } = new List<SessionCareDate>();
    }
}
