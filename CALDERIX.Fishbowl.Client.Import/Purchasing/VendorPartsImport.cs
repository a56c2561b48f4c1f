/*
 * Writes one vendor-part link as a header row and a data row, with column order and header names
 * taken from VendorPartsImportMap, and wraps the text in an ImportRq of type ImportVendorParts.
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

    public class VendorPartsImport : IImportBase
    {
        public string Vendor { get; set; }
        public string FishbowlPartNumber { get; set; }
        public string VendorPartNumber { get; set; }
        public string Cost { get; set; }
        public string UOM { get; set; }
        public string LeadTime { get; set; }
        public string DefaultVendor { get; set; }
        /// <summary>
        /// All values are strings, so Cost, LeadTime and MinQty pass through as text with no checks
        /// here.
        /// </summary>
        public string MinQty { get; set; }


        public string ToCSV()
        {
            var sb = new StringBuilder();

            using (var stringWriter = new StringWriter())
            {
                using (var csvWriter = new CsvWriter(stringWriter))
                {
                    // Registering the map makes the header and the record use the same columns, in
                    // the map's order.
                    csvWriter.Configuration.RegisterClassMap<VendorPartsImportMap>();
                    csvWriter.Configuration.HasHeaderRecord = true;
                    csvWriter.WriteHeader<VendorPartsImport>();
                    // Ends the header row before the record is written.
                    csvWriter.NextRecord();
                    csvWriter.WriteRecord(this);
                }

                stringWriter.Flush();
                sb.Append(stringWriter);
                // WriteRecord does not end its row, so this newline closes the data row.
                sb.AppendLine();
            }

            return sb.ToString();
        }

        /// <summary>
        /// Regenerates the CSV from the current values on each call, and CSVTools.ToRows splits it
        /// into request rows.
        /// </summary>
        public ImportRq ToImport()
        {
            return new ImportRq
            {
                Type = "ImportVendorParts",
                Rows = CSVTools.ToRows(ToCSV())
            };
        }

    }

    public class VendorPartsImportMap : ClassMap<VendorPartsImport>
    {
        public VendorPartsImportMap()
        {
            // Columns are ordered by Index, lowest first, and each header takes its Name.
            Map(m => m.Vendor, true).Index(0).Name("Vendor");
            Map(m => m.FishbowlPartNumber, true).Index(1).Name("FishbowlPartNumber");
            Map(m => m.VendorPartNumber, true).Index(3).Name("VendorPartNumber");
            Map(m => m.Cost, true).Index(4).Name("Cost");
            Map(m => m.UOM, true).Index(5).Name("UOM");
            Map(m => m.LeadTime, true).Index(6).Name("LeadTime");
            Map(m => m.DefaultVendor, true).Index(7).Name("DefaultVendor");
            Map(m => m.MinQty, true).Index(8).Name("MinQty");
        }
    }
}
