// Stand-in for System.Data.OleDb.OleDbConnection over Jet: opens the database file named by Data Source
// (backslashes mapped to slashes) with SQLite. As with Jet, a missing file is not created but refused.
using System.Data;
using System.Data.Common;
using Mono.Data.Sqlite;

namespace System.Data.OleDb
{
    public sealed class OleDbConnection : DbConnection
    {
        internal SqliteConnection Sqlite;

        public OleDbConnection(string connectionString)
        {
            ConnectionString = connectionString;
        }

        public override string ConnectionString { get; set; }

        public override string DataSource
        {
            get
            {
                var builder = new DbConnectionStringBuilder { ConnectionString = ConnectionString };
                return builder.ContainsKey("Data Source") ? ((string)builder["Data Source"]).Trim().Replace('\\', '/') : "";
            }
        }

        public override string Database => "";

        public override string ServerVersion => Sqlite?.ServerVersion;

        public override ConnectionState State => Sqlite?.State ?? ConnectionState.Closed;

        public override void Open()
        {
            var builder = new SqliteConnectionStringBuilder { DataSource = DataSource, FailIfMissing = true };
            Sqlite = new SqliteConnection(builder.ConnectionString);
            Sqlite.Open();
        }

        public override void Close()
        {
            Sqlite?.Close();
        }

        public override void ChangeDatabase(string databaseName) => throw new NotSupportedException();

        protected override DbTransaction BeginDbTransaction(IsolationLevel isolationLevel) => throw new NotSupportedException();

        protected override DbCommand CreateDbCommand() => new OleDbCommand(null, this);
    }
}
