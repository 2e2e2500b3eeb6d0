/*
 * Records a package's install status code and help text; only status code zero counts as success.
 */
namespace PridaNix.Utillities
{
    public class PackageInstallStatus
    {
        public string PackageId { get; set; }
        public int StatusCode { get; set; }
        public bool IsSucess { get { return StatusCode == 0; }}
        public string HelpContent { get; set; }
    }
}
