// Stand-in for CrystalDecisions.Windows.Forms.CrystalReportViewer (Crystal Reports): shows the report's data as text,
// with a toolbar whose Export button writes the PDF and whose Print button prints the text.
using System;
using System.Drawing;
using System.Drawing.Printing;
using System.Windows.Forms;
using CrystalDecisions.CrystalReports.Engine;
using CrystalDecisions.Shared;

namespace CrystalDecisions.Windows.Forms
{
    public class CrystalReportViewer : UserControl
    {
        private readonly ToolStrip toolbar = new ToolStrip();
        private readonly ToolStripButton exportButton = new ToolStripButton("Export"), printButton = new ToolStripButton("Print");
        private readonly TextBox page = new TextBox { Multiline = true, ReadOnly = true, ScrollBars = ScrollBars.Both, WordWrap = false, Dock = DockStyle.Fill, TabStop = false, BackColor = Color.White, Font = new Font(FontFamily.GenericMonospace, 9) };

        public CrystalReportViewer()
        {
            toolbar.Items.AddRange(new ToolStripItem[] { exportButton, printButton });
            exportButton.Click += (s, e) => Export();
            printButton.Click += (s, e) => Print();
            Controls.Add(page);
            Controls.Add(toolbar);
        }

        public int ActiveViewIndex { get; set; }
        public bool DisplayGroupTree { get; set; }
        /// <summary>
        /// SelectionFormula, ViewTimeSelectionFormula, DisplayGroupTree and ActiveViewIndex are
        /// only stored in this stub; the Crystal viewer filters records by the selection formula
        /// and shows a group tree.
        /// </summary>
        public string SelectionFormula { get; set; }
        public string ViewTimeSelectionFormula { get; set; }
        public object ReportSource { get; set; }
        public bool DisplayToolbar { get { return toolbar.Visible; } set { toolbar.Visible = value; } }
        public bool ShowExportButton { get { return exportButton.Visible; } set { exportButton.Visible = value; } }
        public bool ShowPrintButton { get { return printButton.Visible; } set { printButton.Visible = value; } }

        public void RefreshReport()
        {
            var report = ReportSource as ReportDocument;
            page.Text = report == null ? "" : string.Join(Environment.NewLine, report.Render());
        }

        private void Export()
        {
            var report = ReportSource as ReportDocument;
            if (report == null) return;
            // Export offers PDF only here, where the Crystal viewer's export dialog offers several
            // formats.
            using (var dialog = new SaveFileDialog { Filter = "PDF (*.pdf)|*.pdf", DefaultExt = "pdf" })
                if (dialog.ShowDialog(this) == DialogResult.OK) report.ExportToDisk(ExportFormatType.PortableDocFormat, dialog.FileName);
        }

        private void Print()
        {
            string[] lines = page.Lines;
            int next = 0;
            using (var doc = new PrintDocument())
            {
                doc.PrintPage += (s, e) =>
                {
                    float y = e.MarginBounds.Top;
                    while (next < lines.Length && y < e.MarginBounds.Bottom) { e.Graphics.DrawString(lines[next++], page.Font, Brushes.Black, e.MarginBounds.Left, y); y += page.Font.GetHeight(e.Graphics); }
                    e.HasMorePages = next < lines.Length;
                };
                using (var dialog = new PrintDialog { Document = doc })
                    if (dialog.ShowDialog(this) == DialogResult.OK) doc.Print();
            }
        }
    }
}
