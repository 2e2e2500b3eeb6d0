/*
 * Shows a review as a user control, with a filter bar docked on top and a tab control below it
 * that holds one read-only grid for each of the review's sheets. The filter writes its values into
 * the review's shared Parameters dictionary and then raises FilterApplied. FrmReview handles that
 * event by reloading every sheet, passing the same dictionary to each sheet's GetData. The date
 * filter fills the dictionary in its own constructor, so the first load, run from FrmReview's
 * constructor, already has a date range. A sheet's grid shows only the columns from GetColumns
 * that are visible and also present in the returned table.
 */
using System;
using System.Collections.Generic;
using System.Windows.Forms;
using RENNOTIA.Controls;
using RENNOTIA.Framework.Common;
using RENNOTIA.General.Review.Common;

namespace RENNOTIA.General.Review.Controls
{
    /// <summary>The bar above a review's sheets; a filter sets the review's parameters and asks for the sheets to be read again.</summary>
    public class SgReviewFilter : UserControl
    {
        /// <summary>
        /// Holds the filter's own controls; a subclass adds its controls to this panel, not to the
        /// user control directly.
        /// </summary>
        protected SgPanel pnlMain;

        public SgReviewFilter()
        {
            pnlMain = new SgPanel { Dock = DockStyle.Fill };
            Controls.Add(pnlMain);
            Dock = DockStyle.Top;
        }

        public event EventHandler FilterApplied;

        /// <summary>
        /// This only raises the event, so a subclass must write its values into the parameters
        /// before it calls this, as the Show button's handler does.
        /// </summary>
        protected void ApplyFilter() { FilterApplied?.Invoke(this, EventArgs.Empty); }
    }

    /// <summary>A from/to date filter: sets FromDate and ToDate of the review's parameters.</summary>
    public class SgReviewDateFilter : SgReviewFilter
    {
        readonly ReviewInfo reviewInfo;
        readonly DateTimePicker fromDate = new DateTimePicker { Format = DateTimePickerFormat.Short, Width = 110 };
        readonly DateTimePicker toDate = new DateTimePicker { Format = DateTimePickerFormat.Short, Width = 110 };

        public SgReviewDateFilter(ReviewInfo reviewInfo)
        {
            this.reviewInfo = reviewInfo;
            // The range defaults to the past month: the from date is one month back, and the to
            // date keeps the picker's default of the current day.
            fromDate.Value = DateTime.Today.AddMonths(-1);
            var show = new Button { Text = "نمايش" };
            var flow = new FlowLayoutPanel { Dock = DockStyle.Fill, BackColor = System.Drawing.Color.Transparent };
            flow.Controls.AddRange(new Control[] { new Label { Text = "از تاريخ", AutoSize = true }, fromDate, new Label { Text = "تا تاريخ", AutoSize = true }, toDate, show });
            pnlMain.Controls.Add(flow);
            Height = 36;
            show.Click += (s, e) => { SetParameters(); ApplyFilter(); };
            // Writes the default range now, because FrmReview loads its sheets once in its
            // constructor, before any click.
            SetParameters();
        }

        void SetParameters()
        {
            // .Date drops the time of day. For example, picking today at 15:30 stores today at
            // 00:00.
            reviewInfo.Parameters["FromDate"] = fromDate.Value.Date;
            reviewInfo.Parameters["ToDate"] = toDate.Value.Date;
        }
    }

    /// <summary>Shows a review in the shell's main area: the filter on top and a tab with a grid for each sheet.</summary>
    public class FrmReview : UserControl
    {
        readonly ReviewInfo reviewInfo;
        readonly TabControl tabs = new TabControl { Dock = DockStyle.Fill };

        public FrmReview(ReviewInfo reviewInfo, SgReviewFilter filter) : this(reviewInfo, filter, null) { }

        public FrmReview(ReviewInfo reviewInfo, SgReviewFilter filter, ReviewSheet selectedSheet)
        {
            this.reviewInfo = reviewInfo;
            Filter = filter;
            Text = reviewInfo.TitlePersian;
            Dock = DockStyle.Fill;
            Controls.Add(tabs);
            // The filter is added after the tab control, so WinForms docks it first at the top,
            // and the filled tab control takes the space left below it.
            Controls.Add(filter);
            foreach (var sheet in reviewInfo.Sheets)
            {
                var page = new TabPage(sheet.Title) { Tag = sheet };
                page.Controls.Add(new DataGridView { Dock = DockStyle.Fill, ReadOnly = true, AllowUserToAddRows = false, AutoGenerateColumns = false });
                tabs.TabPages.Add(page);
                // Sheets are matched by reference; a null or unknown selectedSheet leaves the
                // first tab selected.
                if (sheet == selectedSheet) tabs.SelectedTab = page;
            }
            // Each apply reloads all sheets, not just the visible tab.
            filter.FilterApplied += (s, e) => LoadSheets();
            LoadSheets();
        }

        public SgReviewFilter Filter { get; private set; }

        public void LoadSheets()
        {
            foreach (TabPage page in tabs.TabPages)
            {
                var sheet = (ReviewSheet)page.Tag;
                // The grid is the page's only control, as added in the constructor.
                var grid = (DataGridView)page.Controls[0];
                // Runs before GetData so the sheet can add its own entries to the shared
                // dictionary; those entries stay there for the sheets loaded after it.
                sheet.FillParamMapper();
                var data = sheet.GetData(reviewInfo.Parameters);
                var columns = new List<ColumnInfo>();
                sheet.GetColumns(columns);
                // Columns are rebuilt on every load, so any column order or width the user set is
                // lost.
                grid.Columns.Clear();
                foreach (var column in columns)
                {
                    // A listed column that the data lacks is skipped rather than shown empty. Data
                    // columns that are not listed never appear, because AutoGenerateColumns is
                    // off.
                    if (!column.Visible || !data.Columns.Contains(column.Name)) continue;
                    var gridColumn = new DataGridViewTextBoxColumn { Name = column.Name, DataPropertyName = column.Name, HeaderText = column.Title };
                    gridColumn.DefaultCellStyle.Format = column.Format;
                    grid.Columns.Add(gridColumn);
                }
                // The sort string is whatever ColumnSet.ToString returns, and DataView.Sort throws
                // unless it is valid sort syntax.
                if (sheet.DefaultSortColumns != null) data.DefaultView.Sort = sheet.DefaultSortColumns.ToString();
                grid.DataSource = data.DefaultView;
            }
        }
    }
}
