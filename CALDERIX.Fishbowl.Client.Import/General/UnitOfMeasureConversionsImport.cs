/*
 * Builds the CSV for one unit of measure conversion (to-unit, from-unit, description, factor and
 * multiply flag) and wraps it as an ImportRq of type ImportUnitOfMeasureConversions. ToCSV writes
 * the header from UnitOfMeasureConversionsImportMap, ends it with NextRecord and writes this
 * object as the one record. ToImport splits the text with CSVTools.ToRows.
 */
using System.Text;
using System.IO;
using CsvHelper;
using CALDERIX.Fishbowl.Client.Import.Common;
using CALDERIX.Fishbowl.Client.Models.JSON.Requests;
using CsvHelper.Configuration;
using CALDERIX.Fishbowl.Client.Import.Accounting;

namespace CALDERIX.Fishbowl.Client.Import.General
{
    public class UnitOfMeasureConversionsImport
    {

        public string ToUOM { get; set; }
        public string FromUOM { get; set; }
        public string Description { get; set; }
        public string Factor { get; set; }
        public string Multiply { get; set; }

        public string ToCSV()
        {
            var g = new StringBuilder();
            using (var textWriter = new StringWriter())
            {
                using (var csvWriter = new CsvWriter(textWriter))
                {
                    csvWriter.Configuration.RegisterClassMap<UnitOfMeasureConversionsImportMap>();
                    csvWriter.Configuration.HasHeaderRecord = true;
                    csvWriter.WriteHeader<UnitOfMeasureConversionsImport>();
                    csvWriter.NextRecord();
                    // For example, ToUOM ea, FromUOM bx and Factor 12 give the record line
                    // ea,bx,,12, with the unset Description and Multiply left empty.
                    csvWriter.WriteRecord<UnitOfMeasureConversionsImport>(this);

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
                Type = "ImportUnitOfMeasureConversions",
                Rows = CSVTools.ToRows(CSVString)
            };

        }

    }


    public class UnitOfMeasureConversionsImportMap : ClassMap<UnitOfMeasureConversionsImport>
    {
        public UnitOfMeasureConversionsImportMap()
        {
            // ToUOM is column 0 and FromUOM is column 1, so values must be set on the named
            // properties, not assumed by from-to order.
            Map(m => m.ToUOM, true).Index(0).Name("ToUOM");
            Map(m => m.FromUOM, true).Index(1).Name("FromUOM");
            Map(m => m.Description, true).Index(2).Name("Description");
            Map(m => m.Factor, true).Index(3).Name("Factor");
            Map(m => m.Multiply, true).Index(4).Name("Multiply");
        }
    }
}
