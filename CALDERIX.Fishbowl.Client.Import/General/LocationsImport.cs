/*
 * Serializes one location record, eleven string columns from Location to SortOrder, into CSV and
 * wraps it as an ImportRq of type ImportLocations. ToCSV lays out the columns through
 * LocationsImportMap, writes the header, moves to a new line, writes this object and adds a final
 * line break. ToImport then splits that text with CSVTools.ToRows. Flags such as Active, Pickable
 * and Receivable are strings passed through as written, so the caller chooses their text.
 */
using System.IO;
using System.Text;
using CsvHelper;
using CsvHelper.Configuration;
using CALDERIX.Fishbowl.Client.Import.Accounting;
using CALDERIX.Fishbowl.Client.Import.Common;
using CALDERIX.Fishbowl.Client.Models.JSON.Requests;


namespace CALDERIX.Fishbowl.Client.Import.General
{
    public class LocationsImport : IImportBase
    {
        public string Location { get; set; }
        public string Description { get; set; }

        public string Type { get; set; }

        public string LocationGroup { get; set; }

        public string LocationNum { get; set; }

        public string CustomerName { get; set; }

        public string Active { get; set; }

        public string AvailableForSale { get; set; }
        public string Pickable { get; set; }
        public string Receivable { get; set; }
        public string SortOrder { get; set; }

        public string ToCSV()
        {
            var g = new StringBuilder();
            using (var textWriter = new StringWriter())
            {
                using (var csvWriter = new CsvWriter(textWriter))
                {
                    csvWriter.Configuration.RegisterClassMap<LocationsImportMap>();
                    csvWriter.Configuration.HasHeaderRecord = true;
                    csvWriter.WriteHeader<LocationsImport>();
                    csvWriter.NextRecord();
                    // CsvHelper quotes a field when it needs to, so a Description holding a comma
                    // or line break stays one field. ToRows keeps a quoted line break in the same
                    // row.
                    csvWriter.WriteRecord<LocationsImport>(this);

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
                Type = "ImportLocations",
                Rows = CSVTools.ToRows(CSVString)
            };

        }

    }


    public class LocationsImportMap : ClassMap<LocationsImport>
    {
        public LocationsImportMap()
        {
            // Positions 0 to 10 follow the property order. A new column needs both a property and
            // a Map line here.
            Map(m => m.Location, true).Index(0).Name("Location");
            Map(m => m.Description, true).Index(1).Name("Description");
            Map(m => m.Type, true).Index(2).Name("Type");
            Map(m => m.LocationGroup, true).Index(3).Name("LocationGroup");
            Map(m => m.LocationNum, true).Index(4).Name("LocationNum");
            Map(m => m.CustomerName, true).Index(5).Name("CustomerName");
            Map(m => m.Active, true).Index(6).Name("Active");
            Map(m => m.AvailableForSale, true).Index(7).Name("AvailableForSale");
            Map(m => m.Pickable, true).Index(8).Name("Pickable");
            Map(m => m.Receivable, true).Index(9).Name("Receivable");
            Map(m => m.SortOrder, true).Index(10).Name("SortOrder");
        }
    }
}
