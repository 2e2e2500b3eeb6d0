namespace RENNOTIA.DbScriptEngine
{
    public class DatabaseInformation
    {
        /// <summary>
        /// ایجاد نمونه جدید از اطلاعات پایگاه داده
        /// </summary>
        /// <param name="name">نام پایگاه داده</param>
        /// <param name="title">نام شرکت</param>
        public DatabaseInformation(string name, string title)
        {
            Name = name;
            Title = title;
        }

        /// <summary>
        /// نام پایگاه‌داده
        /// </summary>
        public string Name { get; private set; }

        /// <summary>
        /// نام شرکت
        /// </summary>
        public string Title { get; private set; }
    }
}
