// Stand-in for System.Data.SqlServerCe.SqlCeConnection (SQL Server Compact): the database file named by
// "Data Source=" is opened as an SQLite database through Mono.Data.Sqlite.
using System.Data;
using System.Data.Common;
using System.IO;
using Mono.Data.Sqlite;

namespace System.Data.SqlServerCe
{
    public sealed class SqlCeConnection : DbConnection
    {
        private string connectionString = "";
        private string filePath = "";
        internal SqliteConnection Inner = new SqliteConnection();

        public SqlCeConnection() { }

        public SqlCeConnection(string connectionString)
        {
            ConnectionString = connectionString;
        }

        public override string ConnectionString
        {
            get { return connectionString; }
            set
            {
                connectionString = value ?? "";
                filePath = FilePath(connectionString);
                // Only Data Source reaches SQLite: other keys, such as Password, are dropped,
                // while SQL Server Compact applies them when it opens the file.
                Inner.ConnectionString = "Data Source=" + filePath;
            }
        }

        // The file the connection string names: |DataDirectory| is the AppDomain's "DataDirectory" value, else the
        // program's folder; backslashes become this system's separator.
        internal static string FilePath(string connectionString)
        {
            var builder = new DbConnectionStringBuilder { ConnectionString = connectionString };
            object source;
            string path = builder.TryGetValue("Data Source", out source) ? Convert.ToString(source) : "";
            const string macro = "|DataDirectory|";
            if (path.StartsWith(macro, StringComparison.OrdinalIgnoreCase))
            {
                string dir = AppDomain.CurrentDomain.GetData("DataDirectory") as string;
                if (string.IsNullOrEmpty(dir)) dir = AppDomain.CurrentDomain.BaseDirectory;
                path = dir.TrimEnd('\\', '/') + Path.DirectorySeparatorChar + path.Substring(macro.Length).TrimStart('\\', '/');
            }
            return path.Replace('\\', Path.DirectorySeparatorChar);
        }

        public override void Open()
        {
            // Like SQL Server Compact, a missing file is an error; SqlCeEngine.CreateDatabase makes it.
            if (!File.Exists(filePath))
                throw new SqlCeException("The database file cannot be found. Check the path to the database. [ Data Source = " + filePath + " ]");
            Inner.Open();
        }

        public override void Close() { Inner.Close(); }

        public override ConnectionState State { get { return Inner.State; } }

        public override string Database { get { return filePath; } }

        public override string DataSource { get { return filePath; } }

        /// <summary>
        /// This gives the SQLite engine's version, not a SQL Server Compact version.
        /// </summary>
        public override string ServerVersion { get { return Inner.ServerVersion; } }

        public override void ChangeDatabase(string databaseName) { throw new NotSupportedException(); }

        protected override DbTransaction BeginDbTransaction(IsolationLevel isolationLevel)
        {
            return Inner.BeginTransaction(isolationLevel);
        }

        protected override DbCommand CreateDbCommand() { return new SqlCeCommand("", this); }

        protected override void Dispose(bool disposing)
        {
            if (disposing) Inner.Dispose();
            base.Dispose(disposing);
        }
    }
}
