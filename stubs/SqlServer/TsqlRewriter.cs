// Stand-in for SQL Server: turns T-SQL into PostgreSQL SQL by rewriting tokens. A batch is split into
// statements; each is rewritten on its own ([x] names, dbo., TOP, ISNULL, CONVERT, 'alias' = expr,
// UPDATE ... FROM, SCOPE_IDENTITY(), @@ROWCOUNT, DDL types, IDENTITY, rowversion ...). The functions and
// operators the rewritten SQL relies on (getdate, len, datepart, text + text, boolean = int ...) are in Prelude.
using System.Text;

namespace SqlServerStandIn;

/// <summary>
/// Tokenizes T-SQL, splits a batch into statements and rewrites each statement into PostgreSQL
/// text, with $n placeholders for the @ parameters it uses. Unlike SQL Server, many constructs are
/// dropped or approximated rather than run as written. Examples are control-of-flow statements, TOP
/// ... PERCENT, WITH TIES, index and storage options, collations and exact datetime precision.
/// </summary>
public enum K { Word, Quoted, Str, Num, Param, Var, Op }

public class Tok(K kind, string text)
{
    public K Kind = kind;
    public string Text = text;
    public string Up => Text.ToUpperInvariant();
    public bool Is(string word) => Kind == K.Word && string.Equals(Text, word, StringComparison.OrdinalIgnoreCase);
    public bool IsOp(string op) => Kind == K.Op && Text == op;
    public override string ToString() => Kind switch
    {
        K.Quoted => "\"" + Text.Replace("\"", "\"\"") + "\"",
        K.Str => "'" + Text.Replace("'", "''") + "'",
        _ => Text,
    };
}

// What one statement becomes: PostgreSQL text (null = nothing to run), the T-SQL parameters it uses in $n order.
public class Rewritten
{
    public string Sql;
    public List<string> Params = new();
    public string Kind = "";
    public string InsertTable;
}

public static class TsqlRewriter
{
    public static List<Tok> Tokenize(string s)
    {
        var r = new List<Tok>();
        int i = 0;
        while (i < s.Length)
        {
            char c = s[i];
            if (char.IsWhiteSpace(c)) { i++; continue; }
            if (c == '-' && i + 1 < s.Length && s[i + 1] == '-') { while (i < s.Length && s[i] != '\n') i++; continue; }
            if (c == '/' && i + 1 < s.Length && s[i + 1] == '*') { int e = s.IndexOf("*/", i + 2); i = e < 0 ? s.Length : e + 2; continue; }
            if (c == '\'' || (c == 'N' || c == 'n') && i + 1 < s.Length && s[i + 1] == '\'')
            {
                if (c != '\'') i++;
                var sb = new StringBuilder();
                i++;
                while (i < s.Length)
                {
                    if (s[i] == '\'') { if (i + 1 < s.Length && s[i + 1] == '\'') { sb.Append('\''); i += 2; continue; } i++; break; }
                    sb.Append(s[i++]);
                }
                r.Add(new Tok(K.Str, sb.ToString()));
                continue;
            }
            if (c == '[' || c == '"')
            {
                char end = c == '[' ? ']' : '"';
                var sb = new StringBuilder();
                i++;
                while (i < s.Length)
                {
                    if (s[i] == end) { if (i + 1 < s.Length && s[i + 1] == end) { sb.Append(end); i += 2; continue; } i++; break; }
                    sb.Append(s[i++]);
                }
                r.Add(new Tok(K.Quoted, sb.ToString()));
                continue;
            }
            if (c == '@')
            {
                int st = i; i++;
                bool sys = i < s.Length && s[i] == '@';
                if (sys) i++;
                while (i < s.Length && (char.IsLetterOrDigit(s[i]) || s[i] == '_' || s[i] == '#' || s[i] == '$' || s[i] == '@')) i++;
                r.Add(new Tok(sys ? K.Var : K.Param, s[st..i]));
                continue;
            }
            if (char.IsDigit(c) || c == '.' && i + 1 < s.Length && char.IsDigit(s[i + 1]))
            {
                int st = i;
                while (i < s.Length && (char.IsDigit(s[i]) || s[i] == '.')) i++;
                if (i < s.Length && (s[i] == 'e' || s[i] == 'E') && i + 1 < s.Length && (char.IsDigit(s[i + 1]) || s[i + 1] == '-' || s[i + 1] == '+'))
                { i += 2; while (i < s.Length && char.IsDigit(s[i])) i++; }
                r.Add(new Tok(K.Num, s[st..i]));
                continue;
            }
            if (char.IsLetter(c) || c == '_' || c == '#')
            {
                int st = i;
                while (i < s.Length && (char.IsLetterOrDigit(s[i]) || s[i] == '_' || s[i] == '#' || s[i] == '$')) i++;
                r.Add(new Tok(K.Word, s[st..i]));
                continue;
            }
            string two = i + 1 < s.Length ? s.Substring(i, 2) : "";
            if (two is "<>" or "<=" or ">=" or "!=" or "!<" or "!>" or "::" or "||")
            { r.Add(new Tok(K.Op, two == "!<" ? ">=" : two == "!>" ? "<=" : two)); i += 2; continue; }
            r.Add(new Tok(K.Op, c.ToString()));
            i++;
        }
        return r;
    }

    static readonly HashSet<string> Starters = new(StringComparer.OrdinalIgnoreCase)
    { "SELECT", "INSERT", "UPDATE", "DELETE", "CREATE", "ALTER", "DROP", "DECLARE", "SET", "EXEC", "EXECUTE",
      "IF", "BEGIN", "COMMIT", "ROLLBACK", "TRUNCATE", "PRINT", "USE", "GO", "SAVE" };

    // Splits a batch into statements: at ';', at GO, and where a new statement starts at the top level.
    public static List<List<Tok>> Split(string sql)
    {
        var all = Tokenize(sql);
        var res = new List<List<Tok>>();
        var cur = new List<Tok>();
        int depth = 0;
        foreach (var t in all)
        {
            if (t.IsOp("(")) depth++;
            else if (t.IsOp(")")) depth--;
            bool split = false;
            if (t.IsOp(";") && depth <= 0) { if (cur.Count > 0) res.Add(cur); cur = new(); depth = 0; continue; }
            if (t.Is("GO") && depth <= 0 && (cur.Count == 0 || !cur[^1].IsOp("."))) { if (cur.Count > 0) res.Add(cur); cur = new(); continue; }
            if (depth == 0 && cur.Count > 0 && t.Kind == K.Word && Starters.Contains(t.Text))
            {
                var first = cur[0].Up;
                var prev = cur[^1];
                bool afterOn = prev.Is("ON") || prev.Is("FOR") || prev.Is("AFTER") || prev.Is("INSTEAD") || prev.Is(",");
                string w = t.Up;
                split = w switch
                {
                    "SELECT" => !(prev.Is("UNION") || prev.Is("ALL") || prev.Is("EXCEPT") || prev.Is("INTERSECT") || prev.Is("AS") || prev.IsOp("(")
                                  || first == "INSERT" && !cur.Any(x => x.Is("VALUES") || x.Is("SELECT"))
                                  || first == "IF" || first == "DECLARE" && prev.IsOp("=")),
                    "SET" => !(first == "UPDATE" && !cur.Any(x => x.Is("SET")) || prev.Is("DELETE") || prev.Is("UPDATE") || first == "ALTER"),
                    "INSERT" or "UPDATE" or "DELETE" => !afterOn && !prev.Is("NO") && !(first == "IF"),
                    "DROP" => first != "ALTER" && first != "IF",
                    "BEGIN" or "COMMIT" or "ROLLBACK" or "SAVE" => first != "IF",
                    "CREATE" => first != "IF",
                    _ => first != "IF",
                };
                if (first == "IF" && w != "IF" || first == "WITH" && w is "SELECT" or "INSERT" or "UPDATE" or "DELETE") split = false;
            }
            if (split) { res.Add(cur); cur = new(); }
            cur.Add(t);
        }
        if (cur.Count > 0) res.Add(cur);
        return res;
    }

    public static string Join(List<Tok> t)
    {
        var sb = new StringBuilder();
        for (int i = 0; i < t.Count; i++)
        {
            if (i > 0 && !t[i].IsOp(".") && !t[i - 1].IsOp(".") && !t[i].IsOp(",") && !t[i].IsOp(")") && !t[i - 1].IsOp("(")
                && !(t[i].IsOp("(") && (t[i - 1].Kind is K.Word or K.Quoted)) && !t[i].IsOp("::") && !t[i - 1].IsOp("::"))
                sb.Append(' ');
            sb.Append(t[i]);
        }
        return sb.ToString();
    }

    // Index of the token closing the parenthesis opened at i.
    static int Close(List<Tok> t, int i)
    {
        int d = 0;
        for (int j = i; j < t.Count; j++)
        {
            if (t[j].IsOp("(")) d++;
            else if (t[j].IsOp(")") && --d == 0) return j;
        }
        return t.Count - 1;
    }

    // Arguments of the call whose '(' is at open: lists of tokens split at top-level commas.
    static List<List<Tok>> Args(List<Tok> t, int open, out int close)
    {
        close = Close(t, open);
        var res = new List<List<Tok>> { new() };
        int d = 0;
        for (int j = open + 1; j < close; j++)
        {
            if (t[j].IsOp("(")) d++;
            if (t[j].IsOp(")")) d--;
            if (d == 0 && t[j].IsOp(",")) { res.Add(new()); continue; }
            res[^1].Add(t[j]);
        }
        return res;
    }

    static Tok W(string s) => new(K.Word, s);
    static Tok O(string s) => new(K.Op, s);
    static List<Tok> Toks(string s) => Tokenize(s);

    // T-SQL type -> PostgreSQL type. args are the tokens inside the type's parentheses (or null).
    public static string MapType(string name, List<Tok> args, bool ddl)
    {
        string a = args == null ? "" : "(" + Join(args) + ")";
        bool max = args != null && args.Count == 1 && args[0].Is("MAX");
        switch (name.ToLowerInvariant())
        {
            case "int": case "integer": return "int";
            case "bigint": return "bigint";
            // tinyint becomes smallint, so values below 0 or above 255 are stored here, where SQL
            // Server rejects them.
            case "smallint": case "tinyint": return "smallint";
            case "bit": return "boolean";
            case "float": return args != null && int.TryParse(args[0].Text, out var n) && n <= 24 ? "real" : "double precision";
            case "real": return "real";
            case "decimal": case "numeric": case "dec": return "numeric" + a;
            case "money": return "numeric(19,4)";
            case "smallmoney": return "numeric(10,4)";
            // Every date-time kind becomes timestamp(3). Times are kept to the millisecond instead
            // of datetime's 1/300 s. datetime2 loses digits past the millisecond, and
            // smalldatetime keeps seconds that SQL Server rounds to the minute.
            case "datetime": case "datetime2": case "smalldatetime": return "timestamp(3)";
            case "date": return "date";
            case "time": return "time";
            case "datetimeoffset": return "timestamptz";
            // Outside DDL, a char or varchar with no length becomes unbounded text. SQL Server's
            // CAST and CONVERT give such a type length 30 and truncate to it.
            case "char": case "nchar": case "character": return max ? "text" : args == null ? (ddl ? "char(1)" : "text") : "char" + a;
            case "varchar": case "nvarchar": return max ? "text" : args == null ? (ddl ? "varchar(1)" : "text") : "varchar" + a;
            case "text": case "ntext": case "xml": case "sysname": case "sql_variant": return "text";
            case "binary": case "varbinary": case "image": return "bytea";
            case "uniqueidentifier": return "uuid";
            case "rowversion": case "timestamp": return "bytea";
            default: return null;
        }
    }

    static readonly Dictionary<string, string> Units = new(StringComparer.OrdinalIgnoreCase)
    {
        ["year"] = "year", ["yy"] = "year", ["yyyy"] = "year", ["quarter"] = "quarter", ["qq"] = "quarter", ["q"] = "quarter",
        ["month"] = "month", ["mm"] = "month", ["m"] = "month", ["dayofyear"] = "dayofyear", ["dy"] = "dayofyear", ["y"] = "dayofyear",
        ["day"] = "day", ["dd"] = "day", ["d"] = "day", ["week"] = "week", ["wk"] = "week", ["ww"] = "week",
        ["weekday"] = "weekday", ["dw"] = "weekday", ["hour"] = "hour", ["hh"] = "hour", ["minute"] = "minute", ["mi"] = "minute", ["n"] = "minute",
        ["second"] = "second", ["ss"] = "second", ["s"] = "second", ["millisecond"] = "millisecond", ["ms"] = "millisecond",
    };

    public static Rewritten Rewrite(List<Tok> src, Session ses)
    {
        var t = new List<Tok>(src);
        var r = new Rewritten { Kind = t[0].Up };

        // [x], "x" -> lower-case quoted names; drop dbo. (and db.dbo.)
        for (int i = 0; i < t.Count; i++)
        {
            if (t[i].Kind == K.Quoted) t[i] = new Tok(K.Quoted, t[i].Text.ToLowerInvariant());
            if ((t[i].Is("dbo") || t[i].Kind == K.Quoted && t[i].Text == "dbo") && i + 1 < t.Count && t[i + 1].IsOp("."))
            {
                int from = i;
                if (i >= 2 && t[i - 1].IsOp(".") && t[i - 2].Kind is K.Word or K.Quoted) from = i - 2;
                t.RemoveRange(from, i + 2 - from);
                i = from - 1;
            }
        }

        switch (r.Kind)
        {
            // PRINT sends back no message and USE does not change the database, unlike SQL Server.
            case "GO": case "PRINT": case "USE": return r;
            case "IF": case "DECLARE": case "EXEC": case "EXECUTE": case "WHILE": case "MERGE":
                throw new NotSupportedException($"the stand-in does not run {r.Kind} statements");
            case "SET":
                if (t.Count > 1 && t[1].Kind == K.Param) throw new NotSupportedException("the stand-in has no T-SQL variables");
                return r; // SET NOCOUNT, IDENTITY_INSERT, ANSI_..., TRANSACTION ISOLATION: options PostgreSQL has no use for
            case "BEGIN":
                if (t.Count > 1 && (t[1].Is("TRAN") || t[1].Is("TRANSACTION"))) { r.Sql = "BEGIN"; return r; }
                // BEGIN not followed by TRAN or TRANSACTION, as in a BEGIN ... END block or BEGIN
                // TRY, yields no SQL here. SQL Server runs such blocks.
                return r;
            case "COMMIT": r.Sql = "COMMIT"; return r;
            case "ROLLBACK": r.Sql = "ROLLBACK"; return r;
            case "SAVE": r.Sql = "SAVEPOINT " + t[^1]; return r;
        }
        // ALTER TABLE ... CHECK or NOCHECK CONSTRAINT without ADD runs nothing, so constraints are
        // neither enabled nor disabled as SQL Server would do.
        if (r.Kind == "ALTER" && t.Any(x => x.Is("CHECK")) && t.Any(x => x.Is("CONSTRAINT")) && !t.Any(x => x.Is("ADD"))) return r;
        if (r.Kind == "ALTER" || r.Kind == "CREATE") { Ddl(t, r); if (r.Sql != null || t.Count == 0) return r; }
        // Every DROP gets IF EXISTS, so dropping an object that does not exist succeeds silently.
        // SQL Server reports an error for it.
        if (r.Kind == "DROP" && t.Count > 2 && !t[2].Is("IF")) t.Insert(2, W("IF EXISTS"));
        if (r.Kind == "INSERT")
        {
            int i = t.Count > 1 && t[1].Is("INTO") ? 2 : 1;
            if (i < t.Count) r.InsertTable = t[i].Text.ToLowerInvariant();
        }

        Functions(t, ses);
        SelectAliases(t);
        Tops(t);
        if (r.Kind == "UPDATE") UpdateFrom(t);

        // parameters -> $n, @@ROWCOUNT -> last count
        var map = new Dictionary<string, int>(StringComparer.OrdinalIgnoreCase);
        // System variables are replaced by fixed values: @@DATEFIRST is always 7 and @@SPID is
        // always 51. @@ERROR and any variable not listed give 0, where SQL Server returns live
        // values. @@ROWCOUNT is taken from the session when the statement is rewritten.
        for (int i = 0; i < t.Count; i++)
        {
            if (t[i].Kind == K.Param)
            {
                if (!map.TryGetValue(t[i].Text, out int n)) { r.Params.Add(t[i].Text); map[t[i].Text] = n = r.Params.Count; }
                t[i] = W("$" + n);
            }
            else if (t[i].Kind == K.Var)
                t[i] = t[i].Up switch
                {
                    "@@ROWCOUNT" => new Tok(K.Num, ses.LastRowCount.ToString()),
                    "@@DATEFIRST" => new Tok(K.Num, "7"),
                    "@@TRANCOUNT" => new Tok(K.Num, ses.InTransaction ? "1" : "0"),
                    "@@SPID" => new Tok(K.Num, "51"),
                    "@@VERSION" => new Tok(K.Str, "Microsoft SQL Server 2008 (stand-in on PostgreSQL)"),
                    _ => new Tok(K.Num, "0"), // @@ERROR and the rest
                };
        }
        r.Sql = Join(t);
        return r;
    }

    static void Functions(List<Tok> t, Session ses)
    {
        for (int i = 0; i < t.Count; i++)
        {
            var x = t[i];
            // T-SQL bracket patterns such as [a-c] pass through unchanged, and PostgreSQL's ILIKE
            // matches them as literal characters. ILIKE also ignores case even where SQL Server's
            // column collation is case-sensitive.
            if (x.Is("LIKE")) t[i] = W("ILIKE"); // SQL Server's collation ignores case
            if (x.Kind == K.Var && (x.Text.Equals("@@IDENTITY", StringComparison.OrdinalIgnoreCase)))
            { t.RemoveAt(i); t.InsertRange(i, Identity(ses)); continue; }
            if (x.Kind != K.Word || i + 1 >= t.Count || !t[i + 1].IsOp("(") || i > 0 && t[i - 1].IsOp(".")) continue;
            switch (x.Up)
            {
                case "ISNULL": t[i] = W("coalesce"); break;
                case "NEWID": t[i] = W("gen_random_uuid"); break;
                case "COUNT_BIG": t[i] = W("count"); break;
                case "REPLICATE": t[i] = W("repeat"); break;
                case "SCOPE_IDENTITY": case "IDENT_CURRENT":
                    {
                        // The argument list is dropped, so IDENT_CURRENT('t') does not look at
                        // table t. It gives the identity of the session's last insert table, or
                        // lastval() when there is none.
                        Args(t, i + 1, out int c);
                        t.RemoveRange(i, c - i + 1);
                        t.InsertRange(i, Identity(ses));
                        break;
                    }
                case "COUNT":
                    {
                        int c = Close(t, i + 1);
                        t.InsertRange(c + 1, new[] { W("AS"), W("int"), O(")") });
                        t.InsertRange(i, new[] { W("CAST"), O("(") });
                        i += 2;
                        break;
                    }
                case "DATEPART": case "DATEADD": case "DATEDIFF": case "DATENAME":
                    if (t[i + 2].Kind is K.Word or K.Quoted or K.Str && Units.TryGetValue(t[i + 2].Text, out var u)) t[i + 2] = new Tok(K.Str, u);
                    break;
                case "CONVERT": case "TRY_CONVERT":
                    {
                        var a = Args(t, i + 1, out int c);
                        var typeArgs = a[0].Count > 1 && a[0][1].IsOp("(") ? a[0].GetRange(2, a[0].Count - 3) : null;
                        var ty = MapType(a[0][0].Text, typeArgs, false) ?? Join(a[0]);
                        var rep = new List<Tok>();
                        if (a.Count > 2) { rep.Add(W("tsql_style")); rep.Add(O("(")); rep.AddRange(a[1]); rep.Add(O(",")); rep.AddRange(a[2]); rep.Add(O(")")); }
                        else rep.AddRange(a[1]);
                        t.RemoveRange(i, c - i + 1);
                        t.InsertRange(i, CastTo(rep, ty));
                        i--; // rescan the expression inside
                        break;
                    }
                case "CAST": case "TRY_CAST":
                    {
                        int c = Close(t, i + 1), d = 0;
                        t[i] = W("CAST");
                        for (int j = i + 2; j < c; j++)
                        {
                            if (t[j].IsOp("(")) d++;
                            if (t[j].IsOp(")")) d--;
                            if (d == 0 && t[j].Is("AS") && j + 1 < c)
                            {
                                int end = j + 2 < c && t[j + 2].IsOp("(") ? Close(t, j + 2) : j + 1;
                                var ta = end > j + 1 ? t.GetRange(j + 3, end - j - 3) : null;
                                var ty = MapType(t[j + 1].Text, ta, false);
                                if (ty == "boolean") { var e = t.GetRange(i + 2, j - i - 2); t.RemoveRange(i, c - i + 1); t.InsertRange(i, CastTo(e, ty)); }
                                else if (ty != null) { t.RemoveRange(j + 1, end - j); t.Insert(j + 1, W(ty)); }
                                break;
                            }
                        }
                        break;
                    }
            }
        }
    }

    // CAST(e AS ty); to boolean as a comparison with 0, which PostgreSQL has for numbers of every kind
    static List<Tok> CastTo(List<Tok> e, string ty)
    {
        var res = ty == "boolean" ? new List<Tok> { O("("), O("(") } : new List<Tok> { W("CAST"), O("(") };
        res.AddRange(e);
        res.AddRange(ty == "boolean" ? new[] { O(")"), W("<>"), new Tok(K.Num, "0"), O(")") } : new[] { W("AS"), W(ty), O(")") });
        return res;
    }

    static List<Tok> Identity(Session ses) => ses.LastInsertTable == null ? Toks("(lastval()::numeric)") :
        Toks($"(SELECT currval(pg_get_serial_sequence('\"{ses.LastInsertTable.Replace("'", "''").Replace("\"", "\"\"")}\"', a.attname))::numeric FROM pg_attribute a " +
             $"WHERE a.attrelid = '\"{ses.LastInsertTable.Replace("'", "''").Replace("\"", "\"\"")}\"'::regclass AND a.attidentity <> '' LIMIT 1)");

    // 'alias' = expr and alias = expr at the start of a select item -> expr AS "alias".
    static void SelectAliases(List<Tok> t)
    {
        var inSelect = new Stack<bool>();
        bool sel = false;
        for (int i = 0; i < t.Count; i++)
        {
            var x = t[i];
            if (x.IsOp("(")) { inSelect.Push(sel); sel = false; continue; }
            if (x.IsOp(")")) { sel = inSelect.Count > 0 && inSelect.Pop(); continue; }
            if (x.Is("SELECT")) { sel = true; continue; }
            if (x.Is("FROM") || x.Is("INTO") || x.Is("WHERE") || x.Is("UNION")) { sel = false; continue; }
            if (!sel || i + 1 >= t.Count || !t[i + 1].IsOp("=")) continue;
            var p = i > 0 ? t[i - 1] : null;
            if (p == null || !(p.Is("SELECT") || p.IsOp(",") || p.Is("DISTINCT") || p.IsOp(")") && IsTopArg(t, i - 1))) continue;
            if (x.Kind is not (K.Str or K.Word or K.Quoted)) continue;
            // find the end of the expression
            int d = 0, j = i + 2;
            for (; j < t.Count; j++)
            {
                if (t[j].IsOp("(")) d++;
                else if (t[j].IsOp(")")) { if (d == 0) break; d--; }
                else if (d == 0 && (t[j].IsOp(",") || t[j].Is("FROM") || t[j].Is("INTO") || t[j].Is("WHERE") || t[j].Is("UNION") || t[j].Is("ORDER"))) break;
            }
            var alias = new Tok(K.Quoted, x.Text.ToLowerInvariant());
            t.Insert(j, alias);
            t.Insert(j, W("AS"));
            t.RemoveRange(i, 2);
            i--;
        }
    }

    static bool IsTopArg(List<Tok> t, int closeIdx)
    {
        for (int j = closeIdx; j >= 0; j--) if (t[j].IsOp("(")) return j > 0 && t[j - 1].Is("TOP");
        return false;
    }

    // SELECT TOP (n) / TOP n ... -> ... LIMIT n at the end of that SELECT's scope.
    static void Tops(List<Tok> t)
    {
        for (int i = 0; i < t.Count; i++)
        {
            if (!t[i].Is("TOP") || i == 0 || !(t[i - 1].Is("SELECT") || t[i - 1].Is("DISTINCT"))) continue;
            List<Tok> n;
            int after;
            if (t[i + 1].IsOp("(")) { int c = Close(t, i + 1); n = t.GetRange(i + 1, c - i); after = c + 1; }
            else { n = new() { t[i + 1] }; after = i + 2; }
            // With PERCENT no LIMIT is added, so every row comes back instead of that share of
            // rows.
            bool percent = after < t.Count && t[after].Is("PERCENT");
            if (percent) after++;
            // WITH TIES is dropped, so tied rows beyond n are not returned as SQL Server would
            // return them.
            if (after < t.Count && t[after].Is("WITH") && after + 1 < t.Count && t[after + 1].Is("TIES")) after += 2;
            t.RemoveRange(i, after - i);
            int d = 0, j = i;
            for (; j < t.Count; j++)
            {
                if (t[j].IsOp("(")) d++;
                else if (t[j].IsOp(")")) { if (d == 0) break; d--; }
                else if (d == 0 && (t[j].Is("UNION") || t[j].Is("EXCEPT") || t[j].Is("INTERSECT"))) break;
            }
            if (!percent) { t.Insert(j, W("LIMIT")); t.InsertRange(j + 1, n); }
            i--;
        }
    }

    // UPDATE x SET ... FROM tbl [x] [INNER JOIN y ON c ...] WHERE w  ->  UPDATE tbl x SET ... FROM y WHERE c AND (w)
    static void UpdateFrom(List<Tok> t)
    {
        int set = -1, from = -1, where = -1, d = 0;
        for (int i = 0; i < t.Count; i++)
        {
            if (t[i].IsOp("(")) d++;
            else if (t[i].IsOp(")")) d--;
            else if (d == 0 && t[i].Is("SET") && set < 0) set = i;
            else if (d == 0 && t[i].Is("FROM") && set >= 0 && from < 0) from = i;
            else if (d == 0 && t[i].Is("WHERE") && where < 0) where = i;
        }
        if (set < 0) return;
        // SET x.col = ... -> SET col = ...
        int end = from > 0 ? from : where > 0 ? where : t.Count;
        d = 0;
        for (int i = set + 1; i < end; i++)
        {
            if (t[i].IsOp("(")) d++;
            else if (t[i].IsOp(")")) d--;
            if (d == 0 && (t[i - 1].Is("SET") || t[i - 1].IsOp(",")) && i + 2 < end && t[i + 1].IsOp("."))
            { t.RemoveRange(i, 2); end -= 2; if (from > 0) from -= 2; if (where > 0) where -= 2; }
        }
        if (from < 0) return;
        var target = t[1].Text.ToLowerInvariant();
        int stop = where > 0 ? where : t.Count;
        var fromItems = t.GetRange(from + 1, stop - from - 1);
        // first table [AS] [alias]
        var tbl = fromItems[0];
        int k = 1;
        Tok alias = null;
        if (k < fromItems.Count && fromItems[k].Is("AS")) k++;
        if (k < fromItems.Count && fromItems[k].Kind is K.Word or K.Quoted && !IsJoinWord(fromItems[k])) alias = fromItems[k++];
        bool matches = tbl.Text.ToLowerInvariant() == target || alias != null && alias.Text.ToLowerInvariant() == target;
        if (!matches) return;
        // the other tables go to FROM, their ON conditions to WHERE
        var others = new List<Tok>();
        var cond = new List<Tok>();
        bool inOn = false;
        for (d = 0; k < fromItems.Count; k++)
        {
            var x = fromItems[k];
            if (x.IsOp("(")) d++;
            else if (x.IsOp(")")) d--;
            if (d == 0 && x.Is("INNER")) continue;
            if (d == 0 && (x.Is("JOIN") || x.IsOp(",")))
            {
                if (inOn) cond.Add(O(")"));
                inOn = false;
                if (others.Count > 0) others.Add(O(","));
                continue;
            }
            if (d == 0 && x.Is("ON")) { if (cond.Count > 0) cond.Add(W("AND")); cond.Add(O("(")); inOn = true; continue; }
            (inOn ? cond : others).Add(x);
        }
        if (inOn) cond.Add(O(")"));
        var head = new List<Tok> { t[0], tbl };
        if (alias != null) head.Add(alias);
        var setPart = t.GetRange(set, from - set);
        var wherePart = where > 0 ? t.GetRange(where + 1, t.Count - where - 1) : new List<Tok>();
        var res = new List<Tok>(head);
        res.AddRange(setPart);
        if (others.Count > 0) { res.Add(W("FROM")); res.AddRange(others); }
        if (cond.Count > 0 || wherePart.Count > 0)
        {
            res.Add(W("WHERE"));
            res.AddRange(cond);
            if (cond.Count > 0 && wherePart.Count > 0) res.Add(W("AND"));
            if (wherePart.Count > 0) { res.Add(O("(")); res.AddRange(wherePart); res.Add(O(")")); }
        }
        t.Clear();
        t.AddRange(res);
    }

    static bool IsJoinWord(Tok x) => x.Is("INNER") || x.Is("JOIN") || x.Is("LEFT") || x.Is("RIGHT") || x.Is("CROSS") || x.Is("OUTER") || x.Is("WHERE") || x.Is("WITH");

    // CREATE TABLE / ALTER TABLE: column types, IDENTITY, rowversion, and SQL Server-only options.
    static void Ddl(List<Tok> t, Rewritten r)
    {
        bool table = t.Count > 1 && t[1].Is("TABLE");
        if (!table && !(t.Count > 1 && (t[1].Is("INDEX") || t[1].Is("UNIQUE") || t[1].Is("CLUSTERED") || t[1].Is("NONCLUSTERED")))) return;
        string tableName = table && t.Count > 2 ? (t[2].Kind == K.Quoted ? t[2].Text : t[2].Text.ToLowerInvariant()) : null;
        var triggers = new List<string>();
        for (int i = 0; i < t.Count; i++)
        {
            var x = t[i];
            // CLUSTERED and NONCLUSTERED, ASC and DESC in tables, COLLATE, NOT FOR REPLICATION, ON
            // PRIMARY, TEXTIMAGE_ON and WITH (...) options are removed. Index kinds, sort orders
            // and column collations therefore have no effect here.
            if (x.Is("CLUSTERED") || x.Is("NONCLUSTERED")) { t.RemoveAt(i--); continue; }
            if (table && (x.Is("ASC") || x.Is("DESC"))) { t.RemoveAt(i--); continue; }
            if (x.Is("COLLATE") && i + 1 < t.Count) { t.RemoveRange(i--, 2); continue; }
            if (x.Is("NOT") && i + 2 < t.Count && t[i + 1].Is("FOR") && t[i + 2].Is("REPLICATION")) { t.RemoveRange(i--, 3); continue; }
            if ((x.Is("ON") || x.Is("TEXTIMAGE_ON")) && i + 1 < t.Count && (t[i + 1].Text.Equals("PRIMARY", StringComparison.OrdinalIgnoreCase)))
            { t.RemoveRange(i--, 2); continue; }
            if (x.Is("WITH") && i + 1 < t.Count && t[i + 1].IsOp("(")) { int c = Close(t, i + 1); t.RemoveRange(i, c - i + 1); i--; continue; }
            if (x.Is("WITH") && i + 1 < t.Count && (t[i + 1].Is("CHECK") || t[i + 1].Is("NOCHECK"))) { t.RemoveRange(i--, 2); continue; }
            if (x.Is("IDENTITY"))
            {
                int c = i + 1 < t.Count && t[i + 1].IsOp("(") ? Close(t, i + 1) : i;
                t.RemoveRange(i, c - i + 1);
                t.Insert(i, W("GENERATED BY DEFAULT AS IDENTITY"));
                continue;
            }
            // a type right after a column name
            if (x.Kind == K.Word && i > 0 && (t[i - 1].Kind == K.Quoted || t[i - 1].Kind == K.Word && !t[i - 1].Is("NOT") && !t[i - 1].Is("TABLE")
                && !t[i - 1].Is("ADD") && !t[i - 1].Is("COLUMN") && !t[i - 1].Is("CONSTRAINT") && !t[i - 1].Is("DEFAULT")) && i >= 3)
            {
                int c = i + 1 < t.Count && t[i + 1].IsOp("(") ? Close(t, i + 1) : i;
                var args = c > i ? t.GetRange(i + 2, c - i - 2) : null;
                if (x.Is("rowversion") || x.Is("timestamp"))
                {
                    t.RemoveRange(i, c - i + 1);
                    t.InsertRange(i, Toks("bytea NOT NULL DEFAULT int8send(nextval('rowversion_seq'))"));
                    // a NULL / NOT NULL after it would clash: drop it
                    int j = i + Toks("bytea NOT NULL DEFAULT int8send(nextval('rowversion_seq'))").Count;
                    if (j < t.Count && t[j].Is("NULL")) t.RemoveAt(j);
                    else if (j + 1 < t.Count && t[j].Is("NOT") && t[j + 1].Is("NULL")) t.RemoveRange(j, 2);
                    if (tableName != null)
                        triggers.Add($"CREATE TRIGGER \"rv_{tableName}_{t[i - 1].Text.ToLowerInvariant()}\" BEFORE UPDATE ON \"{tableName}\" FOR EACH ROW EXECUTE FUNCTION set_rowversion('{t[i - 1].Text.ToLowerInvariant()}')");
                    continue;
                }
                var ty = MapType(x.Text, args, true);
                if (ty == null) continue;
                t.RemoveRange(i, c - i + 1);
                t.Insert(i, W(ty));
            }
        }
        // ALTER TABLE t ADD [CONSTRAINT n] DEFAULT (x) FOR col -> ALTER TABLE t ALTER COLUMN col SET DEFAULT x
        int def = t.FindIndex(x => x.Is("DEFAULT"));
        int add = t.FindIndex(x => x.Is("ADD"));
        int fo = t.FindLastIndex(x => x.Is("FOR"));
        if (t[0].Is("ALTER") && add > 0 && def > add && fo > def && def - add <= 3)
        {
            var res = t.GetRange(0, add);
            res.AddRange(Toks("ALTER COLUMN"));
            res.AddRange(t.GetRange(fo + 1, t.Count - fo - 1));
            res.AddRange(Toks("SET DEFAULT"));
            res.AddRange(t.GetRange(def + 1, fo - def - 1));
            t.Clear(); t.AddRange(res);
        }
        Functions(t, new Session());
        r.Sql = Join(t) + string.Concat(triggers.Select(x => ";\n" + x));
    }
}
