using System;
using System.Collections.Generic;
using DordaNia.Reports.GenericReports;
using DordaNia.Reports.GenericReports.Models;
using OfficeOpenXml;
using Xunit;

namespace Libraries.Tests
{
    public class ReportsGenericTests
    {
        [Fact]
        public void ExcelReportWritesTheTableValues()
        {
            var table = new ReportTable
            {
                TableName = "Enrolments",
                ReportTitle = "Enrolment list",
                Headers = { "Child", "Fee", "Start", "Active", "Sessions" },
                Rows =
                {
                    new ReportRow
                    {
                        Columns =
                        {
                            new ReportColumn { ColumnValue = "Jane Citizen", ValueType = ReportColumnValueType.String },
                            new ReportColumn { ColumnValue = 125.5, ValueType = ReportColumnValueType.Currency },
                            new ReportColumn { ColumnValue = new DateTime(2024, 3, 4), ValueType = ReportColumnValueType.Date },
                            new ReportColumn { ColumnValue = "1", ValueType = ReportColumnValueType.Boolean },
                            new ReportColumn { ColumnValue = 3, ValueType = ReportColumnValueType.ColumnHeader }
                        }
                    }
                }
            };

            using (var stream = new GenericExcelReport().Generate(table))
            using (var package = new ExcelPackage(stream))
            {
                var sheet = package.Workbook.Worksheets["Enrolments"];
                Assert.Equal("Enrolment list", sheet.Cells[2, 2].Value);
                Assert.Equal("Child", sheet.Cells[3, 2].Value);
                Assert.Equal("Sessions", sheet.Cells[3, 6].Value);
                Assert.Equal("Jane Citizen", sheet.Cells[4, 2].Value);
                Assert.Equal(125.5, Convert.ToDouble(sheet.Cells[4, 3].Value));
                Assert.Equal("$ #,##0.00", sheet.Cells[4, 3].Style.Numberformat.Format);
                Assert.Equal(new DateTime(2024, 3, 4), sheet.Cells[4, 4].GetValue<DateTime>());
                Assert.Equal("Yes", sheet.Cells[4, 5].Value);
                Assert.Equal(3, Convert.ToInt32(sheet.Cells[4, 6].Value));
                Assert.Equal("Number of records: 1", sheet.Cells[6, 2].Value);
            }
        }

        [Fact]
        public void SavedColumnIsReadBackWithItsTypeAndMappedValue()
        {
            var map = new Dictionary<string, string> { { "1", "Paid" } };

            var mapped = ReportColumn.ParseSavedColumn(1, "currency", map);
            var header = ReportColumn.ParseSavedColumn("Room 1", "ColumnHeader", map);

            Assert.Equal(ReportColumnValueType.Currency, mapped.ValueType);
            Assert.Equal("Paid", mapped.ColumnValue);
            Assert.Equal(ReportColumnValueType.ColumnHeader, header.ValueType);
            Assert.Equal("Room 1", header.ColumnValue);
        }
    }
}
