/*
 * Renders one unit of measure record as header-plus-record CSV and wraps it as an ImportRq of type
 * ImportUnitsOfMeasure. ToCSV lays out the six string properties through UnitsOfMeasureImportMap,
 * writing the header, a line break and then this object. ToImport splits the result into rows with
 * CSVTools.ToRows.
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
    public class UnitsOfMeasureImport : IImportBase
    {

        public string Name { get; set; }
        public string Details { get; set; }
        public string Abbrev { get; set; }
        public string ReadOnly { get; set; }
        public string Active { get; set; }
        public string UomTypeID { get; set; }

        public string ToCSV()
        {
            var g = new StringBuilder();
            using (var textWriter = new StringWriter())
            {
                using (var csvWriter = new CsvWriter(textWriter))
                {
                    csvWriter.Configuration.RegisterClassMap<UnitsOfMeasureImportMap>();
                    csvWriter.Configuration.HasHeaderRecord = true;
                    csvWriter.WriteHeader<UnitsOfMeasureImport>();
                    csvWriter.NextRecord();
                    // The record line has no terminator until the AppendLine below. ToRows
                    // discards the empty piece that this line break leaves.
                    csvWriter.WriteRecord<UnitsOfMeasureImport>(this);

                }
                textWriter.Flush();
                g.Append(textWriter.ToString());
                g.AppendLine();

            }

            return g.ToString();
        }

        public ImportRq ToImport()
        {
            // ToCSV runs on every call, so the rows match the current property values.
            var CSVString = this.ToCSV();

            return new ImportRq
            {
                Type = "ImportUnitsOfMeasure",
                Rows = CSVTools.ToRows(CSVString)
            };

        }

    }


    public class UnitsOfMeasureImportMap : ClassMap<UnitsOfMeasureImport>
    {
        public UnitsOfMeasureImportMap()
        {
            // Name sets each header text written by WriteHeader, and the header names here equal
            // the property names.
            Map(m => m.Name, true).Index(0).Name("Name");
            Map(m => m.Details, true).Index(1).Name("Details");
            Map(m => m.Abbrev, true).Index(2).Name("Abbrev");
            Map(m => m.ReadOnly, true).Index(3).Name("ReadOnly");
            Map(m => m.Active, true).Index(4).Name("Active");
            Map(m => m.UomTypeID, true).Index(4).Name("UomTypeID");
        }
    }
}
