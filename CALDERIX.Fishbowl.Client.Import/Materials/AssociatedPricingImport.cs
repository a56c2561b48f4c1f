/*
 * Writes one associated-price entry as a header row plus one data row, with the columns fixed by
 * AssociatedPricingImportMap, and wraps the text in an ImportRq of type ImportAssociatedPricing.
 */
namespace CALDERIX.Fishbowl.Client.Import.Materials
{
    using System;
    using System.IO;
    using System.Linq;
    using System.Text;
    using Common;
    using CsvHelper;
    using CsvHelper.Configuration;
    using Models.JSON.Requests;

    public class AssociatedPricingImport : IImportBase
    {
        public string ProductNum { get; set; }
        public string AssocPriceType { get; set; }
        public string Price { get; set; }
        public string ToCSV()
        {


            var sb = new StringBuilder();
            using (var stringWriter = new StringWriter())
            {
                using (var csvWriter = new CsvWriter(stringWriter))
                {
                    csvWriter.Configuration.RegisterClassMap<AssociatedPricingImportMap>();
                    csvWriter.Configuration.HasHeaderRecord = true;
                    csvWriter.WriteHeader<AssociatedPricingImport>();
                    // Ends the header row; without it the record's fields would be written onto
                    // the header line.
                    csvWriter.NextRecord();
                    csvWriter.WriteRecord(this);
                }

                stringWriter.Flush();
                sb.Append(stringWriter);
                // WriteRecord leaves its row open, so this newline closes the data row.
                sb.AppendLine();
            }
            return sb.ToString();
        }

        /// <summary>
        /// Rebuilds the CSV from the current property values on every call.
        /// </summary>
        public ImportRq ToImport()
        {
            return new ImportRq
            {
                Type = "ImportAssociatedPricing",
                Rows = CSVTools.ToRows(ToCSV())
            };
        }
    }

    public class AssociatedPricingImportMap : ClassMap<AssociatedPricingImport>
    {
        public AssociatedPricingImportMap()
        {
            // Index sets the column order and Name sets the header text, so the row reads
            // ProductNum, AssocPriceType, Price.
            Map(m => m.ProductNum, true).Index(0).Name("ProductNum");
            Map(m => m.AssocPriceType, true).Index(1).Name("AssocPriceType");
            Map(m => m.Price, true).Index(2).Name("Price");
        }
    }
}
