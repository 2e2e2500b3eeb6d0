// Stand-in for the CompareFilesX ActiveX control's WinForms wrapper (AxCOMPAREFILESXLib.AxCompareFilesX): a plain
// control that compares two text files line by line with DiffPlex and writes the differences as an HTML report.
using System;
using System.ComponentModel;
using System.IO;
using System.Linq;
using System.Net;
using System.Text;
using System.Windows.Forms;
using DiffPlex;
using DiffPlex.DiffBuilder;
using DiffPlex.DiffBuilder.Model;
using DiffPlex.Model;

namespace AxCOMPAREFILESXLib
{
    public delegate void _DCompareFilesXEvents_OnErrorEventHandler(object sender, _DCompareFilesXEvents_OnErrorEvent e);

    public class _DCompareFilesXEvents_OnErrorEvent
    {
        public int errorCode;
        public string errorString;
        public _DCompareFilesXEvents_OnErrorEvent(int errorCode, string errorString)
        {
            this.errorCode = errorCode;
            this.errorString = errorString;
        }
    }

    /// <summary>
    /// A plain Control here rather than an AxHost subclass like generated ActiveX wrappers, so no
    /// COM control is created and the comparison runs in managed code; OcxState is only stored,
    /// whereas an AxHost wrapper loads it into the ActiveX control as its saved state.
    /// </summary>
    public class AxCompareFilesX : Control, ISupportInitialize
    {
        private string masterText, sourceText;
        private DiffResult result;

        public AxHost.State OcxState { get; set; }
        public int Key { get; set; }
        public string FileMaster { get; set; }
        public string FileSource { get; set; }
        public bool FileIgnoreCase { get; set; }
        public bool FileIgnoreEmptyLines { get; set; }
        public bool FileIgnoreWhiteSpace { get; set; }
        public bool FileQuickCompare { get; set; }
        public string ReportFileMaster { get; set; }
        public string ReportFileSource { get; set; }
        public string ReportFileTitle { get; set; }

        public event _DCompareFilesXEvents_OnErrorEventHandler OnError;

        public void BeginInit() { }
        public void EndInit() { }

        private string Read(string file)
        {
            string text = File.ReadAllText(file);
            if (FileIgnoreEmptyLines)
                text = string.Join("\n", text.Split(new[] { "\r\n", "\n" }, StringSplitOptions.None).Where(l => l.Trim().Length > 0));
            return text;
        }

        // Compares FileMaster with FileSource; a quick compare only tells whether the bytes differ.
        public bool FileCompareBeginSynchronous()
        {
            try
            {
                result = null;
                if (FileQuickCompare)
                {
                    bool same = File.ReadAllBytes(FileMaster).SequenceEqual(File.ReadAllBytes(FileSource));
                    masterText = sourceText = null;
                    result = new DiffResult(new string[0], new string[0], same ? new DiffBlock[0] : new[] { new DiffBlock(0, 1, 0, 1) });
                    return true;
                }
                masterText = Read(FileMaster);
                sourceText = Read(FileSource);
                result = Differ.Instance.CreateLineDiffs(masterText, sourceText, FileIgnoreWhiteSpace, FileIgnoreCase);
                return true;
            }
            catch (Exception ex)
            {
                OnError?.Invoke(this, new _DCompareFilesXEvents_OnErrorEvent(1, ex.Message));
                return false;
            }
        }

        // Writes the last compare's report as HTML (Format 1): both files side by side, changed rows coloured.
        public int FileCompareCreateReport(string TargetFile, int Format, int Style)
        {
            if (result == null)
                return 0;
            int count = result.DiffBlocks.Count;
            StringBuilder sb = new StringBuilder();
            string title = WebUtility.HtmlEncode(ReportFileTitle ?? "");
            sb.Append("<html>\r\n<head><title>").Append(title).Append("</title></head>\r\n<body>\r\n<h2 align=\"center\">").Append(title).Append("</h2>\r\n");
            sb.Append("<p align=\"center\">Original:  ").Append(ReportFileMaster).Append("<br>\r\nModified:  ").Append(ReportFileSource).Append("</p>\r\n");
            sb.Append("<p align=\"center\">Compare File Results: <br>").Append(count).Append(" difference(s)</p>\r\n");
            sb.Append("<table border=\" 1 \" cellpadding=\" 0 \" cellspacing=\" 0 \" width=\" 100%\">\r\n<tr><th>#</th><th>Original</th><th>#</th><th>Modified</th></tr>\r\n");
            if (masterText != null)
            {
                SideBySideDiffModel model = new SideBySideDiffBuilder(Differ.Instance).BuildDiffModel(masterText, sourceText, FileIgnoreWhiteSpace, FileIgnoreCase);
                for (int i = 0; i < model.OldText.Lines.Count; i++)
                {
                    DiffPiece o = model.OldText.Lines[i], n = model.NewText.Lines[i];
                    string color = o.Type == ChangeType.Unchanged ? "#FFFFFF" : o.Type == ChangeType.Imaginary ? "#CCFFCC" : n.Type == ChangeType.Imaginary ? "#FFCCCC" : "#FFFF99";
                    sb.AppendFormat("<tr bgcolor=\"{0}\"><td>{1}</td><td>{2}</td><td>{3}</td><td>{4}</td></tr>\r\n", color, o.Position, WebUtility.HtmlEncode(o.Text ?? ""), n.Position, WebUtility.HtmlEncode(n.Text ?? ""));
                }
            }
            sb.Append("</table>\r\n</body>\r\n</html>\r\n");
            File.WriteAllText(TargetFile, sb.ToString());
            return count;
        }
    }
}
