using System;
using System.Collections.Generic;
using System.Data;

namespace RENNOTIA.Framework.PlugIn
{
    /// <summary>Lets a plug-in give its own row type for an entity table; tables use their own rows where none did.</summary>
    public static class PlugInService
    {
        static readonly Dictionary<Type, Func<DataRowBuilder, DataRow>> rowFactories = new Dictionary<Type, Func<DataRowBuilder, DataRow>>();

        public static void RegisterRowFactory(Type tableType, Func<DataRowBuilder, DataRow> factory)
        {
            rowFactories[tableType] = factory;
        }

        public static DataRow NewRowFromBuilder(DataRowBuilder builder, DataTable table)
        {
            Func<DataRowBuilder, DataRow> factory;
            return rowFactories.TryGetValue(table.GetType(), out factory) ? factory(builder) : null;
        }
    }
}
