/*
 * Turns one currency record into a two-line CSV text and wraps it as an ImportRq of type
 * ImportCurrency. ToCSV writes the header and the single record through CsvHelper, taking column
 * order and header names from CurrencyImportMap. ToImport then splits that text into rows with
 * CSVTools.ToRows. Every field is a string, so values go out exactly as set.
 */
using System.IO;
using System.Text;
using CsvHelper;
using CsvHelper.Configuration;
using CALDERIX.Fishbowl.Client.Import.Common;
using CALDERIX.Fishbowl.Client.Models.JSON.Requests;

namespace CALDERIX.Fishbowl.Client.Import.Accounting
{

    public class CurrencyImport : IImportBase
    {
        public string Name { get; set; }
        public string Code { get; set; }
        public string Active { get; set; }
        public string QuickBooksCurrencyRate { get; set; }
        public string GlobalCurrencyRate { get; set; }

        public string ToCSV()
        {

            var g = new StringBuilder();
            using (var textWriter = new StringWriter())
            {
                using (var csvWriter = new CsvWriter(textWriter))
                {
                    csvWriter.Configuration.RegisterClassMap<CurrencyImportMap>();
                    csvWriter.Configuration.HasHeaderRecord = true;
                    // The header comes from the registered map, so a column's position or name
                    // changes only in CurrencyImportMap.
                    csvWriter.WriteHeader<CurrencyImport>();
                    csvWriter.NextRecord();
                    csvWriter.WriteRecord<CurrencyImport>(this);

                }
                textWriter.Flush();
                g.Append(textWriter.ToString());
                // WriteRecord leaves the record line open, and this line break ends it. ToRows
                // drops the empty piece that follows it.
                g.AppendLine();
            }
            return g.ToString();
        }

        public ImportRq ToImport()
        {
            var CSVString = this.ToCSV();

            return new ImportRq
            {
                Type = "ImportCurrency",
                Rows = CSVTools.ToRows(CSVString)
            };

        }
    }

    public class CurrencyImportMap : ClassMap<CurrencyImport>
    {
        public CurrencyImportMap()
        {
            Map(m => m.Name, true).Index(0).Name("Name");
            Map(m => m.Code, true).Index(1).Name("Code");
            Map(m => m.Active, true).Index(2).Name("Active");
            Map(m => m.QuickBooksCurrencyRate, true).Index(3).Name("QuickBooksCurrencyRate");
            Map(m => m.GlobalCurrencyRate, true).Index(4).Name("GlobalCurrencyRate");

        }
    }
}
