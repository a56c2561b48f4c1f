/*
 * Writes one custom field list entry as a header line followed by a value line. It sends that text
 * as an "ImportCustomFieldLists" request. The column layout comes from CustomFieldListsImportMap,
 * registered on the CsvHelper writer inside ToCSV.
 */
namespace CALDERIX.Fishbowl.Client.Import.General
{
    using System.Text;
    using CsvHelper.Configuration;
    using Common;
    using Models.JSON.Requests;

    public class CustomFieldListsImport : IImportBase
    {
        /// <summary>
        /// Type is a column value written to the CSV, and is separate from the request's own Type
        /// set in ToImport.
        /// </summary>
        public string Type { get; set; }
        public string Name { get; set; }
        public string Description { get; set; }

        public string ToCSV()
        {
            StringBuilder csv = new StringBuilder();

            using (System.IO.StringWriter sw = new System.IO.StringWriter())
            {
                using (var csvWriter = new CsvHelper.CsvWriter(sw))
                {
                    csvWriter.Configuration.RegisterClassMap<CustomFieldListsImportMap>();
                    csvWriter.Configuration.HasHeaderRecord = true;
                    
                    // Header cells come from the map's Name values, and NextRecord then closes
                    // that line.
                    csvWriter.WriteHeader<CustomFieldListsImport>();
                    csvWriter.NextRecord();
                    csvWriter.WriteRecord<CustomFieldListsImport>(this);                    
                }

                sw.Flush();
                csv.Append(sw.ToString());
                // Ends the single data row.
                csv.AppendLine();
            }

            return csv.ToString();
        }
        public ImportRq ToImport()
        {
            ImportRq import = new ImportRq();

            import.Type = "ImportCustomFieldLists";
            import.Rows = CSVTools.ToRows(this.ToCSV());

            return import;
        }
        public CustomFieldListsImport() { }
    }

    public class CustomFieldListsImportMap : ClassMap<CustomFieldListsImport>
    {
        public CustomFieldListsImportMap()
        {
            // Index sets each column's place and Name sets the header cell.
            Map(m => m.Type).Index(0).Name("Type");
            Map(m => m.Name).Index(1).Name("Name");
            Map(m => m.Description).Index(3).Name("Description");
        }
    }
}
