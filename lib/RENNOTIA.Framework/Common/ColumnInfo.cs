/*
 * Column descriptors for lists and reviews. ColumnInfo holds a column's name, its display settings
 * and its title. Each subclass can fix a display format string, such as "N0" for currency or a
 * date, time or general date-time pattern. ColumnSet is an ordered list of column names for
 * sorting, built fluently and printed comma-separated.
 */
using System.Collections.Generic;
using RENNOTIA.Framework.Messages;

namespace RENNOTIA.Framework.Common
{
    public enum VisibilityType { None, Grid, Form, Both }
    public enum CalendarType { Shamsi, Miladi }
    public enum DateTimeDisplayType { Date, Time, DateTime }

    /// <summary>How a column is shown in lists and reviews; its title comes from a message or from the two given texts.</summary>
    public class ColumnInfo
    {
        readonly SgMessage message;
        readonly string titlePersian, titleEnglish;

        /// <summary>
        /// A new column is visible, in both grid and form, by default.
        /// </summary>
        public ColumnInfo(string name, SgMessage message) { Name = name; this.message = message; Visible = true; Visibility = VisibilityType.Both; }
        /// <summary>
        /// Text titles pass a null message, so Title and TitleEnglish fall back to these strings.
        /// </summary>
        public ColumnInfo(string name, string titlePersian, string titleEnglish) : this(name, (SgMessage)null)
        {
            this.titlePersian = titlePersian; this.titleEnglish = titleEnglish;
        }

        public string Name { get; private set; }
        /// <summary>
        /// The message's UI title comes first, then the Persian title, and the English title only
        /// when the Persian one is null. TitleEnglish gives null when only a Persian title was
        /// given.
        /// </summary>
        public string Title { get { return message != null ? message.UITitle : titlePersian ?? titleEnglish; } }
        public string TitleEnglish { get { return message != null ? message.UITitle : titleEnglish; } }
        public bool Visible { get; set; }
        public int DefaultDisplayWidth { get; set; }
        public int Order { get; set; }
        public bool IsSecondText { get; set; }
        public VisibilityType Visibility { get; set; }
        public bool IsSearchField { get; set; }
        public virtual string Format { get { return null; } }
    }

    public class TextColumnInfo : ColumnInfo
    {
        public TextColumnInfo(string name, SgMessage message) : base(name, message) { }
        public TextColumnInfo(string name, string titlePersian, string titleEnglish) : base(name, titlePersian, titleEnglish) { }
    }

    public class IntegerColumnInfo : ColumnInfo
    {
        public IntegerColumnInfo(string name, SgMessage message) : base(name, message) { }
        public bool HasThousandSeparator { get; set; }
        /// <summary>
        /// "N0" shows an integer with group separators and no decimals, for example 1234567 as
        /// 1,234,567 under an English culture; without the separator no format is set.
        /// </summary>
        public override string Format { get { return HasThousandSeparator ? "N0" : null; } }
    }

    public class CurrencyColumnInfo : ColumnInfo
    {
        public CurrencyColumnInfo(string name, string titlePersian, string titleEnglish) : base(name, titlePersian, titleEnglish) { }
        /// <summary>
        /// Currency is always shown as N0, with no decimal places.
        /// </summary>
        public override string Format { get { return "N0"; } }
    }

    public class BooleanColumnInfo : ColumnInfo
    {
        public BooleanColumnInfo(string name, SgMessage message) : base(name, message) { }
    }

    public class DateTimeColumnInfo : ColumnInfo
    {
        public DateTimeColumnInfo(string name, SgMessage message, CalendarType calendar, DateTimeDisplayType display) : base(name, message)
        {
            Calendar = calendar; Display = display;
        }
        public CalendarType Calendar { get; private set; }
        public DateTimeDisplayType Display { get; private set; }
        /// <summary>
        /// Date uses the short date pattern "d", Time the short time pattern "t", and DateTime the
        /// general pattern "g", which is short date plus short time.
        /// </summary>
        public override string Format { get { return Display == DateTimeDisplayType.Date ? "d" : Display == DateTimeDisplayType.Time ? "t" : "g"; } }
    }

    /// <summary>The columns a list is sorted by, in order.</summary>
    public class ColumnSet : List<string>
    {
        /// <summary>
        /// By starts a new set and ThenBy appends to that same set, so
        /// ColumnSet.By("Code").ThenBy("Title") prints as "Code, Title".
        /// </summary>
        public static ColumnSet By(string column) { return new ColumnSet().ThenBy(column); }
        public ColumnSet ThenBy(string column) { Add(column); return this; }
        public override string ToString() { return string.Join(", ", this); }
    }
}
