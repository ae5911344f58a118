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
            grid.DataError += (s, e) => e.ThrowException = false;
            tables.SelectedIndexChanged += (s, e) => grid.DataSource = report?.Tables.ElementAtOrDefault(tables.SelectedIndex);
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
