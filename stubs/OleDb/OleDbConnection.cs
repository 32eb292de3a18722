// Stands in for System.Data.OleDb's OleDbConnection and OleDbTransaction (Jet and SQL Server providers):
// hands on to MySqlConnector and MariaDB. A Jet string opens the database named like its .mdb file, a SQLOLEDB
// string the database of its Initial Catalog; server and account come from PELVETOR_DB_* variables.
using System;
using System.Data;
using System.Data.Common;
using System.IO;
using MySqlConnector;

namespace OleDb
{
    public sealed class OleDbConnection : DbConnection, ICloneable
    {
        private string _connectionString = "";
        private MySqlConnection _inner;

        public OleDbConnection() { }
        public OleDbConnection(string connectionString) { _connectionString = connectionString ?? ""; }

        public override string ConnectionString
        {
            get { return _connectionString; }
            set
            {
                if (State != ConnectionState.Closed)
                    throw new InvalidOperationException("The connection string cannot be changed while the connection is open.");
                _connectionString = value ?? "";
            }
        }

        /// <summary>The MariaDB database that the connection string maps to ("" if it names none).</summary>
        public override string Database { get { return MapDatabase(_connectionString); } }
        public override string DataSource { get { return Part(_connectionString, "Data Source"); } }
        public string Provider { get { return Part(_connectionString, "Provider"); } }
        public override string ServerVersion { get { return Inner.ServerVersion; } }
        /// <summary>
        /// Always 15, and Open waits 15 seconds too, ignoring any Connect Timeout in the connection
        /// string, whereas System.Data.OleDb uses the string's value and defaults to 15.
        /// </summary>
        public override int ConnectionTimeout { get { return 15; } }
        public override ConnectionState State { get { return _inner == null ? ConnectionState.Closed : _inner.State; } }

        internal MySqlConnection Inner
        {
            get
            {
                if (_inner == null || _inner.State != ConnectionState.Open)
                    throw new InvalidOperationException("The connection is not open.");
                return _inner;
            }
        }

        public override void Open()
        {
            if (State == ConnectionState.Open)
                throw new InvalidOperationException("The connection is already open.");
            string db = MapDatabase(_connectionString);
            if (db.Length == 0)
                throw new OleDbException("The connection string names no database: " + _connectionString, null);
            // IgnoreCommandTransaction lets a command run without its Transaction set while the
            // connection has a transaction pending; System.Data.OleDb throws
            // InvalidOperationException in that case.
            var cs = new MySqlConnectionStringBuilder
            {
                Server = Env("PELVETOR_DB_HOST", "127.0.0.1"),
                Port = uint.Parse(Env("PELVETOR_DB_PORT", "3306")),
                UserID = Env("PELVETOR_DB_USER", "pelvetor"),
                Password = Env("PELVETOR_DB_PASSWORD", "pelvetor"),
                Database = db,
                SslMode = MySqlSslMode.None,
                AllowPublicKeyRetrieval = true,
                AllowUserVariables = true,
                NoBackslashEscapes = true,
                ConvertZeroDateTime = true,
                TreatTinyAsBoolean = true,
                GuidFormat = MySqlGuidFormat.None,
                IgnoreCommandTransaction = true,
                DefaultCommandTimeout = 60,
                ConnectionTimeout = 15,
            };
            var inner = new MySqlConnection(cs.ConnectionString);
            try
            {
                inner.Open();
            }
            catch (MySqlException ex)
            {
                inner.Dispose();
                throw new OleDbException(ex);
            }
            _inner = inner;
            OnStateChange(new StateChangeEventArgs(ConnectionState.Closed, ConnectionState.Open));
        }

        public override void Close()
        {
            if (_inner == null) return;
            var inner = _inner;
            _inner = null;
            bool wasOpen = inner.State == ConnectionState.Open;
            inner.Dispose();
            if (wasOpen) OnStateChange(new StateChangeEventArgs(ConnectionState.Open, ConnectionState.Closed));
        }

        protected override void Dispose(bool disposing)
        {
            if (disposing) Close();
            base.Dispose(disposing);
        }

        public override void ChangeDatabase(string databaseName)
        {
            try { Inner.ChangeDatabase(databaseName); }
            catch (MySqlException ex) { throw new OleDbException(ex); }
        }

        public new OleDbTransaction BeginTransaction() { return BeginTransaction(IsolationLevel.Unspecified); }
        public new OleDbTransaction BeginTransaction(IsolationLevel isolationLevel)
        {
            try { return new OleDbTransaction(this, Inner.BeginTransaction(isolationLevel)); }
            catch (MySqlException ex) { throw new OleDbException(ex); }
        }
        protected override DbTransaction BeginDbTransaction(IsolationLevel isolationLevel) { return BeginTransaction(isolationLevel); }

        public new OleDbCommand CreateCommand() { return new OleDbCommand("", this); }
        protected override DbCommand CreateDbCommand() { return CreateCommand(); }

        public object Clone() { return new OleDbConnection(_connectionString); }

        /// <summary>Whether a column of that name in the open database holds dates (date, datetime, timestamp).</summary>
        internal bool IsDateColumn(string column)
        {
            using (var cmd = new MySqlCommand("SELECT COUNT(*) FROM information_schema.COLUMNS WHERE TABLE_SCHEMA = DATABASE()"
                                              + " AND COLUMN_NAME = @c AND DATA_TYPE IN ('date', 'datetime', 'timestamp')", Inner))
            {
                cmd.Parameters.AddWithValue("@c", column);
                return Convert.ToInt64(cmd.ExecuteScalar()) > 0;
            }
        }

        /// <summary>
        /// Jet: "Data Source=C:\x\Pelvetor.mdb" gives "Pelvetor" (the file name without its extension);
        /// SQL Server: "Initial Catalog=Pelvetor" gives "Pelvetor".
        /// </summary>
        internal static string MapDatabase(string connectionString)
        {
            string source = Part(connectionString, "Data Source").Replace('\\', '/');
            string ext = Path.GetExtension(source).ToLowerInvariant();
            if (ext == ".mdb" || ext == ".accdb" || ext == ".mde")
                return Path.GetFileNameWithoutExtension(source.Substring(source.LastIndexOf('/') + 1));
            string catalog = Part(connectionString, "Initial Catalog");
            return catalog.Length > 0 ? catalog : Part(connectionString, "Database");
        }

        private static string Part(string connectionString, string key)
        {
            var b = new DbConnectionStringBuilder();
            try { b.ConnectionString = connectionString ?? ""; }
            catch (ArgumentException) { return ""; }
            object v;
            return b.TryGetValue(key, out v) && v != null ? v.ToString().Trim() : "";
        }

        private static string Env(string name, string fallback)
        {
            string v = Environment.GetEnvironmentVariable(name);
            return string.IsNullOrEmpty(v) ? fallback : v;
        }
    }

    public sealed class OleDbTransaction : DbTransaction
    {
        private readonly OleDbConnection _connection;
        internal readonly MySqlTransaction Inner;

        internal OleDbTransaction(OleDbConnection connection, MySqlTransaction inner)
        {
            _connection = connection;
            Inner = inner;
        }

        public new OleDbConnection Connection { get { return _connection; } }
        protected override DbConnection DbConnection { get { return _connection; } }
        public override IsolationLevel IsolationLevel { get { return Inner.IsolationLevel; } }

        public override void Commit()
        {
            try { Inner.Commit(); }
            catch (MySqlException ex) { throw new OleDbException(ex); }
        }

        public override void Rollback()
        {
            try { Inner.Rollback(); }
            catch (MySqlException ex) { throw new OleDbException(ex); }
        }

        protected override void Dispose(bool disposing)
        {
            if (disposing) Inner.Dispose();
            base.Dispose(disposing);
        }
    }
}
