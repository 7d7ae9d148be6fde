// Stand-in for System.Data.SqlServerCe.SqlCeDataAdapter (SQL Server Compact): the System.Data.Common adapter
// over a SqlCeCommand, so Fill runs the command's SQL on SQLite.
using System.Data.Common;

namespace System.Data.SqlServerCe
{
    public sealed class SqlCeDataAdapter : DbDataAdapter
    {
        public SqlCeDataAdapter() { }

        public SqlCeDataAdapter(SqlCeCommand selectCommand)
        {
            SelectCommand = selectCommand;
        }
    }
}
