using System.Collections.Generic;
using System.Collections.ObjectModel;
using System.Data;
using RENNOTIA.Framework.Common;

namespace RENNOTIA.General.Review.Common
{
    /// <summary>A review: its titles, its sheets and the parameters its filter sets for them.</summary>
    public class ReviewInfo
    {
        public ReviewInfo(string titlePersian, string titleEnglish)
        {
            TitlePersian = titlePersian;
            TitleEnglish = titleEnglish;
            Parameters = new Dictionary<string, object>();
            Sheets = new SheetCollection(this);
        }

        public string TitlePersian { get; private set; }
        public string TitleEnglish { get; private set; }
        public Dictionary<string, object> Parameters { get; private set; }
        public SheetCollection Sheets { get; private set; }

        public class SheetCollection : Collection<ReviewSheet>
        {
            readonly ReviewInfo owner;
            internal SheetCollection(ReviewInfo owner) { this.owner = owner; }
            protected override void InsertItem(int index, ReviewSheet item)
            {
                item.ReviewInfo = owner;
                base.InsertItem(index, item);
            }
        }
    }

    /// <summary>One sheet of a review: its data for the review's parameters and the columns that show it.</summary>
    public abstract class ReviewSheet
    {
        public ReviewInfo ReviewInfo { get; internal set; }

        protected abstract string SheetTitlePersian { get; }
        protected abstract string SheetTitleEnglish { get; }
        public string Title { get { return SheetTitlePersian ?? SheetTitleEnglish; } }

        public abstract string IDColumnName { get; }
        public abstract string TitleColumnName { get; }

        /// <summary>Puts the sheet's own entries into the review's parameters before its data is read.</summary>
        public virtual void FillParamMapper() { }

        public abstract void GetColumns(List<ColumnInfo> columns);
        public abstract DataTable GetData(Dictionary<string, object> parameters);

        public virtual ColumnSet DefaultSortColumns { get { return null; } }
        public virtual bool AllowSaveUserPreferences { get { return true; } }
    }
}
