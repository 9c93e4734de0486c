// Stand-in for SQL Server (TDS) that hands work to MariaDB: one client connection.
// PRELOGIN, LOGIN7 (a MariaDB session with the login's user, password and database),
// RPC calls of stored procedures (CALL on MariaDB), SQL batches, attention.
using System;
using System.Collections.Generic;
using System.Data;
using System.IO;
using System.Linq;
using System.Net.Sockets;
using System.Text;
using System.Threading;
using MySqlConnector;

namespace SqlServer
{
    internal sealed class Session
    {
        private const byte Done = 0xFD, DoneProc = 0xFE, DoneInProc = 0xFF;
        private const int DoneMore = 0x01, DoneError = 0x02, DoneCount = 0x10, DoneAttn = 0x20;
        private const int CmdSelect = 0xC1, CmdInsert = 0xC3;

        private readonly TcpClient _client;
        private readonly string _dbHost;
        private readonly int _dbPort;
        private NetworkStream _stream;
        private MySqlConnection _db;
        private int _packetSize = 4096;
        private readonly TdsWriter _out = new TdsWriter();
        private volatile MySqlCommand _running;
        private long _lastAffected;

        private sealed class Proc
        {
            public string Name;
            public List<ProcParam> Params = new List<ProcParam>();
        }

        private sealed class ProcParam
        {
            public string Name;
            public bool Out;
        }

        private sealed class SentParam
        {
            public string Name;
            public bool ByRef;
            public TdsType Type;
            public object Value;
        }

        public Session(TcpClient client, string dbHost, int dbPort)
        {
            _client = client;
            _dbHost = dbHost;
            _dbPort = dbPort;
        }

        public void Run()
        {
            var watcher = new Timer(_ => WatchAttention(), null, 100, 100);
            try
            {
                _client.NoDelay = true;
                _stream = _client.GetStream();
                byte type;
                byte[] msg;
                while ((msg = ReadMessage(out type)) != null)
                {
                    switch (type)
                    {
                        case 0x12: PreLogin(); break;
                        case 0x10: if (!Login(new TdsReader(msg))) return; break;
                        case 0x01: Batch(new TdsReader(msg)); break;
                        case 0x03: Rpc(new TdsReader(msg)); break;
                        case 0x06: _out.Done(Done, DoneAttn, 0, 0); break;
                        default:
                            // Transaction manager requests, which SqlConnection.BeginTransaction
                            // sends, and any other request type SQL Server serves but this stub
                            // does not, get this error instead of being carried out.
                            _out.Error(40000, 1, 16, "The SQL Server stand-in does not handle request type 0x" + type.ToString("X2") + ".", null);
                            _out.Done(Done, DoneError, 0, 0);
                            break;
                    }
                    _out.Send(_stream, _packetSize);
                }
            }
            catch (IOException) { }
            catch (SocketException) { }
            catch (ObjectDisposedException) { }
            catch (Exception ex) { Console.Error.WriteLine(ex); }
            finally
            {
                watcher.Dispose();
                if (_db != null) _db.Dispose();
                _client.Close();
            }
        }

        /// <summary>While a command runs on MariaDB, anything the client sends (an attention) or its hanging up cancels the command.</summary>
        private void WatchAttention()
        {
            MySqlCommand cmd = _running;
            try
            {
                if (cmd != null && _client.Client.Poll(0, SelectMode.SelectRead)) { _running = null; cmd.Cancel(); }
            }
            catch (Exception) { }
        }

        /// <summary>Reads one message (all its packets); null at the end of the connection.</summary>
        private byte[] ReadMessage(out byte type)
        {
            type = 0;
            var body = new MemoryStream();
            var header = new byte[8];
            while (true)
            {
                if (!ReadFull(header, 8)) return null;
                type = header[0];
                int len = header[2] << 8 | header[3];
                var data = new byte[len - 8];
                if (!ReadFull(data, data.Length)) return null;
                body.Write(data, 0, data.Length);
                if ((header[1] & 0x01) != 0) return body.ToArray();
            }
        }

        private bool ReadFull(byte[] buf, int n)
        {
            int got = 0;
            while (got < n)
            {
                int r = _stream.Read(buf, got, n - got);
                if (r <= 0) return false;
                got += r;
            }
            return true;
        }

        // ---------------- login ----------------

        private void PreLogin()
        {
            // VERSION, ENCRYPTION (not supported), INSTOPT, THREADID, MARS, terminator.
            byte[][] options = { new byte[] { 12, 0, 0x07, 0xD0, 0, 0 }, new byte[] { 2 }, new byte[] { 0 }, new byte[0], new byte[] { 0 } };
            int offset = options.Length * 5 + 1;
            for (int i = 0; i < options.Length; i++)
            {
                _out.Byte((byte)i);
                _out.Byte((byte)(offset >> 8)); _out.Byte((byte)offset);
                _out.Byte((byte)(options[i].Length >> 8)); _out.Byte((byte)options[i].Length);
                offset += options[i].Length;
            }
            _out.Byte(0xFF);
            foreach (var o in options) _out.Bytes(o);
        }

        private bool Login(TdsReader r)
        {
            byte[] raw = r.Raw;
            uint tdsVersion = BitConverter.ToUInt32(raw, 4);
            int packetSize = BitConverter.ToInt32(raw, 8);
            Func<int, string> field = at => r.Ucs2At(BitConverter.ToUInt16(raw, at), BitConverter.ToUInt16(raw, at + 2));
            string user = field(40);
            string password = DecodePassword(raw, BitConverter.ToUInt16(raw, 44), BitConverter.ToUInt16(raw, 46));
            string database = field(68);
            if (packetSize >= 512 && packetSize <= 32767) _packetSize = packetSize;

            var cs = new MySqlConnectionStringBuilder
            {
                Server = _dbHost,
                Port = (uint)_dbPort,
                UserID = user,
                Password = password,
                Database = database,
                Pooling = false,
                AllowUserVariables = true,
                GuidFormat = MySqlGuidFormat.None,
                ConvertZeroDateTime = true,
                SslMode = MySqlSslMode.None,
                CharacterSet = "utf8mb4",
                DefaultCommandTimeout = 0,
                IgnoreCommandTransaction = true,
            };
            try
            {
                _db = new MySqlConnection(cs.ConnectionString);
                _db.Open();
            }
            catch (MySqlException ex)
            {
                _out.Error(18456, 1, 14, "Login failed for user '" + user + "'. " + ex.Message, null);
                _out.Done(Done, DoneError, 0, 0);
                _out.Send(_stream, _packetSize);
                return false;
            }

            _out.EnvChange(1, database, "master");
            _out.EnvChange(2, "us_english", "");
            // SQL collation: type 7 with a 5-byte value.
            _out.Byte(0xE3); _out.UShort(1 + 1 + 5 + 1); _out.Byte(7); _out.Byte(5); _out.Bytes(TdsType.Collation); _out.Byte(0);
            var ack = new TdsWriter();
            ack.Byte(1);
            // The LOGINACK echoes the TDS version the client asked for and reports a fixed server
            // version. SQL Server instead answers with the TDS version it agrees to and its own
            // build.
            ack.Byte((byte)(tdsVersion >> 24)); ack.Byte((byte)(tdsVersion >> 16)); ack.Byte((byte)(tdsVersion >> 8)); ack.Byte((byte)tdsVersion);
            ack.BVarChar("Microsoft SQL Server");
            ack.Bytes(new byte[] { 12, 0, 0x07, 0xD0 });
            _out.Byte(0xAD); _out.UShort(ack.Length); _out.Bytes(ack.ToArray());
            _out.EnvChange(4, _packetSize.ToString(), "4096");
            _out.Done(Done, 0, 0, 0);
            return true;
        }

        private static string DecodePassword(byte[] raw, int offset, int chars)
        {
            var b = new byte[chars * 2];
            for (int i = 0; i < b.Length; i++)
            {
                int x = raw[offset + i] ^ 0xA5;
                b[i] = (byte)(((x & 0x0F) << 4) | (x >> 4));
            }
            return Encoding.Unicode.GetString(b);
        }

        // ---------------- SQL batch ----------------

        private void Batch(TdsReader r)
        {
            r.SkipAllHeaders();
            string text = r.Ucs2((r.Raw.Length - r.Pos) / 2);
            var cmd = new MySqlCommand(text, _db);
            if (!Execute(cmd, false, null)) return;
            // The final DONE always names an INSERT as the current command, whatever the batch
            // ran. SQL Server names the statement that actually ran.
            _out.Done(Done, _lastAffected >= 0 ? DoneCount : 0, CmdInsert, Math.Max(0, _lastAffected));
        }

        /// <summary>Runs a command and writes its result sets; false (with the error written) when MariaDB fails.</summary>
        private bool Execute(MySqlCommand cmd, bool inProc, string procName)
        {
            cmd.CommandTimeout = 0;
            _lastAffected = -1;
            try
            {
                _running = cmd;
                using (var rdr = cmd.ExecuteReader())
                {
                    do
                    {
                        if (rdr.FieldCount > 0) SendResultSet(rdr, inProc);
                    } while (rdr.NextResult());
                    _lastAffected = rdr.RecordsAffected;
                }
                return true;
            }
            catch (MySqlException ex)
            {
                SendError(ex, procName, inProc);
                return false;
            }
            catch (Exception ex) when (!(ex is IOException || ex is SocketException))
            {
                _out.Error(50000, 1, 16, ex.Message, procName);
                _out.Done(inProc ? DoneProc : Done, DoneError, 0, 0);
                return false;
            }
            finally
            {
                _running = null;
            }
        }

        private void SendError(MySqlException ex, string procName, bool inProc)
        {
            // Only SQLSTATE 45000 is mapped. Every other MariaDB error keeps MariaDB's own number,
            // so a duplicate key, for example, does not carry the number SQL Server would send.
            // State and severity are always 1 and 16 here, where SQL Server sends the values of
            // the actual error.
            int number = ex.SqlState == "45000" ? 50000 : ex.Number;
            _out.Error(number, 1, 16, ex.Message, procName);
            _out.Done(inProc ? DoneProc : Done, DoneError, 0, 0);
        }

        private void SendResultSet(MySqlDataReader rdr, bool inProc)
        {
            DataTable schema = rdr.GetSchemaTable();
            int n = rdr.FieldCount;
            var types = new TdsType[n];
            _out.Byte(0x81);
            _out.UShort(n);
            for (int i = 0; i < n; i++)
            {
                types[i] = ColumnType(rdr, schema != null ? schema.Rows[i] : null, i);
                // Every column is sent with user type 0 and the same nullable flags, whatever
                // MariaDB says about it. SQL Server reports each column's real nullability.
                _out.UInt(0);
                _out.UShort(0x0009); // nullable, updateable
                types[i].WriteInfo(_out);
                _out.BVarChar(rdr.GetName(i));
            }
            long rows = 0;
            while (rdr.Read())
            {
                int mark = _out.Length;
                try
                {
                    _out.Byte(0xD1);
                    for (int i = 0; i < n; i++) types[i].WriteValue(_out, rdr.IsDBNull(i) ? DBNull.Value : rdr.GetValue(i));
                }
                catch (Exception)
                {
                    _out.Truncate(mark); // never leave half a row behind an error
                    throw;
                }
                rows++;
                if (_out.Length > 1 << 20) FlushPartial();
            }
            _out.Done(inProc ? DoneInProc : Done, DoneMore | DoneCount, CmdSelect, rows);
        }

        /// <summary>Sends what is buffered so far as full packets, keeping the message open.</summary>
        private void FlushPartial()
        {
            byte[] data = _out.ToArray();
            int max = _packetSize - 8;
            int whole = data.Length / max * max;
            if (whole == data.Length) whole -= max;
            if (whole <= 0) return;
            for (int pos = 0; pos < whole; pos += max)
            {
                var packet = new byte[_packetSize];
                packet[0] = 0x04;
                packet[2] = (byte)(_packetSize >> 8);
                packet[3] = (byte)_packetSize;
                packet[6] = 1;
                Array.Copy(data, pos, packet, 8, max);
                _stream.Write(packet, 0, packet.Length);
            }
            _out.Clear();
            _out.Bytes(data.Skip(whole).ToArray());
        }

        /// <summary>The SQL Server type of a MariaDB column.</summary>
        private static TdsType ColumnType(MySqlDataReader rdr, DataRow schema, int i)
        {
            Type t = rdr.GetFieldType(i);
            string dbType = (rdr.GetDataTypeName(i) ?? "").ToUpperInvariant();
            long size = schema != null && schema["ColumnSize"] != DBNull.Value ? Convert.ToInt64(schema["ColumnSize"]) : 0;
            if (t == typeof(bool)) return TdsType.Bit();
            if (t == typeof(byte)) return TdsType.IntN(1);
            if (t == typeof(sbyte) || t == typeof(short)) return TdsType.IntN(2);
            if (t == typeof(ushort) || t == typeof(int)) return TdsType.IntN(4);
            if (t == typeof(uint) || t == typeof(long)) return TdsType.IntN(8);
            if (t == typeof(ulong)) return dbType == "BIT" && size == 1 ? TdsType.Bit() : TdsType.Decimal(20, 0);
            if (t == typeof(float)) return TdsType.Float(4);
            if (t == typeof(double)) return TdsType.Float(8);
            if (t == typeof(decimal))
            {
                int prec = schema != null && schema["NumericPrecision"] != DBNull.Value ? Convert.ToInt32(schema["NumericPrecision"]) : 38;
                int scale = schema != null && schema["NumericScale"] != DBNull.Value ? Convert.ToInt32(schema["NumericScale"]) : 0;
                return TdsType.Decimal(prec, scale);
            }
            if (t == typeof(DateTime)) return TdsType.DateTime();
            if (t == typeof(TimeSpan)) return TdsType.Time();
            if (t == typeof(Guid)) return TdsType.Guid();
            if (t == typeof(byte[])) return TdsType.VarBinary(dbType.Contains("BLOB") ? 0 : size);
            return TdsType.NVarChar(dbType.Contains("TEXT") ? 0 : size);
        }

        // ---------------- RPC ----------------

        private void Rpc(TdsReader r)
        {
            r.SkipAllHeaders();
            while (!r.AtEnd)
            {
                int nameLen = r.UShort();
                // Only the well-known procedure id mapped to sp_executesql is understood. Any
                // other id gives an empty name and ends in the "could not find stored procedure"
                // error, whereas SQL Server also runs its other system procedures sent by id, such
                // as sp_prepare or sp_execute.
                string name = nameLen == 0xFFFF ? (r.UShort() == 10 ? "sp_executesql" : "") : r.Ucs2(nameLen);
                r.UShort(); // option flags
                var sent = new List<SentParam>();
                string error = null;
                while (!r.AtEnd && r.Peek() != 0x80 && r.Peek() != 0xFF)
                {
                    var p = new SentParam { Name = r.BVarChar().TrimEnd() };
                    p.ByRef = (r.Byte() & 0x01) != 0;
                    try
                    {
                        p.Type = TdsType.Read(r);
                        p.Value = p.Type.ReadValue(r);
                    }
                    catch (NotSupportedException ex)
                    {
                        error = ex.Message;
                        r.Pos = r.Raw.Length;
                        break;
                    }
                    sent.Add(p);
                }
                bool more = !r.AtEnd;
                if (more) r.Byte();
                int last = more ? DoneMore : 0;
                // A parameter whose type TdsType cannot read fails that call with error 8016.
                // Because the reader has been moved to the end, no later call in the same RPC
                // message runs either. SQL Server accepts every TDS type here.
                if (error != null)
                {
                    _out.Error(8016, 1, 16, error, name);
                    _out.Done(DoneProc, DoneError | last, 0, 0);
                }
                else if (string.Equals(BareName(name), "sp_executesql", StringComparison.OrdinalIgnoreCase))
                    ExecuteSql(sent, last);
                else
                    CallProcedure(BareName(name), sent, last);
            }
        }

        /// <summary>The procedure's own name, without brackets, database or schema ("dbo.").</summary>
        private static string BareName(string name)
        {
            // Because the database and schema are dropped, any qualified name resolves to the
            // procedure of that name in the MariaDB session's current database, which is where
            // FindProc looks. SQL Server instead looks in the database and schema the name gives.
            string s = name.Replace("[", "").Replace("]", "").Trim();
            int dot = s.LastIndexOf('.');
            return dot >= 0 ? s.Substring(dot + 1) : s;
        }

        /// <summary>sp_executesql: @statement runs with the other parameters bound by their names.</summary>
        private void ExecuteSql(List<SentParam> sent, int last)
        {
            // @statement and @params come first, by name or by position (as SqlCommand sends a text command with parameters).
            SentParam statement = sent.FirstOrDefault();
            if (statement == null)
            {
                _out.Error(201, 4, 16, "Procedure or function 'sp_executesql' expects parameter '@statement', which was not supplied.", "sp_executesql");
                _out.Done(DoneProc, DoneError | last, 0, 0);
                return;
            }
            int skip = sent.Count > 1 && (sent[1].Name.Length == 0 || sent[1].Name.Equals("@params", StringComparison.OrdinalIgnoreCase)) ? 2 : 1;
            var cmd = new MySqlCommand(Convert.ToString(statement.Value), _db);
            foreach (var p in sent.Skip(skip))
                cmd.Parameters.AddWithValue(p.Name.StartsWith("@") ? p.Name : "@" + p.Name, p.Value);
            if (!Execute(cmd, true, "sp_executesql")) return;
            EndProc(last, new List<SentParam>(), null);
        }

        private void CallProcedure(string name, List<SentParam> sent, int last)
        {
            Proc proc;
            try { proc = FindProc(name); }
            catch (MySqlException ex) { SendError(ex, name, true); return; }
            if (proc == null)
            {
                _out.Error(2812, 62, 16, "Could not find stored procedure '" + name + "'.", name);
                _out.Done(DoneProc, DoneError | last, 0, 0);
                return;
            }

            // Match each sent @X to the procedure's p_X (positionally when the client sends no name).
            var bound = new SentParam[proc.Params.Count];
            for (int k = 0; k < sent.Count; k++)
            {
                SentParam p = sent[k];
                int idx = p.Name.Length == 0 ? (k < bound.Length ? k : -1)
                    : proc.Params.FindIndex(q => q.Name.Equals("p_" + p.Name.TrimStart('@'), StringComparison.OrdinalIgnoreCase));
                if (idx < 0)
                {
                    string msg = p.Name.Length == 0
                        ? "Procedure or function " + proc.Name + " has too many arguments specified."
                        : p.Name + " is not a parameter for procedure " + proc.Name + ".";
                    _out.Error(p.Name.Length == 0 ? 8144 : 8145, 2, 16, msg, proc.Name);
                    _out.Done(DoneProc, DoneError | last, 0, 0);
                    return;
                }
                bound[idx] = p;
            }

            var args = new List<string>();
            var outs = new List<KeyValuePair<string, SentParam>>();
            var call = new MySqlCommand { Connection = _db };
            try
            {
                for (int i = 0; i < bound.Length; i++)
                {
                    // A procedure parameter the client did not send is passed as NULL. SQL Server
                    // instead refuses the call with error 201 when that parameter has no default.
                    object value = bound[i] != null ? bound[i].Value : DBNull.Value;
                    if (proc.Params[i].Out)
                    {
                        string var = "@_o" + i;
                        var set = new MySqlCommand("SET " + var + " = @v", _db);
                        set.Parameters.AddWithValue("@v", value);
                        set.ExecuteNonQuery();
                        args.Add(var);
                        if (bound[i] != null && bound[i].ByRef) outs.Add(new KeyValuePair<string, SentParam>(var, bound[i]));
                    }
                    else
                    {
                        args.Add("@_p" + i);
                        call.Parameters.AddWithValue("@_p" + i, value);
                    }
                }
            }
            catch (MySqlException ex) { SendError(ex, proc.Name, true); return; }

            call.CommandText = "CALL `" + proc.Name + "`(" + string.Join(", ", args) + ")";
            if (!Execute(call, true, proc.Name)) return;
            EndProc(last, outs.Select(o => o.Value).ToList(), outs.Select(o => o.Key).ToList());
        }

        /// <summary>RETURNSTATUS, the output parameters as RETURNVALUE, and DONEPROC.</summary>
        private void EndProc(int last, List<SentParam> outs, List<string> vars)
        {
            long affected = _lastAffected;
            object[] values = new object[outs.Count];
            if (outs.Count > 0)
            {
                try
                {
                    using (var sel = new MySqlCommand("SELECT " + string.Join(", ", vars), _db))
                    using (var rdr = sel.ExecuteReader())
                    {
                        rdr.Read();
                        for (int i = 0; i < outs.Count; i++) values[i] = rdr.GetValue(i);
                    }
                }
                catch (MySqlException ex) { SendError(ex, null, true); return; }
            }
            if (affected > 0) _out.Done(DoneInProc, DoneMore | DoneCount, CmdInsert, affected);
            // The return status is always 0 here, even when the procedure ends normally with some
            // other result. SQL Server sends the value the procedure returned.
            _out.Byte(0x79); _out.Int(0);
            for (int i = 0; i < outs.Count; i++)
            {
                TdsType type = outs[i].Type.ForOutput();
                _out.Byte(0xAC);
                _out.UShort(i);
                _out.BVarChar(outs[i].Name);
                _out.Byte(0x01);
                _out.UInt(0);
                _out.UShort(0x0009);
                type.WriteInfo(_out);
                type.WriteValue(_out, values[i]);
            }
            _out.Done(DoneProc, last, 0, 0);
        }

        private Proc FindProc(string name)
        {
            Proc proc = null;
            const string sql = "SELECT r.ROUTINE_NAME, p.PARAMETER_NAME, p.PARAMETER_MODE " +
                "FROM information_schema.ROUTINES r LEFT JOIN information_schema.PARAMETERS p " +
                "ON p.SPECIFIC_SCHEMA = r.ROUTINE_SCHEMA AND p.SPECIFIC_NAME = r.SPECIFIC_NAME AND p.ORDINAL_POSITION > 0 " +
                "WHERE r.ROUTINE_SCHEMA = DATABASE() AND r.ROUTINE_NAME = @name AND r.ROUTINE_TYPE = 'PROCEDURE' " +
                "ORDER BY p.ORDINAL_POSITION";
            using (var cmd = new MySqlCommand(sql, _db))
            {
                cmd.Parameters.AddWithValue("@name", name);
                using (var rdr = cmd.ExecuteReader())
                {
                    while (rdr.Read())
                    {
                        if (proc == null) proc = new Proc { Name = rdr.GetString(0) };
                        if (rdr.IsDBNull(1)) continue;
                        proc.Params.Add(new ProcParam { Name = rdr.GetString(1), Out = rdr.GetString(2) != "IN" });
                    }
                }
            }
            return proc;
        }
    }
}
