/*
 * Holds one statement message for a set of account transactions.
 */
namespace DordaNia.Reports.Entities
{
    public class AccountTransactionSummary
    {
        public string StatementMessage { get; set; }
    }
}
