// Stand-in for SQL Server: a TDS 7.4 server on 127.0.0.1 (port 14330, or the first argument / SQLSTANDIN_PORT)
// that runs each statement it gets, rewritten from T-SQL, on the local PostgreSQL database OfficeToolsPro
// (connection string from SQLSTANDIN_PG, or the default below). One PostgreSQL connection per client.
using System.Net;
using System.Net.Sockets;
using System.Text;
using Npgsql;
using NpgsqlTypes;

namespace SqlServerStandIn;

public static class Program
{
    public static string PgConnection;
    // Names as the CREATE statements spell them (PostgreSQL folds them to lower case); result columns take them back.
    public static readonly System.Collections.Concurrent.ConcurrentDictionary<string, string> SchemaNames = new();

    // SqlServer [port]            serve TDS
    // SqlServer --apply file.sql   run a T-SQL script (the schema) through the same rewriting, then exit
    // SqlServer --rewrite "T-SQL"     print the PostgreSQL statements, then exit
    public static int Main(string[] args)
    {
        if (args.Length > 1 && args[0] == "--rewrite")
        {
            foreach (var st in TsqlRewriter.Split(args[1])) Console.WriteLine(TsqlRewriter.Rewrite(st, new Session()).Sql ?? "(nothing to run)");
            return 0;
        }
        int port = args.Length > 0 && args[0] != "--apply" ? int.Parse(args[0]) : int.TryParse(Environment.GetEnvironmentVariable("SQLSTANDIN_PORT"), out var p) ? p : 14330;
        PgConnection = Environment.GetEnvironmentVariable("SQLSTANDIN_PG")
            ?? "Host=127.0.0.1;Port=5432;Username=sqlstandin;Password=sqlstandin;Database=officetoolspro;Pooling=false;Timeout=30;Command Timeout=0;Include Error Detail=true";
        using (var c = new NpgsqlConnection(PgConnection))
        {
            c.Open();
            new NpgsqlCommand(Prelude.Sql, c).ExecuteNonQuery();
            using var rd = new NpgsqlCommand("SELECT lower, name FROM standin_names", c).ExecuteReader();
            while (rd.Read()) SchemaNames[rd.GetString(0)] = rd.GetString(1);
        }
        if (args.Length > 1 && args[0] == "--apply") return new Session().Apply(File.ReadAllText(args[1]));
        var listener = new TcpListener(IPAddress.Loopback, port);
        listener.Start();
        Console.WriteLine($"SQL Server stand-in listening on 127.0.0.1:{port}");
        while (true)
        {
            var client = listener.AcceptTcpClient();
            new Thread(() => new Session().Run(client)) { IsBackground = true }.Start();
        }
    }
}

public class Session
{
    public string LastInsertTable;
    public long LastRowCount;
    public bool InTransaction => txDescriptor != null;
    NpgsqlConnection pg;
    TdsPacketStream io;
    long txCounter;
    byte[] txDescriptor;

    // Runs each statement of a script on its own; returns the number that failed.
    public int Apply(string script)
    {
        using (pg = new NpgsqlConnection(Program.PgConnection))
        {
            pg.Open();
            int failed = 0;
            foreach (var stmt in TsqlRewriter.Split(script))
                if (!Batch(TsqlRewriter.Join(stmt), null, new TdsWriter(), false)) failed++;
            // explicit keys in the script's rows leave the identity sequences behind
            Exec("""
                DO $$ DECLARE r record; BEGIN
                FOR r IN SELECT c.relname, a.attname FROM pg_attribute a JOIN pg_class c ON c.oid = a.attrelid
                         JOIN pg_namespace n ON n.oid = c.relnamespace WHERE a.attidentity <> '' AND n.nspname = 'public' LOOP
                  EXECUTE format('SELECT setval(pg_get_serial_sequence(%L, %L), coalesce((SELECT max(%I) FROM %I), 0) + 1, false)',
                                 quote_ident(r.relname), r.attname, r.attname, r.relname);
                END LOOP; END $$
                """);
            Console.WriteLine($"applied: {failed} statement(s) failed");
            return failed == 0 ? 0 : 1;
        }
    }

    // Requests are read on their own thread, so that an attention that comes while a statement runs can cancel it.
    readonly object gate = new();
    bool busy, attention;
    NpgsqlCommand current;

    public void Run(TcpClient client)
    {
        var inbox = new System.Collections.Concurrent.BlockingCollection<(int Type, byte[] Payload, bool Reset)>();
        try
        {
            client.NoDelay = true;
            io = new TdsPacketStream(client.GetStream());
            pg = new NpgsqlConnection(Program.PgConnection);
            pg.Open();
            new Thread(() =>
            {
                try
                {
                    while (true)
                    {
                        int type = io.Read(out var payload);
                        if (type < 0) break;
                        if (Environment.GetEnvironmentVariable("SQLSTANDIN_TRACE") == "1") Console.WriteLine($"{DateTime.Now:HH:mm:ss.fff} request 0x{type:X2}");
                        if (type == 0x06) lock (gate) if (busy) { attention = true; try { current?.Cancel(); } catch (Exception e) { Console.WriteLine("cancel: " + e.Message); } }
                        inbox.Add((type, payload, io.ResetConnection));
                        io.ResetConnection = false;
                    }
                }
                catch (Exception) { }
                inbox.CompleteAdding();
            }) { IsBackground = true }.Start();
            int attentionsAnswered = 0;
            foreach (var (type, payload, reset) in inbox.GetConsumingEnumerable())
            {
                // A connection reset only rolls back an open transaction, and LastInsertTable and
                // LastRowCount carry over. SQL Server's reset also drops temporary tables and
                // restores SET options.
                if (reset && txDescriptor != null) { Exec("ROLLBACK"); txDescriptor = null; }
                var w = new TdsWriter();
                lock (gate) busy = true;
                switch (type)
                {
                    case 0x12: io.Send(4, TdsWriter.PreloginReply()); lock (gate) busy = false; continue;
                    case 0x10: Login(payload, w); break;
                    case 0x01:
                        {
                            var r = new TdsReader(payload);
                            r.SkipAllHeaders();
                            Batch(r.Rest(), null, w, false);
                            break;
                        }
                    case 0x03: Rpc(payload, w); break;
                    case 0x0E: Transaction(payload, w); break;
                    case 0x06:
                        if (attentionsAnswered > 0) { attentionsAnswered--; lock (gate) busy = false; continue; }
                        w.Done(0xFD, TdsWriter.DoneAttn, 0, 0);
                        break;
                    default: w.Error(50000, $"request type {type} not supported"); w.Done(0xFD, TdsWriter.DoneError, 0, 0); break;
                }
                bool cancelled;
                lock (gate) { busy = false; cancelled = attention; attention = false; }
                if (cancelled)
                {
                    attentionsAnswered++;
                    w = new TdsWriter();
                    w.Done(0xFD, TdsWriter.DoneAttn, 0, 0);
                }
                io.Send(4, w.ToArray());
            }
        }
        catch (Exception e) when (e is IOException or SocketException or ObjectDisposedException) { }
        catch (Exception e) { Console.WriteLine("session: " + e); }
        finally { pg?.Dispose(); client.Dispose(); }
    }

    /// <summary>
    /// Any login is accepted, and only the packet size is read from it. User name, password and
    /// requested database are never checked, and the session always reports OfficeToolsPro, unlike
    /// SQL Server.
    /// </summary>
    void Login(byte[] p, TdsWriter w)
    {
        var r = new TdsReader(p, 8);
        int size = r.Int();
        if (size >= 512 && size <= 32767) io.PacketSize = size;
        w.EnvString(1, "OfficeToolsPro", "master");
        w.EnvBytes(7, TdsWriter.Collation, null);
        w.EnvString(2, "us_english", "");
        w.LoginAck();
        w.EnvString(4, io.PacketSize.ToString(), "4096");
        w.Done(0xFD, 0, 0, 0);
    }

    /// <summary>
    /// Only sp_executesql is run, called by name or by procedure ID. Any other procedure gets error
    /// 2812. Reading stops where the first call's parameters end, so further RPCs packed into the
    /// same request are not run, unlike SQL Server.
    /// </summary>
    void Rpc(byte[] p, TdsWriter w)
    {
        var r = new TdsReader(p);
        r.SkipAllHeaders();
        int len = r.UShort();
        string proc = len == 0xFFFF ? (r.UShort() == 10 ? "sp_executesql" : "?") : r.Chars(len);
        r.UShort();
        var ps = new List<RpcParam>();
        while (!r.End && p[r.Pos] != 0x80 && p[r.Pos] != 0xFF && p[r.Pos] != 0xFE) ps.Add(r.Param());
        if (!proc.EndsWith("sp_executesql", StringComparison.OrdinalIgnoreCase) || ps.Count == 0)
        {
            w.Error(2812, $"Could not find stored procedure '{proc}'.");
            w.Done(0xFE, TdsWriter.DoneError, 0, 0);
            return;
        }
        var values = new Dictionary<string, RpcParam>(StringComparer.OrdinalIgnoreCase);
        var declared = ps.Count > 1 ? DeclaredNames(ps[1].Value as string ?? "") : new List<string>();
        for (int i = 2; i < ps.Count; i++)
        {
            var name = string.IsNullOrEmpty(ps[i].Name) && i - 2 < declared.Count ? declared[i - 2] : ps[i].Name;
            values[name] = ps[i];
        }
        bool ok = Batch(ps[0].Value as string ?? "", values, w, true);
        w.ReturnStatus(ok ? 0 : -6);
        w.Done(0xFE, ok ? 0 : TdsWriter.DoneError, 0xE0, 0);
    }

    static List<string> DeclaredNames(string decl)
    {
        var res = new List<string>();
        int d = 0;
        bool expect = true;
        foreach (var t in TsqlRewriter.Tokenize(decl))
        {
            if (t.IsOp("(")) d++;
            if (t.IsOp(")")) d--;
            if (d == 0 && t.IsOp(",")) expect = true;
            else if (expect && t.Kind == K.Param) { res.Add(t.Text); expect = false; }
        }
        return res;
    }

    /// <summary>
    /// Only begin, commit, rollback and save are handled, and any other request type gets a plain
    /// DONE. Begin ignores the requested isolation level. Rollback discards any savepoint name and
    /// undoes the whole transaction.
    /// </summary>
    void Transaction(byte[] p, TdsWriter w)
    {
        var r = new TdsReader(p);
        r.SkipAllHeaders();
        int type = r.UShort();
        try
        {
            switch (type)
            {
                case 5: // begin
                    Exec("BEGIN");
                    txDescriptor = BitConverter.GetBytes(++txCounter);
                    w.EnvBytes(8, txDescriptor, null);
                    break;
                case 7: case 8: // commit, rollback
                    {
                        r.BVarChar();
                        int flags = r.End ? 0 : r.Byte();
                        if (type == 8 && txDescriptor == null) break;
                        Exec(type == 7 ? "COMMIT" : "ROLLBACK");
                        w.EnvBytes((byte)(type == 7 ? 9 : 10), null, txDescriptor ?? new byte[8]);
                        txDescriptor = null;
                        if ((flags & 1) != 0)
                        {
                            Exec("BEGIN");
                            txDescriptor = BitConverter.GetBytes(++txCounter);
                            w.EnvBytes(8, txDescriptor, null);
                        }
                        break;
                    }
                case 9: Exec("SAVEPOINT \"" + r.BVarChar() + "\""); break;
            }
            w.Done(0xFD, 0, 0, 0);
        }
        catch (PostgresException e)
        {
            w.Error(50000, e.MessageText);
            w.Done(0xFD, TdsWriter.DoneError, 0, 0);
        }
    }

    void Exec(string sql) { using var c = new NpgsqlCommand(sql, pg); c.ExecuteNonQuery(); }

    // Runs the statements of a batch; tokens go to w. Returns false when a statement failed (the rest is skipped).
    bool Batch(string sql, Dictionary<string, RpcParam> values, TdsWriter w, bool inProc)
    {
        byte done = inProc ? (byte)0xFF : (byte)0xFD;
        List<List<Tok>> stmts;
        try { stmts = TsqlRewriter.Split(sql); }
        catch (Exception e) { return Fail(w, done, "could not read the statement: " + e.Message, sql); }
        var names = new Dictionary<string, string>();
        foreach (var s in stmts)
            foreach (var t in s)
                if (t.Kind is K.Word or K.Quoted or K.Str) names.TryAdd(t.Text.ToLowerInvariant(), t.Text);
        // One failed statement ends the batch. Inside a transaction, PostgreSQL then rejects later
        // statements until rollback. SQL Server instead continues after statement-level errors
        // such as constraint violations.
        for (int si = 0; si < stmts.Count; si++)
        {
            lock (gate) if (attention) return false;
            int more = si < stmts.Count - 1 || inProc ? TdsWriter.DoneMore : 0;
            Rewritten rw;
            try { rw = TsqlRewriter.Rewrite(stmts[si], this); }
            catch (Exception e) { return Fail(w, done, "could not rewrite the statement: " + e.Message, TsqlRewriter.Join(stmts[si])); }
            if (Environment.GetEnvironmentVariable("SQLSTANDIN_TRACE") == "1") Console.WriteLine($"T-SQL: {TsqlRewriter.Join(stmts[si])}\n   PG: {rw.Sql}");
            if (rw.Sql == null) { w.Done(done, more, 0, 0); continue; }
            int curCmd = rw.Kind switch { "SELECT" => 0xC1, "INSERT" => 0xC3, "DELETE" => 0xC4, "UPDATE" => 0xC5, _ => 0xC1 };
            try
            {
                using var cmd = new NpgsqlCommand(rw.Sql, pg);
                lock (gate) current = cmd;
                foreach (var name in rw.Params)
                {
                    if (values == null || !values.TryGetValue(name, out var v))
                        return Fail(w, done, $"Must declare the scalar variable \"{name}\".", rw.Sql);
                    cmd.Parameters.Add(ToPg(v));
                }
                long count = 0;
                bool hadRows = false;
                using (var rd = cmd.ExecuteReader())
                {
                    do
                    {
                        if (rd.FieldCount == 0) continue;
                        var rs = new ResultSet();
                        for (int c = 0; c < rd.FieldCount; c++)
                        {
                            var n = rd.GetName(c);
                            // A name takes back the spelling recorded by a CREATE or seen in this
                            // batch. Any other unquoted name returns in PostgreSQL's lower case,
                            // unlike SQL Server.
                            rs.Names.Add(n == "?column?" ? "" : Program.SchemaNames.TryGetValue(n, out var sn) ? sn : names.GetValueOrDefault(n, n));
                            var ft = rd.GetFieldType(c);
                            if (ft == typeof(DateOnly)) ft = typeof(DateTime);
                            // Field types not listed here, such as time or interval, are sent as
                            // invariant-culture strings rather than as SQL Server types.
                            rs.Types.Add(ft == typeof(int) || ft == typeof(long) || ft == typeof(short) || ft == typeof(bool) || ft == typeof(double)
                                || ft == typeof(float) || ft == typeof(decimal) || ft == typeof(DateTime) || ft == typeof(byte[]) || ft == typeof(Guid) ? ft : typeof(string));
                        }
                        while (rd.Read())
                        {
                            var row = new object[rd.FieldCount];
                            for (int c = 0; c < row.Length; c++)
                            {
                                object v;
                                try { v = rd.GetValue(c); } catch (InvalidCastException) { v = rd.GetProviderSpecificValue(c)?.ToString(); }
                                if (v is DateOnly d) v = d.ToDateTime(TimeOnly.MinValue);
                                if (rs.Types[c] == typeof(string) && v is not string && v is not DBNull) v = Convert.ToString(v, System.Globalization.CultureInfo.InvariantCulture);
                                row[c] = v;
                            }
                            rs.Rows.Add(row);
                        }
                        // Decimal columns report precision 38 and the largest scale found in their
                        // rows, not the declared precision and scale.
                        for (int c = 0; c < rs.Names.Count; c++)
                            rs.Numeric.Add((38, rs.Types[c] == typeof(decimal) ? rs.Rows.Select(x => x[c] is decimal m ? m.Scale : 0).DefaultIfEmpty(0).Max() : 0));
                        w.Results(rs);
                        count = rs.Rows.Count;
                        hadRows = true;
                    } while (rd.NextResult());
                    if (!hadRows) count = Math.Max(0, rd.RecordsAffected);
                }
                if (rw.InsertTable != null) LastInsertTable = rw.InsertTable;
                if (rw.Kind == "CREATE") RememberNames(stmts[si]);
                LastRowCount = count;
                bool counted = hadRows || rw.Kind is "INSERT" or "UPDATE" or "DELETE";
                w.Done(done, more | (counted ? TdsWriter.DoneCount : 0), curCmd, count);
            }
            catch (PostgresException e) { return Fail(w, done, e.MessageText + (e.Detail != null ? " (" + e.Detail + ")" : ""), rw.Sql); }
            catch (Exception e) when (e is NpgsqlException or InvalidCastException or FormatException or OverflowException or ArgumentException)
            { return Fail(w, done, e.Message, rw.Sql); }
        }
        return true;
    }

    void RememberNames(List<Tok> stmt)
    {
        using var cmd = new NpgsqlCommand("INSERT INTO standin_names VALUES ($1, $2) ON CONFLICT (lower) DO UPDATE SET name = excluded.name", pg);
        var lower = cmd.Parameters.Add(new NpgsqlParameter { NpgsqlDbType = NpgsqlDbType.Text });
        var name = cmd.Parameters.Add(new NpgsqlParameter { NpgsqlDbType = NpgsqlDbType.Text });
        foreach (var t in stmt.Where(t => t.Kind == K.Quoted && t.Text.Any(char.IsUpper) || t.Kind == K.Word && t.Text.Any(char.IsUpper) && t.Text.Any(char.IsLower)))
        {
            Program.SchemaNames[t.Text.ToLowerInvariant()] = t.Text;
            lower.Value = t.Text.ToLowerInvariant(); name.Value = t.Text;
            cmd.ExecuteNonQuery();
        }
    }

    /// <summary>
    /// Errors carry number 50000 and PostgreSQL's message text.
    /// </summary>
    bool Fail(TdsWriter w, byte done, string message, string sql)
    {
        Console.WriteLine($"error: {message}\n   in: {sql}");
        w.Error(50000, message);
        w.Done(done, TdsWriter.DoneError | (done == 0xFF ? TdsWriter.DoneMore : 0), 0, 0);
        return false;
    }

    static NpgsqlParameter ToPg(RpcParam p)
    {
        var v = p.Value;
        NpgsqlDbType t = p.TdsType switch
        {
            0x30 or 0x34 => NpgsqlDbType.Smallint,
            0x38 => NpgsqlDbType.Integer,
            0x7F => NpgsqlDbType.Bigint,
            0x32 or 0x68 => NpgsqlDbType.Boolean,
            0x3B => NpgsqlDbType.Real,
            0x3E => NpgsqlDbType.Double,
            0x6D => v is float ? NpgsqlDbType.Real : NpgsqlDbType.Double,
            0x26 => v is long ? NpgsqlDbType.Bigint : v is short ? NpgsqlDbType.Smallint : NpgsqlDbType.Integer,
            0x3C or 0x7A or 0x6E or 0x6A or 0x6C => NpgsqlDbType.Numeric,
            0x3A or 0x3D or 0x6F or 0x2A => NpgsqlDbType.Timestamp,
            0x28 => NpgsqlDbType.Date,
            0x29 => NpgsqlDbType.Time,
            0x2B => NpgsqlDbType.TimestampTz,
            0x24 => NpgsqlDbType.Uuid,
            0xA5 or 0xAD or 0x22 => NpgsqlDbType.Bytea,
            _ => NpgsqlDbType.Unknown,
        };
        if (v is DateTime dt) v = t == NpgsqlDbType.TimestampTz ? DateTime.SpecifyKind(dt, DateTimeKind.Utc) : DateTime.SpecifyKind(dt, DateTimeKind.Unspecified);
        return new NpgsqlParameter { NpgsqlDbType = t, Value = v };
    }
}
