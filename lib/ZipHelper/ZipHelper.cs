using ICSharpCode.SharpZipLib.Zip;

namespace ICSharpCode.SharpZipLib
{
    /// <summary>Extracts a (possibly password-protected) zip archive into a folder.</summary>
    public class ZipHelper
    {
        public void ExtractFilesFromZip(string zipFile, string targetDirectory, string password)
        {
            var zip = new FastZip { Password = string.IsNullOrEmpty(password) ? null : password };
            zip.ExtractZip(zipFile, targetDirectory, null);
        }
    }
}
