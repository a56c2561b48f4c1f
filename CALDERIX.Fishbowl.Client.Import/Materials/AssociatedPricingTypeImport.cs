/*
 * Writes one associated pricing type as a header row and a data row, using
 * AssociatedPricingTypeImportMap for column order and names, and wraps the text in an ImportRq of
 * type ImportAssociatedPricingType.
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

    public class AssociatedPricingTypeImport : IImportBase
    {
        public string AssocPriceType { get; set; }
        public string Description { get; set; }
        public string Account { get; set; }

        public string ToCSV()
        {


            var sb = new StringBuilder();
            using (var stringWriter = new StringWriter())
            {
                using (var csvWriter = new CsvWriter(stringWriter))
                {
                    // With the map registered, the header and the record both follow its indexes,
                    // so header names and values stay in the same columns.
                    csvWriter.Configuration.RegisterClassMap<AssociatedPricingTypeImportMap>();
                    csvWriter.Configuration.HasHeaderRecord = true;
                    csvWriter.WriteHeader<AssociatedPricingTypeImport>();
                    // Closes the header row so the record starts on a new line.
                    csvWriter.NextRecord();
                    csvWriter.WriteRecord(this);
                }

                stringWriter.Flush();
                sb.Append(stringWriter);
                // Ends the data row, which WriteRecord does not end by itself.
                sb.AppendLine();
            }
            return sb.ToString();
        }

        public ImportRq ToImport()
        {
            return new ImportRq
            {
                Type = "ImportAssociatedPricingType",
                Rows = CSVTools.ToRows(ToCSV())
            };
        }
    }

    public class AssociatedPricingTypeImportMap : ClassMap<AssociatedPricingTypeImport>
    {
        public AssociatedPricingTypeImportMap()
        {
            // Columns run AssocPriceType, Description, Account, in Index order, each headed by its
            // Name.
            Map(m => m.AssocPriceType, true).Index(0).Name("AssocPriceType");
            Map(m => m.Description, true).Index(1).Name("Description");
            Map(m => m.Account, true).Index(2).Name("Account");
        }
    }
}
