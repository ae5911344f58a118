/*
 * Builds a MigraDoc PDF subsidy statement for one or more guardian entitlements. WriteReport
 * creates the document and styles once. For each SubsidyEntitlement it then sets CurrentEntity
 * and, as SubsidyReportOptions asks, writes an account summary, a week-grouped transaction
 * listing, payment details, and a statement of entitlement covering sessions, attendances, subsidy
 * totals, absences and a signature. Every Add method reads CurrentEntity and appends to the
 * current section, so the call order in WriteReport is the order of content in the PDF. Account
 * balances run from each OpenningBalance, adding charges and subtracting fee relief, payments,
 * credits and state funding; SumTotal applies that rule to the family total.
 */
using MigraDoc.DocumentObjectModel;
using MigraDoc.DocumentObjectModel.Shapes;
using MigraDoc.DocumentObjectModel.Tables;
using Serilog;
using DordaNia.Reports.Entities;
using DordaNia.Reports.Utils;
using DordaNia.Reports.Utils.Pdf;
using System;
using System.Collections.Generic;
using System.IO;
using System.Linq;

namespace DordaNia.Reports.SubsidyReport
{
    internal class SubsidyEntitlementInternalGenerator : EntitlementReportBase
    {
        /// <summary>
        /// Sorts attendance records by Date, and records on the same Date by SessionStart, so each
        /// child's attendance rows read in time order. For example, two records on one day with
        /// sessions starting at 13:00 and 07:00 list the 07:00 record first.
        /// </summary>
        private static readonly IComparer<CareSummary> CareSummaryComparer = CustomComparer<CareSummary>.Create((a, b) =>
        {
            if (a.Date == b.Date)
            {
                return a.SessionStart.CompareTo(b.SessionStart);
            }
            return a.Date.CompareTo(b.Date);
        });

        /// <summary>
        /// Printed under a child's transaction table, and only when that account has at least one
        /// record.
        /// </summary>
        private const string CentreLinkAttendanceText = "CentreLink will NOT pay fee relief if attendances are not signed in and signed out.";

        /// <summary>
        /// The entitlement being rendered. WriteReport sets it for each item of Entities, and every
        /// Add method reads from it, so those methods only give meaningful output after it has been
        /// assigned.
        /// </summary>
        private SubsidyEntitlement CurrentEntity { get; set; }

        /// <summary>
        /// Fixed after construction; WriteReport validates it before any document content is
        /// created.
        /// </summary>
        private SubsidyReportOptions ReportOptions { get; }

        /// <summary>
        /// All entitlements rendered into one document; each one gets at least one section of its
        /// own in WriteReport.
        /// </summary>
        private IEnumerable<SubsidyEntitlement> Entities { get; }

        /// <summary>
        /// Uses SubsidyReportOptions.Default for callers that pass no options.
        /// </summary>
        public SubsidyEntitlementInternalGenerator(SubsidyEntitlement entity, CentreDetails centreDetails)
            : this(entity, centreDetails, SubsidyReportOptions.Default)
        {
        }

        /// <summary>
        /// Wraps the single entity in a one-item list so WriteReport treats it like the
        /// multi-entity case; WriteReport assigns CurrentEntity again from that list.
        /// </summary>
        public SubsidyEntitlementInternalGenerator(SubsidyEntitlement entity, CentreDetails centreDetails, SubsidyReportOptions reportOptions)
            : this(new List<SubsidyEntitlement>() { entity }, centreDetails, reportOptions)
        {
            CurrentEntity = entity;
            this.ReportOptions = reportOptions;
        }

        /// <summary>
        /// The sequence is stored as given and enumerated by the foreach in WriteReport.
        /// </summary>
        public SubsidyEntitlementInternalGenerator(IEnumerable<SubsidyEntitlement> entities, CentreDetails centreDetails, SubsidyReportOptions reportOptions)
            : base(centreDetails)
        {
            this.Entities = entities;
            this.ReportOptions = reportOptions;
        }

        /// <summary>
        /// Renders every entity into one document. Options are validated before anything is built.
        /// Header, footer and content are rebuilt per entity, with the guardian's name in the
        /// header.
        /// </summary>
        public override void WriteReport()
        {
            ReportOptions.Validade();
            Log.Information("Begin Write Report: {@CentreDetails}", CentreDetails);
            CreateDocument();
            InitializeStyles();
            foreach (SubsidyEntitlement entity in Entities)
            {
                CurrentEntity = entity;
                CreateSection();
                InitializeHeader(ReportOptions.ReportTitle, CurrentEntity.Guardian.Name);
                InitializeFooter();
                AddStatementDetails();
                // Payment details (family total, signature and statement message) come once, after
                // the last account block printed. With PrintAccountTransactions on, they follow
                // the transactions; otherwise they follow the summary. Both flags on: summary,
                // page break, transactions, payment details. Summary only: summary, then payment
                // details. Transactions only: transactions, then payment details. Neither flag: no
                // payment details.
                string locationAccountSummary = ReportOptions.PrintAccountTransactions ? "PrintAccountTransactions" : "PrintAccountSummary";
                if (ReportOptions.PrintAccountSummary)
                {
                    AddAccountSummary();
                    if (locationAccountSummary == "PrintAccountSummary")
                    {
                        AddPaymentDetails();
                    }
                }
                if (ReportOptions.PrintAccountTransactions)
                {
                    if (ReportOptions.PrintAccountSummary)
                    {
                        // Starts the transaction listing on a new page when the summary was
                        // written before it in the same section.
                        section.AddPageBreak();
                    }
                    AddAccountTransactions();
                    if (locationAccountSummary == "PrintAccountTransactions")
                    {
                        AddPaymentDetails();
                    }
                }
                if (ReportOptions.PrintStatementOfEntitlement)
                {
                    // If account pages were printed, the entitlement part gets its own section
                    // headed "Statement of Entitlements". Otherwise it continues in the section
                    // created above, under the report title.
                    if (ReportOptions.PrintAccountSummary || ReportOptions.PrintAccountTransactions)
                    {
                        CreateSection();
                        InitializeHeader("Statement of Entitlements", CurrentEntity.Guardian.Name);
                        InitializeFooter();
                    }
                    // Content order on the page: daily fees, attendances, weekly subsidy summary,
                    // absences, then the signature block. AddSignatureSection writes nothing
                    // unless IncludeSignatureSection is set.
                    AddStatementSummary();
                    AddCareSummaryTable();
                    AddFeesAndSubsidySummary();
                    AddAbsencesTable();
                    AddSignatureSection();
                }
            }
        }

        /// <summary>
        /// Writes one week-grouped transaction table per account in
        /// CurrentEntity.AccountTransactions. Each table is followed by the attendance notice, the
        /// YTD absence line and an optional bond amount. An account whose ChildId matches no entry
        /// in CurrentEntity.Children is skipped entirely, including its footer lines.
        /// </summary>
        private void AddAccountTransactions()
        {
            section.AddParagraph("Account Transactions", "GroupHeader");
            foreach (AccountTransactions transaction in CurrentEntity.AccountTransactions)
            {
                var child = CurrentEntity.Children.FirstOrDefault(c => c.Id == transaction.ChildId);
                if (child != null)
                {
                    ByWeek_AddAccountTransaction(child, transaction);
                    AddTransactionsFooterDescription(child, transaction);
                    // Empty paragraph that separates consecutive child blocks.
                    section.AddParagraph();
                }
            }
        }

        /// <summary>
        /// Renders one child's transactions grouped by calendar day; Date.Date drops the time of
        /// day. A day with several records gets a bold summary row carrying the day's totals, sub
        /// total and running balance, and its detail rows then show amounts only. A day with a
        /// single record carries the sub total and balance on that record's row. The table opens
        /// with an opening balance row and ends with a closing balance row.
        /// </summary>
        private void AddAccountTransaction(ChildDetails child, AccountTransactions transaction)
        {
            Table table = section.AddTableWithColumns(new Dictionary<string, Unit>
            {
                { "Date", "1.7cm" },
                { "Description", "5.2cm" },
                { "Sess Hours", "1.1cm" },
                { "Fee", "1.7cm" },
                { "Additional Fee", "1.5cm" },
                { "Fee\nRelief", "1.5cm" },
                { "Payments\nRefunds", "1.5cm" },
                { "Sub Total", "2cm" },
                { "Balance", "2.5cm" }
            }, tbl =>
            {
                tbl.TopPadding = tbl.BottomPadding = 1.5;

                // Child-name row. tbl[0, 0] is this row as long as the table had no rows before
                // it. The name spans all nine columns, and KeepWith holds the row with up to five
                // rows below it: 2 records give KeepWith 3, and 20 records give 5.
                var row = tbl.AddRow();
                tbl[0, 0].MergeRight = tbl.Columns.Count - 1;
                tbl[0, 0].AddParagraph(child.Name).Style = "Header";
                row.Height = "1cm";
                row.Borders.Width = 0;
                row.KeepWith = Math.Min(5, transaction.Records.Count() + 1);
            }, row =>
            {
                row.Shading.Color = ColorPalette.TableHeaderBackground;
                row.Borders.Width = 0.7;
                row.VerticalAlignment = VerticalAlignment.Center;
                row.Style = "TableHeader";
                row.TopPadding = row.BottomPadding = 2.5;
            });

            var records = transaction.Records.OrderBy(t => t.Date);
            // Holds the last day whose date has already been printed, so later rows of that day
            // leave the Date cell blank. Starting at DateTime.MinValue means no real day counts as
            // already dated.
            DateTime allowedDate = DateTime.MinValue;
            Color background = ColorPalette.TableRowOdd;
            // Running balance, seeded from the account's opening balance. It moves once per day
            // summary row, or once per record on a single-record day.
            decimal balance = transaction.OpenningBalance;
            var rowOpenningBalance = table.AddRow();
            rowOpenningBalance.Style = "TableRow";
            rowOpenningBalance.VerticalAlignment = VerticalAlignment.Center;
            rowOpenningBalance[0].AddBoldParagraph("Opening Balance");
            // The label spans columns 0 to 7, so the amount lands in the Balance column at index
            // 8.
            rowOpenningBalance[0].MergeRight = 7;
            rowOpenningBalance[8].AddBoldParagraph(ReportUtils.FormatCurrency(balance)).Format.Alignment = ParagraphAlignment.Right;

            foreach (var groupByDate in records.GroupBy(t => t.Date.Date))
            {
                var keyDate = groupByDate.Key;
                // True when the day holds more than one record. This decides whether the totals go
                // on a summary row or on the day's only detail row.
                var addGroupedRow = groupByDate.Count() > 1;
                Row row = null;
                if (addGroupedRow)
                {
                    // Marks the day as dated so its detail rows skip the Date cell. Those detail
                    // rows keep this summary row's background, because background is not switched
                    // again for this day.
                    allowedDate = groupByDate.Key;
                    background = background == ColorPalette.TableRowEven ? ColorPalette.TableRowOdd : ColorPalette.TableRowEven;
                    row = table.AddRow();
                    row.Style = "TableRowSmall";
                    row.VerticalAlignment = VerticalAlignment.Center;
                    row.Borders.Top.Width = 0.7;
                    row.Shading.Color = background;
                    row[0].AddParagraph(keyDate.ToString("dd/MM/yyyy"));
                    row[2].AddBoldParagraph(ReportUtils.FormatNumber(groupByDate.Sum(t => t.SessionHours), 2, "-")).Format.Alignment = ParagraphAlignment.Center;
                    row[4].AddBoldParagraph(ReportUtils.FormatCurrency(groupByDate.Sum(t => t.AdditionalFee), 2, "")).Format.Alignment = ParagraphAlignment.Right;
                    row[5].AddBoldParagraph(ReportUtils.FormatCurrency(groupByDate.Where(t => t.Type == AccountTransactionType.FeeRelief).Sum(t => t.Amount), 2, "")).Format.Alignment = ParagraphAlignment.Right;
                    row[3].AddBoldParagraph(ReportUtils.FormatCurrency(groupByDate.Where(t => t.Type == AccountTransactionType.Fee || t.Type == AccountTransactionType.Surcharge).Sum(t => t.Amount), 2)).Format.Alignment = ParagraphAlignment.Right;
                    row[6].AddBoldParagraph(ReportUtils.FormatCurrency(groupByDate.Where(t => t.Type == AccountTransactionType.Credit || t.Type == AccountTransactionType.Payment || t.Type == AccountTransactionType.StateFunding).Sum(t => t.Amount), 2, "")).Format.Alignment = ParagraphAlignment.Right;

                    // Day sub total. Fee and Surcharge add Amount plus AdditionalFee; Payment,
                    // Credit, StateFunding and FeeRelief subtract Amount; any other type adds
                    // Amount. For example, a Fee of 80 with 10 additional, a FeeRelief of 50 and a
                    // Payment of 20 give 80 + 10 − 50 − 20 = 20.
                    var totalValue = groupByDate.Sum(t => t.Type == AccountTransactionType.Fee || t.Type == AccountTransactionType.Surcharge ? t.Amount + t.AdditionalFee : t.Type == AccountTransactionType.Payment || t.Type == AccountTransactionType.Credit || t.Type == AccountTransactionType.StateFunding || t.Type == AccountTransactionType.FeeRelief ? t.Amount * -1 : t.Amount);
                    row[7].AddBoldParagraph(ReportUtils.FormatCurrency(totalValue)).Format.Alignment = ParagraphAlignment.Right;

                    balance = balance + totalValue;
                    row[8].AddBoldParagraph(ReportUtils.FormatCurrency(balance)).Format.Alignment = ParagraphAlignment.Right;
                }
                foreach (var transactionRecord in groupByDate)
                {
                    row = table.AddRow();
                    row.Style = "TableRowSmall";
                    row.VerticalAlignment = VerticalAlignment.Center;
                    // Only a day not yet dated prints its date here and switches the row colour.
                    // That happens for single-record days, because grouped days were dated by
                    // their summary row.
                    if (allowedDate != keyDate)
                    {
                        allowedDate = keyDate;
                        row[0].AddParagraph(transactionRecord.Date.ToString("dd/MM/yyyy"));
                        background = background == ColorPalette.TableRowEven ? ColorPalette.TableRowOdd : ColorPalette.TableRowEven;
                    }

                    // Per-record sub total. AdditionalFee is always added, then the switch adds or
                    // subtracts Amount by type and writes it into the matching column. A type
                    // outside the switch contributes only AdditionalFee and leaves columns 3, 5
                    // and 6 empty.
                    decimal amountToSum = default;
                    row[1].AddBoldParagraph(transactionRecord.Description?.Trim());
                    row[2].AddParagraph(ReportUtils.FormatNumber(transactionRecord.SessionHours, 2, "-")).Format.Alignment = ParagraphAlignment.Center;
                    row[4].AddParagraph(ReportUtils.FormatCurrency(transactionRecord.AdditionalFee, 2, "")).Format.Alignment = ParagraphAlignment.Right;
                    amountToSum += transactionRecord.AdditionalFee;
                    switch (transactionRecord.Type)
                    {
                        case AccountTransactionType.Fee:
                        case AccountTransactionType.Surcharge:
                            amountToSum += transactionRecord.Amount;
                            // AmountSufix is placed before the formatted fee; Trim removes the
                            // joining space when the suffix is null or empty.
                            row[3].AddParagraph((transactionRecord.AmountSufix + " " + ReportUtils.FormatCurrency(transactionRecord.Amount, 2)).Trim()).Format.Alignment = ParagraphAlignment.Right;
                            break;
                        case AccountTransactionType.Payment:
                        case AccountTransactionType.Credit:
                            amountToSum -= transactionRecord.Amount;
                            row[6].AddParagraph(ReportUtils.FormatCurrency(transactionRecord.Amount, 2, "-")).Format.Alignment = ParagraphAlignment.Right;
                            break;
                        case AccountTransactionType.FeeRelief:
                            amountToSum -= transactionRecord.Amount;
                            row[5].AddParagraph(ReportUtils.FormatCurrency(transactionRecord.Amount, 2, "-")).Format.Alignment = ParagraphAlignment.Right;
                            break;
                        case AccountTransactionType.StateFunding:
                            amountToSum -= transactionRecord.Amount;
                            row[6].AddParagraph(ReportUtils.FormatCurrency(transactionRecord.Amount, 2, "-")).Format.Alignment = ParagraphAlignment.Right;
                            break;
                    }
                    // Only a single-record day carries sub total and balance on its detail row. A
                    // grouped day already moved balance on its summary row, so adding here as well
                    // would count the day twice.
                    if (!addGroupedRow)
                    {
                        row[7].AddBoldParagraph(ReportUtils.FormatCurrency(amountToSum)).Format.Alignment = ParagraphAlignment.Right;
                        balance += amountToSum;
                        row[8].AddBoldParagraph(ReportUtils.FormatCurrency(balance)).Format.Alignment = ParagraphAlignment.Right;
                    }
                    row.Shading.Color = background;
                }
                // row is now the day's last detail row; its bottom rule closes the block that the
                // summary row's top rule opened.
                if (addGroupedRow)
                {
                    row.Borders.Bottom.Width = 0.7;
                }
            }
            // The final row gets a dashed rule and extra padding to set off the closing balance.
            // Without records, that final row is the opening balance row.
            var lastRow = table.Rows.LastObject as Row;
            if (lastRow != null)
            {
                lastRow.Borders.Bottom.Width = 0.7;
                lastRow.Borders.Bottom.Style = BorderStyle.DashLargeGap;
                lastRow.BottomPadding = "0.2cm";
            }

            var rowClosingBalance = table.AddRow();
            rowClosingBalance.Format.Alignment = ParagraphAlignment.Right;
            rowClosingBalance.Style = "TableRow";
            rowClosingBalance.VerticalAlignment = VerticalAlignment.Center;

            rowClosingBalance[0].MergeRight = 7;
            rowClosingBalance[0].AddBoldParagraph("Closing Balance");
            var balanceParagraph = rowClosingBalance[8].AddBoldParagraph(ReportUtils.FormatCurrency(balance));
            balanceParagraph.Format.Font.Size = 10;
            balanceParagraph.Format.Alignment = ParagraphAlignment.Right;
            // Red while the account still owes money (balance above zero); green at zero or in
            // credit.
            balanceParagraph.Format.Font.Color = balance > decimal.Zero ? ColorPalette.DangerRed : ColorPalette.SuccessGreen;
        }

        /// <summary>
        /// Renders one child's transactions grouped by YearWeek. Every record row prints its own
        /// date and switches colour. A week with several records is led by a bold summary row whose
        /// first cell shows the YearWeek key as text. The running balance starts at OpenningBalance
        /// and moves once per multi-record week, on its summary row, or once per lone record.
        /// </summary>
        private void ByWeek_AddAccountTransaction(ChildDetails child, AccountTransactions transaction)
        {
            Table table = section.AddTableWithColumns(new Dictionary<string, Unit>
            {
                { "Date", "1.7cm" },
                { "Description", "5.2cm" },
                { "Sess Hours", "1.1cm" },
                { "Fee", "1.7cm" },
                { "Additional Fee", "1.5cm" },
                { "Fee\nRelief", "1.5cm" },
                { "Payments\nRefunds", "1.5cm" },
                { "Sub Total", "2cm" },
                { "Balance", "2.5cm" }
            }, tbl =>
            {
                tbl.TopPadding = tbl.BottomPadding = 1.5;

                // tbl[0, 0] is the row added just above as long as the table was empty. The name
                // spans all columns, and KeepWith keeps it with up to five rows below it: 3
                // records give 4, and 12 records give 5.
                var r = tbl.AddRow();
                tbl[0, 0].MergeRight = tbl.Columns.Count - 1;
                tbl[0, 0].AddParagraph(child.Name).Style = "Header";
                r.Height = "1cm";
                r.Borders.Width = 0;
                r.KeepWith = Math.Min(5, transaction.Records.Count() + 1);
            }, row =>
            {
                // Styling for the column-heading row, applied through the callback passed to
                // AddTableWithColumns.
                row.Shading.Color = ColorPalette.TableHeaderBackground;
                row.Borders.Width = 0.7;
                row.VerticalAlignment = VerticalAlignment.Center;
                row.Style = "TableHeader";
                row.TopPadding = row.BottomPadding = 2.5;
            });

            // Records are sorted by Date before grouping. GroupBy keeps each key in the order of
            // its first element, so weeks appear in order of their earliest record and records
            // stay date-sorted within a week.
            var records = transaction.Records.OrderBy(t => t.Date);
            Color background = ColorPalette.TableRowOdd;
            // Running balance for this account, starting from its OpenningBalance and printed
            // again as the closing balance.
            decimal balance = transaction.OpenningBalance;
            var rowOpenningBalance = table.AddRow();
            rowOpenningBalance.Style = "TableRow";
            rowOpenningBalance.VerticalAlignment = VerticalAlignment.Center;
            rowOpenningBalance[0].AddBoldParagraph("Opening Balance");
            rowOpenningBalance[0].MergeRight = 7;
            rowOpenningBalance[8].AddBoldParagraph(ReportUtils.FormatCurrency(balance)).Format.Alignment = ParagraphAlignment.Right;

            foreach (var group in records.GroupBy(t => t.YearWeek))
            {
                // More than one record in the week: the totals go on a leading summary row, and
                // the detail rows show only their own amounts.
                var addGroupedRow = group.Count() > 1;
                Row row = null;
                if (addGroupedRow)
                {
                    // Background switches for the summary row and again for every detail row, so
                    // consecutive rows alternate colour.
                    background = background == ColorPalette.TableRowEven ? ColorPalette.TableRowOdd : ColorPalette.TableRowEven;
                    row = table.AddRow();
                    row.Style = "TableRowSmall";
                    row.VerticalAlignment = VerticalAlignment.Center;
                    row.Borders.Top.Width = 0.7;
                    row.Shading.Color = background;
                    row[0].AddParagraph(group.Key);
                    row[2].AddBoldParagraph(ReportUtils.FormatNumber(group.Sum(t => t.SessionHours), 2, "-")).Format.Alignment = ParagraphAlignment.Center;
                    row[4].AddBoldParagraph(ReportUtils.FormatCurrency(group.Sum(t => t.AdditionalFee), 2, "")).Format.Alignment = ParagraphAlignment.Right;
                    row[5].AddBoldParagraph(ReportUtils.FormatCurrency(group.Where(t => t.Type == AccountTransactionType.FeeRelief).Sum(t => t.Amount), 2, "")).Format.Alignment = ParagraphAlignment.Right;
                    row[3].AddBoldParagraph(ReportUtils.FormatCurrency(group.Where(t => t.Type == AccountTransactionType.Fee || t.Type == AccountTransactionType.Surcharge).Sum(t => t.Amount), 2)).Format.Alignment = ParagraphAlignment.Right;
                    row[6].AddBoldParagraph(ReportUtils.FormatCurrency(group.Where(t => t.Type == AccountTransactionType.Credit || t.Type == AccountTransactionType.Payment || t.Type == AccountTransactionType.StateFunding).Sum(t => t.Amount), 2, "")).Format.Alignment = ParagraphAlignment.Right;

                    // Week sub total. Fee and Surcharge add Amount plus AdditionalFee; Payment,
                    // Credit, StateFunding and FeeRelief subtract Amount; other types add Amount.
                    // For example, Fee 100 with AdditionalFee 10, FeeRelief 60 and StateFunding 30
                    // give 110 − 60 − 30 = 20, so an opening balance of 50 becomes 70.
                    var totalValue = group.Sum(t => t.Type == AccountTransactionType.Fee || t.Type == AccountTransactionType.Surcharge ? t.Amount + t.AdditionalFee : t.Type == AccountTransactionType.Payment || t.Type == AccountTransactionType.Credit || t.Type == AccountTransactionType.StateFunding || t.Type == AccountTransactionType.FeeRelief ? t.Amount * -1 : t.Amount);
                    row[7].AddBoldParagraph(ReportUtils.FormatCurrency(totalValue)).Format.Alignment = ParagraphAlignment.Right;

                    balance += totalValue;
                    row[8].AddBoldParagraph(ReportUtils.FormatCurrency(balance)).Format.Alignment = ParagraphAlignment.Right;
                }
                foreach (var transactionRecord in group)
                {
                    row = table.AddRow();
                    row.Style = "TableRowSmall";
                    row.VerticalAlignment = VerticalAlignment.Center;
                    row[0].AddParagraph(transactionRecord.Date.ToString("dd/MM/yyyy"));

                    background = background == ColorPalette.TableRowEven ? ColorPalette.TableRowOdd : ColorPalette.TableRowEven;

                    // Starts from AdditionalFee for every type. Fee and Surcharge then add Amount,
                    // while Payment, Credit, FeeRelief and StateFunding subtract it. The value is
                    // printed, and moves the balance, only when the week has a single record.
                    decimal amountToSum = default;
                    row[1].AddBoldParagraph(transactionRecord.Description?.Trim());
                    row[2].AddParagraph(ReportUtils.FormatNumber(transactionRecord.SessionHours, 2, "-")).Format.Alignment = ParagraphAlignment.Center;
                    row[4].AddParagraph(ReportUtils.FormatCurrency(transactionRecord.AdditionalFee, 2, "")).Format.Alignment = ParagraphAlignment.Right;
                    amountToSum += transactionRecord.AdditionalFee;
                    switch (transactionRecord.Type)
                    {
                        case AccountTransactionType.Fee:
                        case AccountTransactionType.Surcharge:
                            amountToSum += transactionRecord.Amount;
                            row[3].AddParagraph((transactionRecord.AmountSufix + " " + ReportUtils.FormatCurrency(transactionRecord.Amount, 2)).Trim()).Format.Alignment = ParagraphAlignment.Right;
                            break;
                        // Payments, credits and state funding share the Payments/Refunds column;
                        // fee relief has its own column.
                        case AccountTransactionType.Payment:
                        case AccountTransactionType.Credit:
                            amountToSum -= transactionRecord.Amount;
                            row[6].AddParagraph(ReportUtils.FormatCurrency(transactionRecord.Amount, 2, "-")).Format.Alignment = ParagraphAlignment.Right;
                            break;
                        case AccountTransactionType.FeeRelief:
                            amountToSum -= transactionRecord.Amount;
                            row[5].AddParagraph(ReportUtils.FormatCurrency(transactionRecord.Amount, 2, "-")).Format.Alignment = ParagraphAlignment.Right;
                            break;
                        case AccountTransactionType.StateFunding:
                            amountToSum -= transactionRecord.Amount;
                            row[6].AddParagraph(ReportUtils.FormatCurrency(transactionRecord.Amount, 2, "-")).Format.Alignment = ParagraphAlignment.Right;
                            break;
                    }
                    // Single-record week: this row is the week's only entry, so it carries the sub
                    // total and balance. For grouped weeks this was done on the summary row.
                    if (!addGroupedRow)
                    {
                        row[7].AddBoldParagraph(ReportUtils.FormatCurrency(amountToSum)).Format.Alignment = ParagraphAlignment.Right;
                        balance += amountToSum;
                        row[8].AddBoldParagraph(ReportUtils.FormatCurrency(balance)).Format.Alignment = ParagraphAlignment.Right;
                    }
                    row.Shading.Color = background;
                }
                if (addGroupedRow)
                {
                    // Bottom rule under the week's last detail row, matching the summary row's top
                    // rule.
                    row.Borders.Bottom.Width = 0.7;
                }
            }
            // The last data row, or the opening balance row when there are no records, gets a
            // dashed rule and padding before the closing balance.
            var lastRow = table.Rows.LastObject as Row;
            if (lastRow != null)
            {
                lastRow.Borders.Bottom.Width = 0.7;
                lastRow.Borders.Bottom.Style = BorderStyle.DashLargeGap;
                lastRow.BottomPadding = "0.2cm";
            }

            var rowClosingBalance = table.AddRow();
            rowClosingBalance.Format.Alignment = ParagraphAlignment.Right;
            rowClosingBalance.Style = "TableRow";
            rowClosingBalance.VerticalAlignment = VerticalAlignment.Center;

            rowClosingBalance[0].MergeRight = 7;
            rowClosingBalance[0].AddBoldParagraph("Closing Balance");
            var balanceParagraph = rowClosingBalance[8].AddBoldParagraph(ReportUtils.FormatCurrency(balance));
            balanceParagraph.Format.Font.Size = 10;
            balanceParagraph.Format.Alignment = ParagraphAlignment.Right;
            // Red when an amount is still owing (above zero); green at zero or below.
            balanceParagraph.Format.Font.Color = balance > decimal.Zero ? ColorPalette.DangerRed : ColorPalette.SuccessGreen;
        }

        /// <summary>
        /// Writes one weekly summary table per account whose child is found.
        /// CentreDetails.ShowStateFunding chooses the layout: one shows state funding in its own
        /// column, the other counts it with payments.
        /// </summary>
        private void AddAccountSummary()
        {
            section.AddParagraph("Account Summary", "GroupHeader");
            foreach (var transaction in CurrentEntity.AccountTransactions)
            {
                var child = CurrentEntity.Children.FirstOrDefault(c => c.Id == transaction.ChildId);
                if (child != null)
                {
                    if (CentreDetails.ShowStateFunding)
                    {
                        AddAccountSummaryWithStateFunding(child, transaction);
                    }
                    if (!CentreDetails.ShowStateFunding)
                    {
                        AddAccountSummary(child, transaction);
                    }
                }
            }
        }

        /// <summary>
        /// Footer lines under a child's transaction table. The attendance notice appears only when
        /// the account has records. The YTD absence count comes from the child, not the account.
        /// With ShowBond set, the bond amount is appended to the same paragraph after 30 spaces.
        /// </summary>
        private void AddTransactionsFooterDescription(ChildDetails childDetails, AccountTransactions transaction)
        {
            Paragraph pg;
            if (transaction.Records.Any())
            {
                pg = section.AddParagraph(CentreLinkAttendanceText);
                pg.Style = "InfoTextItalic";
                pg.Format.SpaceAfter = "0.2cm";
                pg.Format.SpaceBefore = "0.2cm";
            }

            pg = section.AddBoldParagraph($"YTD Absences: {childDetails.AbsenceCountYearToDate}");
            pg.Format.LineSpacing = "2cm";
            if (ReportOptions.ShowBond)
            {
                pg.AddSpace(30);
                pg.AddText($"Bond Held: {ReportUtils.FormatCurrency(transaction.BondHeld)}");
            }
        }

        /// <summary>
        /// Payment block, in this order: family total (with optional BPAY panel), signature block,
        /// a spacer paragraph, then the statement message if there is one.
        /// </summary>
        private void AddPaymentDetails()
        {
            AddFamilyTotals();
            AddSignatureSection();
            section.AddParagraph();
            AddAccountSummaryComments();
        }

        /// <summary>
        /// One row of three cells: an optional BPAY panel, a "Family Total" label, and a dashed
        /// frame holding the amount due across all of the guardian's accounts.
        /// </summary>
        private void AddFamilyTotals()
        {
            section.AddParagraph();
            var table = section.AddTable(3);
            table.Columns[0].Width = "9cm";
            table.Columns[1].Width = "4cm";
            table.Columns[2].Width = "6cm";
            table.TopPadding = table.BottomPadding = 2;
            table.Rows.VerticalAlignment = VerticalAlignment.Center;

            // Gives the row at least 3.3cm of height for the panel when ShowPayByBPAY is set.
            if (ReportOptions.ShowPayByBPAY)
            {
                var bpayCell = table[0, 0];
                AddBPayFrameToCell(bpayCell);
                bpayCell.Row.Height = "3.3cm";
                bpayCell.Row.HeightRule = RowHeightRule.AtLeast;
            }

            table[0, 1].AddBoldParagraph("Family Total: ").Format.Alignment = ParagraphAlignment.Center;
            var totalTextFrameCell = table[0, 2];

            // Family total is the sum over accounts of OpenningBalance plus SumTotal of each
            // week's records, payments included. Summing week by week gives the same figure as
            // summing all records at once. For example, an account with opening 20 and weekly
            // totals 15 and −50, plus one with opening 0 and weekly total 30, give −15 + 30 = 15.
            decimal total = CurrentEntity.AccountTransactions.Sum(t =>
            {
                var sumTotal = t.Records.GroupBy(g => g.YearWeek).Sum(r => SumTotal(r));
                return t.OpenningBalance + sumTotal;
            });

            // Rounding to two places happens before the sign test below, so 0.004 becomes 0.00 and
            // shows no "Please Pay".
            total = Math.Round(total, 2);

            var textFrame = totalTextFrameCell.AddTextFrame();
            textFrame.Width = "5.5cm";
            textFrame.Height = "1.5cm";
            textFrame.LineFormat.Width = 0.6;
            textFrame.LineFormat.DashStyle = DashStyle.Dash;
            // A negative total (family in credit) is shown as zero, so no negative amount due
            // appears.
            var totalParagraph = textFrame.AddParagraph(ReportUtils.FormatCurrency(Math.Max(decimal.Zero, total), 2, "$ 0.00"));
            totalParagraph.Format.SpaceBefore = "0.2cm";
            totalParagraph.Format.Font.Size = 12;
            totalParagraph.Format.Alignment = ParagraphAlignment.Center;
            totalParagraph.Format.Font.Bold = true;

            // "Please Pay" appears only when something is owed after rounding.
            if (total > decimal.Zero)
            {
                var payParagraph = textFrame.AddParagraph("Please Pay");
                payParagraph.Format.SpaceBefore = 1.5;
                payParagraph.Format.Alignment = ParagraphAlignment.Center;
                payParagraph.Format.Font.Bold = true;
                payParagraph.Format.Font.Color = ColorPalette.DangerRed;
            }
        }

        /// <summary>
        /// Grey frame holding the BPAY logo, with the biller code, the reference text and the
        /// guardian's BPay number laid out in a two-column table inside it. Nothing is drawn when
        /// no logo is configured.
        /// </summary>
        private void AddBPayFrameToCell(Cell cell)
        {
            if (string.IsNullOrWhiteSpace(ReportOptions.BPayLogoBase64))
            {
                return;
            }

            cell.VerticalAlignment = VerticalAlignment.Top;

            var bpayTextFrame = cell.AddTextFrame();
            bpayTextFrame.FillFormat.Color = ColorPalette.Grey;
            // The "base64:" prefix makes MigraDoc read the image from encoded data rather than a
            // file path. WrapStyle.Through lets the table added next sit over the image.
            var imgPayBy = bpayTextFrame.AddImage("base64:" + ReportOptions.BPayLogoBase64);
            imgPayBy.ScaleHeight = imgPayBy.ScaleWidth = 0.8;
            imgPayBy.RelativeHorizontal = RelativeHorizontal.Column;
            imgPayBy.WrapFormat.Style = WrapStyle.Through;

            var bpayTable = bpayTextFrame.AddTable();
            bpayTable.AddColumn("2.3cm");
            bpayTable.AddColumn("6cm");
            bpayTable.Rows.Height = "0.4cm";
            bpayTable.Rows.VerticalAlignment = VerticalAlignment.Center;
            // Fixed-height first row that pushes the two text rows down by 0.53cm inside the
            // frame.
            var row1 = bpayTable.AddRow();
            row1.Height = "0.53cm";
            row1.HeightRule = RowHeightRule.Exactly;

            var rowPaybyCode = bpayTable.AddRow();
            var paybyCode = rowPaybyCode[1].AddParagraph();
            paybyCode.Format.Font.Size = 9;
            // Eleven spaces shift the biller code sideways within its cell.
            paybyCode.AddSpace(11);
            paybyCode.AddText(ReportOptions.BPayBillerCode);

            var rowReferenceNumber = bpayTable.AddRow();
            var referenceNumber = rowReferenceNumber[1].AddParagraph();
            referenceNumber.AddText(ReportOptions.BPayReferenceNumber);

            // The reference text and the guardian's BPay number share one paragraph, separated by
            // a single space.
            referenceNumber.AddSpace(1);
            referenceNumber.AddText(CurrentEntity.Guardian.BPayNumber);
        }

        /// <summary>
        /// Bordered one-cell box for the statement message. Skipped when the summary or its message
        /// is null or blank. KeepWithNext keeps the paragraph with whatever follows it.
        /// </summary>
        private void AddAccountSummaryComments()
        {
            if (string.IsNullOrWhiteSpace(CurrentEntity.AccountTransactionSummary?.StatementMessage))
            {
                return;
            }

            var table = section.AddTable(1, 1);
            table.Columns[0].Width = "19cm";
            table.Borders.Width = 0.5;
            table.TopPadding = table.BottomPadding = 2;
            table[0, 0].AddParagraph(CurrentEntity.AccountTransactionSummary.StatementMessage).Format.KeepWithNext = true;
        }

        /// <summary>
        /// Weekly account summary without a State Funding column. Each YearWeek group gets one row
        /// with hours, fee (Fee records' Amount plus AdditionalFee), fee relief, surcharge, total,
        /// payments (Payment, Credit and StateFunding together), the first payment's receipt text
        /// and the running balance.
        /// </summary>
        private void AddAccountSummary(ChildDetails child, AccountTransactions transaction)
        {
            Table table = section.AddTableWithColumns(new Dictionary<string, Unit>
            {
                { "Week Ending", "1.8cm" },
                { "Hours", "1.5cm" },
                { "Fee", "2cm" },
                { "Fee\nRelief", "2cm" },
                { "Surcharge", "2cm" },
                { "Total", "2cm" },
                { "Payments\nRefunds", "2cm" },
                { "Receipt", "3cm" },
                { "Balance", "2cm" }
            }, tbl =>
            {
                tbl.TopPadding = tbl.BottomPadding = 1.5;
                tbl.Borders.Width = 0.5;

                var row = tbl.AddRow();
                row.VerticalAlignment = VerticalAlignment.Center;
                row.Height = "1cm";
                row.Borders.Width = 0;

                tbl[0, 0].MergeRight = tbl.Columns.Count - 1;
                tbl[0, 0].AddParagraph(child.Name).Style = "Header";
            }, row =>
            {
                row.Shading.Color = ColorPalette.TableHeaderBackground;
                row.Borders.Width = 0.7;
                row.VerticalAlignment = VerticalAlignment.Center;
                row.Style = "TableHeader";
                row.TopPadding = row.BottomPadding = 2.5;
            });

            // The balance starts at the account's OpenningBalance and moves each week by total
            // minus payments; index drives the alternating shading.
            decimal balance = transaction.OpenningBalance;
            int index = 0;

            var rowOpenningBalance = table.AddRow();
            rowOpenningBalance.Style = "TableRow";
            rowOpenningBalance.VerticalAlignment = VerticalAlignment.Center;
            rowOpenningBalance[0].AddBoldParagraph("Opening Balance");
            rowOpenningBalance[0].MergeRight = 7;
            rowOpenningBalance[8].AddBoldParagraph(ReportUtils.FormatCurrency(balance)).Format.Alignment = ParagraphAlignment.Right;

            // Records are not sorted here, so weeks appear in the order their first record appears
            // in Records.
            foreach (var group in transaction.Records.GroupBy(t => t.YearWeek))
            {
                var row = table.AddRow();
                row.Style = "TableRow";
                row.VerticalAlignment = VerticalAlignment.Center;

                // Week ending is the Monday of the YearWeek plus 6 days.
                var date = DateTimeUtils.GetMondayDateFromYearWeek(group.Key).AddDays(6);
                row[0].AddParagraph(date.ToString("dd/MM/yyyy"));

                row[1].AddParagraph(ReportUtils.FormatNumber(group.Sum(t => t.SessionHours), 2, "-")).Format.Alignment = ParagraphAlignment.Center;

                row[2].AddParagraph(ReportUtils.FormatCurrency(group.Where(t => t.Type == AccountTransactionType.Fee).Sum(t => t.Amount + t.AdditionalFee), 2, "-")).Format.Alignment = ParagraphAlignment.Right;

                row[3].AddParagraph(ReportUtils.FormatCurrency(group.Where(t => t.Type == AccountTransactionType.FeeRelief).Sum(t => t.Amount), 2, "-")).Format.Alignment = ParagraphAlignment.Right;

                row[4].AddParagraph(ReportUtils.FormatCurrency(group.Where(t => t.Type == AccountTransactionType.Surcharge).Sum(t => t.Amount), 2, "-")).Format.Alignment = ParagraphAlignment.Right;

                // Charges less fee relief, payments excluded. For example, Fee 100 with
                // AdditionalFee 10 and Surcharge 5, less FeeRelief 60, gives 55.
                var totalAmount = SumTotal(group, false);
                row[5].AddParagraph(ReportUtils.FormatCurrency(totalAmount, 2, "-")).Format.Alignment = ParagraphAlignment.Right;

                var paymentAmount = group.Where(t => t.Type == AccountTransactionType.Payment || t.Type == AccountTransactionType.Credit || t.Type == AccountTransactionType.StateFunding).Sum(t => t.Amount);
                row[6].AddBoldParagraph(ReportUtils.FormatCurrency(paymentAmount, 2, "-")).Format.Alignment = ParagraphAlignment.Right;
                // Receipt column shows the ShortDescription of the week's first Payment record; ?.
                // yields null when the week has none.
                row[7].AddParagraphIfNotEmpty(group.FirstOrDefault(t => t.Type == AccountTransactionType.Payment)?.ShortDescription);

                // For example, balance 40, total 55 and payments 30 give 40 + (55 − 30) = 65.
                balance = balance + (totalAmount - paymentAmount);
                row[8].AddBoldParagraph(ReportUtils.FormatCurrency(balance, 2, "-")).Format.Alignment = ParagraphAlignment.Right;

                // Shading alternates from week to week, starting with TableRowOdd.
                row.Shading.Color = index % 2 == 0 ? ColorPalette.TableRowOdd : ColorPalette.TableRowEven;
                index++;
            }

            var rowClosingBalance = table.AddRow();
            rowClosingBalance.Format.Alignment = ParagraphAlignment.Right;
            rowClosingBalance.Style = "TableRow";
            rowClosingBalance.VerticalAlignment = VerticalAlignment.Center;

            rowClosingBalance[0].MergeRight = 7;
            rowClosingBalance[0].AddBoldParagraph("Closing Balance");
            var balanceParagraph = rowClosingBalance[8].AddBoldParagraph(ReportUtils.FormatCurrency(balance));
            balanceParagraph.Format.Font.Size = 10;
            balanceParagraph.Format.Alignment = ParagraphAlignment.Right;
            balanceParagraph.Format.Font.Color = balance > decimal.Zero ? ColorPalette.DangerRed : ColorPalette.SuccessGreen;
        }

        /// <summary>
        /// Same weekly summary, but StateFunding has its own column and is left out of
        /// Payments/Refunds. The extra column moves Receipt to index 8 and Balance to index 9.
        /// </summary>
        private void AddAccountSummaryWithStateFunding(ChildDetails child, AccountTransactions transaction)
        {
            Table table = section.AddTableWithColumns(new Dictionary<string, Unit>
            {
                { "Week Ending", "1.8cm" },
                { "Hours", "1.5cm" },
                { "Fee", "1.7cm" },
                { "Fee\nRelief", "1.7cm" },
                { "Surcharge", "1.7cm" },
                { "Total", "2cm" },
                { "State\nFunding ", "1.5cm" },
                { "Payments\nRefunds", "1.7cm" },
                { "Receipt", "3cm" },
                { "Balance", "2.5cm" }
            }, tbl =>
            {
                tbl.TopPadding = tbl.BottomPadding = 1.5;
                tbl.Borders.Width = 0.5;

                var row = tbl.AddRow();
                row.VerticalAlignment = VerticalAlignment.Center;
                row.Height = "1cm";
                row.Borders.Width = 0;

                tbl[0, 0].MergeRight = tbl.Columns.Count - 1;
                tbl[0, 0].AddParagraph(child.Name).Style = "Header";
            }, row =>
            {
                row.Shading.Color = ColorPalette.TableHeaderBackground;
                row.Borders.Width = 0.7;
                row.VerticalAlignment = VerticalAlignment.Center;
                row.Style = "TableHeader";
                row.TopPadding = row.BottomPadding = 2.5;
            });

            decimal balance = transaction.OpenningBalance;
            int index = 0;

            var rowOpenningBalance = table.AddRow();
            rowOpenningBalance.Style = "TableRow";
            rowOpenningBalance.VerticalAlignment = VerticalAlignment.Center;
            rowOpenningBalance[0].AddBoldParagraph("Opening Balance");
            // The label spans columns 0 to 7, leaving Receipt empty and placing the amount in
            // Balance at index 9.
            rowOpenningBalance[0].MergeRight = 7;
            rowOpenningBalance[9].AddBoldParagraph(ReportUtils.FormatCurrency(balance)).Format.Alignment = ParagraphAlignment.Right;

            foreach (var group in transaction.Records.GroupBy(t => t.YearWeek))
            {
                var row = table.AddRow();
                row.Style = "TableRow";
                row.VerticalAlignment = VerticalAlignment.Center;

                var date = DateTimeUtils.GetMondayDateFromYearWeek(group.Key).AddDays(6);
                row[0].AddParagraph(date.ToString("dd/MM/yyyy"));

                row[1].AddParagraph(ReportUtils.FormatNumber(group.Sum(t => t.SessionHours), 2, "-")).Format.Alignment = ParagraphAlignment.Center;

                row[2].AddParagraph(ReportUtils.FormatCurrency(group.Where(t => t.Type == AccountTransactionType.Fee).Sum(t => t.Amount + t.AdditionalFee), 2, "-")).Format.Alignment = ParagraphAlignment.Right;

                row[3].AddParagraph(ReportUtils.FormatCurrency(group.Where(t => t.Type == AccountTransactionType.FeeRelief).Sum(t => t.Amount), 2, "-")).Format.Alignment = ParagraphAlignment.Right;

                row[4].AddParagraph(ReportUtils.FormatCurrency(group.Where(t => t.Type == AccountTransactionType.Surcharge).Sum(t => t.Amount), 2, "-")).Format.Alignment = ParagraphAlignment.Right;

                var totalAmount = SumTotal(group, false);
                row[5].AddParagraph(ReportUtils.FormatCurrency(totalAmount, 2, "-")).Format.Alignment = ParagraphAlignment.Right;

                var stateFoundingAmount = group.Where(t => t.Type == AccountTransactionType.StateFunding).Sum(t => t.Amount);
                row[6].AddBoldParagraph(ReportUtils.FormatCurrency(stateFoundingAmount, 2, "-")).Format.Alignment = ParagraphAlignment.Right;
                var paymentAmount = group.Where(t => t.Type == AccountTransactionType.Payment || t.Type == AccountTransactionType.Credit).Sum(t => t.Amount);
                row[7].AddBoldParagraph(ReportUtils.FormatCurrency(paymentAmount, 2, "-")).Format.Alignment = ParagraphAlignment.Right;
                row[8].AddParagraphIfNotEmpty(group.FirstOrDefault(t => t.Type == AccountTransactionType.Payment)?.ShortDescription);

                // Payments and state funding both reduce the balance. For example, 100 + (70 − 20
                // − 30) = 120.
                balance = balance + (totalAmount - paymentAmount - stateFoundingAmount);
                row[9].AddBoldParagraph(ReportUtils.FormatCurrency(balance, 2, "-")).Format.Alignment = ParagraphAlignment.Right;

                row.Shading.Color = index % 2 == 0 ? ColorPalette.TableRowOdd : ColorPalette.TableRowEven;
                index++;
            }

            var rowClosingBalance = table.AddRow();
            rowClosingBalance.Format.Alignment = ParagraphAlignment.Right;
            rowClosingBalance.Style = "TableRow";
            rowClosingBalance.VerticalAlignment = VerticalAlignment.Center;

            rowClosingBalance[0].MergeRight = 7;
            rowClosingBalance[0].AddBoldParagraph("Closing Balance");
            var balanceParagraph = rowClosingBalance[9].AddBoldParagraph(ReportUtils.FormatCurrency(balance));
            balanceParagraph.Format.Font.Size = 10;
            balanceParagraph.Format.Alignment = ParagraphAlignment.Right;
            balanceParagraph.Format.Font.Color = balance > decimal.Zero ? ColorPalette.DangerRed : ColorPalette.SuccessGreen;
        }

        /// <summary>
        /// Net charges for a set of records: Fee and Surcharge Amount plus AdditionalFee, less
        /// FeeRelief, and, when includePayments is true, less Payment, Credit and StateFunding.
        /// Types outside these lists add nothing. The list is built once, so the three filters do
        /// not enumerate the source again. For example, fees 120, relief 50 and payments 40 give
        /// 30, or 70 with includePayments false.
        /// </summary>
        public decimal SumTotal(IEnumerable<AccountTransactionRecord> records, bool includePayments = true)
        {
            var recordList = records.ToList();
            var feeAmounts = recordList.Where(t => t.Type == AccountTransactionType.Fee || t.Type == AccountTransactionType.Surcharge).Sum(t => t.Amount + t.AdditionalFee);
            var feeReliefAmounts = recordList.Where(t => t.Type == AccountTransactionType.FeeRelief).Sum(t => t.Amount);
            var paymentAmount = includePayments ? recordList.Where(t => t.Type == AccountTransactionType.Payment || t.Type == AccountTransactionType.Credit || t.Type == AccountTransactionType.StateFunding).Sum(t => t.Amount) : decimal.Zero;
            return feeAmounts - feeReliefAmounts - paymentAmount;
        }

        /// <summary>
        /// Same as SumTotal except that StateFunding is not counted as a payment, so only Payment
        /// and Credit are subtracted when includePayments is true. For example, fees 120, relief
        /// 50, a payment of 25 and state funding of 15 give 45 here and 30 from SumTotal.
        /// </summary>
        public decimal SumTotal2(IEnumerable<AccountTransactionRecord> records, bool includePayments = true)
        {
            var recordList = records.ToList();
            var feeAmounts = recordList.Where(t => t.Type == AccountTransactionType.Fee || t.Type == AccountTransactionType.Surcharge).Sum(t => t.Amount + t.AdditionalFee);
            var feeReliefAmounts = recordList.Where(t => t.Type == AccountTransactionType.FeeRelief).Sum(t => t.Amount);
            var paymentAmount = includePayments ? recordList.Where(t => t.Type == AccountTransactionType.Payment || t.Type == AccountTransactionType.Credit).Sum(t => t.Amount) : decimal.Zero;
            return feeAmounts - feeReliefAmounts - paymentAmount;
        }

        /// <summary>
        /// Top block of each statement: guardian name and address lines on the left; published,
        /// start and end dates right-aligned on the right. With no Statement, ?. turns each date
        /// into null and the label prints with nothing after it.
        /// </summary>
        private void AddStatementDetails()
        {
            var table = section.AddTable(2);
            table.BottomPadding = "0.2cm";
            table.Columns[0].Width = "10cm";
            table.Columns[1].Width = "9.2cm";

            var guardianDetails = table[0, 0];
            guardianDetails.AddBoldParagraph(CurrentEntity.Guardian.Name).Format.Font.Size = 10;
            guardianDetails.AddParagraphIfNotEmpty(CurrentEntity.Guardian.AddressLine1, p => p.Format.Font.Size = 10);
            guardianDetails.AddParagraphIfNotEmpty(CurrentEntity.Guardian.AddressLine2, p => p.Format.Font.Size = 10);

            var guardianStatementDates = table[0, 1];
            guardianStatementDates.Format.Alignment = ParagraphAlignment.Right;
            guardianStatementDates.AddBoldParagraph($"Published: {CurrentEntity.Statement?.PublishedOn:dd/MM/yyyy}");
            guardianStatementDates.AddBoldParagraph($"Start Date: {CurrentEntity.Statement?.StartDate:dd/MM/yyyy}");
            guardianStatementDates.AddBoldParagraph($"End Date: {CurrentEntity.Statement?.EndDate:dd/MM/yyyy}");
        }

        /// <summary>
        /// Daily fee tables, one per child that has session rows, each with its own totals; a child
        /// without sessions gets no table. With more than one child, a final row totals every entry
        /// of CurrentEntity.SessionsSummary.
        /// </summary>
        private void AddStatementSummary()
        {
            section.AddParagraph("Daily Fees and Entitlements", "GroupHeader");

            bool isMutipleChildren = CurrentEntity.Children.Count > 1;
            foreach (var child in CurrentEntity.Children)
            {
                // This child's sessions in date order, turned into a list so Any and the later
                // counts and sums do not run the query again.
                var sessions = CurrentEntity.SessionsSummary.Where(s => s.ChildId == child.Id).OrderBy(s => s.Date).ToList();

                if (sessions.Any())
                {
                    AddStatementSummary(child, sessions, true);
                }
            }

            if (isMutipleChildren)
            {
                // Widths match the per-child table column by column, so these totals sit under the
                // same headings; the hourly fee column (index 5) is left blank. Rows[0] is the row
                // that AddTable provides.
                var table = section.AddTable(9);
                table.Columns[0].Width = "1.7cm";
                table.Columns[1].Width = "5.2cm";
                table.Columns[2].Width = "1.1cm";
                table.Columns[3].Width = "2cm";
                table.Columns[4].Width = "2cm";
                table.Columns[5].Width = "1.4cm";
                table.Columns[6].Width = "2cm";
                table.Columns[7].Width = "2cm";
                table.Columns[8].Width = "2cm";

                var totalRow = table.Rows[0];
                totalRow.Style = "TableRow";
                totalRow.Shading.Color = ColorPalette.TableRowOdd;
                totalRow.Borders.Width = 0;
                totalRow.TopPadding = totalRow.BottomPadding = "0.3cm";

                totalRow[1].AddBoldParagraph("Total (all children)");
                totalRow[2].AddBoldParagraph(CurrentEntity.SessionsSummary.Sum(s => s.SessionHours).ToString("n1")).Format.Alignment = ParagraphAlignment.Center;
                totalRow[3].AddBoldParagraph(ReportUtils.FormatCurrency(CurrentEntity.SessionsSummary.Sum(s => s.UsualFee), 2, "-")).Format.Alignment = ParagraphAlignment.Right;
                totalRow[4].AddBoldParagraph(ReportUtils.FormatCurrency(CurrentEntity.SessionsSummary.Sum(s => s.ActualFeeCharged), 2, "-")).Format.Alignment = ParagraphAlignment.Right;

                totalRow[6].AddBoldParagraph(ReportUtils.FormatCurrency(CurrentEntity.SessionsSummary.Sum(s => s.ChildCareSubsidyAmount), 2, "-", true)).Format.Alignment = ParagraphAlignment.Right;
                totalRow[7].AddBoldParagraph(ReportUtils.FormatCurrency(CurrentEntity.SessionsSummary.Sum(s => s.AdditionalCCSAmount), 2, "-", true)).Format.Alignment = ParagraphAlignment.Right;
                totalRow[8].AddBoldParagraph(ReportUtils.FormatCurrency(CurrentEntity.SessionsSummary.Sum(s => s.ActualFeeLessSubsidyPaid), 2, "-")).Format.Alignment = ParagraphAlignment.Right;
            }
        }

        /// <summary>
        /// One child's daily fee table: an optional name row with enrolment id, column headings,
        /// one row per session, an empty spacer, a bold total row repeating the child's name, and a
        /// trailing empty row. Subsidy columns show three decimals per session and two in the
        /// totals.
        /// </summary>
        private void AddStatementSummary(ChildDetails child, IList<SessionSummary> sessions, bool printChildName = false)
        {
            Table table = section.AddTableWithColumns(new Dictionary<string, Unit>
            {
                { "Date", "1.7cm" },
                { "Fee Description", "5.2cm" },
                { "Sess Hours", "1.1cm" },
                { "Session\nFee", "2cm" },
                { "Total\nFee", "2cm" },
                { "Hourly Fee", "1.4cm" },
                { "Child Care Subsidy", "2cm" },
                { "ACCS Subsidy", "2cm" },
                { "Actual Fee Paid", "2cm" }
            }, tbl =>
            {
                tbl.Borders.Width = 0.5;
                tbl.TopPadding = tbl.BottomPadding = 1.5;
                tbl.Rows.Height = "0.5cm";

                if (printChildName)
                {
                    var row = tbl.AddRow();
                    tbl[0, 0].MergeRight = tbl.Columns.Count - 1;
                    var par = tbl[0, 0].AddParagraph(child.Name);
                    par.Style = "Header";
                    par.AddSpace(3);
                    par.AddFormattedText(child.EnrolmentId).Font.Size = 9;
                    row.Height = "1cm";
                    row.Borders.Width = 0;
                    // Keeps the name row with up to five rows below it; for example, 2 sessions
                    // give KeepWith 3.
                    row.KeepWith = Math.Min(5, sessions.Count + 1);
                }
            }, row =>
            {
                row.Shading.Color = ColorPalette.TableHeaderBackground;
                row.Borders.Width = 0.7;
                row.VerticalAlignment = VerticalAlignment.Center;
                row.Style = "TableHeader";
                row.TopPadding = row.BottomPadding = 2.5;
                row.Cells[1].Format.Alignment = ParagraphAlignment.Left;
            });

            int index = 0;
            foreach (var s in sessions)
            {
                var row = table.AddRow();
                row.Style = "TableRow";
                row.VerticalAlignment = VerticalAlignment.Center;
                row[0].AddParagraph(s.Date.ToString("dd/MM/yyyy"));
                row[1].AddBoldParagraph(s.Description ?? "");
                row[2].AddParagraph(s.SessionHours.ToString("n1")).Format.Alignment = ParagraphAlignment.Center;
                row[3].AddParagraph(ReportUtils.FormatCurrency(s.UsualFee, 2, "-")).Format.Alignment = ParagraphAlignment.Right;
                row[4].AddParagraph(ReportUtils.FormatCurrency(s.ActualFeeCharged, 2, "-")).Format.Alignment = ParagraphAlignment.Right;
                row[5].AddParagraph(ReportUtils.FormatCurrency(s.HourlySessionFee, 2, "-")).Format.Alignment = ParagraphAlignment.Right;
                row[6].AddParagraph(ReportUtils.FormatCurrency(s.ChildCareSubsidyAmount, 3, "-")).Format.Alignment = ParagraphAlignment.Right;
                row[7].AddParagraph(ReportUtils.FormatCurrency(s.AdditionalCCSAmount, 3, "-")).Format.Alignment = ParagraphAlignment.Right;
                row[8].AddBoldParagraph(ReportUtils.FormatCurrency(s.ActualFeeLessSubsidyPaid, 3, "-")).Format.Alignment = ParagraphAlignment.Right;

                row.Shading.Color = index % 2 == 0 ? ColorPalette.TableRowEven : ColorPalette.TableRowOdd;
                index++;
            }

            // Draws a box around the headings and session rows. It starts at row 1 when there is a
            // name row (row 0 otherwise) and covers index + 1 rows, the heading plus one per
            // session. For example, 4 sessions with a name row box rows 1 to 5.
            table.SetEdge(0, printChildName ? 1 : 0, 9, index + 1, Edge.Box, BorderStyle.Single, 0.7);

            // Empty row
            table.AddRow().Borders.Width = 0;

            var totalRow = table.AddRow();
            totalRow.Style = "TableRow";
            totalRow.Shading.Color = ColorPalette.TableRowOdd;
            totalRow.Borders.Width = 0;
            totalRow.TopPadding = totalRow.BottomPadding = "0.3cm";

            totalRow[1].AddBoldParagraph("Total").AddLineBreak();
            totalRow[1].AddBoldParagraph(child.Name);
            totalRow[2].AddBoldParagraph(sessions.Sum(s => s.SessionHours).ToString("n1")).Format.Alignment = ParagraphAlignment.Center;
            totalRow[3].AddBoldParagraph(ReportUtils.FormatCurrency(sessions.Sum(s => s.UsualFee), 2, "-")).Format.Alignment = ParagraphAlignment.Right;
            totalRow[4].AddBoldParagraph(ReportUtils.FormatCurrency(sessions.Sum(s => s.ActualFeeCharged), 2, "-")).Format.Alignment = ParagraphAlignment.Right;

            totalRow[6].AddBoldParagraph(ReportUtils.FormatCurrency(sessions.Sum(s => s.ChildCareSubsidyAmount), 2, "-", true)).Format.Alignment = ParagraphAlignment.Right;
            totalRow[7].AddBoldParagraph(ReportUtils.FormatCurrency(sessions.Sum(s => s.AdditionalCCSAmount), 2, "-", true)).Format.Alignment = ParagraphAlignment.Right;
            totalRow[8].AddBoldParagraph(ReportUtils.FormatCurrency(sessions.Sum(s => s.ActualFeeLessSubsidyPaid), 2, "-")).Format.Alignment = ParagraphAlignment.Right;

            // Last Row
            table.AddRow().Borders.Width = 0;
        }

        /// <summary>
        /// Attendance tables, one per ChildId found in CareSummary, each sorted with
        /// CareSummaryComparer. A ChildId with no match in Children still gets a table, with a
        /// blank name. With more than one child, a combined total row follows.
        /// </summary>
        private void AddCareSummaryTable()
        {
            section.AddParagraph("Daily Attendances", "GroupHeader");

            foreach (var item in CurrentEntity.CareSummary.GroupBy(c => c.ChildId))
            {
                var child = CurrentEntity.Children.FirstOrDefault(t => t.Id == item.Key);
                AddChildCareSummary(child, item.OrderBy(c => c, CareSummaryComparer).ToList());
            }

            var isMutipleChildren = CurrentEntity.Children.Count > 1;
            if (isMutipleChildren)
            {
                // Widths line up with the per-child attendance table: 5cm spans Date, Time In and
                // Time Out (2 + 1.5 + 1.5), 1.5cm sits under Time Attended, 3cm under Session
                // Start and End, and 1.5cm under Session Length.
                var table = section.AddTable(4);
                table.Columns[0].Width = "5cm";
                table.Columns[1].Width = "1.5cm";
                table.Columns[2].Width = "3cm";
                table.Columns[3].Width = "1.5cm";

                table.TopPadding = table.BottomPadding = 3;
                table.Style = "TableRow";
                table.Shading.Color = ColorPalette.TableRowOdd;

                Row row = table.Rows[0];
                row[0].AddBoldParagraph("Total (all children)");
                // Days are counted as records, so two sessions on one date count as two.
                row[0].AddBoldParagraph($"{CurrentEntity.CareSummary.Count} days");
                row[1].VerticalAlignment = VerticalAlignment.Center;
                row[1].AddBoldParagraph(CurrentEntity.CareSummary.Sum(s => (s.TimeOut - s.TimeIn).TotalHours).ToString("n1")).Format.Alignment = ParagraphAlignment.Center;
                row[3].VerticalAlignment = VerticalAlignment.Center;
                row[3].AddBoldParagraph(CurrentEntity.CareSummary.Sum(s => (s.SessionEnd - s.SessionStart).TotalHours).ToString("n1")).Format.Alignment = ParagraphAlignment.Center;
            }
        }

        /// <summary>
        /// One child's attendance table: name row, headings, one row per record, an empty merged
        /// row wherever the next record falls in another week, then totals of record count,
        /// attended hours and session hours. child may be null; the name then prints as empty text.
        /// </summary>
        private void AddChildCareSummary(ChildDetails child, IList<CareSummary> careSummary)
        {
            Table table = section.AddTableWithColumns(new Dictionary<string, Unit>
            {
                { "Date", "2cm" },
                { "Time\nIn", "1.5cm" },
                { "Time Out", "1.5cm" },
                { "Time Attended", "1.5cm" },
                { "Session Start", "1.5cm" },
                { "Session End", "1.5cm" },
                { "Session Length", "1.5cm" },
            }, tbl =>
            {
                tbl.Borders.Width = 0.5;
                tbl.TopPadding = tbl.BottomPadding = 1.5;

                var row = tbl.AddRow();
                tbl[0, 0].MergeRight = tbl.Columns.Count - 1;
                tbl[0, 0].AddParagraph(child?.Name ?? "").Style = "Header";
                row.Height = "1cm";
                row.Borders.Width = 0;
                row.KeepWith = Math.Min(5, careSummary.Count() + 1);
            }, row =>
            {
                row.Shading.Color = ColorPalette.TableHeaderBackground;
                row.Borders.Width = 0.7;
                row.VerticalAlignment = VerticalAlignment.Center;
                row.Style = "TableHeader";
                row.TopPadding = row.BottomPadding = 2.5;
            });

            int index = 0;
            foreach (var c in careSummary)
            {
                var row = table.AddRow();
                row.Style = "TableRow";
                row.VerticalAlignment = VerticalAlignment.Center;
                row[0].AddParagraph(c.Date.ToString("dd/MM/yyyy"));
                // A TimeIn or TimeOut of zero counts as not recorded and is shown as "-".
                row[1].AddParagraph(c.TimeIn == TimeSpan.Zero ? "-" : (c.TimeIn.ToString("hh':'mm"))).Format.Alignment = ParagraphAlignment.Center;
                row[2].AddParagraph(c.TimeOut == TimeSpan.Zero ? "-" : (c.TimeOut.ToString("hh':'mm"))).Format.Alignment = ParagraphAlignment.Center;
                // Absent takes precedence over hours. Otherwise zero or negative attendance shows
                // "-"; for example, TimeIn 08:00 with no TimeOut gives 00:00 − 08:00 = −8 hours.
                double attendedHours = (c.TimeOut - c.TimeIn).TotalHours;
                row[3].AddParagraph(c.IsAbsent
                    ? "Absent"
                    : attendedHours <= 0
                        ? "-"
                        : attendedHours.ToString("n1")).Format.Alignment = ParagraphAlignment.Center;
                row[4].AddParagraph(c.SessionStart.ToString("hh':'mm")).Format.Alignment = ParagraphAlignment.Center;
                row[5].AddParagraph(c.SessionEnd.ToString("hh':'mm")).Format.Alignment = ParagraphAlignment.Center;
                row[6].AddParagraph((c.SessionEnd - c.SessionStart).TotalHours.ToString("n1")).Format.Alignment = ParagraphAlignment.Center;

                row.Shading.Color = index % 2 == 0 ? ColorPalette.TableRowEven : ColorPalette.TableRowOdd;
                index++;

                // index already points at the next record here. A blank separator row goes between
                // records in different weeks, and never after the last record.
                if (index < careSummary.Count() && !ReportUtils.IsSameWeek(c.Date, careSummary.ElementAt(index).Date))
                {
                    var r = table.AddRow();
                    r.Cells[0].MergeRight = 6;
                }
            }

            // Draws a box around everything below the name row: from row 1 over Rows.Count − 1
            // rows, which covers headings, records and week separators. For example, name,
            // heading, 5 records and one separator make 8 rows, so 7 are boxed.
            table.SetEdge(0, 1, 7, table.Rows.Count - 1, Edge.Box, BorderStyle.Single, 0.7);

            // -- First empty row
            table.AddRow().Borders.Width = 0;

            // -- Totals
            var totalRow = table.AddRow();
            totalRow.Borders.Width = 0;
            totalRow.Shading.Color = ColorPalette.TableRowOdd;
            totalRow.Style = "TableRow";
            totalRow[0].MergeRight = 2;
            totalRow[0].AddBoldParagraph($"Total - {careSummary.Count()} day(s)").AddLineBreak();
            totalRow[0].AddBoldParagraph(child?.Name ?? "");
            totalRow[3].VerticalAlignment = VerticalAlignment.Center;
            // Totals sum TimeOut − TimeIn and SessionEnd − SessionStart over all records, whatever
            // the row cells displayed.
            totalRow[3].AddBoldParagraph(careSummary.Sum(s => (s.TimeOut - s.TimeIn).TotalHours).ToString("n1")).Format.Alignment = ParagraphAlignment.Center;
            totalRow[6].VerticalAlignment = VerticalAlignment.Center;
            totalRow[6].AddBoldParagraph(careSummary.Sum(s => (s.SessionEnd - s.SessionStart).TotalHours).ToString("n1")).Format.Alignment = ParagraphAlignment.Center;

            // -- Last Empty Row
            section.AddParagraph().AddLineBreak();
        }

        /// <summary>
        /// Week-by-week subsidy table for the statement period, sorted by WeekStart, followed by a
        /// period total and a year-to-date total from SubsidiesYearToDate. Passing null as the
        /// table callback means there is no child-name row, so the headings are row 0.
        /// </summary>
        private void AddFeesAndSubsidySummary()
        {
            section.AddParagraph("Fees And Subsidy Summary", "GroupHeader");
            var table = section.AddTableWithColumns(new Dictionary<string, Unit>
            {
                { "Week Start", "1.7cm" },
                { "Child", "6.1cm" },
                { "Total\nFee", "2cm" },
                { "Hours Charged", "1.6cm" },
                { "Subsidised Hours", "1.8cm" },
                { "CCS\nPaid", "2cm" },
                { "ACCS\nPaid", "2cm" },
                { "Actual Fees Paid", "2cm" }
            }, null, row =>
            {
                row.Shading.Color = ColorPalette.TableHeaderBackground;
                row.Borders.Width = 0.7;
                row.VerticalAlignment = VerticalAlignment.Center;
                row.Style = "TableHeader";
                row.TopPadding = row.BottomPadding = 2.5;
            });

            // KeepTogether keeps the whole table on one page when it fits.
            table.KeepTogether = true;
            table.Borders.Width = 0.5;
            table.TopPadding = table.BottomPadding = 1.5;
            table.Rows.Height = "0.6cm";
            table.Rows.VerticalAlignment = VerticalAlignment.Center;

            int index = 0;
            foreach (var item in CurrentEntity.SubsidiesSummary.OrderBy(c => c.WeekStart))
            {
                var row = table.AddRow();
                // child is null when no child matches; the name cell then stays empty.
                var child = CurrentEntity.Children.FirstOrDefault(c => c.Id == item.ChildId);

                row.Style = "TableRow";
                row.VerticalAlignment = VerticalAlignment.Center;
                row[0].AddParagraph(item.WeekStart.ToString("dd/MM/yyyy"));
                row[1].AddParagraphIfNotEmpty(child?.Name, p => p.Format.Font.Bold = true);
                row[2].AddParagraph(ReportUtils.FormatCurrency((double)item.ActualFeeCharged, 2, "-")).Format.Alignment = ParagraphAlignment.Right;
                row[3].AddParagraph(item.HoursCharged.ToString("n1")).Format.Alignment = ParagraphAlignment.Center;
                row[4].AddParagraph(item.SubsidisedHours.ToString("n1")).Format.Alignment = ParagraphAlignment.Center;
                row[5].AddParagraph(ReportUtils.FormatCurrency((double)item.ChildCareSubsidyAmount, 2, "-")).Format.Alignment = ParagraphAlignment.Right;
                row[6].AddParagraph(ReportUtils.FormatCurrency((double)item.AdditionalCCSAmount, 2, "-")).Format.Alignment = ParagraphAlignment.Right;
                // Actual fees paid is the fee charged less CCS and ACCS; for example, 300 − 180 −
                // 20 = 100.
                row[7].AddParagraph(ReportUtils.FormatCurrency((double)(item.ActualFeeCharged - item.ChildCareSubsidyAmount - item.AdditionalCCSAmount), 2, "-")).Format.Alignment = ParagraphAlignment.Right;

                row.Shading.Color = index % 2 == 0 ? ColorPalette.TableRowEven : ColorPalette.TableRowOdd;
                index++;
            }

            // The box covers the headings (row 0) plus one row per summary item.
            table.SetEdge(0, 0, 8, CurrentEntity.SubsidiesSummary.Count + 1, Edge.Box, BorderStyle.Single, 0.7);

            // Empty row
            table.AddRow().Borders.Width = 0;

            var row2 = table.AddRow();
            row2.Style = "TableRow";
            row2.TopPadding = row2.BottomPadding = "0.3cm";
            row2.Shading.Color = ColorPalette.TableRowOdd;
            row2.Borders.Width = 0;

            row2[1].AddBoldParagraph("Total - Statement Period");
            row2[1].AddParagraph($"{CurrentEntity.Statement.StartDate:dd/MM/yyyy} - {CurrentEntity.Statement.EndDate:dd/MM/yyyy}").Format.Font.Italic = true;
            row2[2].AddBoldParagraph(ReportUtils.FormatCurrency((double)CurrentEntity.SubsidiesSummary.Sum(s => s.ActualFeeCharged), 2, "-")).Format.Alignment = ParagraphAlignment.Right;
            row2[3].AddBoldParagraph(ReportUtils.FormatNumber((double)CurrentEntity.SubsidiesSummary.Sum(s => s.HoursCharged), 1, "-")).Format.Alignment = ParagraphAlignment.Center;
            row2[4].AddBoldParagraph(ReportUtils.FormatNumber((double)CurrentEntity.SubsidiesSummary.Sum(s => s.SubsidisedHours), 1, "-")).Format.Alignment = ParagraphAlignment.Center;
            row2[5].AddBoldParagraph(ReportUtils.FormatCurrency((double)CurrentEntity.SubsidiesSummary.Sum(s => s.ChildCareSubsidyAmount), 2, "-")).Format.Alignment = ParagraphAlignment.Right;
            row2[6].AddBoldParagraph(ReportUtils.FormatCurrency((double)CurrentEntity.SubsidiesSummary.Sum(s => s.AdditionalCCSAmount), 2, "-")).Format.Alignment = ParagraphAlignment.Right;
            row2[7].AddBoldParagraph(ReportUtils.FormatCurrency((double)CurrentEntity.SubsidiesSummary.Sum(s => s.ActualFeeCharged - s.ChildCareSubsidyAmount - s.AdditionalCCSAmount), 2, "-")).Format.Alignment = ParagraphAlignment.Right;

            // Empty row
            table.AddRow().Borders.Width = 0;

            var row3 = table.AddRow();
            row3.Style = "TableRow";
            row3.TopPadding = row3.BottomPadding = "0.3cm";
            row3.Shading.Color = ColorPalette.TableRowOdd;
            row3.Borders.Width = 0;

            row3[1].AddBoldParagraph("Total - YTD");
            // The year-to-date label shows the date the report is generated, not a statement date;
            // the hours columns stay blank on this row.
            row3[1].AddParagraph($"{DateTime.Today:dd/MM/yyyy}").Format.Font.Italic = true;
            row3[2].AddBoldParagraph(ReportUtils.FormatCurrency((double)CurrentEntity.SubsidiesYearToDate.Sum(s => s.ActualFeeCharged), 2, "-")).Format.Alignment = ParagraphAlignment.Right;
            // Year-to-date figures use CCSPaid and ACCSPaid from SubsidiesYearToDate, not the
            // period amounts used above.
            row3[5].AddBoldParagraph(ReportUtils.FormatCurrency((double)CurrentEntity.SubsidiesYearToDate.Sum(s => s.CCSPaid), 2, "-")).Format.Alignment = ParagraphAlignment.Right;
            row3[6].AddBoldParagraph(ReportUtils.FormatCurrency((double)CurrentEntity.SubsidiesYearToDate.Sum(s => s.ACCSPaid), 2, "-")).Format.Alignment = ParagraphAlignment.Right;
            row3[7].AddBoldParagraph(ReportUtils.FormatCurrency((double)CurrentEntity.SubsidiesYearToDate.Sum(s => s.ActualFeeCharged - s.CCSPaid - s.ACCSPaid), 2, "-")).Format.Alignment = ParagraphAlignment.Right;
        }

        /// <summary>
        /// One row per Absences entry: child name and CRN, absences for the period from the entry,
        /// and YTD absences from the matching child (blank when no child matches).
        /// </summary>
        private void AddAbsencesTable()
        {
            section.AddParagraph("YTD Absences", "GroupHeader");

            var table = section.AddTableWithColumns(new Dictionary<string, Unit>
            {
                { "Child", "7cm" },
                { "Number of absences for statement period *", "4cm" },
                { "Number of absences for YTD (financial year)", "4cm" }
            }, null, row =>
            {
                row.Shading.Color = ColorPalette.TableHeaderBackground;
                row.Borders.Width = 0.7;
                row.VerticalAlignment = VerticalAlignment.Center;
                row.Style = "TableHeader";
                row.TopPadding = row.BottomPadding = 2.5;
            });

            table.Borders.Width = 0.5;
            table.TopPadding = table.BottomPadding = 1.5;

            int index = 0;
            foreach (var item in CurrentEntity.Absences)
            {
                var child = CurrentEntity.Children.FirstOrDefault(c => c.Id == item.ChildId);
                var row = table.AddRow();

                row.Style = "TableRow";
                row.VerticalAlignment = VerticalAlignment.Center;

                row[0].AddParagraphIfNotEmpty(child?.Name, p => p.Format.Font.Bold = true);
                row[0].AddParagraphIfNotEmpty(child?.CRN);
                row[1].AddBoldParagraph(item.AbsencesForStatementPeriod.ToString()).Format.Alignment = ParagraphAlignment.Center;
                row[2].AddBoldParagraph($"{child?.AbsenceCountYearToDate}").Format.Alignment = ParagraphAlignment.Center;

                row.Shading.Color = index % 2 == 0 ? ColorPalette.TableRowEven : ColorPalette.TableRowOdd;
                index++;
            }

            // The box covers the headings plus one row per absence entry.
            table.SetEdge(0, 0, 3, CurrentEntity.Absences.Count + 1, Edge.Box, BorderStyle.Single, 0.7);

            // KeepWith set to the data row count keeps the headings on the same page as all
            // absence rows.
            table.Rows[0].KeepWith = index;
            section.AddParagraph().AddLineBreak();

            // Footnote for the asterisk in the second column heading.
            section.AddBoldParagraph("* The number of absence days to this Child Care Service only.");
        }

        /// <summary>
        /// Signature block. A 2.5cm row holds the signature image in the right column when the file
        /// exists. Below it, a 0.5cm row has a top rule and the issuer's name in its right cell.
        /// KeepTogether and KeepWith = 1 stop the two rows from splitting across pages.
        /// </summary>
        private void AddSignatureSection()
        {
            if (!ReportOptions.IncludeSignatureSection)
            {
                return;
            }

            var table = section.AddTable(2, 2);
            table.KeepTogether = true;

            table.Columns[0].Width = "13cm";
            table.Columns[1].Width = "5.5cm";
            table.Rows[0].Height = "2.5cm";
            table.Rows[1].Height = "0.5cm";
            table.Rows[0].VerticalAlignment = VerticalAlignment.Bottom;
            table.Rows[1].VerticalAlignment = VerticalAlignment.Bottom;
            table.Rows[0].KeepWith = 1;

            // File.Exists returns false for a null or missing path; then no image is added and
            // only the rule and name appear.
            if (File.Exists(CurrentEntity.Statement.SignaturePath))
            {
                table[0, 1].Format.Alignment = ParagraphAlignment.Center;
                var img = table[0, 1].AddParagraph().AddImage(CurrentEntity.Statement.SignaturePath);
                img.Height = "2cm";
                img.LockAspectRatio = true;
            }

            table[1, 1].Borders.Top.Width = 0.6;
            table[1, 1].Borders.Top.Style = BorderStyle.Single;
            // Falls back to "Signature of issuer" when SignatureName is null.
            table[1, 1].AddParagraph(CurrentEntity.Statement.SignatureName ?? "Signature of issuer").Format.Alignment = ParagraphAlignment.Center;
        }
    }
}
