/*
 * Holds string keys naming engine variables (install location, installation type, SQL data path,
 * company name and sa password) and a default sa password value.
 */
namespace PridaNix.Constant
{
    class EngineVariable
    {
        public static string INSTALLATION_LOCATION = "InstallationLocation";
        public static string INSTALLATION_TYPE = "InstallationType";
        public static string SQL_DATA_PATH = "SqlDataPath";
        public static string COMPANY_NAME = "CompanyName";
        public static string SA_PASSWORD = "SaPassword";
        public static string DEFAULT_SA_PASSWORD = "<DEFAULT_SA_PASSWORD>";

    }
}
