/*
 * Base class for PDF statement reports built with MigraDoc and rendered by PDFsharp. Generate runs
 * the subclass's WriteReport and then Render. Generate creates nothing itself, so WriteReport must
 * fill the shared document and section fields first. The helpers depend on each other through
 * those fields. CreateDocument must run before InitializeStyles and CreateSection, and
 * InitializeHeader and InitializeFooter need a section to attach to. The header reads the
 * CentreDetails passed to the constructor. Render lays the finished document out into an in-memory
 * PDF stream.
 */
using DordaNia.Reports.Entities;
using DordaNia.Reports.Utils.Pdf;
using MigraDoc.DocumentObjectModel;
using MigraDoc.DocumentObjectModel.Tables;
using MigraDoc.Rendering;
using System.IO;

namespace DordaNia.Reports.SubsidyReport
{
    public abstract class EntitlementReportBase
    {
        /// <summary>
        /// document and section stay null until CreateDocument and CreateSection assign them, and
        /// every later helper dereferences them.
        /// </summary>
        protected Document document;
        protected Section section;

        protected CentreDetails CentreDetails { get; set; }

        protected EntitlementReportBase(CentreDetails centreDetails)
        {
            CentreDetails = centreDetails;
        }

        /// <summary>
        /// Used to generate the document according to the data provided during instantiation
        /// </summary>
        public virtual Stream Generate()
        {
            // WriteReport must come first because Render reads the document it builds.
            WriteReport();

            return Render();
        }

        /// <summary>
        /// Gets the MigraDoc document of the statement
        /// </summary>
        public Document GetDocument()
        {
            // Returns null until CreateDocument has run.
            return document;
        }

        /// <summary>
        /// Used to write the contents of the report
        /// </summary>
        public abstract void WriteReport();

        /// <summary>
        /// Create The MigraDoc Document
        /// </summary>
        protected virtual void CreateDocument()
        {
            // The program renders these documents with PDFsharp, which needs the fonts served.
            DejaVuFontResolver.Register();
            // The Info title and author become the PDF's document properties.
            document = new Document
            {
                Info =
                {
                    Title = "DordaNia Report",
                    Author = "DordaNia Software"
                }
            };
        }

        /// <summary>
        /// Defines the styles that will be used in the document
        /// </summary>
        protected virtual void InitializeStyles()
        {
            // Default text style
            var style = document.Styles["Normal"];
            // Every style added below is based on Normal, so this Verdana 8pt font is inherited
            // unless a style overrides it.
            style.Font.Name = "Verdana";
            style.Font.Size = 8;

            // Group header style
            style = document.AddStyle("GroupHeader", "Normal");
            style.Font.Size = 16;
            style.Font.Bold = true;
            // The chained assignment gives both the space before and the space after 0.5cm.
            style.ParagraphFormat.SpaceAfter = style.ParagraphFormat.SpaceBefore = "0.5cm";
            style.ParagraphFormat.LineSpacing = "0.8cm";
            // AtLeast lets the line grow beyond 0.8cm when the content is taller, but never shrink
            // below it.
            style.ParagraphFormat.LineSpacingRule = LineSpacingRule.AtLeast;
            // The bottom border draws a rule beneath each group header paragraph.
            style.ParagraphFormat.Borders.Bottom.Width = 0.7f;

            // Page header style
            style = document.AddStyle("PageHeader", "Normal");
            style.Font.Size = 18;
            style.Font.Bold = true;
            style.ParagraphFormat.Alignment = ParagraphAlignment.Center;
            style.ParagraphFormat.SpaceAfter = "0.7cm";
            style.ParagraphFormat.SpaceBefore = "0.5cm";

            // Header style
            style = document.Styles["Header"];
            style.Font.Size = 12;
            style.Font.Bold = true;
            // The right-aligned tab at 16cm pushes tabbed text to the right edge of header lines.
            style.ParagraphFormat.AddTabStop("16cm", TabAlignment.Right);
            style.ParagraphFormat.Borders.Width = 0;

            // Footer Text
            style = document.Styles["Footer"];
            style.ParagraphFormat.AddTabStop("8cm", TabAlignment.Center);

            // Table Header style used for normal tables
            style = document.AddStyle("TableHeader", "Normal");
            style.Font.Bold = true;
            style.Font.Size = 7;
            style.ParagraphFormat.Alignment = ParagraphAlignment.Center;

            // Table Row for normal tables
            style = document.AddStyle("TableRow", "Normal");
            style.Font.Size = 7;

            style = document.AddStyle("TableRowSmall", "Normal");
            style.Font.Size = 6;

            // An italic font used for displaying notes
            style = document.AddStyle("InfoTextItalic", "Normal");
            style.Font.Size = 6.5f;
            style.Font.Italic = true;
            // Plain numbers convert to MigraDoc units in points, so this is 0.5pt, not 0.5cm.
            style.ParagraphFormat.SpaceBefore = style.ParagraphFormat.SpaceAfter = 0.5f;

            // Paragraph style for labels
            style = document.AddStyle("LabelParagraph", "Normal");
            style.Font.Size = 7.5f;

            // Paragraph style for values
            style = document.AddStyle("ValueParagraph", "Normal");
            style.ParagraphFormat.LeftIndent = "0.2cm";
            style.ParagraphFormat.SpaceBefore = "0.1cm";
            style.Font.Bold = true;
            style.Font.Size = 7.5f;
        }

        /// <summary>
        /// Adds the header of the table with organization logo and Center Details
        /// </summary>
        protected virtual void InitializeHeader(string reportTitle, string guardianName)
        {
            // The three columns hold the logo, the title and the centre details, and their widths
            // sum to 19.2cm.
            Table headerTable = new Table();
            headerTable.AddColumn("4.5cm");
            headerTable.AddColumn("9.2cm");
            headerTable.AddColumn("5.5cm");

            Row headerRow = headerTable.AddRow();

            var centreNameCell = headerRow[1];
            // MergeRight makes cell 1 span columns 1 and 2, so the centre name right-aligns across
            // the two rightmost columns in the first row.
            centreNameCell.MergeRight = 1;

            var centreNameParaph = centreNameCell.AddParagraph(CentreDetails.Name);
            centreNameParaph.Format.Alignment = ParagraphAlignment.Right;
            centreNameParaph.Format.Font.Size = 14;
            centreNameParaph.Format.Font.Bold = true;

            // The second row holds the title in the middle column and the address in the right
            // column.
            headerRow = headerTable.AddRow();

            // The logo is added only when the file exists; otherwise the left column stays empty.
            // MergeDown lets cell [0,0] span both rows so the 2cm-high image sits beside the name
            // and the title.
            if (File.Exists(CentreDetails.LogoFullPath))
            {
                var logoCell = headerTable[0, 0];
                logoCell.MergeDown = 1;
                var image = logoCell.AddParagraph().AddImage(CentreDetails.LogoFullPath);
                image.Height = "2cm";
                image.LockAspectRatio = true;
            }

            var reportTitleParaph = headerRow[1].AddParagraph();
            // The leading line break puts an empty line above the title text.
            reportTitleParaph.AddLineBreak();
            // Only null falls back to the default title; an empty string is printed as is.
            reportTitleParaph.AddText(reportTitle ?? "Statement of Entitlements");
            reportTitleParaph.Format.Font.Size = 14;
            reportTitleParaph.Format.Font.Bold = true;
            reportTitleParaph.Format.Alignment = ParagraphAlignment.Center;
            reportTitleParaph.Format.LineSpacing = "0.8cm";
            reportTitleParaph.Format.LineSpacingRule = LineSpacingRule.AtLeast;

            if(!string.IsNullOrEmpty(guardianName))
            {
                var guardianNameParaph = headerRow[1].AddBoldParagraph(guardianName);
                guardianNameParaph.Format.Font.Size = 12;
                guardianNameParaph.Format.Alignment = ParagraphAlignment.Center;
            }
            
            var centreAddressParagraph = headerRow[2].AddParagraph();
            centreAddressParagraph.Format.Alignment = ParagraphAlignment.Right;

            // Each optional line is skipped when null or whitespace. Each printed line ends with a
            // break, so the next item starts on a new line.
            if(!string.IsNullOrWhiteSpace(CentreDetails.AddressLine1))
            {
                centreAddressParagraph.AddText(CentreDetails.AddressLine1);
                centreAddressParagraph.AddLineBreak();
            }

            if(!string.IsNullOrWhiteSpace(CentreDetails.AddressLine2))
            {
                centreAddressParagraph.AddText(CentreDetails.AddressLine2);
                centreAddressParagraph.AddLineBreak();
            }

            if(!string.IsNullOrWhiteSpace(CentreDetails.ContactNumber))
            {
                centreAddressParagraph.AddText(CentreDetails.ContactNumber);
                centreAddressParagraph.AddLineBreak();
            }

            // The ABN, provider and service lines are always printed, so an empty value still
            // shows its label.
            centreAddressParagraph.AddText("ABN: " + CentreDetails.ServiceABN); centreAddressParagraph.AddLineBreak();
            centreAddressParagraph.AddText("CCS Provider: " + CentreDetails.ProviderId); centreAddressParagraph.AddLineBreak();
            centreAddressParagraph.AddText("CCS Service: " + CentreDetails.ServiceId);

            // Applies to both rows, centring the text vertically against the taller merged logo
            // cell.
            headerTable.Rows.VerticalAlignment = VerticalAlignment.Center;

            // Going into the primary header repeats the table on every page. The 3.8cm top margin
            // set in CreateSection leaves room for it below the 0.5cm header distance.
            section.Headers.Primary.Add(headerTable);
        }

        /// <summary>
        /// Adds the footer content
        /// </summary>
        protected virtual void InitializeFooter()
        {
            var table = new Table();
            // Colour and size set on the table apply to its cell text.
            table.Format.Font.Color = ColorPalette.Grey;
            table.Format.Font.Size = 8;

            table.AddColumn("9cm");
            table.AddColumn("10.2cm");

            var row = table.AddRow();
            row.VerticalAlignment = VerticalAlignment.Center;
            // Paging parpagraph
            var paragraph = row.Cells[1].AddParagraph();
            paragraph.Format.Alignment = ParagraphAlignment.Right;
            paragraph.AddText("Page ");
            paragraph.AddPageField();
            paragraph.AddText(" of ");
            paragraph.AddNumPagesField();

            section.Footers.Primary.Add(table);
        }

        /// <summary>
        /// Create the main section of the document
        /// </summary>
        protected virtual void CreateSection()
        {
            section = document.AddSection();
            section.PageSetup.PageFormat = PageFormat.A4;
            section.PageSetup.TopMargin = "3.8cm";
            section.PageSetup.LeftMargin = "1cm";
            section.PageSetup.RightMargin = "1cm";
            section.PageSetup.BottomMargin = "1.5cm";
            section.PageSetup.HeaderDistance = "0.5cm";
            section.PageSetup.FooterDistance = "0.7cm";
        }

        /// <summary>
        /// Renders the document to a stream
        /// </summary>
        protected Stream Render()
        {
            // RenderDocument lays out the whole document before it is saved. Position is reset to
            // 0 so the caller reads the PDF from its start, and the caller owns and disposes the
            // stream.
            PdfDocumentRenderer pdfRenderer = new PdfDocumentRenderer
            {
                Document = document
            };

            pdfRenderer.RenderDocument();

            MemoryStream stream = new MemoryStream();
            pdfRenderer.PdfDocument.Save(stream);
            stream.Position = 0;

            return stream;
        }
    }
}
