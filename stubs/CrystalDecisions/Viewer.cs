// Stand-in for Crystal Reports' WinForms viewer (CrystalDecisions.Windows.Forms): shows the report's data in a grid.
using System.Linq;
using System.Windows.Forms;
using CrystalDecisions.CrystalReports.Engine;
using CrystalDecisions.ReportSource;

namespace CrystalDecisions.Windows.Forms
{
    /// <summary>Shows the report's title and formula values above a grid of one of its tables.</summary>
    public class CrystalReportViewer : UserControl
    {
        private readonly Label heading = new Label { Dock = DockStyle.Top, AutoSize = true, Padding = new Padding(4) };
        private readonly ComboBox tables = new ComboBox { Dock = DockStyle.Top, DropDownStyle = ComboBoxStyle.DropDownList };
        private readonly Button export = new Button { Text = "Export", Dock = DockStyle.Top };
        private readonly DataGridView grid = new DataGridView
        {
            Dock = DockStyle.Fill, ReadOnly = true, AllowUserToAddRows = false, AllowUserToDeleteRows = false,
            AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.DisplayedCells,
        };
        private object source;
        private ReportDocument report;

        public CrystalReportViewer()
        {
            Controls.Add(grid);
            Controls.Add(tables);
            Controls.Add(heading);
            Controls.Add(export);
            export.Click += (s, e) => ExportReport();
            grid.DataError += (s, e) => e.ThrowException = false;
            tables.SelectedIndexChanged += (s, e) => grid.DataSource = report?.Tables.ElementAtOrDefault(tables.SelectedIndex);
        }

        /// <summary>The viewer's export: asks for a PDF file and writes the report to it.</summary>
        public void ExportReport()
        {
            if (report == null) return;
            using (var dialog = new SaveFileDialog { Filter = "PDF (*.pdf)|*.pdf", FileName = report.Title + ".pdf" })
            {
                if (dialog.ShowDialog(this) != DialogResult.OK) return;
                report.ExportOptions.ExportDestinationType = CrystalDecisions.Shared.ExportDestinationType.DiskFile;
                report.ExportOptions.ExportFormatType = CrystalDecisions.Shared.ExportFormatType.PortableDocFormat;
                report.ExportOptions.DestinationOptions = new CrystalDecisions.Shared.DiskFileDestinationOptions { DiskFileName = dialog.FileName };
                report.Export();
            }
        }

        public int ActiveViewIndex { get; set; }
        public string SelectionFormula { get; set; }
        public string ViewTimeSelectionFormula { get; set; }
        public bool DisplayGroupTree { get; set; }

        /// <summary>A report, or a cached report that makes one.</summary>
        public object ReportSource
        {
            get { return source; }
            set
            {
                source = value;
                report = value is ICachedReport cached ? cached.CreateReport() : value as ReportDocument;
                // Cleared as the viewer's form is disposed, maybe from the finalizer thread: leave the controls alone.
                if (value == null) return;
                var lines = report == null ? new string[0] : ReportText.Lines(report).TakeWhile(l => l != "");
                heading.Text = string.Join("\n", lines);
                tables.Items.Clear();
                grid.DataSource = null;
                if (report == null) return;
                foreach (var t in report.Tables) tables.Items.Add(t.TableName);
                tables.Visible = tables.Items.Count > 1;
                if (tables.Items.Count > 0) tables.SelectedIndex = 0;
            }
        }
    }
}
