/*
 * Writes one default-location entry as a header row and a data row, with columns fixed by
 * DefaultLocationsImportMap, and wraps the text in an ImportRq of type ImportDefaultLocations.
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

    public class DefaultLocationsImport : IImportBase
    {
        public string PartNum { get; set; }
        public string Location { get; set; }
        public string LocationGroup { get; set; }

        public string ToCSV()
        {


            var sb = new StringBuilder();
            using (var stringWriter = new StringWriter())
            {
                using (var csvWriter = new CsvWriter(stringWriter))
                {
                    csvWriter.Configuration.RegisterClassMap<DefaultLocationsImportMap>();
                    csvWriter.Configuration.HasHeaderRecord = true;
                    csvWriter.WriteHeader<DefaultLocationsImport>();
                    // Ends the header row before the record is written.
                    csvWriter.NextRecord();
                    csvWriter.WriteRecord(this);
                }

                stringWriter.Flush();
                sb.Append(stringWriter);
                // Closes the data row that WriteRecord left open.
                sb.AppendLine();
            }
            return sb.ToString();
        }

        /// <summary>
        /// Each call regenerates the CSV from the current property values.
        /// </summary>
        public ImportRq ToImport()
        {
            return new ImportRq
            {
                Type = "ImportDefaultLocations",
                Rows = CSVTools.ToRows(ToCSV())
            };
        }
    }

    public class DefaultLocationsImportMap : ClassMap<DefaultLocationsImport>
    {
        public DefaultLocationsImportMap()
        {
            // Columns are PartNum, Location, LocationGroup, ordered by Index and headed by Name.
            Map(m => m.PartNum, true).Index(0).Name("PartNum");
            Map(m => m.Location, true).Index(1).Name("Location");
            Map(m => m.LocationGroup, true).Index(2).Name("LocationGroup");
        }
    }
}
