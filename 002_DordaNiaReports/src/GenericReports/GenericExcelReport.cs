/*
 * Renders a ReportTable as a single-sheet Excel workbook with EPPlus and returns it as a memory
 * stream rewound to the start. Row 2 holds a merged title, row 3 a filtered header row, and data
 * rows follow, each cell formatted by its ReportColumnValueType and each row shaded in alternating
 * colours. A record count and generation time close the sheet. The header count sets the width of
 * every merged or bordered range.
 */
using System.Drawing;
using System.IO;
using DordaNia.Reports.GenericReports.Models;
using DordaNia.Reports.Utils;
using OfficeOpenXml;
using OfficeOpenXml.Style;

namespace DordaNia.Reports.GenericReports
{
    public sealed class GenericExcelReport
    {
        private static readonly Color HeaderBackgroundColor = Color.FromArgb(0x00, 0x44, 0x72, 0xCF);
        private static readonly Color HeaderFontColor = Color.White;
        private static readonly Color RowColor = Color.FromArgb(0x00, 0xD9, 0xD9, 0xD9);
        private static readonly Color RowOddColor = Color.White;
        /// <summary>
        /// EPPlus rows and columns are 1-based, so starting at row 2 and column 2 leaves an empty
        /// margin row and column.
        /// </summary>
        private const int ReportTitleRowIndex = 2;
        private const int HeaderRowIndex = 3;
        private const int StartColumnIndex = 2;

        public Stream Generate(ReportTable table)
        {
            // Created outside the using block so it can be returned after the package has been
            // saved into it.
            var resultStream = new MemoryStream();
            using (var package = new ExcelPackage(resultStream))
            {
                var ws = package.Workbook.Worksheets.Add(table.TableName ?? "Report");
                ws.PrinterSettings.ShowGridLines = false;
                ws.View.ShowGridLines = false;

                ws.Column(1).AutoFit(2);
                // The title spans as many columns as there are headers; with 3 headers this merges
                // columns 2 to 4, B2:D2.
                var reportTitle = ws.Cells[ReportTitleRowIndex, StartColumnIndex, ReportTitleRowIndex, StartColumnIndex + table.Headers.Count - 1];
                reportTitle.Value = table.ReportTitle;
                reportTitle.Merge = true;
                reportTitle.Style.Font.Bold = true;
                reportTitle.Style.HorizontalAlignment = ExcelHorizontalAlignment.Center;
                reportTitle.Style.VerticalAlignment = ExcelVerticalAlignment.Center;
                reportTitle.Style.Font.Size = 18;
                reportTitle.Style.Border.BorderAround(ExcelBorderStyle.Medium);

                ws.Row(ReportTitleRowIndex).Height = 38;

                // i is zero-based, so header 0 lands in column 2.
                table.Headers.Each((s, i) =>
                {
                    ws.Cells[HeaderRowIndex, StartColumnIndex + i].Value = s;
                    ws.Column(StartColumnIndex + i).AutoFit(25);
                });

                using (var headerRange = ws.Cells[HeaderRowIndex, StartColumnIndex, HeaderRowIndex, StartColumnIndex + table.Headers.Count - 1])
                {
                    headerRange.Style.Font.Bold = true;
                    headerRange.Style.HorizontalAlignment = ExcelHorizontalAlignment.Center;
                    headerRange.Style.VerticalAlignment = ExcelVerticalAlignment.Center;
                    headerRange.Style.Font.Color.SetColor(HeaderFontColor);
                    headerRange.Style.Fill.PatternType = ExcelFillStyle.Solid;
                    headerRange.Style.Fill.BackgroundColor.SetColor(HeaderBackgroundColor);
                    headerRange.Style.Border.BorderAround(ExcelBorderStyle.Medium);
                    headerRange.AutoFilter = true;
                }
                ws.Row(HeaderRowIndex).Height = 19;

                // Incremented before each write, so the first data row is 4; after the loop it
                // points at the last row written, or at the header row when there are no rows.
                var rowIndex = HeaderRowIndex;
                foreach (var row in table.Rows)
                {
                    rowIndex++;
                    row.Columns.Each((c, i) =>
                    {
                        var cell = ws.Cells[rowIndex, StartColumnIndex + i];

                        // The switch below only sets how Excel displays the value; any other type
                        // keeps the default format.
                        cell.Value = ReportUtils.Format(c);

                        switch (c.ValueType)
                        {
                            case ReportColumnValueType.Currency:
                                cell.Style.Numberformat.Format = "$ #,##0.00";
                                break;
                            case ReportColumnValueType.Number:
                                cell.Style.Numberformat.Format = "#,##0.00";
                                break;
                            case ReportColumnValueType.Date:
                                cell.Style.Numberformat.Format = "dd/MM/yyyy";
                                break;
                            case ReportColumnValueType.DateTime:
                                cell.Style.Numberformat.Format = "dd/MM/yyyy HH:mm";
                                break;
                        }
                    });

                    var rowRange = ws.Cells[rowIndex, StartColumnIndex, rowIndex, StartColumnIndex + table.Headers.Count - 1];
                    rowRange.Style.Fill.PatternType = ExcelFillStyle.Solid;
                    // Shading follows the sheet row number, not the data index: row 4 gets
                    // RowColor, row 5 RowOddColor.
                    rowRange.Style.Fill.BackgroundColor.SetColor(rowIndex % 2 == 0 ? RowColor : RowOddColor);
                    ws.Cells[rowIndex, StartColumnIndex].Style.Border.Left.Style = ExcelBorderStyle.Medium;
                    ws.Cells[rowIndex, StartColumnIndex + table.Headers.Count - 1].Style.Border.Right.Style = ExcelBorderStyle.Medium;
                }

                // Closes the table border under the last data row, or under the header row when
                // there are none.
                ws.Cells[rowIndex, StartColumnIndex, rowIndex, StartColumnIndex + table.Headers.Count - 1].Style.Border.Bottom.Style = ExcelBorderStyle.Medium;

                rowIndex += 2;
                ws.Cells[rowIndex, StartColumnIndex].Value = $"Number of records: {table.Rows.Count}";
                ws.Cells[rowIndex, StartColumnIndex].Style.Font.Bold = true;

                rowIndex++;
                // Uses local time with a two-digit year, unlike the four-digit date formats in the
                // cells.
                ws.Cells[rowIndex, StartColumnIndex].Value = $"Report generated on {System.DateTime.Now.ToString("dd/MM/yy HH:mm")}";
                ws.Cells[rowIndex, StartColumnIndex].Style.Font.Bold = true;

                package.Save();
            }

            // Saving leaves the position at the end; rewinding lets the caller read the workbook
            // from the first byte.
            resultStream.Position = 0;

            return resultStream;
        }
    }
}
