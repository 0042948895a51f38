// Part of the stand-in for System.Data.OleDb over Jet: turns the Access SQL that the program sends into SQLite's.
// - 'delete * from T' loses its '*';
// - each '?' parameter becomes @p0, @p1, ... in order, as OLE DB binds them by position;
// - a number or '?' run into a keyword ('1=1And ...', 'like ?And ...') gets a space, which SQLite needs.
// Text in quotes passes as it is. '%' is already SQLite's LIKE wildcard.
using System.Text;
using System.Text.RegularExpressions;

namespace System.Data.OleDb
{
    internal static class AccessSql
    {
        public static string ToSqlite(string sql)
        {
            var text = new StringBuilder();
            int parameter = 0;
            for (int i = 0; i < sql.Length; i++)
            {
                char c = sql[i];
                if (c == '\'')
                {
                    int end = sql.IndexOf('\'', i + 1);
                    if (end < 0)
                        end = sql.Length - 1;
                    text.Append(sql, i, end - i + 1);
                    i = end;
                }
                else if (c == '?')
                {
                    text.Append("@p").Append(parameter++);
                    if (i + 1 < sql.Length && IsWordChar(sql[i + 1]))
                        text.Append(' ');
                }
                else if (char.IsDigit(c) && (i == 0 || !IsWordChar(sql[i - 1])))
                {
                    int end = i;
                    while (end + 1 < sql.Length && (char.IsDigit(sql[end + 1]) || sql[end + 1] == '.' || IsExponent(sql, end + 1)))
                        end += IsExponent(sql, end + 1) ? 2 : 1;
                    text.Append(sql, i, end - i + 1);
                    if (end + 1 < sql.Length && IsWordChar(sql[end + 1]))
                        text.Append(' ');
                    i = end;
                }
                else
                {
                    text.Append(c);
                }
            }
            return Regex.Replace(text.ToString(), @"^\s*delete\s+\*\s*from\b", "delete from", RegexOptions.IgnoreCase);
        }

        private static bool IsWordChar(char c) => char.IsLetterOrDigit(c) || c == '_';

        // 'E+5', 'E-5' or 'E5' after the digits of a number, as VB writes a Double.
        private static bool IsExponent(string sql, int i) =>
            (sql[i] == 'E' || sql[i] == 'e') && i + 1 < sql.Length && (char.IsDigit(sql[i + 1]) || sql[i + 1] == '+' || sql[i + 1] == '-');
    }
}
