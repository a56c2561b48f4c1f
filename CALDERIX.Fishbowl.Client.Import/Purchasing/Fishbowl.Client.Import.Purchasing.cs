/*
 * Turns a purchase order and its items into CSV text and wraps it in an import request. ToCSV
 * builds four blocks into one StringBuilder in a fixed order: the order header line, the item
 * header line, the order value line, then one line per item. Custom-field columns are appended
 * after each line that CsvHelper writes, before that line's break.
 */
using System;
using System.Collections.Generic;
using System.IO;
using System.Linq;
using System.Text;
using CsvHelper;
using CALDERIX.Fishbowl.Client.Import.Common;
using static CALDERIX.Fishbowl.Client.Import.Common.CSVTools;

namespace CALDERIX.Fishbowl.Client.Import.Purchasing
{
    public class PurchaseOrderImport : IImportBase
    {
        public PO POHeader { get; set; }
        public List<POItem> POItems{ get; set; }
        public PurchaseOrderImport()
        {
            this.POHeader = new PO();
            this.POItems = new List<POItem>();
        }
        public string ToCSV()
        {
            // Union of all items' custom-field keys with duplicates removed; items keyed {A,B} and
            // {B,C} give A, B and C once each. This one list drives both the CFI- header and every
            // item line.
            var itemCFkeys = this.POItems.SelectMany(k => k.CustomFields.Keys).Distinct().ToList();
            //Build Order Header
            StringBuilder sb = new StringBuilder();
            using (var sw = new StringWriter())
            {
                using (var csvWriter = new CsvWriter(sw))
                {
                    csvWriter.Configuration.AutoMap<PO>();
                    csvWriter.Configuration.HasHeaderRecord = true;
                    // WriteHeader leaves the record open, so the CF- headers appended below join
                    // this line, and AppendLine ends it.
                    csvWriter.WriteHeader<PO>();
                }
                sw.Flush();
                sb.Append(sw.ToString());
                sb.Append(CSVTools.AppendCustomFieldHeader("CF-", this.POHeader.CustomFields.Keys.ToList())); //if there are custom fields add the columns headers
                sb.AppendLine();
            }
            //Build Item Line
            using (var sw = new StringWriter())
            {
                using (var csvWriter = new CsvWriter(sw))
                {
                    csvWriter.Configuration.AutoMap<POItem>();
                    csvWriter.Configuration.HasHeaderRecord = true;
                    csvWriter.WriteHeader<POItem>();
                }
                sw.Flush();
                sb.Append(sw.ToString());
                sb.Append(CSVTools.AppendCustomFieldHeader("CFI-", itemCFkeys));
                sb.AppendLine();
            }
            //Build Values
            using (var sw = new StringWriter())
            {
                using (var csvWriter = new CsvWriter(sw))
                {
                    csvWriter.Configuration.AutoMap<PO>();
                    csvWriter.Configuration.HasHeaderRecord = true;
                    csvWriter.WriteRecord<PO>(this.POHeader);
                }
                sw.Flush();
                sb.Append(sw.ToString());
                // Both the header line and the value line read POHeader.CustomFields.Keys, so they
                // align only while the dictionary is unchanged between the two reads.
                sb.Append(this.POHeader.CustomFields.Keys.ToList().AppendCustomFieldValues(this.POHeader.CustomFields));
                sb.AppendLine();
            }
            //Build Item Lines
            using (var sw = new StringWriter())
            {
                using (var csvWriter = new CsvWriter(sw))
                {
                    // With no items this loop writes nothing, and the output ends after the order
                    // value line.
                    foreach (var it in this.POItems)
                    {
                        csvWriter.Configuration.HasHeaderRecord = true;
                        csvWriter.WriteRecord<POItem>(it);
                        // Flush moves the item's fields into sw so that the custom values written
                        // to sw directly land after them.
                        csvWriter.Flush();
                        // Each item's custom values follow itemCFkeys, so they line up under the
                        // CFI- header.
                        sw.Write(itemCFkeys.AppendCustomFieldValues(it.CustomFields));
                        sw.WriteLine();
                        sw.Flush();
                    }
                    sb.Append(sw.ToString());
                }
            }
            return sb.ToString();
        }

        

        /// <summary>
        /// ToCSV is rebuilt on every call, and ToRows turns the text into Rows.
        /// </summary>
        public Models.JSON.Requests.ImportRq ToImport()
        {
            return new Models.JSON.Requests.ImportRq { Type = "ImportPurchaseOrder", Rows = this.ToCSV().ToRows() };
        }
    }
}
