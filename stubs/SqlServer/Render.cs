// Stand-in for SQL Server: renders parsed T-SQL (ScriptDom) as SQLite SQL, token by token, rewriting the forms SQLite lacks.
using System;
using System.Collections.Generic;
using System.Linq;
using System.Text;
using Microsoft.SqlServer.TransactSql.ScriptDom;

namespace SqlServerStandIn
{
    public sealed class Renderer
    {
        readonly Session s;
        readonly IList<TSqlParserToken> toks;
        readonly Dictionary<int, List<TSqlFragment>> specials = new Dictionary<int, List<TSqlFragment>>();
        readonly HashSet<TSqlFragment> active = new HashSet<TSqlFragment>();
        public HashSet<string> Vars = new HashSet<string>();
        public Dictionary<string, string> Subst;          // variable -> SQL (inline table functions)
        public HashSet<int> Skip = new HashSet<int>();     // token indexes left out (SELECT ... INTO)
        public readonly TSqlFragment Root;

        public Renderer(Session s, TSqlFragment root)
        {
            this.s = s; Root = root; toks = root.ScriptTokenStream;
            root.Accept(new Collector(this));
        }

        void Add(TSqlFragment f)
        {
            if (f.FirstTokenIndex < 0) return;
            if (!specials.TryGetValue(f.FirstTokenIndex, out var l)) specials[f.FirstTokenIndex] = l = new List<TSqlFragment>();
            l.Add(f);
            l.Sort((a, b) => b.LastTokenIndex.CompareTo(a.LastTokenIndex));
        }

        sealed class Collector : TSqlFragmentVisitor
        {
            readonly Renderer r;
            public Collector(Renderer r) { this.r = r; }
            public override void Visit(BinaryExpression n) { if (n.BinaryExpressionType == BinaryExpressionType.Add || n.BinaryExpressionType == BinaryExpressionType.Subtract) r.Add(n); }
            public override void Visit(FunctionCall n) => r.Add(n);
            public override void Visit(ConvertCall n) => r.Add(n);
            public override void Visit(CastCall n) => r.Add(n);
            public override void Visit(TryConvertCall n) => r.Add(n);
            public override void Visit(TryCastCall n) => r.Add(n);
            public override void Visit(LeftFunctionCall n) => r.Add(n);
            public override void Visit(RightFunctionCall n) => r.Add(n);
            public override void Visit(ParameterlessCall n) => r.Add(n);
            public override void Visit(GlobalVariableExpression n) => r.Add(n);
            public override void Visit(NamedTableReference n) => r.Add(n);
            public override void Visit(VariableTableReference n) => r.Add(n);
            public override void Visit(SchemaObjectFunctionTableReference n) => r.Add(n);
            public override void Visit(QuerySpecification n) { if (n.TopRowFilter != null || n.OffsetClause != null) r.Add(n); }
            public override void Visit(SelectScalarExpression n) { if (n.ColumnName != null || (n.Expression is ColumnReferenceExpression c && c.ColumnType != ColumnType.Wildcard && c.MultiPartIdentifier != null)) r.Add(n); }
            public override void Visit(ColumnReferenceExpression n) { if (n.MultiPartIdentifier != null && n.MultiPartIdentifier.Count > 2) r.Add(n); }
            public override void Visit(QualifiedJoin n) { if (n.SecondTableReference is JoinTableReference) r.Add(n); }
        }

        public static string Q(string id) => "\"" + id.Replace("\"", "\"\"") + "\"";
        public static string Lit(string v) => v == null ? "NULL" : "'" + v.Replace("'", "''") + "'";

        readonly Dictionary<TSqlFragment, string> overrides = new Dictionary<TSqlFragment, string>();

        /// <summary>Renders a fragment as the given SQL from now on (\u0001 in it stands for the fragment's own rendering).</summary>
        public void Override(TSqlFragment f, string sql) { if (!overrides.ContainsKey(f)) Add(f); overrides[f] = sql; }

        public string R(TSqlFragment f)
        {
            if (f == null) return "";
            if (!active.Contains(f) && specials.TryGetValue(f.FirstTokenIndex, out var l) && l.Contains(f))
            {
                active.Add(f);
                try { return Special(f); } finally { active.Remove(f); }
            }
            if (f is ExistsPredicate && toks[f.FirstTokenIndex].TokenType != TSqlTokenType.Exists) return "EXISTS " + Range(f.FirstTokenIndex, f.LastTokenIndex);
            return Range(f.FirstTokenIndex, f.LastTokenIndex);
        }

        public string Range(int a, int b)
        {
            var sb = new StringBuilder();
            for (int i = a; i <= b; i++)
            {
                if (Skip.Contains(i)) continue;
                if (specials.TryGetValue(i, out var l))
                {
                    var n = l.FirstOrDefault(x => x.LastTokenIndex <= b && !active.Contains(x));
                    if (n != null) { sb.Append(R(n)); i = n.LastTokenIndex; continue; }
                }
                sb.Append(Tok(i));
            }
            return sb.ToString();
        }

        string Tok(int i)
        {
            var t = toks[i];
            switch (t.TokenType)
            {
                case TSqlTokenType.QuotedIdentifier:
                    if (t.Text.StartsWith("[")) return Q(t.Text.Substring(1, t.Text.Length - 2).Replace("]]", "]"));
                    return t.Text;
                case TSqlTokenType.UnicodeStringLiteral: return t.Text.Substring(1);
                case TSqlTokenType.Variable:
                    {
                        string v = t.Text.ToLowerInvariant();
                        if (v.StartsWith("@@")) return t.Text;
                        return Variable(v);
                    }
                case TSqlTokenType.HexLiteral:
                    {
                        string h = t.Text.Substring(2); if (h.Length % 2 == 1) h = "0" + h;
                        return "X'" + h + "'";
                    }
                case TSqlTokenType.Identifier:
                    if (t.Text.StartsWith("#")) return Q(t.Text);
                    return t.Text;
            }
            return t.Text;
        }

        string Variable(string v)
        {
            if (Subst != null && Subst.TryGetValue(v, out var sql)) return "(" + sql + ")";
            Vars.Add(v); return v.Replace("@@", "@__");
        }

        public string TableName(SchemaObjectName o) =>
            s.TableName(o.DatabaseIdentifier?.Value, o.SchemaIdentifier?.Value, o.BaseIdentifier.Value);

        public static string TypeText(DataTypeReference dt)
        {
            if (dt == null) return "sql_variant";
            string name = dt.Name.BaseIdentifier.Value.ToLowerInvariant();
            if (name == "sysname") return "nvarchar(128)";
            if (dt is ParameterizedDataTypeReference p && p.Parameters.Count > 0)
                return name + "(" + string.Join(",", p.Parameters.Select(x => x.Value.ToLowerInvariant())) + ")";
            return name;
        }

        string Args(IList<ScalarExpression> ps) => string.Join(", ", ps.Select(R));

        string Special(TSqlFragment f)
        {
            if (overrides.TryGetValue(f, out var o)) return o.Replace("\u0001", Range(f.FirstTokenIndex, f.LastTokenIndex));
            switch (f)
            {
                case BinaryExpression b: return (b.BinaryExpressionType == BinaryExpressionType.Add ? "tsql_add(" : "tsql_sub(") + R(b.FirstExpression) + ", " + R(b.SecondExpression) + ")";
                case ConvertCall c: return "tsql_convert(" + Lit(TypeText(c.DataType)) + ", " + R(c.Parameter) + ", " + (c.Style != null ? R(c.Style) : "NULL") + ")";
                case CastCall c: return "tsql_convert(" + Lit(TypeText(c.DataType)) + ", " + R(c.Parameter) + ", NULL)";
                case TryConvertCall c: return "tsql_try_convert(" + Lit(TypeText(c.DataType)) + ", " + R(c.Parameter) + ", " + (c.Style != null ? R(c.Style) : "NULL") + ")";
                case TryCastCall c: return "tsql_try_convert(" + Lit(TypeText(c.DataType)) + ", " + R(c.Parameter) + ", NULL)";
                case LeftFunctionCall c: return "tsql_left(" + Args(c.Parameters) + ")";
                case RightFunctionCall c: return "tsql_right(" + Args(c.Parameters) + ")";
                case ParameterlessCall c:
                    return c.ParameterlessCallType == ParameterlessCallType.CurrentTimestamp ? Session.Now : "tsql_user()";
                case GlobalVariableExpression g:
                    {   // a name that is no global variable is a local variable named @@... (SQLite parameter @__...)
                        string gv = s.GlobalVariable(g.Name);
                        if (gv != null) return gv;
                        return Variable(g.Name.ToLowerInvariant());
                    }
                case FunctionCall fc: return Function(fc);
                case NamedTableReference t:
                    return TableName(t.SchemaObject) + (t.Alias != null ? " AS " + Q(t.Alias.Value) : "");
                case VariableTableReference v:
                    return "temp." + Q(v.Variable.Name.ToLowerInvariant()) + (v.Alias != null ? " AS " + Q(v.Alias.Value) : "");
                case SchemaObjectFunctionTableReference tf:
                    return "(" + s.InlineFunction(tf.SchemaObject.BaseIdentifier.Value, tf.Parameters.Select(R).ToList(), this) + ")" + (tf.Alias != null ? " AS " + Q(tf.Alias.Value) : "");
                case QuerySpecification q:
                    {
                        // TOP n -> LIMIT n; OFFSET a ROWS FETCH NEXT b ROWS ONLY -> LIMIT b OFFSET a
                        var top = q.TopRowFilter; var off = q.OffsetClause;
                        int end = off != null ? off.FirstTokenIndex - 1 : q.LastTokenIndex;
                        string body = top != null ? Range(q.FirstTokenIndex, top.FirstTokenIndex - 1) + " " + Range(top.LastTokenIndex + 1, end) : Range(q.FirstTokenIndex, end);
                        if (off != null) return body + " LIMIT " + (off.FetchExpression != null ? R(off.FetchExpression) : "-1") + " OFFSET " + R(off.OffsetExpression);
                        // TOP n PERCENT is dropped here and every row is returned, unlike SQL
                        // Server, which returns that percentage of the rows; WITH TIES is also
                        // ignored below, so tied rows past n are cut off instead of being
                        // included.
                        if (top.Percent) return body;
                        return body + " LIMIT " + R(top.Expression);
                    }
                case SelectScalarExpression se:
                    return R(se.Expression) + " AS " + Q(se.ColumnName != null ? se.ColumnName.Value : ((ColumnReferenceExpression)se.Expression).MultiPartIdentifier.Identifiers.Last().Value);
                case QualifiedJoin j:
                    {   // A JOIN B JOIN C ON x ON y -> A JOIN (B JOIN C ON x) ON y
                        var b = j.SecondTableReference;
                        return Range(j.FirstTokenIndex, b.FirstTokenIndex - 1) + "(" + R(b) + ")" + Range(b.LastTokenIndex + 1, j.LastTokenIndex);
                    }
                case ColumnReferenceExpression cr:
                    {
                        var ids = cr.MultiPartIdentifier.Identifiers;
                        return Q(ids[ids.Count - 2].Value) + "." + Q(ids[ids.Count - 1].Value);
                    }
            }
            return Range(f.FirstTokenIndex, f.LastTokenIndex);
        }

        string Function(FunctionCall fc)
        {
            string name = fc.FunctionName.Value.ToLowerInvariant();
            var ps = fc.Parameters;
            string A(int i) => R(ps[i]);
            if (fc.CallTarget == null)
            {
                switch (name)
                {
                    case "isnull": return "ifnull(" + Args(ps) + ")";
                    case "getdate": case "sysdatetime": case "current_timestamp": return Session.Now;
                    case "getutcdate": case "sysutcdatetime": return "strftime('%Y-%m-%d %H:%M:%f','now')";
                    case "len": return "tsql_len(" + Args(ps) + ")";
                    // SQLite length() counts characters for text, while SQL Server DATALENGTH
                    // counts bytes, so an nvarchar value such as N'ab' gives 2 here instead of 4.
                    case "datalength": return "length(" + Args(ps) + ")";
                    case "substring": return "substr(" + Args(ps) + ")";
                    case "charindex": return "tsql_charindex(" + Args(ps) + ")";
                    case "year": case "month": case "day": case "floor": case "ceiling": case "power": case "sqrt":
                    case "replicate": case "space": case "str": case "reverse": case "isnumeric": case "isdate":
                        return "tsql_" + name + "(" + Args(ps) + ")";
                    case "dateadd": case "datediff": case "datepart": case "datename":
                        return "tsql_" + (name == "datename" ? "datepart" : name) + "(" + Lit(ps[0] is ColumnReferenceExpression ? ((ColumnReferenceExpression)ps[0]).MultiPartIdentifier.Identifiers[0].Value : R(ps[0]).Trim('\'')) + ", " + string.Join(", ", ps.Skip(1).Select(R)) + ")";
                    case "newid": return "tsql_newid()";
                    // Both map to the connection's last inserted rowid, so IDENT_CURRENT ignores
                    // its table argument, unlike SQL Server, where IDENT_CURRENT reports that
                    // table's last identity value from any session and SCOPE_IDENTITY is limited
                    // to the current scope.
                    case "scope_identity": case "ident_current": return "last_insert_rowid()";
                    case "count_big": name = "count"; break;
                    case "object_id": return "tsql_object_id(" + A(0) + ")";
                    case "object_name": return "tsql_object_name(" + A(0) + ")";
                    case "objectproperty": return "tsql_objectproperty(" + A(0) + ", " + A(1) + ")";
                    case "db_name": return ps.Count == 0 ? Lit(s.Database) : "tsql_db_name(" + A(0) + ")";
                    case "db_id": return "tsql_db_id(" + (ps.Count == 0 ? Lit(s.Database) : A(0)) + ")";
                    case "serverproperty": return "tsql_serverproperty(" + A(0) + ")";
                    // Every one of these gives the same value and any argument is ignored, unlike
                    // SQL Server, where USER_NAME and CURRENT_USER give the database user while
                    // SUSER_SNAME, SUSER_NAME and SYSTEM_USER give the login name.
                    case "user_name": case "suser_sname": case "suser_name": case "system_user": case "current_user": return "tsql_user()";
                    case "host_name": return "tsql_host()";
                    case "app_name": return "tsql_app()";
                    case "error_number": return "tsql_error(0)";
                    case "error_message": return "tsql_error(1)";
                    case "error_severity": return "tsql_error(2)";
                    case "error_state": return "tsql_error(3)";
                    case "error_line": return "tsql_error(4)";
                    case "error_procedure": return "tsql_error(5)";
                    // The third ROUND argument is dropped, so a nonzero value rounds instead of
                    // truncating, as SQL Server would.
                    case "round": if (ps.Count == 3) return "round(" + A(0) + ", " + A(1) + ")"; break;
                    case "ascii": return "unicode(" + Args(ps) + ")";
                    case "nchar": return "char(" + Args(ps) + ")";
                    case "stuff": return "tsql_stuff(" + Args(ps) + ")";
                    case "sign": return "tsql_sign(" + Args(ps) + ")";
                    case "concat": return "(" + string.Join(" || ", ps.Select(p => "ifnull(" + R(p) + ", '')")) + ")";
                }
            }
            string distinct = fc.UniqueRowFilter == UniqueRowFilter.Distinct ? "DISTINCT " : "";
            return name + "(" + distinct + Args(ps) + ")" + (fc.OverClause != null ? " " + R(fc.OverClause) : "");
        }
    }
}
