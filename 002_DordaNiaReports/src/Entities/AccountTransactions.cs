/*
 * Groups one child's account transaction records with an opening balance and bond held; Records
 * starts empty rather than null.
 */
using System;
using System.Collections.Generic;

namespace DordaNia.Reports.Entities
{
    public class AccountTransactions
    {
        public decimal OpenningBalance { get; set; }
        public Guid ChildId { get; set; }
        public decimal BondHeld { get; set; }

        public IList<AccountTransactionRecord> Records { get; set; } = new List<AccountTransactionRecord>();
    }
}
