using System;
using Serilog;

namespace DordaNia.Reports.SubsidyReport {
    public partial class SubsidyReportOptions {
        public bool PrintAccountSummary { get; set; }
        public bool PrintAccountTransactions { get; set; }
        public bool ShowBond { get; set; }
        public bool ShowPayByBPAY { get; set; }
        /// <summary>
        /// Not checked here.
        /// </summary>
        public string BPayBillerCode { get; set; }
        public string BPayReferenceNumber { get; set; }

        /// <summary>
        /// Throws InvalidOperationException when no print option is set, so a report is never
        /// produced with nothing to print; ShowBond and ShowPayByBPAY do not count.
        /// </summary>
        internal void Validade() {
            if (!PrintAccountSummary &&
                !PrintAccountTransactions &&
                !PrintStatementOfEntitlement) {
                InvalidOperationException ex = new InvalidOperationException("At least one print option should be selected.");
                throw ex;
            }
        }
    }
}
