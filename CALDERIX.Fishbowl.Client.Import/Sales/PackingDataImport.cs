/*
 * Writes a single sales order number under an SONum header as two lines of CSV, and ToImport sends
 * them as an "ImportPackingData" request. PackingDataImportMap defines that single column.
 */
using CsvHelper;
using CsvHelper.Configuration;
using CALDERIX.Fishbowl.Client.Import.Common;
using CALDERIX.Fishbowl.Client.Models.JSON.Requests;
using System.IO;
using System.Text;

namespace CALDERIX.Fishbowl.Client.Import.Sales
{
    public class PackingDataImport : IImportBase
    {
        public string SONum { get; set; }

        public string ToCSV()
        {
            StringBuilder sb = new StringBuilder();
            // Write row header
            using (var strOut = new StringWriter()) {
                using (var csv = new CsvWriter(strOut))
                {
                    csv.Configuration.RegisterClassMap<PackingDataImportMap>();
                    csv.Configuration.HasHeaderRecord = true;
                    csv.WriteHeader<PackingDataImport>();
                    // Ends the header line so SONum's value is written on the following line.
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
                Type = "ImportPackingData",
                Rows = CSVTools.ToRows(this.ToCSV())
            };
        }
    }

    public class PackingDataImportMap : ClassMap<PackingDataImport>
    {
        public PackingDataImportMap ()
        {
            // The only mapped column, so the CSV has exactly one field per line.
            Map(m => m.SONum).Required().Index(0).Name("SONum");
        }
    }
}
