/*
 * Builds a CSV for one inventory move and wraps it as an ImportInventoryMove request. ToCSV writes
 * a header line from the class's auto-mapped properties plus one Tracking- column per TrackingInfo
 * key. It then writes a data line with this instance's values, followed by the tracking values in
 * the same key order, and then each serial on its own line. ToImport passes that text to
 * CSVTools.ToRows.
 */
using System;
using System.Collections.Generic;
using System.IO;
using System.Linq;
using System.Text;
using CsvHelper;
using CALDERIX.Fishbowl.Client.Import.Common;
using CALDERIX.Fishbowl.Client.Models.JSON.Requests;



namespace CALDERIX.Fishbowl.Client.Import.Materials
{
    public class InventoryMoveImport : IImportBase
    {
        public string PartNumber { get; set; }
        public string BeginLocation { get; set; }
        public string Qty { get; set; }
        public string EndLocation { get; set; }
        public string Note { get; set; }
        public Dictionary<string,object> TrackingInfo { get; set; }
        public List<string> Serials { get; set; }

        /// <summary>
        /// Both collections start empty so that ToCSV can enumerate them without null checks.
        /// </summary>
        public InventoryMoveImport()
        {
            TrackingInfo = new Dictionary<string, object>();
            Serials = new List<string>();
        }
        public string ToCSV()
        {
            StringBuilder stringBuilder = new StringBuilder();

            using (TextWriter writer = new StringWriter())
            {
                using (CsvWriter csvWriter = new CsvWriter(writer))
                {
                    csvWriter.Configuration.AutoMap<InventoryMoveImport>();
                    csvWriter.Configuration.HasHeaderRecord = true;
                    // WriteHeader does not end the record, so the tracking headers appended below
                    // land on the same line and the AppendLine closes it.
                    csvWriter.WriteHeader<InventoryMoveImport>();
                }
                writer.Flush();
                stringBuilder.Append(writer.ToString()); //CSV is static header.
                stringBuilder.Append(CSVTools.AppendCustomFieldHeader("Tracking-",TrackingInfo.Keys.ToList()));
                stringBuilder.AppendLine();
            }
            
            using (TextWriter writer = new StringWriter())
            {

                using (CsvWriter csvwriter = new CsvWriter(writer))
                {

                    csvwriter.Configuration.AutoMap<InventoryMoveImport>();
                    csvwriter.Configuration.HasHeaderRecord = true;
                    csvwriter.WriteRecord<InventoryMoveImport>(this);
                }
                writer.Flush();
                stringBuilder.Append(writer.ToString());
                // The keys are read again from the unchanged dictionary, so the values follow the
                // same key order as the header.
                stringBuilder.Append(CSVTools.AppendCustomFieldValues(TrackingInfo.Keys.ToList(), TrackingInfo));
                stringBuilder.AppendLine();

                foreach (var serial in Serials)
                {
                    // Serials are appended raw, one per line, with no CSV quoting.
                    stringBuilder.AppendLine(serial);
                }
            }
            return stringBuilder.ToString();
        }

        public ImportRq ToImport()
        {
            return new ImportRq()
            {
                Type = "ImportInventoryMove",
                Rows = CSVTools.ToRows(ToCSV())
            };
        }
    }
}
