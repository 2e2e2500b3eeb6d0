/*
 * Deletes a folder tree and retries while it is locked. When it gives up, it logs the outcome
 * instead of throwing; UpdateDatabase uses it to remove extracted scripts.
 */
using System.IO;
using System.Threading;
using SMO;

namespace RENNOTIA.DbScriptEngine
{
    public class DirectoryDeleter
    {
        public static void DeleteFoldrtWhenUnlocked(string filePath)
        {
            bool deleted = false;
            int retryCount = 10; // تعداد تلاش‌های مجدد
            int retryInterval = 1000; // فاصله زمانی بین تلاش‌ها (میلی‌ثانیه)

            // Makes up to ten attempts one second apart, about ten seconds at most. Only
            // IOException is retried; other errors propagate, and a folder that does not exist
            // counts as deleted.
            while (retryCount > 0 && !deleted)
            {
                try
                {
                    if (Directory.Exists(filePath))
                    {
                        Directory.Delete(filePath,true);
                        LogService.Log("File deleted successfully.");
                    }
                    deleted = true;
                }
                catch (IOException)
                {
                    LogService.Log($"File is locked. Retrying in {retryInterval} ms...");
                    Thread.Sleep(retryInterval);
                    retryCount--;
                }
            }

            if (!deleted)
            {
                LogService.Log("Failed to delete the file after several retries.");
            }
        }
    }
}
