// Stand-in for Actipro SyntaxEditor: a multi-line text editor (no highlighting); the settings are kept as given.
using System.Windows.Forms;

namespace ActiproSoftware.SyntaxEditor
{
    public enum OutliningMode { None, Automatic }
    public enum ScrollBarType { None, Horizontal, Vertical, Both }
    public enum SyntaxEditorSplitType { None, DualHorizontal, DualVertical, Quad }
    public enum WordWrapType { None, Word, Character }

    public partial class Outlining { public OutliningMode Mode { get; set; } }
    public partial class Document { public Outlining Outlining { get; } = new Outlining(); public bool LineModificationMarkingEnabled { get; set; } }

    public partial class SyntaxEditor : TextBox
    {
        ScrollBarType scrollBarType = ScrollBarType.Both;
        WordWrapType wordWrap = WordWrapType.None;
        public SyntaxEditor() { Multiline = true; AcceptsTab = true; AcceptsReturn = true; base.WordWrap = false; ScrollBars = ScrollBars.Both; Font = new System.Drawing.Font(System.Drawing.FontFamily.GenericMonospace, 9f); }
        public Document Document { get; set; } = new Document();
        /// <summary>
        /// These display flags are only stored. This stub draws no bracket highlights, indentation
        /// guides, dividers or line numbers, which Actipro's editor shows when they are set.
        /// </summary>
        public bool BracketHighlightingVisible { get; set; }
        public bool IndentationGuidesVisible { get; set; }
        public bool ContentDividersVisible { get; set; }
        public bool LineNumberMarginVisible { get; set; }
        public SyntaxEditorSplitType SplitType { get; set; }
        public ScrollBarType ScrollBarType
        {
            get { return scrollBarType; }
            set { scrollBarType = value; ScrollBars = value == ScrollBarType.None ? ScrollBars.None : value == ScrollBarType.Horizontal ? ScrollBars.Horizontal : value == ScrollBarType.Vertical ? ScrollBars.Vertical : ScrollBars.Both; }
        }
        public new WordWrapType WordWrap
        {
            get { return wordWrap; }
            set { wordWrap = value; base.WordWrap = value != WordWrapType.None; }
        }
    }
}
