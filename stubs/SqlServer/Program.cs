// Stand-in for SQL Server, which these machines cannot have. It speaks just enough TDS for
// Mono's own System.Data.SqlClient: PRELOGIN without encryption, any SQL login (sign-in is not
// rebuilt), and SQL batches, which it runs on an in-memory SQLite database loaded from a script.
// Usage: mono SqlServer.exe script.sql [port]   (listens on 127.0.0.1, port 1433 by default)
using System;
using System.IO;
using System.Net;
using System.Net.Sockets;
using System.Text;
using System.Threading;
using Mono.Data.Sqlite;

namespace SqlServerStandIn
{
	public static class Program
	{
		const int PacketSize = 4096;
		static SqliteConnection database;

		public static void Main (string[] args)
		{
			if (args.Length < 1) {
				Console.Error.WriteLine("usage: mono SqlServer.exe script.sql [port]");
				Environment.Exit(2);
			}
			int port = args.Length > 1 ? int.Parse(args[1]) : 1433;
			database = new SqliteConnection("Data Source=:memory:");
			database.Open();
			using (SqliteCommand command = new SqliteCommand(File.ReadAllText(args[0]), database)) {
				command.ExecuteNonQuery();
			}
			TcpListener listener = new TcpListener(IPAddress.Loopback, port);
			listener.Start();
			Console.WriteLine("SQL Server stand-in listening on 127.0.0.1:" + port);
			while (true) {
				TcpClient client = listener.AcceptTcpClient();
				new Thread(() => Serve(client)) { IsBackground = true }.Start();
			}
		}

		// One connection carries many messages, since SqlClient pools its connections.
		static void Serve (TcpClient client)
		{
			using (client)
			using (NetworkStream stream = client.GetStream()) {
				byte type;
				byte[] message;
				try {
					while (ReadMessage(stream, out type, out message)) {
						if (type == 0x12)
							Send(stream, PreloginReply());
						else if (type == 0x10)
							Send(stream, LoginReply());
						else if (type == 0x01)
							Send(stream, RunBatch(message));
					}
				} catch (IOException) {
				}
			}
		}

		// A message is one or more packets; status bit 0x01 marks the last.
		static bool ReadMessage (Stream stream, out byte type, out byte[] message)
		{
			MemoryStream body = new MemoryStream();
			byte[] header = new byte[8];
			type = 0;
			message = null;
			do {
				if (!ReadFully(stream, header, 8))
					return false;
				type = header[0];
				byte[] data = new byte[((header[2] << 8) | header[3]) - 8];
				if (!ReadFully(stream, data, data.Length))
					return false;
				body.Write(data, 0, data.Length);
			} while ((header[1] & 0x01) == 0);
			message = body.ToArray();
			return true;
		}

		static bool ReadFully (Stream stream, byte[] buffer, int count)
		{
			for (int read = 0, n; read < count; read += n) {
				n = stream.Read(buffer, read, count - read);
				if (n == 0)
					return false;
			}
			return true;
		}

		// Replies go out as type 0x04 packets no larger than the packet size given at login.
		static void Send (Stream stream, byte[] reply)
		{
			int offset = 0;
			byte packetId = 1;
			do {
				int length = Math.Min(PacketSize - 8, reply.Length - offset);
				bool last = offset + length == reply.Length;
				byte[] packet = new byte[length + 8];
				packet[0] = 0x04;
				packet[1] = (byte) (last ? 0x01 : 0x00);
				packet[2] = (byte) ((length + 8) >> 8);
				packet[3] = (byte) (length + 8);
				packet[6] = packetId++;
				Array.Copy(reply, offset, packet, 8, length);
				stream.Write(packet, 0, packet.Length);
				offset += length;
			} while (offset < reply.Length);
		}

		static byte[] PreloginReply ()
		{
			// Option table: VERSION at offset 11 (6 bytes), ENCRYPTION at 17 (1 byte), then 0xFF.
			return new byte[] {
				0x00, 0, 11, 0, 6,
				0x01, 0, 17, 0, 1,
				0xFF,
				11, 0, 0, 0, 0, 0,
				0x02 // encryption not supported: no TLS follows
			};
		}

		static byte[] LoginReply ()
		{
			MemoryStream reply = new MemoryStream();
			BinaryWriter w = new BinaryWriter(reply, Encoding.Unicode);
			EnvChange(w, 1, "master");
			EnvChange(w, 4, PacketSize.ToString());
			const string strProgram = "SQL Server stand-in";
			w.Write((byte) 0xAD);
			w.Write((ushort) (1 + 4 + 1 + 2 * strProgram.Length + 4));
			w.Write((byte) 1);
			w.Write(new byte[] { 0x74, 0x00, 0x00, 0x04 }); // TDS 7.4, high byte first
			BVarChar(w, strProgram);
			w.Write(new byte[] { 11, 0, 0, 0 });
			Done(w, 0x0000, 0, 0);
			w.Flush();
			return reply.ToArray();
		}

		static void EnvChange (BinaryWriter w, byte type, string value)
		{
			w.Write((byte) 0xE3);
			w.Write((ushort) (1 + 2 * (1 + 2 * value.Length)));
			w.Write(type);
			BVarChar(w, value);
			BVarChar(w, value);
		}

		static void BVarChar (BinaryWriter w, string value)
		{
			w.Write((byte) value.Length);
			w.Write(Encoding.Unicode.GetBytes(value));
		}

		static void Done (BinaryWriter w, ushort status, ushort command, long count)
		{
			w.Write((byte) 0xFD);
			w.Write(status);
			w.Write(command);
			w.Write(count);
		}

		// The batch is ALL_HEADERS (its first 4 bytes give its length) then UTF-16LE SQL text.
		static byte[] RunBatch (byte[] message)
		{
			int headers = BitConverter.ToInt32(message, 0);
			string strSql = Encoding.Unicode.GetString(message, headers, message.Length - headers);
			MemoryStream reply = new MemoryStream();
			BinaryWriter w = new BinaryWriter(reply, Encoding.Unicode);
			lock (database) {
				try {
					using (SqliteCommand command = new SqliteCommand(strSql, database))
					using (SqliteDataReader reader = command.ExecuteReader()) {
						do {
							if (reader.FieldCount > 0)
								WriteResult(w, reader);
						} while (reader.NextResult());
						Done(w, 0x0010, 0, Math.Max(reader.RecordsAffected, 0));
					}
				} catch (SqliteException ex) {
					reply.SetLength(0);
					WriteError(w, ex.Message);
					Done(w, 0x0002, 0, 0);
				}
			}
			w.Flush();
			return reply.ToArray();
		}

		// TDS type tokens: NVARCHAR 0xE7, BITN 0x68, MONEYN 0x6E, INTN 0x26.
		static byte TdsType (Type type)
		{
			if (type == typeof(bool))
				return 0x68;
			if (type == typeof(decimal))
				return 0x6E;
			if (type == typeof(int) || type == typeof(long) || type == typeof(short) || type == typeof(byte))
				return 0x26;
			return 0xE7;
		}

		static void WriteResult (BinaryWriter w, SqliteDataReader reader)
		{
			int columns = reader.FieldCount;
			byte[] types = new byte[columns];
			bool[] wide = new bool[columns];
			w.Write((byte) 0x81);
			w.Write((ushort) columns);
			for (int i = 0; i < columns; i++) {
				Type type = reader.GetFieldType(i);
				types[i] = TdsType(type);
				wide[i] = type == typeof(long);
				w.Write(0); // user type
				w.Write((ushort) 0x0001); // nullable
				w.Write(types[i]);
				if (types[i] == 0xE7) {
					w.Write((ushort) 8000);
					w.Write(new byte[] { 0x09, 0x04, 0xD0, 0x00, 0x34 }); // collation
				} else {
					w.Write((byte) (types[i] == 0x68 ? 1 : types[i] == 0x26 && !wide[i] ? 4 : 8));
				}
				BVarChar(w, reader.GetName(i));
			}
			long rows = 0;
			while (reader.Read()) {
				w.Write((byte) 0xD1);
				for (int i = 0; i < columns; i++)
					WriteValue(w, types[i], wide[i], reader.GetValue(i));
				rows++;
			}
			Done(w, 0x0011, 0xC1, rows);
		}

		static void WriteValue (BinaryWriter w, byte type, bool wide, object value)
		{
			bool isNull = value == null || value is DBNull;
			if (type == 0xE7) {
				if (isNull) {
					w.Write((ushort) 0xFFFF);
				} else {
					byte[] text = Encoding.Unicode.GetBytes(Convert.ToString(value));
					w.Write((ushort) text.Length);
					w.Write(text);
				}
			} else if (isNull) {
				w.Write((byte) 0);
			} else if (type == 0x68) {
				w.Write((byte) 1);
				w.Write((byte) (Convert.ToBoolean(value) ? 1 : 0));
			} else if (type == 0x6E) {
				// Money is a count of ten-thousandths, sent as its high then low 32 bits.
				long money = (long) (Convert.ToDecimal(value) * 10000m);
				w.Write((byte) 8);
				w.Write((int) (money >> 32));
				w.Write((uint) money);
			} else if (wide) {
				w.Write((byte) 8);
				w.Write(Convert.ToInt64(value));
			} else {
				w.Write((byte) 4);
				w.Write(Convert.ToInt32(value));
			}
		}

		static void WriteError (BinaryWriter w, string message)
		{
			const string strServer = "127.0.0.1";
			w.Write((byte) 0xAA);
			w.Write((ushort) (4 + 1 + 1 + 2 + 2 * message.Length + 1 + 2 * strServer.Length + 1 + 4));
			w.Write(50000); // error number
			w.Write((byte) 1); // state
			w.Write((byte) 16); // class: an error in the statement
			w.Write((ushort) message.Length);
			w.Write(Encoding.Unicode.GetBytes(message));
			BVarChar(w, strServer);
			BVarChar(w, "");
			w.Write(1); // line number
		}
	}
}
