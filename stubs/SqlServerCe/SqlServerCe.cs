// Stands in for SQL Server Compact (System.Data.SqlServerCe), an embedded Windows database
// engine that cannot be had here. It holds only the members Pribeza's CnnSQLCE calls.
// The ADO.NET objects keep their state as the real ones do (connection string, command text,
// parameters, connection state). Opening a database checks the file as the engine would and then
// refuses: there is no engine to read the .sdf file, so every open fails with an exception that
// says so, and commands on the never-opened connection fail as on any closed connection.
using System.Collections;
using System.Collections.Generic;
using System.Data.Common;
using System.IO;

namespace System.Data.SqlServerCe
{
    public sealed class SqlCeConnection : DbConnection
    {
        private string connectionString;
        private ConnectionState state = ConnectionState.Closed;

        public SqlCeConnection() { }
        public SqlCeConnection(string connectionString) { this.connectionString = connectionString; }

        public override string ConnectionString
        {
            get => connectionString ?? string.Empty;
            set
            {
                if (state != ConnectionState.Closed) throw new InvalidOperationException("The connection string cannot be changed while the connection is open.");
                connectionString = value;
            }
        }

        public override string Database => string.Empty;
        public override string DataSource
        {
            get
            {
                var b = new DbConnectionStringBuilder { ConnectionString = ConnectionString };
                return b.TryGetValue("Data Source", out object v) ? Convert.ToString(v) : string.Empty;
            }
        }
        public override string ServerVersion => throw new InvalidOperationException("The connection is not open.");
        public override ConnectionState State => state;

        public override void Open()
        {
            if (state != ConnectionState.Closed) throw new InvalidOperationException("The connection is already open.");
            string path = DataSource;
            if (string.IsNullOrEmpty(path)) throw new ArgumentException("The connection string has no Data Source.");
            if (!File.Exists(path)) throw new FileNotFoundException("The database file cannot be found. Check the path to the database. [ Data Source = " + path + " ]", path);
            // Unlike the real provider, which opens the file and sets State to Open, this Open
            // throws even when the Data Source is set and the file exists, so State never leaves
            // Closed.
            throw new NotSupportedException("SQL Server Compact is not available on this machine: the database file " + path + " cannot be opened.");
        }

        public override void Close() { state = ConnectionState.Closed; }
        public override void ChangeDatabase(string databaseName) => throw new NotSupportedException("SQL Server Compact has one database per file.");

        protected override DbTransaction BeginDbTransaction(IsolationLevel isolationLevel)
        {
            // Open never succeeds here, so there is no open connection to start a transaction on.
            throw new InvalidOperationException("BeginTransaction requires an open connection. The connection's current state is " + state + ".");
        }

        protected override DbCommand CreateDbCommand() => new SqlCeCommand(string.Empty, this);
    }

    public sealed class SqlCeCommand : DbCommand
    {
        private readonly SqlCeParameterCollection parameters = new SqlCeParameterCollection();

        public SqlCeCommand() { }
        public SqlCeCommand(string commandText) { CommandText = commandText; }
        public SqlCeCommand(string commandText, SqlCeConnection connection) { CommandText = commandText; Connection = connection; }

        public override string CommandText { get; set; } = string.Empty;
        public override int CommandTimeout { get; set; }
        public override CommandType CommandType { get; set; } = CommandType.Text;
        public override bool DesignTimeVisible { get; set; }
        public override UpdateRowSource UpdatedRowSource { get; set; } = UpdateRowSource.Both;
        public new SqlCeConnection Connection { get => (SqlCeConnection)DbConnection; set => DbConnection = value; }
        public new SqlCeParameterCollection Parameters => parameters;
        protected override DbConnection DbConnection { get; set; }
        protected override DbParameterCollection DbParameterCollection => parameters;
        protected override DbTransaction DbTransaction { get; set; }

        private void CheckOpen()
        {
            if (DbConnection == null) throw new InvalidOperationException("The command has no connection.");
            if (DbConnection.State != ConnectionState.Open) throw new InvalidOperationException("The command requires an open connection. The connection's current state is " + DbConnection.State + ".");
        }

        public override void Cancel() { }
        public override void Prepare() => CheckOpen();
        /// <summary>
        /// A real command runs its SQL, but here ExecuteNonQuery would give 0, ExecuteScalar null
        /// and the reader null. None of these values is ever returned, because no connection in
        /// this stub reaches the Open state, so CheckOpen always throws first.
        /// </summary>
        public override int ExecuteNonQuery() { CheckOpen(); return 0; }
        public override object ExecuteScalar() { CheckOpen(); return null; }
        protected override DbDataReader ExecuteDbDataReader(CommandBehavior behavior) { CheckOpen(); return null; }
        protected override DbParameter CreateDbParameter() => new SqlCeParameter();
    }

    public sealed class SqlCeParameter : DbParameter
    {
        private DbType dbType = DbType.String;
        private object value;

        public SqlCeParameter() { }
        public SqlCeParameter(string name, DbType dbType) { ParameterName = name; DbType = dbType; }
        public SqlCeParameter(string name, object value)
        {
            ParameterName = name;
            Value = value;
        }

        public override DbType DbType { get => dbType; set { dbType = value; TypeSet = true; } }
        private bool TypeSet;
        public override ParameterDirection Direction { get; set; } = ParameterDirection.Input;
        public override bool IsNullable { get; set; }
        public override string ParameterName { get; set; } = string.Empty;
        public override int Size { get; set; }
        public override string SourceColumn { get; set; } = string.Empty;
        public override bool SourceColumnNullMapping { get; set; }
        public override DataRowVersion SourceVersion { get; set; } = DataRowVersion.Current;

        public override object Value
        {
            get => value;
            set
            {
                this.value = value;
                // As in the other providers, a value given without a type decides the type.
                if (!TypeSet && value != null && !(value is DBNull)) dbType = TypeOf(value);
            }
        }

        public override void ResetDbType() { TypeSet = false; dbType = value == null || value is DBNull ? DbType.String : TypeOf(value); }

        private static DbType TypeOf(object v)
        {
            switch (Type.GetTypeCode(v.GetType()))
            {
                case TypeCode.Boolean: return DbType.Boolean;
                case TypeCode.Byte: return DbType.Byte;
                case TypeCode.Int16: return DbType.Int16;
                case TypeCode.Int32: return DbType.Int32;
                case TypeCode.Int64: return DbType.Int64;
                case TypeCode.Single: return DbType.Single;
                case TypeCode.Double: return DbType.Double;
                case TypeCode.Decimal: return DbType.Decimal;
                case TypeCode.DateTime: return DbType.DateTime;
                case TypeCode.String: return DbType.String;
            }
            if (v is byte[]) return DbType.Binary;
            if (v is Guid) return DbType.Guid;
            return DbType.Object;
        }
    }

    public sealed class SqlCeParameterCollection : DbParameterCollection
    {
        private readonly List<SqlCeParameter> items = new List<SqlCeParameter>();

        public override int Count => items.Count;
        public override object SyncRoot => ((ICollection)items).SyncRoot;

        public override int Add(object value) { items.Add((SqlCeParameter)value); return items.Count - 1; }
        public override void AddRange(Array values) { foreach (object v in values) Add(v); }
        public override void Clear() => items.Clear();
        public override bool Contains(object value) => items.Contains(value as SqlCeParameter);
        public override bool Contains(string value) => IndexOf(value) >= 0;
        public override void CopyTo(Array array, int index) => ((ICollection)items).CopyTo(array, index);
        public override IEnumerator GetEnumerator() => items.GetEnumerator();
        public override int IndexOf(object value) => items.IndexOf(value as SqlCeParameter);
        public override int IndexOf(string parameterName) => items.FindIndex(p => string.Equals(p.ParameterName, parameterName, StringComparison.OrdinalIgnoreCase));
        public override void Insert(int index, object value) => items.Insert(index, (SqlCeParameter)value);
        public override void Remove(object value) => items.Remove(value as SqlCeParameter);
        public override void RemoveAt(int index) => items.RemoveAt(index);
        public override void RemoveAt(string parameterName) => items.RemoveAt(IndexOf(parameterName));
        protected override DbParameter GetParameter(int index) => items[index];
        protected override DbParameter GetParameter(string parameterName) => items[IndexOf(parameterName)];
        protected override void SetParameter(int index, DbParameter value) => items[index] = (SqlCeParameter)value;
        protected override void SetParameter(string parameterName, DbParameter value) => items[IndexOf(parameterName)] = (SqlCeParameter)value;
    }

    public sealed class SqlCeDataAdapter : DbDataAdapter
    {
        public SqlCeDataAdapter() { }
        public SqlCeDataAdapter(SqlCeCommand selectCommand) { SelectCommand = selectCommand; }
    }
}
