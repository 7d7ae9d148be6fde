// Stand-in for System.Data.SqlServerCe.SqlCeEngine and SqlCeException (SQL Server Compact): CreateDatabase makes
// the empty database file a connection string names (an SQLite file); errors come as SqlCeException.
using System.Data.Common;
using System.IO;
using Mono.Data.Sqlite;

namespace System.Data.SqlServerCe
{
    public sealed class SqlCeEngine : IDisposable
    {
        public SqlCeEngine() { }

        public SqlCeEngine(string connectionString)
        {
            LocalConnectionString = connectionString;
        }

        public string LocalConnectionString { get; set; }

        public void CreateDatabase()
        {
            string path = SqlCeConnection.FilePath(LocalConnectionString);
            if (File.Exists(path))
                throw new SqlCeException("File already exists. Try using a different database name. [ File name = " + path + " ]");
            using (var connection = new SqliteConnection("Data Source=" + path))
            {
                connection.Open();
            }
        }

        public void Dispose() { }
    }

    [Serializable]
    public sealed class SqlCeException : DbException
    {
        internal SqlCeException(string message) : base(message) { }

        internal SqlCeException(string message, Exception innerException) : base(message, innerException) { }
    }
}
