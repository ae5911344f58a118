// Stand-in for Crystal Reports' rendering: the report's data as lines of text, written as a plain PDF.
using System;
using System.Collections.Generic;
using System.Data;
using System.IO;
using System.Linq;
using System.Text;

namespace CrystalDecisions.CrystalReports.Engine
{
    internal static class ReportText
    {
        /// <summary>Title, the formula fields' values, then each table: its name, columns and rows.</summary>
        internal static List<string> Lines(ReportDocument report)
        {
            var lines = new List<string> { report.Title };
            foreach (var f in report.DataDefinition.FormulaFields.Items)
                if (f.Value != "") lines.Add(f.Name + ": " + f.Value);
            foreach (var t in report.Tables)
            {
                lines.Add("");
                lines.Add(t.TableName);
                lines.Add(string.Join(" | ", t.Columns.Cast<DataColumn>().Select(c => c.ColumnName)));
                foreach (DataRow r in t.Rows)
                    if (r.RowState != DataRowState.Deleted)
                        lines.Add(string.Join(" | ", r.ItemArray.Select(Cell)));
            }
            return lines;
        }

        internal static string Cell(object v) => v is byte[] b ? "[" + b.Length + " bytes]" : Convert.ToString(v);

        /// <summary>A PDF of the lines in 7 pt Courier on A4 pages; long lines wrap.</summary>
        internal static byte[] Pdf(IList<string> lines, bool landscape)
        {
            int w = landscape ? 842 : 595, h = landscape ? 595 : 842, margin = 36, size = 7, lead = 9;
            int perLine = (w - 2 * margin) * 10 / (size * 6), perPage = (h - 2 * margin) / lead;
            var wrapped = new List<string>();
            foreach (var line in lines)
            {
                var s = line ?? "";
                do { wrapped.Add(s.Length > perLine ? s.Substring(0, perLine) : s); s = s.Length > perLine ? s.Substring(perLine) : null; }
                while (s != null);
            }
            var contents = new List<string>();
            for (int i = 0; i == 0 || i < wrapped.Count; i += perPage)
            {
                var sb = new StringBuilder($"BT /F1 {size} Tf {lead} TL {margin} {h - margin} Td\n");
                foreach (var l in wrapped.Skip(i).Take(perPage)) sb.Append('(').Append(Escape(l)).Append(") '\n");
                contents.Add(sb.Append("ET\n").ToString());
            }
            var objects = new List<string>
            {
                "<< /Type /Catalog /Pages 2 0 R >>",
                "<< /Type /Pages /Kids [" + string.Join(" ", contents.Select((c, k) => (4 + 2 * k) + " 0 R")) + "] /Count " + contents.Count + " >>",
                "<< /Type /Font /Subtype /Type1 /BaseFont /Courier /Encoding /WinAnsiEncoding >>",
            };
            for (int k = 0; k < contents.Count; k++)
            {
                objects.Add($"<< /Type /Page /Parent 2 0 R /MediaBox [0 0 {w} {h}] /Resources << /Font << /F1 3 0 R >> >> /Contents {5 + 2 * k} 0 R >>");
                objects.Add($"<< /Length {contents[k].Length} >>\nstream\n{contents[k]}endstream");
            }
            var latin1 = Encoding.GetEncoding(28591);
            var ms = new MemoryStream();
            void Put(string s) { var b = latin1.GetBytes(s); ms.Write(b, 0, b.Length); }
            Put("%PDF-1.4\n");
            var offsets = new List<long>();
            for (int n = 0; n < objects.Count; n++)
            {
                offsets.Add(ms.Position);
                Put($"{n + 1} 0 obj\n{objects[n]}\nendobj\n");
            }
            long xref = ms.Position;
            Put($"xref\n0 {objects.Count + 1}\n0000000000 65535 f \n");
            foreach (var o in offsets) Put(o.ToString("D10") + " 00000 n \n");
            Put($"trailer\n<< /Size {objects.Count + 1} /Root 1 0 R >>\nstartxref\n{xref}\n%%EOF\n");
            return ms.ToArray();
        }

        private static string Escape(string s)
        {
            var sb = new StringBuilder();
            foreach (var c in s)
            {
                if (c == '\\' || c == '(' || c == ')') sb.Append('\\').Append(c);
                else sb.Append(c < ' ' || c > 'ÿ' ? '?' : c);
            }
            return sb.ToString();
        }
    }
}
