/*
 * Turns one add-inventory entry into CSV text and wraps it in an ImportRq of type
 * ImportAddInventory. ToCSV writes the automapped header with Tracking- names appended, then the
 * automapped record with tracking values appended, each from its own CsvWriter. ToImport reruns
 * ToCSV on every call and passes the text to CSVTools.ToRows.
 */
namespace CALDERIX.Fishbowl.Client.Import.Materials
{
    using System;
    using System.Collections.Generic;
    using System.IO;
    using System.Linq;
    using System.Text;
    using Common;
    using CsvHelper;
    using CsvHelper.Configuration;
    using Models.JSON.Requests;

    public class AddInventoryImport : IImportBase
    {
        public string PartNumber { get; set; }
        public string PartDescription { get; set; }
        public string Location { get; set; }
        public string Qty { get; set; }
        public string UOM { get; set; }
        public string Cost { get; set; }
        public string Date { get; set; }
        public string Note { get; set; }
        /// <summary>
        /// Named tracking values for this row; the keys go to the header helper with the Tracking-
        /// prefix and the values go to the data row.
        /// </summary>
        public Dictionary<string, object> TrackingInfo { get; set; }

        public AddInventoryImport()
        {
            // Created empty so ToCSV can read its keys on a new instance without a null check.
            TrackingInfo = new Dictionary<string, object>();
        }

        public string ToCSV()
        {
            var sb = new StringBuilder();

            using (var stringWriter = new StringWriter())
            {
                using (var csvWriter = new CsvWriter(stringWriter))
                {
                    csvWriter.Configuration.AutoMap<AddInventoryImport>();
                    csvWriter.Configuration.HasHeaderRecord = true;
                    // No NextRecord follows, so the header line stays open and the tracking names
                    // are appended to it before AppendLine ends it.
                    csvWriter.WriteHeader<AddInventoryImport>();
                }

                stringWriter.Flush();
                sb.Append(stringWriter);
                sb.Append(CSVTools.AppendCustomFieldHeader("Tracking-", TrackingInfo.Keys.ToList()));
                sb.AppendLine();
            }

            using (var stringWriter = new StringWriter())
            {
                using (var csvWriter = new CsvWriter(stringWriter))
                {
                    csvWriter.Configuration.AutoMap<AddInventoryImport>();
                    csvWriter.Configuration.HasHeaderRecord = true;
                    csvWriter.WriteRecord(this);
                }

                stringWriter.Flush();
                sb.Append(stringWriter);
                // Gets the same key list as the header call, and the dictionary is not changed in
                // between, so the values can follow the header's column order.
                sb.Append(CSVTools.AppendCustomFieldValues(TrackingInfo.Keys.ToList(), TrackingInfo));
                sb.AppendLine();
            }

            return sb.ToString();
        }

        public ImportRq ToImport()
        {
            return new ImportRq
            {
                Type = "ImportAddInventory",
                Rows = CSVTools.ToRows(ToCSV())
            };
        }
    }
}
