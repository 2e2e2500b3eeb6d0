using System;

namespace RENNOTIA.DbScriptEngine.Exceptions
{
    /// <summary>
    /// استثنای خالی بودن فایل فشرده شده
    /// </summary>
    public class DbScriptEmptyArchiveException : Exception
    {
        /// <summary>
        /// ایجاد نمونه جدید
        /// </summary>
        public DbScriptEmptyArchiveException()
        {
        }
    }
}
