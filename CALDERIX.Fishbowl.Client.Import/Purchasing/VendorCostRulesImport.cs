/*
 * Writes one vendor cost rule as a header row and a data row with eight columns fixed by
 * VendorCostRulesImportMap, and wraps the text in an ImportRq of type ImportVendorCostRules.
 */
namespace CALDERIX.Fishbowl.Client.Import.Purchasing
{
    using System;
    using System.IO;
    using System.Text;
    using Common;
    using CsvHelper;
    using CsvHelper.Configuration;
    using Models.JSON.Requests;

    public class VendorCostRulesImport : IImportBase
    {

        public string VendorName { get; set; }
        public string PartNum { get; set; }
        public string VendorCostRuleName { get; set; }
        public string Description { get; set; }
        public string Qty { get; set; }
        public string UOM { get; set; }
        public string UnitCost { get; set; }
        public string TotalCost { get; set; }

        public string ToCSV()
        {
            var sb = new StringBuilder();

            using (var stringWriter = new StringWriter())
            {
                using (var csvWriter = new CsvWriter(stringWriter))
                {
                    // With the map registered, the header and the record both follow its indexes
                    // and names.
                    csvWriter.Configuration.RegisterClassMap<VendorCostRulesImportMap>();
                    csvWriter.Configuration.HasHeaderRecord = true;
                    csvWriter.WriteHeader<VendorCostRulesImport>();
                    // Ends the header row so the record starts on its own line.
                    csvWriter.NextRecord();
                    csvWriter.WriteRecord(this);
                }

                stringWriter.Flush();
                sb.Append(stringWriter);
                // Closes the data row, which WriteRecord leaves open.
                sb.AppendLine();
            }

            return sb.ToString();
        }

        /// <summary>
        /// Every call rebuilds the CSV from the current property values, and CSVTools.ToRows turns
        /// that text into the request rows.
        /// </summary>
        public ImportRq ToImport()
        {
            return new ImportRq
            {
                Type = "ImportVendorCostRules",
                Rows = CSVTools.ToRows(ToCSV())
            };
        }

    }

    public class VendorCostRulesImportMap : ClassMap<VendorCostRulesImport>
    {
        public VendorCostRulesImportMap()
        {
            // Index values 0 through 7 give the column order VendorName, PartNum,
            // VendorCostRuleName, Description, Qty, UOM, UnitCost, TotalCost; Name sets each
            // header's text.
            Map(m => m.VendorName, true).Index(0).Name("VendorName");
            Map(m => m.PartNum, true).Index(1).Name("PartNum");
            Map(m => m.VendorCostRuleName, true).Index(2).Name("VendorCostRuleName");
            Map(m => m.Description, true).Index(3).Name("Description");
            Map(m => m.Qty, true).Index(4).Name("Qty");
            Map(m => m.UOM, true).Index(5).Name("UOM");
            Map(m => m.UnitCost, true).Index(6).Name("UnitCost");
            Map(m => m.TotalCost, true).Index(7).Name("TotalCost");
        }
    }
}
