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
        public bool PrintStatementOfEntitlement { get; set; }
        public bool IncludeSignatureSection { get; set; }

        /// <summary>
        /// Heading of the first page of each family.
        /// </summary>
        public string ReportTitle { get; set; }

        /// <summary>
        /// BPAY logo image; without it the BPAY frame is left out.
        /// </summary>
        public string BPayLogoBase64 { get; set; }

        /// <summary>
        /// Throws InvalidOperationException when no print option is set, so a report is never
        /// produced with nothing to print; ShowBond and ShowPayByBPAY do not count.
        /// </summary>
        internal void Validade() {
            if (!PrintAccountSummary &&
                !PrintAccountTransactions &&
                !PrintStatementOfEntitlement) {
                throw new InvalidOperationException("At least one print option should be selected.");
            }
        }
    }
}
