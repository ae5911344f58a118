using System;
using System.Collections.Generic;
using System.Globalization;
using System.IO;
using System.Linq;
using System.Text;
using System.Text.RegularExpressions;
using DordaNia.Reports.Entities;
using DordaNia.Reports.Entities.ProofOfEntitlements;
using DordaNia.Reports.SubsidyReport;
using PdfSharp.Pdf;
using PdfSharp.Pdf.Advanced;
using PdfSharp.Pdf.Content;
using PdfSharp.Pdf.Content.Objects;
using PdfSharp.Pdf.IO;
using Xunit;

namespace Libraries.Tests
{
    public class ReportsSubsidyTests
    {
        private static readonly CentreDetails Centre = new CentreDetails { Name = "Sunny Days Centre", AddressLine1 = "1 Main St", ServiceId = "SE-1" };

        private static AccountTransactionRecord Record(Guid child, AccountTransactionType type, decimal amount)
        {
            return new AccountTransactionRecord { ChildId = child, Type = type, Amount = amount, YearWeek = "2410", Date = new DateTime(2024, 3, 5), Description = type.ToString() };
        }

        [Fact]
        public void StatementForTwoChildrenRendersTheirNamesAndTotals()
        {
            var jane = new ChildDetails { Id = Guid.NewGuid(), Name = "Jane Citizen", EnrolmentId = "E1" };
            var tom = new ChildDetails { Id = Guid.NewGuid(), Name = "Tom Citizen", EnrolmentId = "E2" };
            var entity = new SubsidyEntitlement
            {
                Statement = new EntitlementStatement { PublishedOn = new DateTime(2024, 3, 11), StartDate = new DateTime(2024, 3, 4), EndDate = new DateTime(2024, 3, 10) },
                Guardian = new GuardianDetails { Name = "Citizen, Alex", AddressLine1 = "2 High St" },
                Children = { jane, tom },
                AccountTransactions =
                {
                    new AccountTransactions { ChildId = jane.Id, Records = { Record(jane.Id, AccountTransactionType.Attendance, 100M), Record(jane.Id, AccountTransactionType.Subsidy, 40M), Record(jane.Id, AccountTransactionType.Payment, 20M) } },
                    new AccountTransactions { ChildId = tom.Id, OpenningBalance = 5M, Records = { Record(tom.Id, AccountTransactionType.Attendance, 50M), Record(tom.Id, AccountTransactionType.Subsidy, 25M) } }
                },
                SessionsSummary =
                {
                    new SessionSummary { ChildId = jane.Id, Date = new DateTime(2024, 3, 5), Description = "Long day", SessionHours = 10, UsualFee = 100, ActualFeeCharged = 100, ChildCareSubsidyAmount = 40, ActualFeeLessSubsidyPaid = 60 },
                    new SessionSummary { ChildId = tom.Id, Date = new DateTime(2024, 3, 6), Description = "Long day", SessionHours = 10, UsualFee = 50, ActualFeeCharged = 50, ChildCareSubsidyAmount = 25, ActualFeeLessSubsidyPaid = 25 }
                },
                // An attendance of a child not on the statement prints under a blank name.
                CareSummary = { new CareSummary { ChildId = Guid.NewGuid(), Date = new DateTime(2024, 3, 7), TimeIn = TimeSpan.FromHours(8), TimeOut = TimeSpan.FromHours(15), SessionStart = TimeSpan.FromHours(7), SessionEnd = TimeSpan.FromHours(18) } }
            };
            var options = new SubsidyReportOptions { PrintAccountSummary = true, PrintStatementOfEntitlement = true, ReportTitle = "Family Statement" };

            string text;
            using (var pdf = SubsidyEntitlementGenerator.Generate(entity, Centre, options))
            {
                text = ReportsPdfText.Extract(pdf);
            }

            Assert.Contains("Family Statement", text);
            Assert.Contains("Jane Citizen", text);
            Assert.Contains("Tom Citizen", text);
            // Jane 100 - 40 - 20 = 40, Tom 5 + 50 - 25 = 30.
            Assert.Contains("Family Total", text);
            Assert.Contains("$ 70.00", text);
            Assert.Contains("Total (all children)", text);
            Assert.Contains("$ 150.00", text);
            Assert.Contains("Daily Attendances", text);
        }

        [Fact]
        public void ProofOfEntitlementRenders()
        {
            var proof = new ProofOfEntitlement
            {
                CentreDetails = Centre,
                Guardian = new GuardianDetails { Name = "Citizen, Alex" },
                Child = new ChildDetails { Name = "Jane Citizen", EnrolmentId = "E1" },
                SessionReport = new EntitlementSessionReport
                {
                    StartDate = new DateTime(2024, 3, 4),
                    EndDate = new DateTime(2024, 3, 10),
                    ProcessingStatus = "PROCESSED",
                    FeeCharged = 100M,
                    EntitlementAmount = 40M,
                    CareDates =
                    {
                        new SessionCareDate
                        {
                            Date = new DateTime(2024, 3, 5), StartTime = TimeSpan.FromHours(8), EndTime = TimeSpan.FromHours(18), AmountCharged = 100M,
                            Entitlements =
                            {
                                new SessionCareEntitlement { Type = "CCS", Amount = 35M, Recipient = "SERVIC" },
                                new SessionCareEntitlement { Type = "ACCS", Amount = 5M, Recipient = "SERVIC", Reason = "Approved" }
                            }
                        }
                    }
                }
            };

            string text;
            using (var pdf = new ProofOfEntitlementReportGenerator(proof).Generate())
            {
                text = ReportsPdfText.Extract(pdf);
            }

            Assert.Contains("Entitlements Confirmation", text);
            Assert.Contains("Jane Citizen", text);
            Assert.Contains("PROCESSED", text);
            Assert.Contains("ACCS", text);
        }
    }

    /// <summary>
    /// The text of a PDF written by PDFsharp: each shown string is mapped back to Unicode through
    /// its font's ToUnicode table.
    /// </summary>
    internal static class ReportsPdfText
    {
        public static string Extract(Stream pdf)
        {
            var text = new StringBuilder();
            var document = PdfReader.Open(pdf, PdfDocumentOpenMode.Import);
            foreach (var page in document.Pages)
            {
                var fonts = page.Resources.Elements.GetDictionary("/Font");
                var maps = fonts.Elements.Keys.ToDictionary(k => k, k => ReadToUnicode(fonts.Elements.GetDictionary(k)));
                Dictionary<int, string> map = null;
                foreach (var op in ContentReader.ReadContent(page).OfType<COperator>())
                {
                    if (op.OpCode.Name == "Tf")
                    {
                        maps.TryGetValue(((CName)op.Operands[0]).Name, out map);
                    }
                    else if (op.OpCode.Name == "Tj" || op.OpCode.Name == "TJ")
                    {
                        foreach (var s in op.Operands.OfType<CString>().Concat(op.Operands.OfType<CArray>().SelectMany(a => a.OfType<CString>())))
                        {
                            text.Append(Decode(s.Value, map));
                        }

                        text.Append(' ');
                    }
                }
            }

            return text.ToString();
        }

        private static string Decode(string bytes, Dictionary<int, string> map)
        {
            if (map == null)
            {
                return bytes;
            }

            var result = new StringBuilder();
            for (var i = 0; i + 1 < bytes.Length; i += 2)
            {
                map.TryGetValue((bytes[i] << 8) | bytes[i + 1], out var unicode);
                result.Append(unicode);
            }

            return result.ToString();
        }

        private static Dictionary<int, string> ReadToUnicode(PdfDictionary font)
        {
            var cmap = font.Elements.GetDictionary("/ToUnicode");
            var map = new Dictionary<int, string>();
            if (cmap == null)
            {
                return null;
            }

            var source = Encoding.ASCII.GetString(cmap.Stream.UnfilteredValue);
            foreach (Match m in Regex.Matches(source, @"<([0-9A-Fa-f]+)>\s*<([0-9A-Fa-f]+)>\s*<([0-9A-Fa-f]+)>"))
            {
                int from = Hex(m.Groups[1].Value), to = Hex(m.Groups[2].Value), unicode = Hex(m.Groups[3].Value);
                for (var code = from; code <= to; code++)
                {
                    map[code] = char.ConvertFromUtf32(unicode + code - from);
                }
            }

            foreach (Match m in Regex.Matches(source, @"(?m)^\s*<([0-9A-Fa-f]+)>\s*<([0-9A-Fa-f]+)>\s*$"))
            {
                map[Hex(m.Groups[1].Value)] = char.ConvertFromUtf32(Hex(m.Groups[2].Value));
            }

            return map;
        }

        private static int Hex(string value)
        {
            return int.Parse(value, NumberStyles.HexNumber);
        }
    }
}
