/*
 * Helpers for building and splitting the CSV text that the import classes send.
 * AppendCustomFieldHeader and AppendCustomFieldValues add extra columns to a header line and a
 * record line. When both get the same key list, each value lands under its header. AppendTracking
 * adds a true or false column per key. ToRows cuts the finished text into lines through
 * SplitOutsideQuotes, so a line break inside a quoted field stays in its row.
 */
using System.Collections.Generic;
using System.Linq;
using System.Text;
using CALDERIX.Fishbowl.Client.Models.JSON.Common;

namespace CALDERIX.Fishbowl.Client.Import.Common
{
    public static class CSVTools
    {
        /// <summary>
        /// Each key adds a comma, then Prefix plus the key, unquoted. Keys Dept and Badge with
        /// prefix CF- give ,CF-Dept,CF-Badge, and an empty list gives an empty string.
        /// </summary>
        public static string AppendCustomFieldHeader(string Prefix, List<string> keys)
        {
            var SBuilder = new StringBuilder();
            foreach (var key in keys)
            {
                SBuilder.Append("," + Prefix + key);
            }
            return SBuilder.ToString();

        }

        public static string AppendCustomFieldValues(this List<string> keys, Dictionary<string, object> customFields)
        {
            var SBuilder = new StringBuilder();
            foreach (var key in keys)
            {

                if (customFields.ContainsKey(key))
                {
                    // Inner quotes are doubled, so He said "hi" becomes ,"He said ""hi""". A null
                    // value becomes ,"" while a key that is absent leaves a bare comma.
                    var Value = customFields[key]?.ToString()?.Replace("\"", "\"\"");
                    SBuilder.Append(",\"" + Value + "\"");
                }
                else
                {
                    SBuilder.Append(",");
                }

            }
            return SBuilder.ToString();

        }

        public static string AppendTracking(List<string> keys, List<string> tracks)
        {
            var SBuilder = new StringBuilder();
            foreach (var key in keys)
            {

                // Keys Lot and Serial with tracks holding only Serial give ,"false","true".
                if (tracks.Contains(key))
                {
                    var Value = "true";
                    SBuilder.Append(",\"" + Value + "\"");
                }
                else
                {
                    var Value = "false";
                    SBuilder.Append(",\"" + Value + "\"");
                }

            }
            return SBuilder.ToString();

        }

        /// <summary>
        /// Splits on CRLF only if the text holds both \r and \n anywhere. Otherwise it splits on
        /// \n, in both cases outside quoted fields. Whitespace-only lines are dropped.
        /// </summary>
        public static Rows ToRows(this string csv_string)
        {
            var rows = new Rows();
            string[] list;
            if (csv_string.Contains('\r') && csv_string.Contains('\n'))
            {
                list = SplitOutsideQuotes(csv_string, "\r\n");
            }
            else
            {
                list = SplitOutsideQuotes(csv_string, "\n");
            }

            foreach (var item in list)
            {
                if (!string.IsNullOrWhiteSpace(item))
                {
                    rows.Row.Add(item);
                }
            }

            return rows;

        }

        private static string[] SplitOutsideQuotes(string text, string separator)
        {
            var parts = new List<string>();
            var inQuotes = false;
            var start = 0;
            for (var i = 0; i < text.Length; i++)
            {
                if (text[i] == '"')
                {
                    // An escaped quote pair flips the flag twice, so it leaves the quoted state
                    // unchanged.
                    inQuotes = !inQuotes;
                }
                else if (!inQuotes && string.CompareOrdinal(text, i, separator, 0, separator.Length) == 0)
                {
                    parts.Add(text.Substring(start, i - start));
                    start = i + separator.Length;
                    // This is set one before the next start because the loop's i++ moves it onto
                    // that position.
                    i = start - 1;
                }
            }
            // The last piece is always added, so text ending in the separator yields a trailing
            // empty string, which ToRows filters out.
            parts.Add(text.Substring(start));
            return parts.ToArray();
        }
    }
}
