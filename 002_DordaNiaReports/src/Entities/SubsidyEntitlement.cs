/*
 * Models the data behind a subsidy entitlement statement: one statement period and guardian, plus
 * lists of sessions, care times, weekly and year-to-date subsidy totals, absences, child details
 * and account transactions. The list entries point to a child through a ChildId Guid, not an
 * object reference, so a child's rows are found by matching that value against ChildDetails.Id.
 * Every list and the transaction summary start non-null and empty, so a new instance can be filled
 * by appending.
 */
using System.Collections.Generic;

namespace DordaNia.Reports.Entities
{
    public sealed class SubsidyEntitlement
    {
        public EntitlementStatement Statement { get; set; }
        public GuardianDetails Guardian { get; set; }

        public IList<SessionSummary> SessionsSummary { get; set; } = new List<SessionSummary>();
        public IList<CareSummary> CareSummary { get; set; } = new List<CareSummary>();
        public IList<SubsidySummary> SubsidiesSummary { get; set; } = new List<SubsidySummary>();
        public IList<SubsidySummaryYearToDate> SubsidiesYearToDate { get; set; } = new List<SubsidySummaryYearToDate>();

        public IList<AbsencesSummary> Absences { get; set; } = new List<AbsencesSummary>();
        public IList<ChildDetails> Children { get; set; } = new List<ChildDetails>();
        public IList<AccountTransactions> AccountTransactions { get; set; } = new List<AccountTransactions>();

        public AccountTransactionSummary AccountTransactionSummary { get; set; } = new AccountTransactionSummary();
    }

    /// <summary>
    /// StartDate and EndDate give the statement period; PublishedOn is kept apart from them, and
    /// the signature is given both as a name and as a path.
    /// </summary>
    public sealed class EntitlementStatement
    {
        public System.DateTime PublishedOn { get; set; }
        public System.DateTime StartDate { get; set; }
        public System.DateTime EndDate { get; set; }
        public string SignatureName { get; set; }
        public string SignaturePath { get; set; }
    }

    public sealed class CentreDetails
    {
        public string Name { get; set; }
        public string AddressLine1 { get; set; }
        public string AddressLine2 { get; set; }
        public string ContactNumber { get; set; }
        public string ServiceABN { get; set; }
        public string ServiceId { get; set; }
        public string ProviderId { get; set; }

        public string LogoFullPath { get; set; }
        public bool ShowStateFunding { get; set; }
    }

    public sealed class ChildDetails
    {
        public System.Guid Id { get; set; }
        public string Name { get; set; }
        public string EnrolmentId { get; set; }
        public string CRN { get; set; }
        public int AbsenceCountYearToDate { get; set; }
    }

    public sealed class GuardianDetails
    {
        public string Name { get; set; }
        public string AddressLine1 { get; set; }
        public string AddressLine2 { get; set; }

        public string BPayNumber { get; set; }
    }

    /// <summary>
    /// Hours and money here are double, while SubsidySummary and the year-to-date totals use
    /// decimal, so moving values from those into this class needs an explicit cast.
    /// </summary>
    public sealed class SessionSummary
    {
        public System.DateTime Date { get; set; }
        public System.Guid ChildId { get; set; }
        public string Description { get; set; }
        public double SessionHours { get; set; }
        public double UsualFee { get; set; }
        public double ActualFeeCharged { get; set; }
        public double HourlySessionFee { get; set; }
        public double ChildCareSubsidyAmount { get; set; }
        public double AdditionalCCSAmount { get; set; }
        public double ActualFeeLessSubsidyPaid { get; set; }
    }

    /// <summary>
    /// Keeps two pairs of times per day, TimeIn/TimeOut and SessionStart/SessionEnd, alongside the
    /// absence flag.
    /// </summary>
    public sealed class CareSummary
    {
        public System.Guid ChildId { get; set; }
        public System.DateTime Date { get; set; }
        public System.TimeSpan TimeIn { get; set; }
        public System.TimeSpan TimeOut { get; set; }
        public System.TimeSpan SessionStart { get; set; }
        public System.TimeSpan SessionEnd { get; set; }
        public bool IsAbsent { get; set; }
    }

    public sealed class SubsidySummary
    {
        public System.DateTime WeekStart { get; set; }
        public System.Guid ChildId { get; set; }
        public decimal ActualFeeCharged { get; set; }
        public decimal HoursCharged { get; set; }
        public decimal SubsidisedHours { get; set; }
        public decimal ChildCareSubsidyAmount { get; set; }
        public decimal AdditionalCCSAmount { get; set; }
    }

    /// <summary>
    /// Carries one set of totals per child with no date field, unlike SubsidySummary, which is
    /// keyed by WeekStart.
    /// </summary>
    public sealed class SubsidySummaryYearToDate
    {
        public System.Guid ChildId { get; set; }
        public decimal ActualFeeCharged { get; set; }
        public decimal CCSPaid { get; set; }
        public decimal ACCSPaid { get; set; }
    }

    /// <summary>
    /// Holds one count per child for the statement period, separate from AbsenceCountYearToDate on
    /// ChildDetails.
    /// </summary>
    public sealed class AbsencesSummary
    {
        public System.Guid ChildId { get; set; }
        public int AbsencesForStatementPeriod { get; set; }
    }
}
