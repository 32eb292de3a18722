// Stands in for System.Data.OleDb's OleDbException, OleDbError and OleDbErrorCollection (Jet and SQL Server
// providers): carries the MariaDB error that MySqlConnector reported. Duplicate keys and lock timeouts keep
// the Jet numbers (SQLState "3022", "3218") and the duplicate-key message start that the callers look for.
using System;
using System.Collections;
using System.Collections.Generic;
using System.Data.Common;
using MySqlConnector;

namespace OleDb
{
    public sealed class OleDbException : DbException
    {
        private const string DupKeyText =
            "Die von Ihnen vorgenommenen Änderungen an der Tabelle konnten nicht vorgenommen werden, da der Index doppelte Werte erhalten würde: ";

        private readonly OleDbErrorCollection _errors;

        internal OleDbException(MySqlException ex)
            : base(Text(ex), ex)
        {
            HResult = unchecked((int)0x80004005);
            // Errors always holds just this one entry, with MariaDB's error number as NativeError,
            // whereas the OleDb class lists each error record that the provider returned.
            _errors = new OleDbErrorCollection(new OleDbError(Message, ex.Number, JetState(ex)));
        }

        internal OleDbException(string message, Exception inner)
            : base(message, inner)
        {
            HResult = unchecked((int)0x80004005);
            _errors = new OleDbErrorCollection(new OleDbError(message, 0, ""));
        }

        public OleDbErrorCollection Errors { get { return _errors; } }

        private static string Text(MySqlException ex)
        {
            return ex.ErrorCode == MySqlErrorCode.DuplicateKeyEntry ? DupKeyText + ex.Message : ex.Message;
        }

        private static string JetState(MySqlException ex)
        {
            switch (ex.ErrorCode)
            {
                case MySqlErrorCode.DuplicateKeyEntry: return "3022";
                case MySqlErrorCode.LockWaitTimeout:
                case MySqlErrorCode.LockDeadlock: return "3218";
                default: return ex.SqlState ?? "";
            }
        }
    }

    public sealed class OleDbError
    {
        internal OleDbError(string message, int nativeError, string sqlState)
        {
            Message = message;
            NativeError = nativeError;
            SQLState = sqlState;
        }

        public string Message { get; private set; }
        public int NativeError { get; private set; }
        /// <summary>
        /// This is always "MariaDB" in this stub; the OleDb class reports the name of the provider
        /// that raised the error.
        /// </summary>
        public string Source { get { return "MariaDB"; } }
        public string SQLState { get; private set; }
        public override string ToString() { return Message; }
    }

    public sealed class OleDbErrorCollection : ICollection, IEnumerable<OleDbError>
    {
        private readonly List<OleDbError> _items = new List<OleDbError>();

        internal OleDbErrorCollection(OleDbError error) { _items.Add(error); }

        public OleDbError this[int index] { get { return _items[index]; } }
        public int Count { get { return _items.Count; } }
        public bool IsSynchronized { get { return false; } }
        public object SyncRoot { get { return this; } }
        public void CopyTo(Array array, int index) { ((ICollection)_items).CopyTo(array, index); }
        public void CopyTo(OleDbError[] array, int index) { _items.CopyTo(array, index); }
        public IEnumerator<OleDbError> GetEnumerator() { return _items.GetEnumerator(); }
        IEnumerator IEnumerable.GetEnumerator() { return _items.GetEnumerator(); }
    }
}
