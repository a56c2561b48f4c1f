/*
 * Builds the CSV for one receiving entry and wraps it in an ImportRq of type ImportReceivingData.
 * ToCSV writes an automapped header row with Tracking- columns appended, then a data row with the
 * tracking values appended, then one line per serial.
 */
namespace CALDERIX.Fishbowl.Client.Import.Purchasing
{
    using System.Collections.Generic;
    using System.IO;
    using System.Linq;
    using System.Text;
    using Common;
    using CsvHelper;
    using Models.JSON.Requests;

    public class ReceivingDataImport : IImportBase
    {
        public string PONum { get; set; }
        public string VendorPartNum { get; set; }
        public string Qty { get; set; }
        public string Location { get; set; }
        public string Date { get; set; }

        /// <summary>
        /// Tracking values keyed by name; the keys head extra columns and the values fill the data
        /// row.
        /// </summary>
        public Dictionary<string, object> TrackingInfo { get; set; }
        /// <summary>
        /// Each entry becomes its own raw line after the data row, with no CSV quoting applied by
        /// this class.
        /// </summary>
        public List<string> Serials { get; set; }

        public ReceivingDataImport()
        {
            TrackingInfo = new Dictionary<string, object>();
            // Both collections start empty so ToCSV can read them without null checks; with no
            // serials nothing follows the data row.
            Serials = new List<string>();
        }

        public string ToCSV()
        {
            var sb = new StringBuilder();

            using (var stringWriter = new StringWriter())
            {
                using (var csvWriter = new CsvWriter(stringWriter))
                {
                    csvWriter.Configuration.AutoMap<ReceivingDataImport>();
                    csvWriter.Configuration.HasHeaderRecord = true;
                    // The header row is left open so the Tracking- names land on the same line
                    // before AppendLine.
                    csvWriter.WriteHeader<ReceivingDataImport>();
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
                    csvWriter.Configuration.AutoMap<ReceivingDataImport>();
                    csvWriter.Configuration.HasHeaderRecord = true;
                    csvWriter.WriteRecord(this);
                }

                stringWriter.Flush();
                sb.Append(stringWriter);
                sb.Append(CSVTools.AppendCustomFieldValues(TrackingInfo.Keys.ToList(), TrackingInfo));
                sb.AppendLine();

                // Example: Serials of A1 and A2 add the lines A1 and A2 after the data row, in
                // list order.
                foreach (var serial in Serials)
                {
                    sb.AppendLine(serial);
                }
            }

            return sb.ToString();
        }

        public ImportRq ToImport()
        {
            return new ImportRq
            {
                Type = "ImportReceivingData",
                Rows = CSVTools.ToRows(ToCSV())
            };
        }



    }
}
