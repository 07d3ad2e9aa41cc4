// Stand-in for the Jet OLE DB provider, which exists only on Windows (Mono's System.Data.OleDb
// throws NotImplementedException). Compiled into the program, these types take the place of
// System.Data's. The framework's DbDataAdapter does the Fill and the table mappings; the SQL goes
// to an in-memory SQLite database loaded from the script named like the Data Source, with .sql in
// place of its extension (Pubs.mdb -> Pubs.sql).
using System.Collections;
using System.Collections.Generic;
using System.Data.Common;
using System.IO;
using Mono.Data.Sqlite;

namespace System.Data.OleDb
{
	public enum OleDbType { Boolean, Currency, Date, Integer, TinyInt, VarWChar }

	public class OleDbConnection : DbConnection
	{
		internal SqliteConnection Sqlite;

		public override string ConnectionString { get; set; }
		public override string Database { get { return ""; } }
		public override string ServerVersion { get { return ""; } }
		public override ConnectionState State {
			get { return Sqlite == null ? ConnectionState.Closed : ConnectionState.Open; }
		}
		public override string DataSource {
			get { return (string) new DbConnectionStringBuilder { ConnectionString = ConnectionString }["Data Source"]; }
		}

		public override void Open ()
		{
			string strScript = Path.ChangeExtension(DataSource, ".sql");
			if (!File.Exists(strScript))
				throw new FileNotFoundException("The database script " + Path.GetFullPath(strScript) + " for " + DataSource + " was not found.", strScript);
			Sqlite = new SqliteConnection("Data Source=:memory:");
			Sqlite.Open();
			using (SqliteCommand command = new SqliteCommand(File.ReadAllText(strScript), Sqlite)) {
				command.ExecuteNonQuery();
			}
		}

		public override void Close ()
		{
			if (Sqlite != null) {
				Sqlite.Dispose();
				Sqlite = null;
			}
		}

		public override void ChangeDatabase (string databaseName) { throw new NotSupportedException(); }
		/// <summary>
		/// Transactions throw NotSupportedException in this stub, unlike OleDbConnection, which
		/// starts a transaction on an open connection.
		/// </summary>
		protected override DbTransaction BeginDbTransaction (IsolationLevel isolationLevel) { throw new NotSupportedException(); }
		protected override DbCommand CreateDbCommand () { return new OleDbCommand { Connection = this }; }
	}

	public class OleDbCommand : DbCommand
	{
		readonly OleDbParameterCollection parameters = new OleDbParameterCollection();

		public override string CommandText { get; set; }
		public override int CommandTimeout { get; set; }
		public override CommandType CommandType { get; set; }
		public override bool DesignTimeVisible { get; set; }
		public override UpdateRowSource UpdatedRowSource { get; set; }
		public new OleDbConnection Connection { get; set; }
		public new OleDbParameterCollection Parameters { get { return parameters; } }
		protected override DbConnection DbConnection {
			get { return Connection; }
			set { Connection = (OleDbConnection) value; }
		}
		protected override DbParameterCollection DbParameterCollection { get { return parameters; } }
		protected override DbTransaction DbTransaction { get; set; }

		/// <summary>
		/// Cancel and Prepare do nothing here, while OleDbCommand hands both to the provider, and
		/// its Prepare throws on a closed connection.
		/// </summary>
		public override void Cancel () { }
		public override void Prepare () { }
		protected override DbParameter CreateDbParameter () { return new OleDbParameter(); }
		protected override DbDataReader ExecuteDbDataReader (CommandBehavior behavior) { return ToSqlite().ExecuteReader(behavior); }
		public override int ExecuteNonQuery () { return ToSqlite().ExecuteNonQuery(); }
		public override object ExecuteScalar () { return ToSqlite().ExecuteScalar(); }

		// SQLite reads the ? placeholders in order, as Jet does.
		SqliteCommand ToSqlite ()
		{
			// Only each parameter's Value reaches SQLite, in list order; its type, size and
			// direction are dropped, so no output or return value ever comes back, unlike
			// OleDbCommand.
			SqliteCommand command = new SqliteCommand(CommandText, Connection.Sqlite);
			foreach (OleDbParameter parameter in parameters)
				command.Parameters.Add(new SqliteParameter { Value = parameter.Value });
			return command;
		}
	}

	// DbDataAdapter's own command properties, Fill and table mappings do the work.
	public class OleDbDataAdapter : DbDataAdapter
	{
	}

	public class OleDbParameter : DbParameter
	{
		public OleDbParameter () { }

		/// <summary>
		/// The dataType argument is ignored and no OleDbType is kept, unlike OleDbParameter, which
		/// sets its type from it.
		/// </summary>
		public OleDbParameter (string name, OleDbType dataType, int size, string srcColumn)
		{
			ParameterName = name;
			Direction = ParameterDirection.Input;
			Size = size;
			SourceColumn = srcColumn;
		}

		public OleDbParameter (string parameterName, OleDbType dbType, int size, ParameterDirection direction, bool isNullable,
			byte precision, byte scale, string srcColumn, DataRowVersion srcVersion, object value)
			: this(parameterName, dbType, size, srcColumn)
		{
			Direction = direction;
			IsNullable = isNullable;
			SourceVersion = srcVersion;
			Value = value;
		}

		public override DbType DbType { get; set; }
		public override ParameterDirection Direction { get; set; }
		public override bool IsNullable { get; set; }
		public override string ParameterName { get; set; }
		public override int Size { get; set; }
		public override string SourceColumn { get; set; }
		public override bool SourceColumnNullMapping { get; set; }
		public override object Value { get; set; }
		public override void ResetDbType () { }
	}

	public class OleDbParameterCollection : DbParameterCollection
	{
		readonly List<OleDbParameter> items = new List<OleDbParameter>();

		public OleDbParameter Add (OleDbParameter value)
		{
			items.Add(value);
			return value;
		}

		public override int Count { get { return items.Count; } }
		public override object SyncRoot { get { return items; } }
		public override int Add (object value) { items.Add((OleDbParameter) value); return items.Count - 1; }
		public override void AddRange (Array values) { foreach (object value in values) Add(value); }
		public override void Clear () { items.Clear(); }
		public override bool Contains (object value) { return items.Contains(value as OleDbParameter); }
		public override bool Contains (string value) { return IndexOf(value) >= 0; }
		public override void CopyTo (Array array, int index) { ((ICollection) items).CopyTo(array, index); }
		public override IEnumerator GetEnumerator () { return items.GetEnumerator(); }
		public override int IndexOf (object value) { return items.IndexOf(value as OleDbParameter); }
		public override int IndexOf (string parameterName) { return items.FindIndex(p => p.ParameterName == parameterName); }
		public override void Insert (int index, object value) { items.Insert(index, (OleDbParameter) value); }
		public override void Remove (object value) { items.Remove(value as OleDbParameter); }
		public override void RemoveAt (int index) { items.RemoveAt(index); }
		public override void RemoveAt (string parameterName) { items.RemoveAt(IndexOf(parameterName)); }
		protected override DbParameter GetParameter (int index) { return items[index]; }
		protected override DbParameter GetParameter (string parameterName) { return items[IndexOf(parameterName)]; }
		protected override void SetParameter (int index, DbParameter value) { items[index] = (OleDbParameter) value; }
		protected override void SetParameter (string parameterName, DbParameter value) { items[IndexOf(parameterName)] = (OleDbParameter) value; }
	}
}
