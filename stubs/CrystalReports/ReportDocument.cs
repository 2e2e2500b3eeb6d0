// Stand-in for CrystalDecisions.CrystalReports.Engine (Crystal Reports): a report reads its layout file (title and
// the tables/columns to show, one "key=value" a line), takes a DataSet, renders it as text lines and exports a PDF.
using System;
using System.Collections.Generic;
using System.ComponentModel;
using System.Data;
using System.IO;
using System.Linq;
using CrystalDecisions.Shared;
using PdfSharp.Drawing;
using PdfSharp.Fonts;
using PdfSharp.Pdf;

namespace CrystalDecisions.CrystalReports.Engine
{
    public class Section { }

    public class ReportDocument : Component
    {
        internal const int LinesPerPage = 60;
        private string title = "";
        private readonly List<KeyValuePair<string, string[]>> tables = new List<KeyValuePair<string, string[]>>();
        private DataSet data;

        private string FileName;

        /// <summary>
        /// Reads a plain text layout of title= and table=name:col,col lines here; Crystal's Load
        /// opens a compiled .rpt report file instead.
        /// </summary>
        public void Load(string filename)
        {
            tables.Clear();
            title = Path.GetFileNameWithoutExtension(filename);
            foreach (string line in File.ReadAllLines(filename))
            {
                int eq = line.IndexOf('=');
                if (eq < 0) continue;
                string key = line.Substring(0, eq).Trim(), value = line.Substring(eq + 1).Trim();
                if (key == "title") title = value;
                else if (key == "table")
                {
                    string[] parts = value.Split(new[] { ':' }, 2);
                    tables.Add(new KeyValuePair<string, string[]>(parts[0].Trim(), parts.Length > 1 ? parts[1].Split(',').Select(c => c.Trim()).ToArray() : null));
                }
            }
            FileName = filename;
        }

        public void SetDataSource(object dataSet)
        {
            // Only a DataSet or DataTable is taken here; any other object leaves no data, so
            // Render skips every table, whereas Crystal also accepts IDataReader and IEnumerable
            // sources.
            data = dataSet as DataSet;
            if (data == null && dataSet is DataTable t) { data = new DataSet(); data.Tables.Add(t.Copy()); }
        }

        // The report as text lines: the title, then each table of the layout with its column names and rows.
        internal List<string> Render()
        {
            if (FileName == null) throw new InvalidOperationException("Load report failed: no report layout loaded.");
            var lines = new List<string> { title, "" };
            foreach (var spec in tables)
            {
                DataTable t = data?.Tables[spec.Key];
                if (t == null) continue;
                string[] cols = spec.Value ?? t.Columns.Cast<DataColumn>().Where(c => c.DataType != typeof(byte[])).Select(c => c.ColumnName).ToArray();
                lines.Add(spec.Key + " (" + t.Rows.Count + ")");
                lines.Add(string.Join(" | ", cols));
                foreach (DataRow row in t.Rows)
                    lines.Add(string.Join(" | ", cols.Select(c => t.Columns.Contains(c) ? Convert.ToString(row[c]) : "")));
                lines.Add("");
            }
            return lines;
        }

        public void Export(ExportOptions options)
        {
            // Only PDF to disk is exported here; other formats and destinations throw, whereas
            // Crystal also exports to formats such as Word, Excel and RTF.
            if (options.ExportFormatType != ExportFormatType.PortableDocFormat || options.ExportDestinationType != ExportDestinationType.DiskFile)
                throw new NotSupportedException("Only PDF export to disk is available.");
            var range = options.ExportFormatOptions as PdfRtfWordFormatOptions;
            WritePdf(((DiskFileDestinationOptions)options.ExportDestinationOptions).DiskFileName,
                range != null && range.UsePageRange ? range.FirstPageNumber : 1, range != null && range.UsePageRange ? range.LastPageNumber : int.MaxValue);
        }

        public void ExportToDisk(ExportFormatType formatType, string fileName)
        {
            Export(new ExportOptions { ExportFormatType = formatType, ExportDestinationType = ExportDestinationType.DiskFile, ExportDestinationOptions = new DiskFileDestinationOptions { DiskFileName = fileName } });
        }

        private void WritePdf(string fileName, int firstPage, int lastPage)
        {
            if (GlobalFontSettings.FontResolver == null && !File.Exists(@"C:\Windows\Fonts\arial.ttf")) GlobalFontSettings.FontResolver = new SystemFontResolver();
            List<string> lines = Render();
            using (var doc = new PdfDocument())
            {
                doc.Info.Title = title;
                doc.Options.NoCompression = true; doc.Options.CompressContentStreams = false; // streams compressed under mono fail their zlib check in readers
                var font = new XFont("Arial", 8);
                // Pages are plain text at a fixed 60 lines each, not Crystal's laid-out report
                // pages.
                for (int p = 0; p * LinesPerPage < lines.Count; p++)
                {
                    if (p + 1 < firstPage || p + 1 > lastPage) continue;
                    PdfPage page = doc.AddPage();
                    using (XGraphics g = XGraphics.FromPdfPage(page))
                        for (int i = 0; i < LinesPerPage && p * LinesPerPage + i < lines.Count; i++)
                            g.DrawString(lines[p * LinesPerPage + i], font, XBrushes.Black, 30, 40 + i * 12);
                }
                doc.Save(fileName);
            }
        }

        // Gives PDFsharp a TrueType font from the machine's font folders where Windows fonts are absent.
        private class SystemFontResolver : IFontResolver
        {
            public FontResolverInfo ResolveTypeface(string familyName, bool isBold, bool isItalic) { return new FontResolverInfo("sans"); }

            public byte[] GetFont(string faceName)
            {
                string[] dirs = { "/usr/share/fonts", "/usr/local/share/fonts", Environment.GetFolderPath(Environment.SpecialFolder.Fonts) };
                var files = dirs.Where(d => !string.IsNullOrEmpty(d) && Directory.Exists(d)).SelectMany(d => Directory.GetFiles(d, "*.ttf", SearchOption.AllDirectories)).ToList();
                string file = files.FirstOrDefault(f => Path.GetFileName(f).Equals("DejaVuSans.ttf", StringComparison.OrdinalIgnoreCase))
                    ?? files.FirstOrDefault(f => Path.GetFileName(f).StartsWith("LiberationSans-Regular")) ?? files.First();
                return File.ReadAllBytes(file);
            }
        }
    }

    public class ReportClass : ReportDocument
    {
        public virtual string ResourceName { get; set; }
    }
}
