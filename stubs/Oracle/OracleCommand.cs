// Stand-in for Oracle.ManagedDataAccess.Client.OracleCommand and OracleDataAdapter: run SQL text on PostgreSQL
// through Npgsql. The database (see stubs/erp/setup.sh) reads 'dd.MM.yyyy' dates (DateStyle DMY) and has orafce
// (NVL, TRUNC(date), DUAL, ...) on its search_path; the one rewrite left is Oracle's bare SYSDATE -> sysdate().
using System;
using System.Data;
using System.Text.RegularExpressions;
using Npgsql;

namespace Oracle.ManagedDataAccess.Client
{
    public sealed class OracleCommand
    {
        // A quoted string literal is kept as it is; a bare SYSDATE outside one gets orafce's parentheses.
        private static readonly Regex BareSysdate =
            new Regex(@"('(?:[^']|'')*')|\bsysdate\b(?!\s*\()", RegexOptions.IgnoreCase);

        public OracleCommand() { }

        public OracleCommand(string commandText, OracleConnection connection)
        {
            CommandText = commandText;
            Connection = connection;
        }

        public string CommandText { get; set; }
        public CommandType CommandType { get; set; } = CommandType.Text;
        public int CommandTimeout { get; set; } = 30;
        public OracleConnection Connection { get; set; }
        public OracleParameterCollection Parameters { get; } = new OracleParameterCollection();

        public int ExecuteNonQuery()
        {
            using (var command = ToPostgres())
                return command.ExecuteNonQuery();
        }

        internal static string Adapt(string sql) =>
            BareSysdate.Replace(sql ?? "", m => m.Groups[1].Success ? m.Value : "sysdate()");

        internal NpgsqlCommand ToPostgres()
        {
            if (CommandType != CommandType.Text)
                throw new NotSupportedException("The Oracle stand-in runs SQL text only, not stored procedures.");
            if (Connection == null)
                throw new InvalidOperationException("OracleCommand has no Connection.");
            return new NpgsqlCommand(Adapt(CommandText), Connection.Inner) { CommandTimeout = CommandTimeout };
        }
    }

    public sealed class OracleDataAdapter
    {
        public OracleCommand SelectCommand { get; set; }

        // Opens the connection if it is closed and closes it again, as a data adapter does.
        public int Fill(DataTable dataTable)
        {
            using (var command = SelectCommand.ToPostgres())
            using (var adapter = new NpgsqlDataAdapter(command))
                return adapter.Fill(dataTable);
        }
    }
}
