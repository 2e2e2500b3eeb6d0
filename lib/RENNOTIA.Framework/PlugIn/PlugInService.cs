using System.Data;

namespace RENNOTIA.Framework.PlugIn
{
    /// <summary>A plug-in's own row type for an entity table: no plug-in here gives one, so tables use their own rows.</summary>
    public static class PlugInService
    {
        public static DataRow NewRowFromBuilder(DataRowBuilder builder, DataTable table)
        {
            return null;
        }
    }
}
