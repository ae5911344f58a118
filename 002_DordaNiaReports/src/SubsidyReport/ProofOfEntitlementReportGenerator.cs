/*
 * Lays out an entitlements confirmation report for one child with MigraDoc. WriteReport is the
 * only entry point: it has the base class create the document, styles and section, and then fills
 * that shared section from top to bottom. The base class adds the page header and footer, showing
 * the guardian's name. This class then adds a heading with the child's name and the report period,
 * and a grid of summary figures. Last come the care sessions, grouped by date, with one table per
 * session that lists each entitlement paid for it.
 */
using DordaNia.Reports.Entities;
using DordaNia.Reports.Entities.ProofOfEntitlements;
using MigraDoc.DocumentObjectModel;
using MigraDoc.DocumentObjectModel.Tables;
using System;
using System.Collections.Generic;
using System.Linq;

namespace DordaNia.Reports.SubsidyReport
{
    public sealed class ProofOfEntitlementReportGenerator : EntitlementReportBase
    {
        /// <summary>
        /// Holds all the data the report reads; it is set once in the constructor.
        /// </summary>
        ProofOfEntitlement Entity { get; }

        /// <summary>
        /// The entity is dereferenced for CentreDetails before the base constructor runs, so a null
        /// entity throws NullReferenceException here.
        /// </summary>
        public ProofOfEntitlementReportGenerator(ProofOfEntitlement entity) : base(entity.CentreDetails)
        {
            Entity = entity;
        }

        public override void WriteReport()
        {
            // The order matters: the document must exist before styles are registered, and the
            // section must exist before any helper below adds content to it.
            CreateDocument();
            InitializeStyles();
            CreateSection();

            InitializeHeader("Entitlements Confirmation", Entity.Guardian.Name);
            InitializeFooter();
            AddReportHeader();
            AddSummary();
            AddSessionCares();
        }

        private void AddReportHeader()
        {
            var headerParagraph = section.AddParagraph(Entity.Child.Name, "PageHeader");
            headerParagraph.Format.SpaceBefore = 0;
            headerParagraph.Format.SpaceAfter = "0.2cm";

            // Both ends of the report period are formatted as day/month/four-digit year and joined
            // with a dash.
            var dateParagraph = section.AddBoldParagraph(string.Format("{0:dd/MM/yyyy} - {1:dd/MM/yyyy}", Entity.SessionReport.StartDate, Entity.SessionReport.EndDate));
            dateParagraph.Format.Alignment = ParagraphAlignment.Center;
            dateParagraph.Format.Font.Size = Unit.FromPoint(9);
            dateParagraph.Format.SpaceAfter = "0.5cm";
        }

        private void AddSummary()
        {
            // The indexing below shows four columns and three rows; cell [0,3] stays empty, and
            // the widths add up to 18.5cm.
            var table = section.AddTable(4, 3);
            table.Columns[0].Width = "5cm";
            table.Columns[1].Width = "5cm";
            table.Columns[2].Width = "4.5cm";
            table.Columns[3].Width = "4cm";
            table.Rows.Height = "1cm";
            table.Rows.VerticalAlignment = VerticalAlignment.Center;

            Cell cell;
            // Row 1
            cell = table[0, 0];
            cell.AddParagraph("Enrolment Id").Style = "LabelParagraph";
            cell.AddParagraph(Entity.Child.EnrolmentId).Style = "ValueParagraph";

            cell = table[0, 1];
            cell.AddParagraph("Report Submitted On").Style = "LabelParagraph";
            // The submission time is converted to the local time zone of the machine that produces
            // the report.
            cell.AddParagraph(string.Format("{0:dd/MM/yyyy HH:mm:ss}", Entity.SessionReport.InitialSubmittedTime.ToLocalTime())).Style = "ValueParagraph";
            // Shading is set only on cells [0,1], [2,2] and [2,3], so they stand out from the rest
            // of the grid.
            cell.Shading.Color = ColorPalette.TableRowOdd;

            cell = table[0, 2];
            cell.AddParagraph("Status").Style = "LabelParagraph";
            cell.AddParagraph(Entity.SessionReport.ProcessingStatus).Style = "ValueParagraph";

            // Row 2
            cell = table[1, 0];
            cell.AddParagraph("Hours in care").Style = "LabelParagraph";
            cell.AddParagraph(ReportUtils.FormatNumber(Entity.SessionReport.HoursInCare, 2)).Style = "ValueParagraph";

            cell = table[1, 1];
            cell.AddParagraph("Subsidised Hours").Style = "LabelParagraph";
            cell.AddParagraph(ReportUtils.FormatNumber(Entity.SessionReport.SubsidisedHours, 2)).Style = "ValueParagraph";

            cell = table[1, 2];
            cell.AddParagraph("PS Subsidised Hours").Style = "LabelParagraph";
            cell.AddParagraph(ReportUtils.FormatNumber(Entity.SessionReport.PreSchoolSubsidisedHours, 2)).Style = "ValueParagraph";

            cell = table[1, 3];
            cell.AddParagraph("YTD Absence Days").Style = "LabelParagraph";
            cell.AddParagraph(Entity.SessionReport.TotalAbsenceDays.ToString()).Style = "ValueParagraph";

            cell = table[2, 0];
            cell.AddParagraph("Fee Charged").Style = "LabelParagraph";
            cell.AddParagraph(ReportUtils.FormatCurrency(Entity.SessionReport.FeeCharged)).Style = "ValueParagraph";

            cell = table[2, 1];
            cell.AddParagraph("Entitlement Amount").Style = "LabelParagraph";
            cell.AddParagraph(ReportUtils.FormatCurrency(Entity.SessionReport.EntitlementAmount)).Style = "ValueParagraph";

            cell = table[2, 2];
            // The label is plain text followed by an underlined run, so only the word CENTRE is
            // underlined while the whole label is bold.
            var textParagraph = cell.AddParagraph("Amount Paid to ");
            textParagraph.Style = "LabelParagraph";
            textParagraph.Format.Font.Bold = true;
            textParagraph.AddFormattedText("CENTRE").Font.Underline = Underline.Single;
            cell.Shading.Color = ColorPalette.TableRowOdd;

            var paragraph = cell.AddParagraph(ReportUtils.FormatCurrency(Entity.SessionReport.ServiceAmountPaid));
            paragraph.Style = "ValueParagraph";
            // The value paragraph is shaded as well as its cell. The FAMILY cell below shades only
            // the cell.
            paragraph.Format.Shading.Color = ColorPalette.TableRowOdd;

            cell = table[2, 3];
            textParagraph = cell.AddParagraph("Amount Paid to ");
            textParagraph.Style = "LabelParagraph";
            textParagraph.Format.Font.Bold = true;
            textParagraph.AddFormattedText("FAMILY").Font.Underline = Underline.Single;

            cell.Shading.Color = ColorPalette.TableRowOdd;
            cell.AddParagraph(ReportUtils.FormatCurrency(Entity.SessionReport.IndividualAmountPaid)).Style = "ValueParagraph";
        }

        private void AddSessionCares()
        {
            // Sessions are grouped by each care's Date property, and LINQ's GroupBy keeps the
            // groups in the order their dates first appear in CareDates.
            foreach (var caresGroup in Entity.SessionReport.CareDates.GroupBy(t => t.Date))
            {
                AddSessionCare(caresGroup.Key, caresGroup);
            }
        }

        /// <summary>
        /// Each care gets its own table with KeepTogether set, so a session's rows are kept on one
        /// page where they fit. Only the table for the first care of a date gets the date heading
        /// row.
        /// </summary>
        private void AddSessionCare(DateTime date, IEnumerable<SessionCareDate> cares)
        {
            bool isFirst = true;
            foreach (var care in cares)
            {
                Paragraph paragraph;
                var table = section.AddTable();
                table.KeepTogether = true;
                table.Rows.Height = "0.7cm";
                table.Rows.VerticalAlignment = VerticalAlignment.Center;
                table.AddColumn("5cm");
                table.AddColumn("2cm");
                table.AddColumn("2.5cm");
                table.AddColumn("3cm");
                table.AddColumn("6cm");

                if (isFirst)
                {
                    // HeadingFormat makes MigraDoc repeat this row at the top of each page the
                    // table spans. MergeRight of 4 stretches it across all five columns.
                    var dateRow = table.AddRow();
                    dateRow.HeadingFormat = true;
                    dateRow[0].MergeRight = 4;

                    paragraph = dateRow[0].AddParagraph(string.Format("{0:dd/MM/yyyy}", date));
                    paragraph.Format.Font.Size = Unit.FromPoint(10);
                    paragraph.Format.Font.Bold = true;
                    paragraph.Format.SpaceAfter = "0.2cm";
                    paragraph.Format.SpaceBefore = "0.2cm";

                    isFirst = false;
                }

                // careRow holds the session details in column 0 and an "Entitlements" banner
                // across columns 1 to 4. typesRow becomes the details row of the first
                // entitlement.
                var careRow = table.AddRow();
                var typesRow = table.AddRow();

                var sessionParagraphCell = careRow[0];
                // Counts the rows below careRow that the session cell must cover. It starts at 1
                // for typesRow, so a care with no entitlements still spans the empty typesRow.
                int mergedRowsCount = 1;
                sessionParagraphCell.VerticalAlignment = VerticalAlignment.Top;
                sessionParagraphCell.Borders.Width = 0.7;

                paragraph = sessionParagraphCell.AddParagraph();
                paragraph.Format.SpaceBefore = paragraph.Format.SpaceAfter = "0.2cm";
                paragraph.AddText("Session Times");
                paragraph.AddLineBreak();
                // The duration comes from EndTime minus StartTime, shown with one decimal: for
                // example, 08:30 to 15:00 gives 6.5, printed as "(6.5 Hrs)".
                paragraph.AddFormattedText(string.Format("{0:hh':'mm} - {1:hh':'mm} ({2:n1} Hrs)", care.StartTime, care.EndTime, (care.EndTime - care.StartTime).TotalHours)).Font.Bold = true;
                paragraph.AddLineBreak();
                paragraph.AddLineBreak();

                paragraph.AddText("Fee Charged");
                paragraph.AddLineBreak();
                paragraph.AddFormattedText(ReportUtils.FormatCurrency(care.AmountCharged)).Font.Bold = true;
                if (care.IsAbsent)
                {
                    paragraph.AddLineBreak();
                    paragraph.AddLineBreak();
                    var formattedText = paragraph.AddFormattedText("Child Absent");
                    formattedText.Font.Bold = true;
                    formattedText.Font.Color = ColorPalette.DangerRed;
                }

                var cell = careRow[1];
                cell.Style = "TableHeader";
                cell.Shading.Color = ColorPalette.TableHeaderBackground;
                cell.MergeRight = 3;
                cell.VerticalAlignment = VerticalAlignment.Center;

                paragraph = cell.AddParagraph("Entitlements");
                paragraph.Format.Font.Bold = true;
                paragraph.Format.LeftIndent = "0.2cm";
                paragraph.Format.Font.Size = 8;
                cell.Borders.Width = 0.7;

                var entitlementRow = typesRow;
                // Each entitlement takes two rows: a details row, then a row with the processed
                // time and the reason. With two entitlements the count goes 1, 2, 3, 4, so the
                // session cell spans careRow plus the four rows below it.
                for (var index = 0; index < care.Entitlements.Count; index++)
                {
                    var entitlement = care.Entitlements[index];
                    entitlementRow.Height = "0.9cm";

                    // The index is captured before the processed row is added, so the box drawn
                    // below starts at this entitlement's details row.
                    var row = entitlementRow.Index;
                    cell = entitlementRow[1];
                    cell.AddBoldParagraph("Type");
                    cell.AddParagraph(entitlement.Type);

                    cell = entitlementRow[2];
                    cell.AddBoldParagraph("Amount");
                    cell.AddParagraph(ReportUtils.FormatCurrency(entitlement.Amount, 3));

                    cell = entitlementRow[3];
                    cell.AddBoldParagraph("Subsidised Hours");
                    cell.AddParagraph(ReportUtils.FormatNumber(entitlement.SubsidisedHours));

                    cell = entitlementRow[4];
                    cell.AddBoldParagraph("Recipient");
                    cell.AddParagraphIfNotEmpty(entitlement.Recipient);

                    entitlementRow = table.AddRow();
                    entitlementRow.Height = "0.9cm";
                    mergedRowsCount++;

                    cell = entitlementRow[1];
                    // The processed time spans columns 1 and 2. Reason, when present, spans
                    // columns 3 and 4.
                    cell.MergeRight = 1;
                    cell.AddBoldParagraph("Processed On");
                    cell.AddParagraph(string.Format("{0:dd/MM/yyyy HH:mm:ss}", entitlement.ProcessedOn.ToLocalTime()));

                    // The Reason cell is filled only when the reason has non-whitespace text.
                    // Otherwise columns 3 and 4 of that row stay blank and unmerged.
                    if (!string.IsNullOrWhiteSpace(entitlement.Reason))
                    {
                        cell = entitlementRow[3];
                        cell.MergeRight = 1;
                        cell.AddBoldParagraph("Reason");
                        var reasonParagraph = cell.AddParagraph(entitlement.Reason);
                        reasonParagraph.Format.Font.Color = ColorPalette.DangerRed;
                    }

                    // Draws a single 0.7pt box around columns 1 to 4 of this entitlement's two
                    // rows, which sets each entitlement apart from the next.
                    table.SetEdge(1, row, 4, 2, Edge.Box, BorderStyle.Single, 0.7);
                    // A new details row is added only when another entitlement follows, so no
                    // empty row trails the last one.
                    if (index + 1 < care.Entitlements.Count)
                    {
                        entitlementRow = table.AddRow();
                        mergedRowsCount++;
                    }
                }

                // MergeDown is set after the loop because the number of rows to span is known only
                // once every entitlement has been laid out.
                sessionParagraphCell.MergeDown = mergedRowsCount;
            }
        }
    }
}
