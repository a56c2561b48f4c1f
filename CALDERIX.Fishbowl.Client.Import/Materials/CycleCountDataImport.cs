/*
 * Builds CSV text for one cycle-count entry and wraps it in an ImportRq of type
 * ImportCycleCountData. ToCSV uses one CsvWriter for the automapped header and appends Tracking-
 * column names to that line, then a second CsvWriter for the automapped record and appends the
 * tracking values. Both writers use the same automap, so the fixed columns match.
 */
using CsvHelper.Configuration;
using CALDERIX.Fishbowl.Client.Import.Common;
using CALDERIX.Fishbowl.Client.Models.JSON.Requests;
using System;
using System.Collections.Generic;
using System.IO;
using System.Linq;
using System.Text;

namespace CALDERIX.Fishbowl.Client.Import.Materials
{
    using CsvHelper;
    public class CycleCountDataImport : IImportBase
    {
        public string PartNumber { get; set; }
        public string Location { get; set; }
        public string Qty { get; set; }
        public string Date { get; set; }
        public string Note { get; set; }
        public string Customer { get; set; }
        /// <summary>
        /// Tracking values keyed by name; the keys supply extra header columns and the values fill
        /// them in the data row.
        /// </summary>
        public Dictionary<string, object> TrackingInfo { get; set; }

        public CycleCountDataImport()
        {
            // Starts empty so ToCSV never reads keys from a null dictionary on a new instance.
            TrackingInfo = new Dictionary<string, object>();
        }

        public string ToCSV()
        {
            var sb = new StringBuilder();

            using (var stringWriter = new StringWriter())
            {
                using (var csvWriter = new CsvWriter(stringWriter))
                {
                    csvWriter.Configuration.AutoMap<CycleCountDataImport>();
                    csvWriter.Configuration.HasHeaderRecord = true;
                    // The header line is left open here so the Tracking- names can be appended
                    // onto it.
                    csvWriter.WriteHeader<CycleCountDataImport>();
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
                    csvWriter.Configuration.AutoMap<CycleCountDataImport>();
                    csvWriter.Configuration.HasHeaderRecord = true;
                    csvWriter.WriteRecord(this);
                }

                stringWriter.Flush();
                sb.Append(stringWriter);
                // Uses a fresh key list from the same unchanged dictionary, so the values can
                // follow the order the header used.
                sb.Append(CSVTools.AppendCustomFieldValues(TrackingInfo.Keys.ToList(), TrackingInfo));
                sb.AppendLine();
            }

            return sb.ToString();
        }

        public ImportRq ToImport()
        {
            return new ImportRq() { Type = "ImportCycleCountData", Rows = CSVTools.ToRows(ToCSV()) };
        }
    }
}
