// Stands in for System.Data.OleDb's OleDbCommand, OleDbParameter, OleDbParameterCollection and OleDbType
// (Jet and SQL Server providers): hands the rewritten SQL on to MySqlConnector and MariaDB. ? placeholders
// take the parameters by position whatever their names; a Boolean is stored as Jet's -1/0.
using System;
using System.Collections;
using System.Collections.Generic;
using System.ComponentModel;
using System.Data;
using System.Data.Common;
using MySqlConnector;

namespace OleDb
{
    public sealed class OleDbCommand : DbCommand, ICloneable
    {
        private OleDbConnection _connection;
        private OleDbTransaction _transaction;
        private readonly OleDbParameterCollection _parameters = new OleDbParameterCollection();

        public OleDbCommand() { CommandText = ""; CommandTimeout = 30; }
        public OleDbCommand(string cmdText) : this() { CommandText = cmdText ?? ""; }
        public OleDbCommand(string cmdText, OleDbConnection connection) : this(cmdText) { _connection = connection; }
        public OleDbCommand(string cmdText, OleDbConnection connection, OleDbTransaction transaction)
            : this(cmdText, connection) { _transaction = transaction; }

        public override string CommandText { get; set; }
        public override int CommandTimeout { get; set; }
        public override CommandType CommandType { get; set; }
        public override bool DesignTimeVisible { get; set; }
        public override UpdateRowSource UpdatedRowSource { get; set; }

        public new OleDbConnection Connection { get { return _connection; } set { _connection = value; } }
        protected override DbConnection DbConnection
        {
            get { return _connection; }
            set { _connection = (OleDbConnection)value; }
        }

        public new OleDbTransaction Transaction { get { return _transaction; } set { _transaction = value; } }
        protected override DbTransaction DbTransaction
        {
            get { return _transaction; }
            set { _transaction = (OleDbTransaction)value; }
        }

        public new OleDbParameterCollection Parameters { get { return _parameters; } }
        protected override DbParameterCollection DbParameterCollection { get { return _parameters; } }
        public new OleDbParameter CreateParameter() { return new OleDbParameter(); }
        protected override DbParameter CreateDbParameter() { return CreateParameter(); }

        // A connection runs the commands of all threads one after the other, as Jet's provider did.
        private object SyncRoot { get { return (object)_connection ?? this; } }

        public override int ExecuteNonQuery()
        {
            lock (SyncRoot)
            using (var cmd = Build())
            {
                try { return cmd.ExecuteNonQuery(); }
                catch (MySqlException ex) { throw new OleDbException(ex); }
            }
        }

        public override object ExecuteScalar()
        {
            lock (SyncRoot)
            using (var cmd = Build())
            {
                try { return OleDbDataReader.Jet(cmd.ExecuteScalar()); }
                catch (MySqlException ex) { throw new OleDbException(ex); }
            }
        }

        public new OleDbDataReader ExecuteReader() { return ExecuteReader(CommandBehavior.Default); }
        public new OleDbDataReader ExecuteReader(CommandBehavior behavior)
        {
            lock (SyncRoot)
            using (var cmd = Build())
            {
                try
                {
                    using (var reader = cmd.ExecuteReader())
                        return new OleDbDataReader(reader, (behavior & CommandBehavior.CloseConnection) != 0 ? _connection : null);
                }
                catch (MySqlException ex) { throw new OleDbException(ex); }
            }
        }
        protected override DbDataReader ExecuteDbDataReader(CommandBehavior behavior) { return ExecuteReader(behavior); }

        /// <summary>
        /// Does nothing here, unlike System.Data.OleDb, where Prepare has the provider prepare the
        /// command; Cancel below likewise does nothing instead of asking the provider to stop a
        /// running command.
        /// </summary>
        public override void Prepare() { }
        public override void Cancel() { }
        public void ResetCommandTimeout() { CommandTimeout = 30; }

        public object Clone()
        {
            var copy = new OleDbCommand(CommandText, _connection, _transaction)
            {
                CommandTimeout = CommandTimeout,
                CommandType = CommandType,
            };
            foreach (OleDbParameter p in _parameters) copy.Parameters.Add(p.Clone());
            return copy;
        }

        /// <summary>The MySqlConnector command for the rewritten text, with the parameters bound in order.</summary>
        private MySqlCommand Build()
        {
            if (_connection == null || _connection.State != ConnectionState.Open)
                throw new InvalidOperationException("The command needs an open and available connection.");
            int count;
            string text = SqlRewrite.Rewrite(CommandText, out count, _connection.IsDateColumn);
            if (count > _parameters.Count)
                throw new OleDbException("No value given for one or more required parameters (" + count + " placeholders, "
                                         + _parameters.Count + " parameters): " + CommandText, null);
            // Any CommandType other than StoredProcedure, TableDirect included, is sent as plain
            // SQL text, whereas System.Data.OleDb treats TableDirect text as a table name.
            var cmd = new MySqlCommand(text, _connection.Inner)
            {
                CommandTimeout = CommandTimeout,
                CommandType = CommandType == CommandType.StoredProcedure ? CommandType.StoredProcedure : CommandType.Text,
            };
            if (_transaction != null) cmd.Transaction = _transaction.Inner;
            // Only input values are bound: Direction is stored but never read, so output and
            // return-value parameters are not filled after execution, unlike System.Data.OleDb.
            for (int n = 0; n < count; n++)
                cmd.Parameters.AddWithValue("@p" + n, _parameters[n].DbValue());
            return cmd;
        }
    }

    public enum OleDbType
    {
        Empty = 0, SmallInt = 2, Integer = 3, Single = 4, Double = 5, Currency = 6, Date = 7, BSTR = 8,
        Boolean = 11, Variant = 12, Decimal = 14, TinyInt = 16, UnsignedTinyInt = 17, UnsignedSmallInt = 18,
        UnsignedInt = 19, BigInt = 20, UnsignedBigInt = 21, Guid = 72, Binary = 128, Char = 129, WChar = 130,
        Numeric = 131, DBDate = 133, DBTime = 134, DBTimeStamp = 135, VarChar = 200, LongVarChar = 201,
        VarWChar = 202, LongVarWChar = 203, VarBinary = 204, LongVarBinary = 205,
    }

    public sealed class OleDbParameter : DbParameter, ICloneable
    {
        private OleDbType? _type;
        private string _name = "";
        private string _sourceColumn = "";

        public OleDbParameter() { }
        public OleDbParameter(string name, object value) { ParameterName = name; Value = value; }
        public OleDbParameter(string name, OleDbType dataType) { ParameterName = name; _type = dataType; }
        public OleDbParameter(string name, OleDbType dataType, int size) : this(name, dataType) { Size = size; }
        public OleDbParameter(string name, OleDbType dataType, int size, string sourceColumn)
            : this(name, dataType, size) { SourceColumn = sourceColumn; }

        public OleDbType OleDbType { get { return _type ?? OleDbType.VarWChar; } set { _type = value; } }
        /// <summary>
        /// DbType always reads as Object, whatever OleDbType holds, and ignores assignments, unlike
        /// System.Data.OleDb, where DbType and OleDbType are kept in step.
        /// </summary>
        public override DbType DbType
        {
            get { return DbType.Object; }
            set { }
        }
        public override ParameterDirection Direction { get; set; } = ParameterDirection.Input;
        public override bool IsNullable { get; set; }
        public override string ParameterName { get { return _name; } set { _name = value ?? ""; } }
        public override int Size { get; set; }
        public override string SourceColumn { get { return _sourceColumn; } set { _sourceColumn = value ?? ""; } }
        public override bool SourceColumnNullMapping { get; set; }
        public override DataRowVersion SourceVersion { get; set; } = DataRowVersion.Current;
        public override object Value { get; set; }
        public override byte Precision { get; set; }
        public override byte Scale { get; set; }
        public override void ResetDbType() { _type = null; }

        /// <summary>
        /// Precision, Scale, IsNullable, SourceVersion and SourceColumnNullMapping are not copied,
        /// whereas System.Data.OleDb's clone carries over all of the parameter's properties.
        /// </summary>
        public object Clone()
        {
            return new OleDbParameter(_name, Value) { _type = _type, Size = Size, SourceColumn = SourceColumn, Direction = Direction };
        }

        public override string ToString() { return _name; }

        /// <summary>The value as MariaDB gets it: DBNull for Nothing, Jet's -1/0 for a Boolean, the type's conversion if one is set.</summary>
        internal object DbValue()
        {
            object v = Value;
            if (v == null || v is DBNull) return DBNull.Value;
            if (v is Enum) v = Convert.ChangeType(v, Enum.GetUnderlyingType(v.GetType()));
            if (_type.HasValue && !(v is byte[]))
            {
                switch (_type.Value)
                {
                    case OleDbType.Boolean: v = Convert.ToBoolean(v); break;
                    case OleDbType.Date: case OleDbType.DBDate: case OleDbType.DBTimeStamp: v = Convert.ToDateTime(v); break;
                    case OleDbType.Integer: v = Convert.ToInt32(v); break;
                    case OleDbType.SmallInt: v = Convert.ToInt16(v); break;
                    case OleDbType.BigInt: v = Convert.ToInt64(v); break;
                    case OleDbType.Double: v = Convert.ToDouble(v); break;
                    case OleDbType.Single: v = Convert.ToSingle(v); break;
                    case OleDbType.Currency: case OleDbType.Decimal: case OleDbType.Numeric: v = Convert.ToDecimal(v); break;
                    case OleDbType.Char: case OleDbType.WChar: case OleDbType.VarChar: case OleDbType.VarWChar:
                    case OleDbType.LongVarChar: case OleDbType.LongVarWChar: case OleDbType.BSTR: v = Convert.ToString(v); break;
                }
            }
            if (v is bool) return (bool)v ? (short)-1 : (short)0;
            if (v is char) return v.ToString();
            return v;
        }
    }

    public sealed class OleDbParameterCollection : DbParameterCollection
    {
        private readonly List<OleDbParameter> _items = new List<OleDbParameter>();

        public new OleDbParameter this[int index] { get { return _items[index]; } set { _items[index] = value; } }
        /// <summary>
        /// A name that is not in the collection gives an ArgumentOutOfRangeException from the list,
        /// here and in the other lookups by name below, where System.Data.OleDb throws
        /// IndexOutOfRangeException.
        /// </summary>
        public new OleDbParameter this[string name] { get { return _items[IndexOf(name)]; } set { _items[IndexOf(name)] = value; } }

        /// <summary>
        /// Null and a parameter already held by another collection are both accepted here, whereas
        /// System.Data.OleDb throws ArgumentNullException or ArgumentException.
        /// </summary>
        public OleDbParameter Add(OleDbParameter parameter) { _items.Add(parameter); return parameter; }
        public OleDbParameter Add(string name, OleDbType type) { return Add(new OleDbParameter(name, type)); }
        public OleDbParameter Add(string name, OleDbType type, int size) { return Add(new OleDbParameter(name, type, size)); }
        public OleDbParameter Add(string name, OleDbType type, int size, string sourceColumn)
        {
            return Add(new OleDbParameter(name, type, size, sourceColumn));
        }
        public OleDbParameter AddWithValue(string name, object value) { return Add(new OleDbParameter(name, value)); }
        public override int Add(object value) { _items.Add((OleDbParameter)value); return _items.Count - 1; }
        public override void AddRange(Array values) { foreach (object v in values) Add(v); }

        public override int Count { get { return _items.Count; } }
        public override object SyncRoot { get { return this; } }
        public override void Clear() { _items.Clear(); }
        public override bool Contains(object value) { return _items.Contains(value as OleDbParameter); }
        public override bool Contains(string value) { return IndexOf(value) >= 0; }
        public override void CopyTo(Array array, int index) { ((ICollection)_items).CopyTo(array, index); }
        public override IEnumerator GetEnumerator() { return _items.GetEnumerator(); }
        public override int IndexOf(object value) { return _items.IndexOf(value as OleDbParameter); }
        public override int IndexOf(string parameterName)
        {
            return _items.FindIndex(p => string.Equals(p.ParameterName, parameterName, StringComparison.OrdinalIgnoreCase));
        }
        public override void Insert(int index, object value) { _items.Insert(index, (OleDbParameter)value); }
        /// <summary>
        /// A parameter that is not in the collection is silently ignored, whereas System.Data.OleDb
        /// throws ArgumentException.
        /// </summary>
        public override void Remove(object value) { _items.Remove(value as OleDbParameter); }
        public override void RemoveAt(int index) { _items.RemoveAt(index); }
        public override void RemoveAt(string parameterName) { _items.RemoveAt(IndexOf(parameterName)); }
        protected override DbParameter GetParameter(int index) { return _items[index]; }
        protected override DbParameter GetParameter(string parameterName) { return _items[IndexOf(parameterName)]; }
        protected override void SetParameter(int index, DbParameter value) { _items[index] = (OleDbParameter)value; }
        protected override void SetParameter(string parameterName, DbParameter value) { _items[IndexOf(parameterName)] = (OleDbParameter)value; }
    }
}
