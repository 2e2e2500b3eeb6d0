/*
 * A selector control pairs a text box with a "..." button over a UIView's data. Typing a value and
 * pressing Enter, or leaving the box, looks the value up by SearchMember. The button opens a modal
 * grid of the data, and double-clicking a row picks it. Both paths end by setting SelectedID,
 * whose setter finds the row by ValueMember and shows its DisplayMember in the box. UIHelper
 * converts SelectedID to and from the string form kept in settings.
 */
using System;
using System.Data;
using System.Drawing;
using System.Linq;
using System.Windows.Forms;
using RENNOTIA.Framework.Common;
using RENNOTIA.Framework.UI;

namespace RENNOTIA.Controls.List
{
    /// <summary>
    /// Picks one entity of its UIView: shows the DisplayMember of the chosen row, takes a SearchMember value
    /// typed in the box (Enter or leaving the box) or a row chosen from the list the button opens.
    /// </summary>
    public class SgSelector : UserControl
    {
        readonly TextBox box = new TextBox { Dock = DockStyle.Fill };
        readonly Button button = new Button { Dock = DockStyle.Left, Width = 24, Text = "..." };
        /// <summary>
        /// Null means nothing is selected.
        /// </summary>
        int? selectedID;

        public SgSelector()
        {
            Controls.Add(box);
            Controls.Add(button);
            FormSize = new Size(420, 240);
            // ValueMember defaults to the ID column.
            ValueMember = "ID";
            box.KeyDown += (s, e) => { if (e.KeyCode == Keys.Enter) Search(); };
            box.Leave += (s, e) => Search();
            button.Click += (s, e) => ShowList();
        }

        public Type EntityType { get; set; }
        public Size FormSize { get; set; }
        public Font LargeFont { get; set; }
        public UIView UIView { get; set; }
        public string DisplayMember { get; set; }
        public string SearchMember { get; set; }
        public string ValueMember { get; set; }

        public int? SelectedID
        {
            get { return selectedID; }
            set
            {
                selectedID = value;
                // The row is found by converting its ValueMember to int and comparing it with the
                // ID. With no UIView, no DisplayMember or no matching row, the box shows the raw
                // ID, so 42 shows "42" and null shows an empty box.
                var row = value == null || UIView == null ? null : UIView.Data.Rows.Cast<DataRow>().FirstOrDefault(r => Convert.ToInt32(r[ValueMember]) == value);
                box.Text = row == null || DisplayMember == null ? (value == null ? "" : value.ToString()) : Convert.ToString(row[DisplayMember]);
            }
        }

        void Search()
        {
            // Without a view or a search column nothing happens and the current selection stays.
            if (UIView == null || SearchMember == null) return;
            // Clearing the box clears the selection.
            if (box.Text.Length == 0) { SelectedID = null; return; }
            var row = UIView.Data.Rows.Cast<DataRow>().FirstOrDefault(r => Convert.ToString(r[SearchMember]) == box.Text);
            // Text that matches no row leaves SelectedID unchanged, while the box keeps the typed
            // text.
            if (row != null) SelectedID = Convert.ToInt32(row[ValueMember]);
        }

        void ShowList()
        {
            if (UIView == null) return;
            // The dialog uses LargeFont when it is set, else the control's own font, and copies
            // the control's right-to-left setting; it is disposed when it closes.
            using (var form = new Form { Size = FormSize, StartPosition = FormStartPosition.CenterParent, Font = LargeFont ?? Font, RightToLeft = RightToLeft })
            {
                var grid = new DataGridView { Dock = DockStyle.Fill, DataSource = UIView.Data, ReadOnly = true, SelectionMode = DataGridViewSelectionMode.FullRowSelect };
                // Row index -1 is the header row, so double-clicking a header does not close the
                // dialog.
                grid.CellDoubleClick += (s, e) => { if (e.RowIndex >= 0) form.DialogResult = DialogResult.OK; };
                form.Controls.Add(grid);
                // Closing the form any other way gives no OK result, so the selection stays as it
                // was.
                if (form.ShowDialog(this) == DialogResult.OK && grid.CurrentRow != null)
                    SelectedID = Convert.ToInt32(((DataRowView)grid.CurrentRow.DataBoundItem)[ValueMember]);
            }
        }
    }
}

namespace RENNOTIA.Controls.Helper
{
    using RENNOTIA.Controls.List;

    public static class UIHelper
    {
        /// <summary>The selected ID as stored in settings: "" where none is selected.</summary>
        public static string GetSelectorID(SgSelector selector)
        {
            return selector.SelectedID == null ? "" : selector.SelectedID.ToString();
        }

        public static void SetSelectorID(SgSelector selector, string id)
        {
            // The string is converted with AsInt and assigned through the SelectedID setter, so
            // the box text is refreshed as well.
            selector.SelectedID = id.AsInt();
        }
    }
}
