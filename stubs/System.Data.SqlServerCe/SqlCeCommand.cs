// Stand-in for System.Data.SqlServerCe.SqlCeCommand (SQL Server Compact): each run carries the command's SQL over
// to SQLite (SqlCeSql.Rewrite) and runs it with its parameters on the connection's Mono.Data.Sqlite connection.
using System.Data;
using System.Data.Common;
using Mono.Data.Sqlite;

namespace System.Data.SqlServerCe
{
    public sealed class SqlCeCommand : DbCommand
    {
        private readonly SqlCeParameterCollection parameters = new SqlCeParameterCollection();
        private SqliteCommand running;

        public SqlCeCommand() { }

        public SqlCeCommand(string commandText)
        {
            CommandText = commandText;
        }

        public SqlCeCommand(string commandText, SqlCeConnection connection)
        {
            CommandText = commandText;
            Connection = connection;
        }

        public override string CommandText { get; set; }
        public override int CommandTimeout { get; set; }
        /// <summary>
        /// CommandType is never read here: TableDirect still runs CommandText as SQL, while SQL
        /// Server Compact opens the table it names.
        /// </summary>
        public override CommandType CommandType { get; set; } = CommandType.Text;
        public override bool DesignTimeVisible { get; set; }
        public override UpdateRowSource UpdatedRowSource { get; set; }

        public new SqlCeConnection Connection { get; set; }

        protected override DbConnection DbConnection
        {
            get { return Connection; }
            set { Connection = (SqlCeConnection)value; }
        }

        public new SqlCeParameterCollection Parameters { get { return parameters; } }

        protected override DbParameterCollection DbParameterCollection { get { return parameters; } }

        protected override DbTransaction DbTransaction { get; set; }

        public override void Cancel()
        {
            if (running != null) running.Cancel();
        }

        /// <summary>
        /// Prepare does nothing here, while SQL Server Compact prepares the command on its open
        /// connection.
        /// </summary>
        public override void Prepare() { }

        protected override DbParameter CreateDbParameter() { return new SqlCeParameter(); }

        // The SQLite command for one run: the carried-over SQL, this command's parameters and transaction.
        private SqliteCommand Build()
        {
            if (Connection == null) throw new InvalidOperationException("ExecuteReader: Connection property has not been initialized.");
            var command = new SqliteCommand(SqlCeSql.Rewrite(CommandText), Connection.Inner);
            command.Transaction = DbTransaction as SqliteTransaction;
            foreach (SqlCeParameter p in parameters)
                command.Parameters.Add(new SqliteParameter(p.ParameterName, p.Value ?? DBNull.Value));
            running = command;
            return command;
        }

        public override int ExecuteNonQuery()
        {
            try
            {
                using (var command = Build()) return command.ExecuteNonQuery();
            }
            catch (SqliteException ex) { throw new SqlCeException(ex.Message, ex); }
        }

        public override object ExecuteScalar()
        {
            try
            {
                using (var command = Build()) return command.ExecuteScalar();
            }
            catch (SqliteException ex) { throw new SqlCeException(ex.Message, ex); }
        }

        // The reader keeps its SQLite command until it is closed.
        protected override DbDataReader ExecuteDbDataReader(CommandBehavior behavior)
        {
            try
            {
                // The reader returned is SQLite's own, not a SqlCeDataReader as SQL Server Compact
                // returns.
                return Build().ExecuteReader(behavior);
            }
            catch (SqliteException ex) { throw new SqlCeException(ex.Message, ex); }
        }
    }
}
