/*
 * Renders one QuickBooks class record, its name and active flag, as header-plus-record CSV and
 * wraps it as an ImportRq of type ImportQuickBooksClass. The column layout comes from
 * QuickBooksClassImportMap. ToImport passes the text to CSVTools.ToRows, so the header becomes the
 * first row and the record the second.
 */
using System.IO;
using System.Text;
using CsvHelper;
using CsvHelper.Configuration;
using CALDERIX.Fishbowl.Client.Import.Common;
using CALDERIX.Fishbowl.Client.Models.JSON.Requests;

namespace CALDERIX.Fishbowl.Client.Import.Accounting
{

    public class QuickBooksClassImport : IImportBase
    {
        public string Name { get; set; }
        public string Active { get; set; }

        public string ToCSV()
        {
            var g = new StringBuilder();
            using (var textWriter = new StringWriter())
            {
                using (var csvWriter = new CsvWriter(textWriter))
                {
                    csvWriter.Configuration.RegisterClassMap<QuickBooksClassImportMap>();
                    csvWriter.Configuration.HasHeaderRecord = true;
                    csvWriter.WriteHeader<QuickBooksClassImport>();
                    csvWriter.NextRecord();
                    // For example, Name Retail and Active true give the two lines Name,Active and
                    // Retail,true.
                    csvWriter.WriteRecord<QuickBooksClassImport>(this);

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
                Type = "ImportQuickBooksClass",
                Rows = CSVTools.ToRows(CSVString)
            };

        }

    }


    public class QuickBooksClassImportMap : ClassMap<QuickBooksClassImport>
    {
        public QuickBooksClassImportMap()
        {
            // Index sets the column position and Name sets the header text, which WriteHeader uses
            // in ToCSV.
            Map(m => m.Name, true).Index(0).Name("Name");
            Map(m => m.Active, true).Index(1).Name("Active");

        }
    }
}
