// Stands in for System.Data.OleDb's OleDbDataReader (Jet and SQL Server providers): holds the rows that
// MySqlConnector read from MariaDB. It reads them all at once, so that, as with Jet, a reader left open does
// not block the next command on the same connection. NULL is DBNull, a zero date is DBNull.
using System;
using System.Collections;
using System.Collections.Generic;
using System.Data;
using System.Data.Common;
using MySqlConnector;

namespace OleDb
{
    public sealed class OleDbDataReader : DbDataReader
    {
        private sealed class Result
        {
            public string[] Names;
            public Type[] Types;
            public string[] TypeNames;
            public DataTable Schema;
            public readonly List<object[]> Rows = new List<object[]>();
        }

        private readonly List<Result> _results = new List<Result>();
        private readonly int _recordsAffected;
        private readonly OleDbConnection _closeWith;
        private int _result;
        private int _row = -1;
        private bool _closed;

        internal OleDbDataReader(MySqlDataReader reader, OleDbConnection closeWith)
        {
            _closeWith = closeWith;
            do
            {
                var r = new Result();
                int n = reader.FieldCount;
                r.Names = new string[n];
                r.Types = new Type[n];
                r.TypeNames = new string[n];
                for (int i = 0; i < n; i++)
                {
                    r.Names[i] = reader.GetName(i);
                    r.Types[i] = reader.GetFieldType(i);
                    r.TypeNames[i] = reader.GetDataTypeName(i);
                }
                r.Schema = n > 0 ? reader.GetSchemaTable() : null;
                while (reader.Read())
                {
                    var row = new object[n];
                    reader.GetValues(row);
                    for (int i = 0; i < n; i++) row[i] = Jet(row[i]);
                    r.Rows.Add(row);
                }
                if (n > 0 || _results.Count == 0) _results.Add(r);
            } while (reader.NextResult());
            _recordsAffected = reader.RecordsAffected;
        }

        /// <summary>A value as the Jet provider hands it out.</summary>
        internal static object Jet(object value)
        {
            if (value is DateTime && (DateTime)value == DateTime.MinValue) return DBNull.Value;
            return value;
        }

        private Result Current { get { return _results[_result]; } }
        private object[] Row
        {
            get
            {
                if (_closed || _row < 0 || _row >= Current.Rows.Count)
                    throw new InvalidOperationException("No data exists for the row/column.");
                return Current.Rows[_row];
            }
        }

        public override bool Read()
        {
            if (_closed) throw new InvalidOperationException("The reader is closed.");
            if (_row < Current.Rows.Count) _row++;
            return _row < Current.Rows.Count;
        }

        public override bool NextResult()
        {
            if (_closed || _result + 1 >= _results.Count) return false;
            _result++;
            _row = -1;
            return true;
        }

        public override void Close()
        {
            if (_closed) return;
            _closed = true;
            if (_closeWith != null) _closeWith.Close();
        }

        protected override void Dispose(bool disposing)
        {
            if (disposing) Close();
            base.Dispose(disposing);
        }

        public override bool HasRows { get { return !_closed && Current.Rows.Count > 0; } }
        public override bool IsClosed { get { return _closed; } }
        public override int RecordsAffected { get { return _recordsAffected; } }
        public override int Depth { get { return 0; } }
        public override int FieldCount { get { return Current.Names.Length; } }
        public override object this[int ordinal] { get { return GetValue(ordinal); } }
        public override object this[string name] { get { return GetValue(GetOrdinal(name)); } }

        public override string GetName(int ordinal) { return Current.Names[ordinal]; }
        public override Type GetFieldType(int ordinal) { return Current.Types[ordinal]; }
        public override string GetDataTypeName(int ordinal) { return Current.TypeNames[ordinal]; }
        public override DataTable GetSchemaTable() { return Current.Schema; }

        public override int GetOrdinal(string name)
        {
            string[] names = Current.Names;
            int i = Array.IndexOf(names, name);
            if (i < 0) i = Array.FindIndex(names, x => string.Equals(x, name, StringComparison.OrdinalIgnoreCase));
            if (i < 0) throw new IndexOutOfRangeException(name);
            return i;
        }

        public override object GetValue(int ordinal) { return Row[ordinal]; }
        public override int GetValues(object[] values)
        {
            object[] row = Row;
            int n = Math.Min(values.Length, row.Length);
            Array.Copy(row, values, n);
            return n;
        }
        public override bool IsDBNull(int ordinal) { return Row[ordinal] is DBNull; }

        /// <summary>
        /// The typed getters pass the row's value through Convert, so a MariaDB integer read with
        /// GetBoolean or GetInt16, for example, gives a converted value in this stub, whereas the
        /// System.Data.OleDb reader throws InvalidCastException unless the column already has that
        /// type; DBNull still throws InvalidCastException here, as it does there.
        /// </summary>
        public override bool GetBoolean(int ordinal) { return Convert.ToBoolean(Row[ordinal]); }
        public override byte GetByte(int ordinal) { return Convert.ToByte(Row[ordinal]); }
        public override char GetChar(int ordinal) { return Convert.ToChar(Row[ordinal]); }
        public override DateTime GetDateTime(int ordinal) { return Convert.ToDateTime(Row[ordinal]); }
        public override decimal GetDecimal(int ordinal) { return Convert.ToDecimal(Row[ordinal]); }
        public override double GetDouble(int ordinal) { return Convert.ToDouble(Row[ordinal]); }
        public override float GetFloat(int ordinal) { return Convert.ToSingle(Row[ordinal]); }
        public override Guid GetGuid(int ordinal)
        {
            object v = Row[ordinal];
            // A value that is not already a Guid is parsed from its text here, and text that is
            // not a Guid throws FormatException; the OleDb reader does no parsing and throws
            // InvalidCastException instead.
            return v is Guid ? (Guid)v : new Guid(v.ToString());
        }
        public override short GetInt16(int ordinal) { return Convert.ToInt16(Row[ordinal]); }
        public override int GetInt32(int ordinal) { return Convert.ToInt32(Row[ordinal]); }
        public override long GetInt64(int ordinal) { return Convert.ToInt64(Row[ordinal]); }
        /// <summary>
        /// On DBNull this stub returns an empty string, because Convert.ToString gives one, whereas
        /// the OleDb reader throws InvalidCastException; GetChars on such a column therefore
        /// reports a length of 0.
        /// </summary>
        public override string GetString(int ordinal) { return Convert.ToString(Row[ordinal]); }

        public override long GetBytes(int ordinal, long dataOffset, byte[] buffer, int bufferOffset, int length)
        {
            var data = (byte[])Row[ordinal];
            if (buffer == null) return data.Length;
            int n = (int)Math.Max(0, Math.Min(length, data.Length - dataOffset));
            Array.Copy(data, dataOffset, buffer, bufferOffset, n);
            return n;
        }

        public override long GetChars(int ordinal, long dataOffset, char[] buffer, int bufferOffset, int length)
        {
            string data = GetString(ordinal);
            if (buffer == null) return data.Length;
            int n = (int)Math.Max(0, Math.Min(length, data.Length - dataOffset));
            data.CopyTo((int)dataOffset, buffer, bufferOffset, n);
            return n;
        }

        public override IEnumerator GetEnumerator() { return new DbEnumerator(this); }
    }
}
