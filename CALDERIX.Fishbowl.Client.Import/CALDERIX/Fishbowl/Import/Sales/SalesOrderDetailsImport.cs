/*
 * Turns a list of sales order detail rows into CSV text and wraps that text in an import request;
 * ToImport calls ToCSV, which writes one header line and then one line per row. The fixed columns
 * come from CsvHelper automapping of SalesOrderDetails. Each row's two custom field dictionaries
 * add extra columns, and the header's key order is reused for every row's values so that values
 * line up with their columns.
 */
using System;
using System.IO;
using CsvHelper;
using System.Linq;
using System.Text;
using System.Collections.Generic;
using CALDERIX.Fishbowl.Client.Models.JSON.Requests;
using CALDERIX.Fishbowl.Client.Import.Common;

namespace CALDERIX.Fishbowl.Import.Sales
{
    public class SalesOrderDetailsImport : CALDERIX.Fishbowl.Client.Import.IImportBase
    {
        /// <summary>
        /// Must be non-null when ToCSV runs, and so must each row's CustomFields and
        /// ItemCustomFields, because SelectMany reads their Keys.
        /// </summary>
        public List<SalesOrderDetails> SODetails { get; set; }

        public string ToCSV()
        {
            // Header columns are the distinct keys across all rows, and each data row writes its
            // values in that same key order so they line up with the header.
            List<String> SODetailCustomFieldHeaders = this.SODetails.SelectMany(k => k.CustomFields.Keys).Distinct().ToList();
            // This list is built separately from the custom field list and is appended under a
            // different prefix, so a key found in both dictionaries yields two columns.
            List<String> SODetailItemCustomFieldHeaders = this.SODetails.SelectMany(k => k.ItemCustomFields.Keys).Distinct().ToList();

            StringBuilder sb = new StringBuilder();

            // Write row header
            using (var strOut = new StringWriter())
            {
                using (var csv = new CsvWriter(strOut))
                {
                    csv.Configuration.AutoMap<SalesOrderDetails>();
                    csv.Configuration.HasHeaderRecord = true;
                    csv.WriteHeader<SalesOrderDetails>();
                }
                strOut.Flush();
                sb.Append(strOut.ToString());
                sb.Append(CSVTools.AppendCustomFieldHeader("CF-", SODetailCustomFieldHeaders));
                sb.Append(CSVTools.AppendCustomFieldHeader("CFI-", SODetailItemCustomFieldHeaders));
                sb.AppendLine();
            }

            // Write row
            using (var strOut = new StringWriter()) {
                using (var csv = new CsvWriter(strOut))
                {
                    csv.Configuration.AutoMap<SalesOrderDetails>();
                    csv.Configuration.HasHeaderRecord = true;
                    foreach (SalesOrderDetails row in SODetails)
                    {
                        csv.WriteRecord(row);
                        // Pushes the buffered record fields into strOut before the custom values
                        // are written straight to strOut, so they follow the fixed columns on the
                        // same line.
                        csv.Flush();
                        strOut.Write(CSVTools.AppendCustomFieldValues(SODetailCustomFieldHeaders, row.CustomFields));
                        strOut.Write(CSVTools.AppendCustomFieldValues(SODetailItemCustomFieldHeaders, row.ItemCustomFields));
                        strOut.WriteLine();
                    }
                    strOut.Flush();
                    sb.AppendLine(strOut.ToString());
                }
            }

            return sb.ToString();
        }
        public ImportRq ToImport()
        {
            return new ImportRq
            {
                Type = "ImportSalesOrderDetails",
                Rows = CSVTools.ToRows(this.ToCSV())
            };
        }

        public SalesOrderDetailsImport ()
        {
            // Starts empty so ToCSV works before any rows are added. With no rows the output is
            // the header line followed by an empty line.
            this.SODetails = new List<SalesOrderDetails>();
        }
    }
}
