// Stand-in for System.Data.OleDb.OleDbCommand over Jet: runs its Access SQL, translated, on the connection's
// SQLite database, with the '?' parameters bound by position. A reader holds its rows already read, so no
// SQLite statement stays open behind it and every change is committed as it is made, as Jet does.
using System.Data;
using System.Data.Common;
using Mono.Data.Sqlite;

namespace System.Data.OleDb
{
    public sealed class OleDbCommand : DbCommand
    {
        public OleDbCommand(string cmdText, OleDbConnection connection)
        {
            CommandText = cmdText;
            Connection = connection;
        }

        public override string CommandText { get; set; }

        public new OleDbConnection Connection { get; set; }

        public new OleDbParameterCollection Parameters { get; } = new OleDbParameterCollection();

        public override int CommandTimeout { get; set; }

        public override CommandType CommandType { get; set; } = CommandType.Text;

        public override bool DesignTimeVisible { get; set; }

        public override UpdateRowSource UpdatedRowSource { get; set; }

        protected override DbConnection DbConnection
        {
            get => Connection;
            set => Connection = (OleDbConnection)value;
        }

        protected override DbParameterCollection DbParameterCollection => throw new NotSupportedException();

        protected override DbTransaction DbTransaction { get; set; }

        public new OleDbDataReader ExecuteReader()
        {
            using (var command = ToSqlite())
            using (var adapter = new SqliteDataAdapter(command))
            {
                var rows = new DataTable();
                adapter.Fill(rows);
                return new OleDbDataReader(rows.CreateDataReader());
            }
        }

        public override int ExecuteNonQuery()
        {
            using (var command = ToSqlite())
                return command.ExecuteNonQuery();
        }

        public override object ExecuteScalar()
        {
            using (var command = ToSqlite())
                return command.ExecuteScalar();
        }

        protected override DbDataReader ExecuteDbDataReader(CommandBehavior behavior) => ExecuteReader();

        public override void Cancel()
        {
        }

        public override void Prepare()
        {
        }

        protected override DbParameter CreateDbParameter() => throw new NotSupportedException();

        private SqliteCommand ToSqlite()
        {
            var command = new SqliteCommand(AccessSql.ToSqlite(CommandText), Connection.Sqlite);
            for (int i = 0; i < Parameters.Count; i++)
                command.Parameters.Add(new SqliteParameter("@p" + i, Parameters[i].Value ?? DBNull.Value));
            return command;
        }
    }
}
