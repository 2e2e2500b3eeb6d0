namespace DatabaseSetup
{
    /// <summary>A database on the server: its name, the company titles (FMK configuration) and its script version.</summary>
    public class SgDatabaseInfo
    {
        public string Name { get; set; }
        public string PersianTitle { get; set; }
        public string EnglishTitle { get; set; }
        public string ShortDatabaseVersion { get; set; }

        public override string ToString()
        {
            string title = Session.Language == Language.English && !string.IsNullOrEmpty(EnglishTitle) ? EnglishTitle : PersianTitle;
            return string.IsNullOrEmpty(title) ? Name : title + " (" + Name + ")";
        }
    }
}
