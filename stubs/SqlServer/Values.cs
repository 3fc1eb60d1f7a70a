// Stand-in for SQL Server: value conversions and the T-SQL functions registered on each SQLite connection.
using System;
using System.Collections.Generic;
using System.Globalization;
using System.Text;
using Microsoft.Data.Sqlite;

namespace SqlServerStandIn
{
    public static class Values
    {
        public const string DateFormat = "yyyy-MM-dd HH:mm:ss.fff";
        static readonly CultureInfo Inv = CultureInfo.InvariantCulture;
        static readonly string[] DateFormats = { "yyyy-MM-dd HH:mm:ss.fff", "yyyy-MM-dd HH:mm:ss", "yyyy-MM-dd HH:mm", "yyyy-MM-dd", "yyyy-MM-ddTHH:mm:ss", "yyyy-MM-ddTHH:mm:ss.fff", "yyyyMMdd", "yyyy/MM/dd", "yyyy/MM/dd HH:mm:ss", "yyyy/MM/dd HH:mm.FFF", "MM/dd/yyyy", "MM/dd/yyyy HH:mm:ss" };

        public static long ToLong(object v) => v switch
        {
            long l => l, int i => i, short s => s, byte b => b, bool x => x ? 1 : 0,
            double d => (long)Math.Truncate(d), decimal m => (long)Math.Truncate(m),
            string s => s.Trim() == "" ? 0 : s.Contains('.') ? (long)Math.Truncate(decimal.Parse(s.Trim(), Inv)) : long.Parse(s.Trim(), Inv),
            _ => System.Convert.ToInt64(v, Inv)
        };
        public static bool ToBool(object v) => v switch
        {
            bool b => b, string s => s.Trim().Equals("true", StringComparison.OrdinalIgnoreCase) || (s.Trim() != "" && s.Trim() != "0" && !s.Trim().Equals("false", StringComparison.OrdinalIgnoreCase)),
            _ => ToDouble(v) != 0
        };
        public static double ToDouble(object v) => v switch
        {
            double d => d, long l => l, decimal m => (double)m, bool b => b ? 1 : 0,
            string s => double.Parse(s.Trim(), Inv), _ => System.Convert.ToDouble(v, Inv)
        };
        public static decimal ToDecimal(object v) => v switch
        {
            decimal m => m, long l => l, double d => (decimal)d, bool b => b ? 1 : 0,
            string s => decimal.Parse(s.Trim(), NumberStyles.Float, Inv), _ => System.Convert.ToDecimal(v, Inv)
        };
        public static DateTime ToDateTime(object v)
        {
            switch (v)
            {
                case DateTime d: return d;
                case string s:
                    s = s.Trim();
                    if (s == "") return new DateTime(1900, 1, 1);
                    if (DateTime.TryParseExact(s, DateFormats, Inv, DateTimeStyles.None, out var r)) return r;
                    if (DateTime.TryParse(s, Inv, DateTimeStyles.None, out r)) return r;
                    throw new SqlError(241, "Conversion failed when converting date and/or time from character string.");
                case long l: return new DateTime(1900, 1, 1).AddDays(l);
                case double d: return new DateTime(1900, 1, 1).AddDays(d);
            }
            throw new SqlError(241, "Conversion failed when converting date and/or time from character string.");
        }
        public static Guid ToGuid(object v) => v switch
        {
            Guid g => g, byte[] b when b.Length < 16 => new Guid(PadGuid(b)), byte[] b => new Guid(b), _ => Guid.Parse(ToText(v))
        };
        // Binary shorter than 16 bytes is padded with zeros, so CAST(0x0 AS UNIQUEIDENTIFIER) is the empty GUID.
        static byte[] PadGuid(byte[] b) { var g = new byte[16]; Array.Copy(b, g, b.Length); return g; }
        public static string ToText(object v) => v switch
        {
            null => null, string s => s, double d => d.ToString("R", Inv), decimal m => m.ToString(Inv),
            DateTime t => t.ToString(DateFormat, Inv), Guid g => g.ToString().ToUpperInvariant(),
            bool b => b ? "1" : "0", byte[] b => "0x" + System.Convert.ToHexString(b),
            _ => System.Convert.ToString(v, Inv)
        };
        public static byte[] ToBytes(object v) => v switch
        {
            byte[] b => b, string s => Encoding.Unicode.GetBytes(s), Guid g => g.ToByteArray(), _ => BitConverter.GetBytes(ToLong(v))
        };

        /// <summary>A .NET value as SQLite stores it.</summary>
        public static object ToSqlite(object v) => v switch
        {
            null => DBNull.Value, DBNull => DBNull.Value, DateTime d => d.ToString(DateFormat, Inv),
            Guid g => g.ToString().ToUpperInvariant(), bool b => b ? 1L : 0L, decimal m => (double)m,
            int i => (long)i, short s => (long)s, byte b => (long)b, float f => (double)f, _ => v
        };

        /// <summary>Converts a value to a declared T-SQL type (for variables and CONVERT/CAST); SQLite form.</summary>
        public static object Convert(object v, string type, int style = -1)
        {
            if (v == null || v is DBNull) return null;
            var t = TdsType.FromSqlName(type);
            string tn = (type ?? "").ToLowerInvariant();
            if (t == null) return v;
            try
            {
                switch (t.Type)
                {
                    case 0x26:
                        if (v is string s0 && s0.Trim() == "") return 0L;
                        // A string with a decimal point is truncated toward zero here, so '1.9'
                        // gives 1, while SQL Server fails to convert such a varchar to int and
                        // raises an error.
                        if (v is double || v is decimal || (v is string s1 && s1.Contains('.'))) return (long)Math.Truncate(ToDecimal(v));
                        return ToLong(v);
                    case 0x68: return ToBool(v) ? 1L : 0L;
                    case 0x6D: return ToDouble(v);
                    case 0x6E: return (double)Math.Round(ToDecimal(v), 4, MidpointRounding.AwayFromZero);
                    case 0x6A: return (double)Math.Round(ToDecimal(v), t.Scale, MidpointRounding.AwayFromZero);
                    case 0x6F:
                        {
                            var d = v is string ds && (style == 103 || style == 104 || style == 105 || style == 3 || style == 4 || style == 5)
                                && DateTime.TryParseExact(ds.Trim(), new[] { "dd/MM/yyyy", "d/M/yyyy", "dd.MM.yyyy", "dd-MM-yyyy", "dd/MM/yy", "dd/MM/yyyy HH:mm:ss" }, Inv, DateTimeStyles.None, out var dmy)
                                ? dmy : ToDateTime(v);
                            if (tn.StartsWith("date") && !tn.StartsWith("datetime")) d = d.Date;
                            if (tn == "datetime") d = RoundDateTime(d);
                            if (tn == "smalldatetime") d = new DateTime(d.Year, d.Month, d.Day, d.Hour, d.Minute, 0).AddMinutes(d.Second >= 30 ? 1 : 0);
                            return d.ToString(DateFormat, Inv);
                        }
                    case 0x24: return ToGuid(v).ToString().ToUpperInvariant();
                    case 0xE7:
                        {
                            // A float converted to text without a style gets at most five decimals
                            // and never an exponent here, unlike SQL Server, whose default style
                            // keeps at most six significant digits and can switch to scientific
                            // notation.
                            string s = v is string str ? str : v is double dd && style < 0 ? FormatFloat(dd) : ToText(v);
                            if (v is string && style >= 0) { }
                            if (style >= 0 && (v is string) && TryDate(v, out var dt)) s = FormatDate(dt, style);
                            int p = tn.IndexOf('(');
                            if (p > 0 && int.TryParse(tn.Substring(p + 1).TrimEnd(')', ' '), out int n) && s.Length > n) s = s.Substring(0, n);
                            else if (p < 0 && !tn.Contains("text") && !tn.Contains("xml") && s.Length > 30) s = s.Substring(0, 30);
                            return s;
                        }
                    case 0xA5: return ToBytes(v);
                }
            }
            catch (SqlError) { throw; }
            catch (Exception)
            {
                throw new SqlError(245, $"Conversion failed when converting the value '{ToText(v)}' to data type {t.SqlName}.");
            }
            return v;
        }

        /// <summary>SQL Server's datetime keeps time in 1/300 second steps.</summary>
        public static DateTime RoundDateTime(DateTime d)
        {
            long ms300 = (long)Math.Round(d.TimeOfDay.Ticks / (TimeSpan.TicksPerMillisecond / 0.3) , MidpointRounding.AwayFromZero);
            return d.Date.AddMilliseconds(Math.Round(ms300 / 0.3));
        }

        public static bool TryDate(object v, out DateTime d)
        {
            d = default;
            if (v is string s && s.Length >= 10 && s[4] == '-' && s[7] == '-')
                return DateTime.TryParseExact(s, DateFormats, Inv, DateTimeStyles.None, out d);
            return false;
        }

        static string FormatFloat(double d) => d.ToString("0.#####", Inv);

        static string FormatDate(DateTime d, int style) => style switch
        {
            101 => d.ToString("MM/dd/yyyy", Inv), 103 => d.ToString("dd/MM/yyyy", Inv), 111 => d.ToString("yyyy/MM/dd", Inv),
            112 => d.ToString("yyyyMMdd", Inv), 108 => d.ToString("HH:mm:ss", Inv), 120 => d.ToString("yyyy-MM-dd HH:mm:ss", Inv),
            121 => d.ToString(DateFormat, Inv), 126 => d.ToString("yyyy-MM-ddTHH:mm:ss.fff", Inv), 23 => d.ToString("yyyy-MM-dd", Inv),
            _ => d.ToString("MMM dd yyyy  h:mmtt", Inv)
        };

        static object Arg(object v) => v is DBNull ? null : v;

        /// <summary>Registers the T-SQL functions that the renderer calls on a connection.</summary>
        public static void Register(SqliteConnection c, Session s)
        {
            c.CreateFunction("tsql_add", (object a, object b) =>
            {
                a = Arg(a); b = Arg(b);
                if (a == null || b == null) return null;
                if (a is string sa && b is string sb) return sa + sb;
                if (a is string da && !(b is string) && TryDate(da, out var d1)) return RoundDateTime(d1.AddDays(ToDouble(b))).ToString(DateFormat, Inv);
                if (b is string db && !(a is string) && TryDate(db, out var d2)) return RoundDateTime(d2.AddDays(ToDouble(a))).ToString(DateFormat, Inv);
                if (a is string || b is string)
                {
                    // T-SQL converts the string side to the number's type.
                    object na = a is string x ? Number(x) : a, nb = b is string y ? Number(y) : b;
                    return Add(na, nb);
                }
                if (a is byte[] ba && b is byte[] bb) { var r = new byte[ba.Length + bb.Length]; ba.CopyTo(r, 0); bb.CopyTo(r, ba.Length); return r; }
                return Add(a, b);
            }, isDeterministic: true);
            c.CreateFunction<object, object, object>("tsql_sub", (a, b) =>
            {
                a = Arg(a); b = Arg(b);
                if (a == null || b == null) return null;
                if (a is string da && TryDate(da, out var d1))
                {
                    if (b is string db && TryDate(db, out var d2)) return new DateTime(1900, 1, 1).Add(d1 - d2).ToString(DateFormat, Inv);
                    return RoundDateTime(d1.AddDays(-ToDouble(b is string sb ? Number(sb) : b))).ToString(DateFormat, Inv);
                }
                object na = a is string x ? Number(x) : a, nb = b is string y ? Number(y) : b;
                if (na is long la && nb is long lb) return la - lb;
                return ToDouble(na) - ToDouble(nb);
            }, isDeterministic: true);
            c.CreateFunction("tsql_stuff", (object a, object st, object n, object ins) =>
            {
                if (Arg(a) == null || Arg(st) == null || Arg(n) == null) return null;
                string t = ToText(a); int i = (int)ToLong(st) - 1, k = (int)ToLong(n);
                // A start one past the end (i equal to the length) still appends the insert here,
                // whereas SQL Server's STUFF returns NULL whenever the start is beyond the
                // string's length.
                if (i < 0 || i > t.Length || k < 0) return null;
                return t.Substring(0, i) + (ToText(Arg(ins)) ?? "") + (i + k < t.Length ? t.Substring(i + k) : "");
            }, isDeterministic: true);
            c.CreateFunction("tsql_sign", (object a) => Arg(a) == null ? (object)null : a is long l ? (object)(long)Math.Sign(l) : Math.Sign(ToDouble(a)), isDeterministic: true);
            c.CreateFunction("tsql_convert", (object type, object v, object style) => { var r = ToSqlite(Convert(Arg(v), (string)type, style is long l ? (int)l : -1)); return r is DBNull ? null : r; }, isDeterministic: true);
            c.CreateFunction("tsql_try_convert", (object type, object v, object style) =>
            {
                try { var r = ToSqlite(Convert(Arg(v), (string)type, style is long l ? (int)l : -1)); return r is DBNull ? null : r; } catch { return null; }
            }, isDeterministic: true);
            c.CreateFunction("tsql_len", (object v) => Arg(v) == null ? (object)null : (long)ToText(v).TrimEnd(' ').Length, isDeterministic: true);
            c.CreateFunction("tsql_charindex", (object a, object b) => Arg(a) == null || Arg(b) == null ? (object)null : (long)(ToText(b).IndexOf(ToText(a), StringComparison.OrdinalIgnoreCase) + 1), isDeterministic: true);
            c.CreateFunction("tsql_charindex", (object a, object b, object st) =>
            {
                if (Arg(a) == null || Arg(b) == null) return (object)null;
                string hay = ToText(b); int start = Math.Max(0, (int)ToLong(st) - 1);
                return start > hay.Length ? 0L : (long)(hay.IndexOf(ToText(a), start, StringComparison.OrdinalIgnoreCase) + 1);
            }, isDeterministic: true);
            // A negative length gives an empty string here because Left clamps it to zero, while
            // SQL Server's LEFT raises an invalid length error.
            c.CreateFunction("tsql_left", (object a, object n) => Arg(a) == null ? null : Left(ToText(a), (int)ToLong(n)), isDeterministic: true);
            c.CreateFunction("tsql_right", (object a, object n) => { if (Arg(a) == null) return null; var t = ToText(a); int k = Math.Min(t.Length, (int)ToLong(n)); return t.Substring(t.Length - k); }, isDeterministic: true);
            c.CreateFunction("tsql_getdate", () => RoundDateTime(DateTime.Now).ToString(DateFormat, Inv));
            c.CreateFunction("tsql_newid", () => Guid.NewGuid().ToString().ToUpperInvariant());
            c.CreateFunction("tsql_year", (object d) => Arg(d) == null ? (object)null : (long)ToDateTime(d).Year, isDeterministic: true);
            c.CreateFunction("tsql_month", (object d) => Arg(d) == null ? (object)null : (long)ToDateTime(d).Month, isDeterministic: true);
            c.CreateFunction("tsql_day", (object d) => Arg(d) == null ? (object)null : (long)ToDateTime(d).Day, isDeterministic: true);
            c.CreateFunction("tsql_dateadd", (string part, object n, object d) => Arg(d) == null ? null : DateAdd(part, ToLong(n), ToDateTime(d)).ToString(DateFormat, Inv), isDeterministic: true);
            c.CreateFunction("tsql_datediff", (string part, object a, object b) => Arg(a) == null || Arg(b) == null ? (object)null : DateDiff(part, ToDateTime(a), ToDateTime(b)), isDeterministic: true);
            c.CreateFunction("tsql_datepart", (string part, object d) => Arg(d) == null ? (object)null : DatePart(part, ToDateTime(d)), isDeterministic: true);
            // Only what double.TryParse accepts with float styles counts as numeric, so currency
            // signs and thousands separators give 0 here, where SQL Server's ISNUMERIC returns 1
            // for them.
            c.CreateFunction("tsql_isnumeric", (object v) => Arg(v) == null ? 0L : v is string s ? (double.TryParse(s.Trim(), NumberStyles.Float, Inv, out _) ? 1L : 0L) : 1L, isDeterministic: true);
            // A blank string converts to 1900-01-01 in ToDateTime and so gives 1 here, while SQL
            // Server's ISDATE returns 0 for it.
            c.CreateFunction("tsql_isdate", (object v) => { try { if (Arg(v) == null) return 0L; ToDateTime(v); return 1L; } catch { return 0L; } }, isDeterministic: true);
            c.CreateFunction("tsql_floor", (object v) => Arg(v) == null ? null : v is long ? v : (object)Math.Floor(ToDouble(v)), isDeterministic: true);
            c.CreateFunction("tsql_ceiling", (object v) => Arg(v) == null ? null : v is long ? v : (object)Math.Ceiling(ToDouble(v)), isDeterministic: true);
            c.CreateFunction("tsql_power", (object a, object b) => Arg(a) == null || Arg(b) == null ? (object)null : Math.Pow(ToDouble(a), ToDouble(b)), isDeterministic: true);
            // A negative argument gives NaN from Math.Sqrt instead of the invalid floating point
            // operation error that SQL Server raises.
            c.CreateFunction("tsql_sqrt", (object a) => Arg(a) == null ? (object)null : Math.Sqrt(ToDouble(a)), isDeterministic: true);
            // A negative count gives an empty string here through Math.Max, whereas SQL Server's
            // REPLICATE returns NULL for it.
            c.CreateFunction("tsql_replicate", (object a, object n) => Arg(a) == null ? null : new StringBuilder().Insert(0, ToText(a), Math.Max(0, (int)ToLong(n))).ToString(), isDeterministic: true);
            // A negative count gives an empty string here, whereas SQL Server's SPACE returns NULL
            // for it.
            c.CreateFunction("tsql_space", (object n) => new string(' ', Math.Max(0, (int)ToLong(n))), isDeterministic: true);
            // The number is rounded and padded to ten characters with no width check, so a wider
            // value comes back in full, where SQL Server's STR returns ten asterisks.
            c.CreateFunction("tsql_str", (object v) => Arg(v) == null ? null : ToDouble(v).ToString("0", Inv).PadLeft(10), isDeterministic: true);
            c.CreateFunction("tsql_reverse", (object v) => { if (Arg(v) == null) return null; var a = ToText(v).ToCharArray(); Array.Reverse(a); return new string(a); }, isDeterministic: true);
            c.CreateFunction("tsql_objname", (object v) => Arg(v) == null ? null : ObjName(ToText(v)), isDeterministic: true);
            c.CreateFunction("tsql_db_name", (object v) => Arg(v) == null ? null : s.Lookup("SELECT name FROM " + s.MasterAlias + ".sysdatabases WHERE dbid = @v", v));
            c.CreateFunction("tsql_db_id", (object v) => Arg(v) == null ? null : s.Lookup("SELECT dbid FROM " + s.MasterAlias + ".sysdatabases WHERE name = @v", v));
            c.CreateFunction("tsql_object_id", (object v) => Arg(v) == null ? null : s.Lookup("SELECT id FROM (SELECT object_id AS id FROM sys_objects WHERE name = @v UNION ALL SELECT -rowid FROM temp.sqlite_master WHERE name = @v) LIMIT 1", ObjName(ToText(v))));
            c.CreateFunction("tsql_object_name", (object v) => Arg(v) == null ? null : s.Lookup("SELECT name FROM sys_objects WHERE object_id = @v", v));
            c.CreateFunction("tsql_objectproperty", (object v, object p) => Arg(v) == null ? null : s.Lookup("SELECT CASE lower(@p) WHEN 'isusertable' THEN type = 'U' WHEN 'istable' THEN type = 'U' WHEN 'isprocedure' THEN type = 'P' WHEN 'isview' THEN type = 'V' WHEN 'isscalarfunction' THEN type = 'FN' WHEN 'isinlinefunction' THEN type = 'IF' ELSE NULL END FROM sys_objects WHERE object_id = @v", v, p));
            c.CreateFunction("tsql_serverproperty", (object v) => s.ServerProperty(ToText(v)));
            c.CreateFunction("tsql_user", () => s.Login);
            c.CreateFunction("tsql_host", () => s.Host);
            c.CreateFunction("tsql_app", () => s.App);
            c.CreateFunction("tsql_error", (long what) => s.ErrorInfo((int)what));
            c.CreateFunction("tsql_var", (string name) => { var r = ToSqlite(s.GetVar(name)); return r is DBNull ? null : r; });
            c.CreateFunction("tsql_setvar", (string name, object v) => { var r = ToSqlite(s.SetVar(name, Arg(v))); return r is DBNull ? null : r; });
            c.CreateFunction<object, object>("tsql_raise", msg => throw new SqlError(50000, ToText(msg)));
        }

        static string Left(string t, int n) => t.Substring(0, Math.Max(0, Math.Min(t.Length, n)));

        public static string ObjName(string s)
        {
            // 'db.dbo.[Name]', 'dbo.Name', 'tempdb..#t' -> the last part without brackets
            s = s.Trim();
            int i = s.Length - 1; var sb = new StringBuilder();
            if (s.EndsWith("]"))
            {
                int open = s.LastIndexOf('[');
                return open >= 0 ? s.Substring(open + 1, s.Length - open - 2).Replace("]]", "]") : s;
            }
            if (s.EndsWith("\"")) { int open = s.LastIndexOf('"', s.Length - 2); return s.Substring(open + 1, s.Length - open - 2); }
            int dot = s.LastIndexOf('.');
            return dot >= 0 ? s.Substring(dot + 1) : s;
        }

        static object Number(string s)
        {
            s = s.Trim();
            if (long.TryParse(s, NumberStyles.Integer, Inv, out var l)) return l;
            // A string with a fraction becomes a double here, so '1.5' + 1 gives 2.5, while SQL
            // Server converts the string to int and fails.
            if (double.TryParse(s, NumberStyles.Float, Inv, out var d)) return d;
            throw new SqlError(245, $"Conversion failed when converting the varchar value '{s}' to data type int.");
        }

        static object Add(object a, object b)
        {
            if (a is long la && b is long lb) return la + lb;
            return ToDouble(a) + ToDouble(b);
        }

        static string Part(string p)
        {
            p = p.ToLowerInvariant().Trim('\'', '[', ']', ' ');
            return p switch
            {
                "yy" or "yyyy" or "year" => "year", "qq" or "q" or "quarter" => "quarter", "mm" or "m" or "month" => "month",
                "dy" or "y" or "dayofyear" => "dayofyear", "dd" or "d" or "day" => "day", "wk" or "ww" or "week" => "week",
                "dw" or "w" or "weekday" => "weekday", "hh" or "hour" => "hour", "mi" or "n" or "minute" => "minute",
                "ss" or "s" or "second" => "second", "ms" or "millisecond" => "millisecond", _ => p
            };
        }

        static DateTime DateAdd(string part, long n, DateTime d) => Part(part) switch
        {
            "year" => d.AddYears((int)n), "quarter" => d.AddMonths((int)n * 3), "month" => d.AddMonths((int)n),
            "dayofyear" or "day" or "weekday" => d.AddDays(n), "week" => d.AddDays(7 * n), "hour" => d.AddHours(n),
            "minute" => d.AddMinutes(n), "second" => d.AddSeconds(n), "millisecond" => d.AddMilliseconds(n),
            _ => throw new SqlError(155, $"'{part}' is not a recognized dateadd option.")
        };

        static long DateDiff(string part, DateTime a, DateTime b) => Part(part) switch
        {
            "year" => b.Year - a.Year, "quarter" => (b.Year - a.Year) * 4 + (b.Month - 1) / 3 - (a.Month - 1) / 3,
            "month" => (b.Year - a.Year) * 12 + b.Month - a.Month,
            "dayofyear" or "day" or "weekday" => (long)(b.Date - a.Date).TotalDays,
            "week" => (long)((b.Date.AddDays(-(int)b.DayOfWeek) - a.Date.AddDays(-(int)a.DayOfWeek)).TotalDays / 7),
            "hour" => (long)(Trunc(b, TimeSpan.TicksPerHour) - Trunc(a, TimeSpan.TicksPerHour)) / TimeSpan.TicksPerHour,
            "minute" => (long)(Trunc(b, TimeSpan.TicksPerMinute) - Trunc(a, TimeSpan.TicksPerMinute)) / TimeSpan.TicksPerMinute,
            "second" => (long)(Trunc(b, TimeSpan.TicksPerSecond) - Trunc(a, TimeSpan.TicksPerSecond)) / TimeSpan.TicksPerSecond,
            "millisecond" => (long)(b - a).TotalMilliseconds,
            _ => throw new SqlError(155, $"'{part}' is not a recognized datediff option.")
        };
        static long Trunc(DateTime d, long unit) => d.Ticks / unit * unit;

        static long DatePart(string part, DateTime d) => Part(part) switch
        {
            "year" => d.Year, "quarter" => (d.Month - 1) / 3 + 1, "month" => d.Month, "dayofyear" => d.DayOfYear, "day" => d.Day,
            "week" => CultureInfo.InvariantCulture.Calendar.GetWeekOfYear(d, CalendarWeekRule.FirstDay, DayOfWeek.Sunday),
            "weekday" => (int)d.DayOfWeek + 1, "hour" => d.Hour, "minute" => d.Minute, "second" => d.Second, "millisecond" => d.Millisecond,
            _ => throw new SqlError(155, $"'{part}' is not a recognized datepart option.")
        };
    }

    public class SqlError : Exception
    {
        public int Number; public byte Class = 16;
        public SqlError(int number, string message, byte cls = 16) : base(message) { Number = number; Class = cls; }
        static readonly HashSet<int> statementLevel = new HashSet<int> { 2627, 2601, 515, 547, 8152, 2628, 50000, 3701, 2714, 1801, 3702, 3703, 15010, 220, 232, 544, 4902, 3728, 1752, 4924, 2812, 201, 8145, 3902, 3903, 628, 22003 };
        public bool StatementLevel => statementLevel.Contains(Number);
    }
}
