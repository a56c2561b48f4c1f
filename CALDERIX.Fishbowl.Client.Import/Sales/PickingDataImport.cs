/*
 * Writes a single pick number as a header line and one data line using PickingDataImportMap, and
 * ToImport sends that text as an "ImportPickingData" request.
 */
using CsvHelper;
using CsvHelper.Configuration;
using CALDERIX.Fishbowl.Client.Import.Common;
using CALDERIX.Fishbowl.Client.Models.JSON.Requests;
using System.IO;
using System.Text;

namespace CALDERIX.Fishbowl.Client.Import.Sales
{
    public class PickingDataImport : IImportBase
    {
        public string PickNum { get; set; }

        public string ToCSV()
        {
            StringBuilder sb = new StringBuilder();
            // Write row header
            using (var strOut = new StringWriter()) {
                using (var csv = new CsvWriter(strOut))
                {
                    csv.Configuration.RegisterClassMap<PickingDataImportMap>();
                    csv.Configuration.HasHeaderRecord = true;
                    csv.WriteHeader<PickingDataImport>();
                    // Ends the header line so the PickNum value goes on its own line.
                    csv.NextRecord();
                    csv.WriteRecord(this);
                }
                strOut.Flush();
                sb.Append(strOut.ToString());
                sb.AppendLine();
            }
            return sb.ToString();
        }

        public ImportRq ToImport ()
        {
            return new ImportRq
            {
                Type = "ImportPickingData",
                Rows = CSVTools.ToRows(this.ToCSV())
            };
        }
    }
}
