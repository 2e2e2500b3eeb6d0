// Stand-in for FlexCell.Grid: a plain read-only grid (row 0 holds the column titles), with its EnterRow and HyperLinkClick events.
using System;
using System.Windows.Forms;

namespace FlexCell
{
    public class Grid : DataGridView
    {
        public class EnterRowEventArgs : EventArgs
        {
            public EnterRowEventArgs(int row) { Row = row; }
            public int Row { get; private set; }
        }
        public class HyperLinkClickEventArgs : EventArgs
        {
            public HyperLinkClickEventArgs(int row, int col) { Row = row; Col = col; }
            public int Row { get; private set; }
            public int Col { get; private set; }
            public bool URL { get; set; }
        }
        public delegate void EnterRowEventHandler(object Sender, EnterRowEventArgs e);
        public delegate void HyperLinkClickEventHandler(object Sender, HyperLinkClickEventArgs e);
        public event EnterRowEventHandler EnterRow;
        public event HyperLinkClickEventHandler HyperLinkClick;

        public Grid()
        {
            ReadOnly = true; AllowUserToAddRows = false; AllowUserToDeleteRows = false; RowHeadersVisible = false;
            SelectionMode = DataGridViewSelectionMode.FullRowSelect; ColumnHeadersVisible = true;
        }

        /// <summary>Number of rows, the title row 0 included.</summary>
        public new int Rows
        {
            get { return base.Rows.Count + 1; }
            set { if (ColumnCount == 0 && value > 1) ColumnCount = 1; while (base.Rows.Count > Math.Max(0, value - 1)) base.Rows.RemoveAt(base.Rows.Count - 1); while (base.Rows.Count < value - 1) base.Rows.Add(); }
        }

        /// <summary>Number of columns.</summary>
        public int Cols { get { return ColumnCount; } set { ColumnCount = value; } }

        public Cell Cell(int row, int col) { return new Cell(this, row, col); }

        internal DataGridView View { get { return this; } }

        protected override void OnCellClick(DataGridViewCellEventArgs e)
        {
            base.OnCellClick(e);
            // Raised for a click on any data cell here, whereas the FlexCell grid raises
            // HyperLinkClick only for hyperlink cells.
            if (e.RowIndex >= 0 && e.ColumnIndex >= 0 && HyperLinkClick != null) HyperLinkClick(this, new HyperLinkClickEventArgs(e.RowIndex + 1, e.ColumnIndex));
        }

        protected override void OnRowEnter(DataGridViewCellEventArgs e)
        {
            base.OnRowEnter(e);
            if (EnterRow != null) EnterRow(this, new EnterRowEventArgs(e.RowIndex + 1));
        }
    }

    public class Cell
    {
        readonly Grid grid; readonly int row, col;
        internal Cell(Grid g, int r, int c) { grid = g; row = r; col = c; }
        public string Text
        {
            get { return row == 0 ? grid.Columns[col].HeaderText : Convert.ToString(grid.View.Rows[row - 1].Cells[col].Value); }
            set { if (row == 0) grid.Columns[col].HeaderText = value; else grid.View.Rows[row - 1].Cells[col].Value = value; }
        }
    }
}
