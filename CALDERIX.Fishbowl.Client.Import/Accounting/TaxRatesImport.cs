/*
 * Builds the CSV for one tax rate, nine string columns from TaxName to ActiveFlag, and wraps it as
 * an ImportRq of type ImportTaxRates. ToCSV registers TaxRatesImportMap, writes the header row,
 * ends it with NextRecord, then writes this object as the single record. ToImport calls ToCSV and
 * splits the text with CSVTools.ToRows, which drops the blank piece after the final line break.
 * Rate and Amount are strings, so any number formatting is left to the caller.
 */
using System.Text;
using System.IO;
using CsvHelper;
using CALDERIX.Fishbowl.Client.Import.Common;
using CALDERIX.Fishbowl.Client.Models.JSON.Requests;
using CsvHelper.Configuration;

namespace CALDERIX.Fishbowl.Client.Import.Accounting
{

    public class TaxRatesImport
    {

        public string TaxName { get; set; }
        public string TaxCode { get; set; }
        public string Description { get; set; }
        public string TaxType { get; set; }
        public string Rate { get; set; }
        public string Amount { get; set; }
        public string TaxAgencyName { get; set; }
        public string DefaultFlag { get; set; }
        public string ActiveFlag { get; set; }

        public string ToCSV()
        {
            var g = new StringBuilder();
            using (var textWriter = new StringWriter())
            {
                using (var csvWriter = new CsvWriter(textWriter))
                {
                    csvWriter.Configuration.RegisterClassMap<TaxRatesImportMap>();
                    csvWriter.Configuration.HasHeaderRecord = true;
                    csvWriter.WriteHeader<TaxRatesImport>();
                    // NextRecord must come between the header and the record, or the record's
                    // fields would be appended to the header line.
                    csvWriter.NextRecord();
                    csvWriter.WriteRecord<TaxRatesImport>(this);

                }
                textWriter.Flush();
                g.Append(textWriter.ToString());
                g.AppendLine();

            }

            return g.ToString();
        }

        public ImportRq ToImport()
        {
            var CSVString = this.ToCSV();

            return new ImportRq
            {
                Type = "ImportTaxRates",
                Rows = CSVTools.ToRows(CSVString)
            };

        }

    }


    public class TaxRatesImportMap : ClassMap<TaxRatesImport>
    {
        public TaxRatesImportMap()
        {
            // Positions 0 to 8 follow the property order, so the header reads
            // TaxName,TaxCode,Description,TaxType,Rate,Amount,TaxAgencyName,DefaultFlag,ActiveFlag.
            Map(m => m.TaxName, true).Index(0).Name("TaxName");
            Map(m => m.TaxCode, true).Index(1).Name("TaxCode");
            Map(m => m.Description, true).Index(2).Name("Description");
            Map(m => m.TaxType, true).Index(3).Name("TaxType");
            Map(m => m.Rate, true).Index(4).Name("Rate");
            Map(m => m.Amount, true).Index(5).Name("Amount");
            Map(m => m.TaxAgencyName, true).Index(6).Name("TaxAgencyName");
            Map(m => m.DefaultFlag, true).Index(7).Name("DefaultFlag");
            Map(m => m.ActiveFlag, true).Index(8).Name("ActiveFlag");
        }
    }
}
