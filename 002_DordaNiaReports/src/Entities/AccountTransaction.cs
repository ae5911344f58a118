/*
 * Defines the kinds of account transaction and the record of one transaction for a child, with its
 * date, type, week key, session hours and amounts.
 */
using System;

namespace DordaNia.Reports.Entities
{
    /// <summary>
    /// Each alias shares its member's value, so a Type set to Attendance compares equal to Fee and
    /// cannot be told apart from it afterwards.
    /// </summary>
    public enum AccountTransactionType
    {
        Fee,
        Payment,
        Surcharge,
        Credit,
        FeeRelief,
        StateFunding,

        // Names the account records are also given; each stands for the member it equals.
        Attendance = Fee,
        Debt = Surcharge,
        Subsidy = FeeRelief,
        EarlyLearning = StateFunding
    }
    public class AccountTransactionRecord
    {
        public Guid ChildId { get; set; }
        public DateTime Date { get; set; }
        public AccountTransactionType Type { get; set; }
        public string Description { get; set; }
        public string ShortDescription { get; set; }
        public string YearWeek { get; set; }
        public decimal SessionHours { get; set; }
        public decimal Amount { get; set; }

        public string AmountSufix { get; set; }

        public decimal AdditionalFee { get; set; }
    }
}
