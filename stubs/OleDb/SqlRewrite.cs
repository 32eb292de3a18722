// Stands in for the SQL dialects of System.Data.OleDb's Jet and SQL Server providers: rewrites the few tokens
// of Access SQL and T-SQL that MariaDB does not run, before MySqlConnector sends the text. Text inside
// '...' and "..." literals stays as it is, but for a German date compared with a date column.
using System;
using System.Collections.Generic;
using System.Globalization;
using System.Text;
using System.Text.RegularExpressions;

namespace OleDb
{
    internal static class SqlRewrite
    {
        private static readonly Regex QuotedIdentifier =
            new Regex(@"^\s*SET\s+QUOTED_IDENTIFIER\s+(ON|OFF)\s*;?\s*$", RegexOptions.IgnoreCase);
        private static readonly Regex TopN = new Regex(@"\G\s+TOP\s+(\d+)\b", RegexOptions.IgnoreCase);
        private static readonly Regex DeleteFromFrom =
            new Regex(@"^(\s*DELETE)\s+FROM(\s+[\w.\[\]`]+\s+FROM\b)", RegexOptions.IgnoreCase);
        private static readonly Regex ComparedColumn = new Regex(@"(\w+)`?\s*(<=|>=|<>|!=|=|<|>)\s*$", RegexOptions.RightToLeft);
        private static readonly string[] GermanDate = { "d.M.yyyy", "d.M.yyyy H:mm", "d.M.yyyy H:mm:ss" };

        /// <summary>
        /// #MM/dd/yyyy[ HH:mm:ss]# becomes 'yyyy-MM-dd HH:mm:ss'; [name] becomes `name`; SELECT [DISTINCT] TOP n ...
        /// becomes SELECT [DISTINCT] ... LIMIT n (at the end of its statement or bracket); TRUE/FALSE become
        /// Jet's -1/0; each ? placeholder becomes @p0, @p1, ... in order; SET QUOTED_IDENTIFIER is dropped;
        /// T-SQL's DELETE FROM t FROM t JOIN ... becomes DELETE t FROM t JOIN ...; 'd.M.yyyy[ H:mm[:ss]]' after
        /// a comparison with a column that isDateColumn names a date column becomes 'yyyy-MM-dd HH:mm:ss', as SQL
        /// Server read it in German.
        /// </summary>
        internal static string Rewrite(string sql, out int placeholders, Func<string, bool> isDateColumn)
        {
            placeholders = 0;
            if (sql == null) return "";
            if (QuotedIdentifier.IsMatch(sql)) return "DO 0";
            sql = DeleteFromFrom.Replace(sql, "$1$2");

            var sb = new StringBuilder(sql.Length + 16);
            int depth = 0;
            var limits = new Dictionary<int, string>();   // bracket depth -> pending LIMIT
            string lastWord = "", wordBefore = "";
            int i = 0;
            while (i < sql.Length)
            {
                char c = sql[i];
                if (c == '\'' || c == '"' || c == '`')
                {
                    int end = EndOfQuoted(sql, i, c);
                    DateTime d;
                    Match m;
                    if (c == '\'' && end - i > 2
                        && DateTime.TryParseExact(sql.Substring(i + 1, end - i - 2), GermanDate, CultureInfo.InvariantCulture,
                                                  DateTimeStyles.None, out d)
                        && (m = ComparedColumn.Match(sb.ToString())).Success && isDateColumn(m.Groups[1].Value))
                        sb.Append('\'').Append(d.ToString("yyyy-MM-dd HH:mm:ss", CultureInfo.InvariantCulture)).Append('\'');
                    else
                        sb.Append(sql, i, end - i);
                    i = end;
                    lastWord = "'";
                    continue;
                }
                if (c == '[')
                {
                    int end = sql.IndexOf(']', i + 1);
                    if (end > i)
                    {
                        sb.Append('`').Append(sql, i + 1, end - i - 1).Append('`');
                        i = end + 1;
                        lastWord = "`";
                        continue;
                    }
                }
                if (c == '#')
                {
                    int end = sql.IndexOf('#', i + 1);
                    DateTime d;
                    if (end > i && DateTime.TryParse(sql.Substring(i + 1, end - i - 1), CultureInfo.InvariantCulture,
                                                     DateTimeStyles.None, out d))
                    {
                        sb.Append('\'').Append(d.ToString("yyyy-MM-dd HH:mm:ss", CultureInfo.InvariantCulture)).Append('\'');
                        i = end + 1;
                        lastWord = "'";
                        continue;
                    }
                }
                if (c == '?')
                {
                    sb.Append("@p").Append(placeholders++);
                    i++;
                    lastWord = "?";
                    continue;
                }
                if (c == '(') depth++;
                if (c == ')' || c == ';') Flush(sb, limits, depth);
                if (c == ')' && depth > 0) depth--;
                if (char.IsLetter(c) || c == '_')
                {
                    int end = i;
                    while (end < sql.Length && (char.IsLetterOrDigit(sql[end]) || sql[end] == '_' || sql[end] == '$')) end++;
                    string word = sql.Substring(i, end - i);
                    string upper = word.ToUpperInvariant();
                    i = end;
                    if ((upper == "TRUE" || upper == "FALSE") && lastWord != "IS" && !(lastWord == "NOT" && wordBefore == "IS"))
                        sb.Append(upper == "TRUE" ? "-1" : "0");
                    else
                        sb.Append(word);
                    if (upper == "SELECT" || upper == "DISTINCT")
                    {
                        Match m = TopN.Match(sql, i);
                        if (m.Success && (upper == "SELECT" || lastWord == "SELECT"))
                        {
                            limits[depth] = m.Groups[1].Value;
                            i += m.Length;
                        }
                    }
                    wordBefore = lastWord;
                    lastWord = upper;
                    continue;
                }
                if (!char.IsWhiteSpace(c)) { wordBefore = lastWord; lastWord = c.ToString(); }
                sb.Append(c);
                i++;
            }
            Flush(sb, limits, depth);
            return sb.ToString();
        }

        private static void Flush(StringBuilder sb, Dictionary<int, string> limits, int depth)
        {
            string n;
            if (!limits.TryGetValue(depth, out n)) return;
            limits.Remove(depth);
            int len = sb.Length;
            while (len > 0 && char.IsWhiteSpace(sb[len - 1])) len--;
            sb.Insert(len, " LIMIT " + n);
        }

        /// <summary>Index just past a literal or quoted name that starts at start; a doubled quote stays inside.</summary>
        private static int EndOfQuoted(string sql, int start, char quote)
        {
            int i = start + 1;
            while (i < sql.Length)
            {
                if (sql[i] == quote)
                {
                    if (i + 1 < sql.Length && sql[i + 1] == quote) { i += 2; continue; }
                    return i + 1;
                }
                i++;
            }
            return sql.Length;
        }
    }
}
