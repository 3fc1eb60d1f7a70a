// Stand-in for SQL Server: the T-SQL type of select-list expressions (SUM of money is money, CAST(x AS decimal) is decimal),
// worked out from the parsed query and the tables' declared column types, since SQLite only keeps types for plain columns.
using System;
using System.Collections.Generic;
using System.Linq;
using Microsoft.SqlServer.TransactSql.ScriptDom;

namespace SqlServerStandIn
{
    public sealed partial class Session
    {
        sealed class Scope
        {
            public readonly List<(string alias, string table)> Tables = new List<(string, string)>();
            public readonly Dictionary<string, List<string>> Derived = new Dictionary<string, List<string>>(StringComparer.OrdinalIgnoreCase);
        }

        /// <summary>Declared types of the select list of a query (null where unknown); null when the list has a star.</summary>
        List<string> SelectTypes(QueryExpression q, Ctx ctx)
        {
            while (q is QueryParenthesisExpression p) q = p.QueryExpression;
            if (q is BinaryQueryExpression b) return SelectTypes(b.FirstQueryExpression, ctx);
            if (!(q is QuerySpecification qs) || qs.SelectElements.Any(e => !(e is SelectScalarExpression))) return null;
            var scope = new Scope();
            if (qs.FromClause != null) foreach (var tr in qs.FromClause.TableReferences) AddTables(tr, scope, ctx);
            return qs.SelectElements.Select(e => { try { return TypeOf(((SelectScalarExpression)e).Expression, scope, ctx); } catch { return null; } }).ToList();
        }

        void AddTables(TableReference tr, Scope scope, Ctx ctx)
        {
            switch (tr)
            {
                case NamedTableReference n:
                    scope.Tables.Add((n.Alias?.Value ?? n.SchemaObject.BaseIdentifier.Value, n.SchemaObject.BaseIdentifier.Value)); break;
                case JoinTableReference j: AddTables(j.FirstTableReference, scope, ctx); AddTables(j.SecondTableReference, scope, ctx); break;
                case JoinParenthesisTableReference jp: AddTables(jp.Join, scope, ctx); break;
                case QueryDerivedTable d when d.Alias != null:
                    {
                        var types = SelectTypes(d.QueryExpression, ctx);
                        var names = Names(d.QueryExpression);
                        if (types != null && names != null)
                        {
                            scope.Tables.Add((d.Alias.Value, null));
                            for (int i = 0; i < names.Count; i++) scope.Derived[d.Alias.Value + "." + names[i]] = new List<string> { types[i] };
                        }
                        break;
                    }
            }
        }

        static List<string> Names(QueryExpression q)
        {
            while (q is QueryParenthesisExpression p) q = p.QueryExpression;
            if (q is BinaryQueryExpression b) return Names(b.FirstQueryExpression);
            if (!(q is QuerySpecification qs) || qs.SelectElements.Any(e => !(e is SelectScalarExpression))) return null;
            return qs.SelectElements.Cast<SelectScalarExpression>().Select(e => e.ColumnName?.Value ?? (e.Expression as ColumnReferenceExpression)?.MultiPartIdentifier?.Identifiers.Last().Value ?? "").ToList();
        }

        readonly Dictionary<string, Dictionary<string, string>> columnTypes = new Dictionary<string, Dictionary<string, string>>(StringComparer.OrdinalIgnoreCase);

        Dictionary<string, string> TableColumns(string table)
        {
            if (columnTypes.TryGetValue(table, out var cols)) return cols;
            cols = new Dictionary<string, string>(StringComparer.OrdinalIgnoreCase);
            using (var cmd = conn.CreateCommand())
            {
                cmd.CommandText = "SELECT p.name, CASE WHEN p.type <> '' AND p.type <> 'INTEGER' THEN p.type ELSE coalesce((SELECT type FROM __viewtypes WHERE view = @t AND col = p.name), p.type) END FROM pragma_table_info(@t) p";
                cmd.Parameters.AddWithValue("@t", table);
                try { using var r = cmd.ExecuteReader(); while (r.Read()) cols[r.GetString(0)] = r.IsDBNull(1) ? null : r.GetString(1); } catch { }
            }
            columnTypes[table] = cols;
            return cols;
        }

        string ColumnTypeOf(ColumnReferenceExpression c, Scope scope)
        {
            var ids = c.MultiPartIdentifier?.Identifiers;
            if (ids == null || ids.Count == 0) return null;
            string col = ids.Last().Value, qual = ids.Count > 1 ? ids[ids.Count - 2].Value : null;
            foreach (var (alias, table) in scope.Tables)
            {
                if (qual != null && !alias.Equals(qual, StringComparison.OrdinalIgnoreCase)) continue;
                if (table == null) { if (scope.Derived.TryGetValue(alias + "." + col, out var d)) return d[0]; continue; }
                if (table.StartsWith("#")) continue;
                if (TableColumns(table).TryGetValue(col, out var t)) return string.IsNullOrEmpty(t) ? null : t;
            }
            return null;
        }

        static int Rank(string t)
        {
            var tt = TdsType.FromSqlName(t);
            if (tt == null) return 0;
            return tt.Type switch { 0x6D => 6, 0x6A => 5, 0x6E => 4, 0x26 => tt.MaxLen == 8 ? 3 : 2, 0x68 => 1, _ => 0 };
        }

        string TypeOf(ScalarExpression e, Scope scope, Ctx ctx)
        {
            switch (e)
            {
                case CastCall c: return Renderer.TypeText(c.DataType);
                case ConvertCall c: return Renderer.TypeText(c.DataType);
                case TryCastCall c: return Renderer.TypeText(c.DataType);
                case TryConvertCall c: return Renderer.TypeText(c.DataType);
                case ParenthesisExpression p: return TypeOf(p.Expression, scope, ctx);
                case UnaryExpression u: return TypeOf(u.Expression, scope, ctx);
                case ColumnReferenceExpression c: return ColumnTypeOf(c, scope);
                case VariableReference v: return ctx.Vars.TryGetValue(v.Name.ToLowerInvariant(), out var var) ? var.Type : null;
                // Integer literals are always int in this stub, while SQL Server types an integer
                // literal outside the int range as numeric.
                case IntegerLiteral: return "int";
                case NumericLiteral: return "decimal";
                case MoneyLiteral: return "money";
                // Every string literal is nvarchar in this stub, but in SQL Server only N-prefixed
                // literals are nvarchar and plain quoted ones are varchar.
                case StringLiteral: return "nvarchar";
                // This stub takes the first argument whose type it can work out, whereas SQL
                // Server gives COALESCE the argument type with the highest data type precedence.
                case CoalesceExpression ce: return ce.Expressions.Select(x => TypeOf(x, scope, ctx)).FirstOrDefault(x => x != null);
                case NullIfExpression ni: return TypeOf(ni.FirstExpression, scope, ctx);
                case SearchedCaseExpression sc: return sc.WhenClauses.Select(w => TypeOf(w.ThenExpression, scope, ctx)).Append(sc.ElseExpression != null ? TypeOf(sc.ElseExpression, scope, ctx) : null).OrderByDescending(Rank).FirstOrDefault(x => x != null);
                case SimpleCaseExpression sc: return sc.WhenClauses.Select(w => TypeOf(w.ThenExpression, scope, ctx)).Append(sc.ElseExpression != null ? TypeOf(sc.ElseExpression, scope, ctx) : null).OrderByDescending(Rank).FirstOrDefault(x => x != null);
                case IIfCall ii: return new[] { TypeOf(ii.ThenExpression, scope, ctx), TypeOf(ii.ElseExpression, scope, ctx) }.OrderByDescending(Rank).FirstOrDefault(x => x != null);
                case ScalarSubquery sq: return SelectTypes(sq.QueryExpression, ctx)?.FirstOrDefault();
                case BinaryExpression b:
                    {
                        string l = TypeOf(b.FirstExpression, scope, ctx), r = TypeOf(b.SecondExpression, scope, ctx);
                        var lt = TdsType.FromSqlName(l); var rt = TdsType.FromSqlName(r);
                        if (b.BinaryExpressionType == BinaryExpressionType.Add && (lt?.Type == 0xE7 || rt?.Type == 0xE7)) return lt?.Type == 0xE7 && rt?.Type == 0xE7 ? "nvarchar" : null;
                        if (lt?.Type == 0x6F || rt?.Type == 0x6F) return "datetime";
                        if (l == null || r == null) return null;
                        return Rank(l) >= Rank(r) ? l : r;
                    }
                // LEFT and RIGHT are always nvarchar in this stub, though SQL Server returns
                // varchar for a non-Unicode argument.
                case LeftFunctionCall: case RightFunctionCall: return "nvarchar";
                // Every global variable but @@IDENTITY is int in this stub, while in SQL Server
                // some, such as @@VERSION and @@SERVERNAME, are nvarchar.
                case GlobalVariableExpression g: return g.Name.Equals("@@IDENTITY", StringComparison.OrdinalIgnoreCase) ? "decimal(38,0)" : "int";
                case ParameterlessCall pc: return pc.ParameterlessCallType == ParameterlessCallType.CurrentTimestamp ? "datetime" : "nvarchar";
                case FunctionCall f:
                    {
                        string n = f.FunctionName.Value.ToLowerInvariant();
                        string First() => f.Parameters.Count > 0 ? TypeOf(f.Parameters[0], scope, ctx) : null;
                        switch (n)
                        {
                            case "count": case "len": case "charindex": case "datediff": case "datepart": case "year": case "month": case "day": case "datalength": return "int";
                            case "count_big": return "bigint";
                            // DATEADD and SYSDATETIME give datetime in this stub, but SQL Server's
                            // DATEADD returns the type of its date argument and SYSDATETIME
                            // returns datetime2(7).
                            case "getdate": case "sysdatetime": case "getutcdate": case "dateadd": return "datetime";
                            case "newid": return "uniqueidentifier";
                            case "scope_identity": case "ident_current": return "decimal(38,0)";
                            // For a decimal argument this stub hands back the argument's own type,
                            // while SQL Server widens SUM of decimal to precision 38 and AVG to
                            // precision 38 with at least six decimal places.
                            case "sum": case "avg":
                                {
                                    var t = First(); var tt = TdsType.FromSqlName(t);
                                    if (tt?.Type == 0x26 && tt.MaxLen < 8) return "int";
                                    return t;
                                }
                            case "min": case "max": case "isnull": case "abs": case "round": case "floor": case "ceiling": return First();
                            // These always give nvarchar in this stub, while SQL Server's UPPER,
                            // LOWER, REPLACE and the trims keep varchar for varchar input, and STR
                            // always returns varchar.
                            case "substring": case "upper": case "lower": case "ltrim": case "rtrim": case "replace": case "trim": case "str": case "reverse": return "nvarchar";
                        }
                        if (f.CallTarget != null || !n.StartsWith("tsql_"))
                        {
                            using var cmd = conn.CreateCommand();
                            cmd.CommandText = "SELECT definition FROM __modules WHERE name = @n AND trim(type) = 'FN'";
                            cmd.Parameters.AddWithValue("@n", n);
                            if (cmd.ExecuteScalar() is string def)
                            {
                                var fb = (FunctionStatementBody)((TSqlScript)ModuleRenderer(def).Root).Batches[0].Statements[0];
                                if (fb.ReturnType is ScalarFunctionReturnType st) return Renderer.TypeText(st.DataType);
                            }
                        }
                        return null;
                    }
            }
            return null;
        }
    
        sealed class LiteralFinder : TSqlFragmentVisitor
        {
            public readonly List<NamedTableReference> Tables = new List<NamedTableReference>();
            public readonly List<(ScalarExpression col, ScalarExpression lit)> Pairs = new List<(ScalarExpression, ScalarExpression)>();
            public override void Visit(NamedTableReference n) => Tables.Add(n);
            public override void Visit(BooleanComparisonExpression n) { Pairs.Add((n.FirstExpression, n.SecondExpression)); Pairs.Add((n.SecondExpression, n.FirstExpression)); }
            public override void Visit(BooleanTernaryExpression n) { Pairs.Add((n.FirstExpression, n.SecondExpression)); Pairs.Add((n.FirstExpression, n.ThirdExpression)); }
            public override void Visit(InPredicate n) { if (n.Values != null) foreach (var v in n.Values) Pairs.Add((n.Expression, v)); }
        }

        /// <summary>A string compared with a datetime column or variable is a datetime in T-SQL ('2019/03/10', '03/10/2019',
        /// an nvarchar parameter); SQLite compares text, so such literals are rewritten to the stored form and such variables converted.</summary>
        void DateLiterals(TSqlStatement st, Ctx ctx)
        {
            var f = new LiteralFinder();
            st.Accept(f);
            if (f.Pairs.Count == 0) return;
            var scope = new Scope();
            foreach (var t in f.Tables) scope.Tables.Add((t.Alias?.Value ?? t.SchemaObject.BaseIdentifier.Value, t.SchemaObject.BaseIdentifier.Value));
            string VarType(ScalarExpression e) => e is VariableReference v && ctx.Vars.TryGetValue(v.Name.ToLowerInvariant(), out var var) ? var.Type : null;
            foreach (var (col, lit) in f.Pairs)
            {
                string type;
                try { type = col is ColumnReferenceExpression cr ? ColumnTypeOf(cr, scope) : VarType(col); } catch { continue; }
                if (TdsType.FromSqlName(type)?.Type != 0x6F) continue;
                if (lit is StringLiteral sl) try { ctx.R.Override(sl, Renderer.Lit((string)Values.Convert(sl.Value, type))); } catch (SqlError) { }
                if (lit is VariableReference && TdsType.FromSqlName(VarType(lit))?.Type == 0xE7) ctx.R.Override(lit, "tsql_convert('datetime', \u0001, NULL)");
            }
        }
}
}
