// Part of the System.Data.SqlServerCe stand-in: carries the SQL Server Compact SQL that 001 really sends over to
// SQLite. The project's SQL stays as written; only these constructs, all found in 001's SQL, are carried over:
//  - ALTER TABLE t ALTER COLUMN ID Identity (1, 1)   (ConfigHelper.restore: resets the numbering)
//                                                     -> UPDATE sqlite_sequence SET seq = 0 WHERE name = 't'
//  - INSERT t (...) without INTO, DELETE t WHERE ... without FROM
//                                  (F_G_ODT_Fitasc_starttime: INSERT tab_gare_online, F_DC_Sincro, F_DC_Risultati)
//  - a number run into the next word, "gara= 5AND it= 0", "n_campo=3ORDER BY"  (SQL Compact splits them; SQLite
//    stops at "unrecognized token")                  -> "5 AND", "3 ORDER"
//  - data_num (ddmmyyyy text) compared with a bare number, "data_num = 01022024" (TimeTable, ConfigHelper.setto_giorno):
//    SQL Compact compares the text as a number       -> CAST(data_num AS INTEGER) = 01022024
//  - CREATE TABLE of DBMulti.sql: "int IDENTITY (1,1) PRIMARY KEY" -> INTEGER PRIMARY KEY AUTOINCREMENT, and
//    nvarchar(n) compares without case as SQL Compact does -> nvarchar(n) COLLATE NOCASE
// [bracketed] names, @name parameters and the rest of the SQL that 001 sends are the same in SQLite.
using System.Text;
using System.Text.RegularExpressions;

namespace System.Data.SqlServerCe
{
    internal static class SqlCeSql
    {
        private static readonly Regex Identity = new Regex(
            @"^\s*ALTER\s+TABLE\s+\[?(\w+)\]?\s+ALTER\s+COLUMN\s+\[?\w+\]?\s+IDENTITY\s*\(\s*(\d+)\s*,\s*\d+\s*\)\s*;?\s*$",
            RegexOptions.IgnoreCase);
        private static readonly Regex InsertWithoutInto = new Regex(@"^(\s*INSERT)(?>\s+)(?!INTO\b)", RegexOptions.IgnoreCase);
        private static readonly Regex DeleteWithoutFrom = new Regex(@"^(\s*DELETE)(?>\s+)(?!FROM\b)", RegexOptions.IgnoreCase);
        private static readonly Regex NumberRunIntoWord = new Regex(@"(?<![\w.])(\d+(?:\.\d+)?)(?=[A-Za-z_])");
        private static readonly Regex DataNumAsNumber = new Regex(@"\b((?:\w+\.)?data_num)\s*(=|<>)\s*(?=\d)", RegexOptions.IgnoreCase);
        private static readonly Regex CreateTable = new Regex(@"^(\s*--[^\n]*\n)*\s*CREATE\s+TABLE\b", RegexOptions.IgnoreCase);
        private static readonly Regex IdentityKey = new Regex(
            @"\bint\s+IDENTITY\s*\(\s*1\s*,\s*1\s*\)\s+(NOT\s+NULL\s+)?PRIMARY\s+KEY", RegexOptions.IgnoreCase);
        private static readonly Regex Nvarchar = new Regex(@"\bnvarchar\s*\(\s*\d+\s*\)", RegexOptions.IgnoreCase);

        public static string Rewrite(string sql)
        {
            if (string.IsNullOrEmpty(sql)) return sql;

            Match identity = Identity.Match(sql);
            if (identity.Success)
                return "UPDATE sqlite_sequence SET seq = " + (long.Parse(identity.Groups[2].Value) - 1) +
                       " WHERE name = '" + identity.Groups[1].Value + "' COLLATE NOCASE";

            sql = InsertWithoutInto.Replace(sql, "$1 INTO ");
            sql = DeleteWithoutFrom.Replace(sql, "$1 FROM ");
            bool create = CreateTable.IsMatch(sql);
            return OutsideStrings(sql, part =>
            {
                part = NumberRunIntoWord.Replace(part, "$1 ");
                part = DataNumAsNumber.Replace(part, "CAST($1 AS INTEGER) $2 ");
                if (create)
                {
                    part = IdentityKey.Replace(part, "INTEGER PRIMARY KEY AUTOINCREMENT");
                    part = Nvarchar.Replace(part, "$0 COLLATE NOCASE");
                }
                return part;
            });
        }

        // Applies change to the SQL outside its '...' string literals ('' inside a literal is a quote) and
        // -- comments, which stay as they are.
        private static string OutsideStrings(string sql, Func<string, string> change)
        {
            var result = new StringBuilder();
            int start = 0, i = 0;
            while (i < sql.Length)
            {
                int end;
                if (sql[i] == '\'')
                {
                    end = i + 1;
                    while (end < sql.Length && (sql[end] != '\'' || (end + 1 < sql.Length && sql[end + 1] == '\'')))
                        end += sql[end] == '\'' ? 2 : 1;
                    end = Math.Min(end + 1, sql.Length);
                }
                else if (sql[i] == '-' && i + 1 < sql.Length && sql[i + 1] == '-')
                {
                    end = sql.IndexOf('\n', i);
                    if (end < 0) end = sql.Length;
                }
                else
                {
                    i++;
                    continue;
                }
                result.Append(change(sql.Substring(start, i - start)));
                result.Append(sql, i, end - i);
                start = i = end;
            }
            result.Append(change(sql.Substring(start)));
            return result.ToString();
        }
    }
}
