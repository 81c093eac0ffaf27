// Stand-in for Oracle.ManagedDataAccess.Client.OracleConnection: reads HOST, PORT, SERVICE_NAME, User Id and
// Password from the Oracle connect string and opens a PostgreSQL connection (Npgsql) to that host and port,
// database = service name, user = user id (both lower-cased: Oracle reads unquoted names case-insensitively).
using System;
using System.Data;
using System.Text.RegularExpressions;
using Npgsql;

namespace Oracle.ManagedDataAccess.Client
{
    public sealed class OracleConnection : IDisposable
    {
        private string _connectionString;
        private NpgsqlConnection _inner;

        public OracleConnection() { }

        public OracleConnection(string connectionString) { _connectionString = connectionString; }

        public string ConnectionString
        {
            get => _connectionString;
            set { Dispose(); _connectionString = value; }
        }

        public ConnectionState State => _inner?.State ?? ConnectionState.Closed;

        internal NpgsqlConnection Inner => _inner ?? (_inner = new NpgsqlConnection(ToPostgres(_connectionString ?? "")));

        public void Open() => Inner.Open();

        public void Close() => _inner?.Close();

        public void Dispose()
        {
            _inner?.Dispose();
            _inner = null;
        }

        private static string Part(string text, string pattern)
        {
            var m = Regex.Match(text, pattern, RegexOptions.IgnoreCase);
            return m.Success ? m.Groups[1].Value.Trim() : null;
        }

        internal static string ToPostgres(string oracle)
        {
            return new NpgsqlConnectionStringBuilder
            {
                Host = Part(oracle, @"\(\s*HOST\s*=\s*([^)]+)\)"),
                Port = int.Parse(Part(oracle, @"\(\s*PORT\s*=\s*(\d+)\s*\)") ?? "1521"),
                Database = Part(oracle, @"\(\s*SERVICE_NAME\s*=\s*([^)]+)\)")?.ToLowerInvariant(),
                Username = Part(oracle, @"User\s*Id\s*=\s*([^;]*)")?.ToLowerInvariant(),
                Password = Part(oracle, @"Password\s*=\s*([^;]*)"),
                // Callers open connections they never close; unpooled, each one ends with its object.
                Pooling = false,
            }.ConnectionString;
        }
    }
}
