/*
 * Serializes one custom field value into a header line plus one value line, tagged
 * "ImportCustomFieldData" for the import request. ToCSV writes through CsvHelper with
 * CustomFieldDataImportMap supplying the columns. ToImport turns that text into rows with
 * CSVTools.ToRows.
 */
namespace CALDERIX.Fishbowl.Client.Import.General
{
    using System.Text;
    using CsvHelper.Configuration;
    using Common;
    using Models.JSON.Requests;

    public class CustomFieldDataImport : IImportBase
    {
        public string ModuleName { get; set; }
        public string FieldName { get; set; }
        public string RecordData { get; set; }
        public string Data { get; set; }

        public string ToCSV()
        {
            StringBuilder csv = new StringBuilder();

            using (System.IO.StringWriter sw = new System.IO.StringWriter())
            {
                using (var csvWriter = new CsvHelper.CsvWriter(sw))
                {
                    // Registering the map makes WriteHeader and WriteRecord use its indexes and
                    // names instead of an automatic map of the properties.
                    csvWriter.Configuration.RegisterClassMap<CustomFieldDataImportMap>();
                    csvWriter.Configuration.HasHeaderRecord = true;

                    csvWriter.WriteHeader<CustomFieldDataImport>();
                    csvWriter.NextRecord();
                    // Writes the values of this instance as the only data line.
                    csvWriter.WriteRecord<CustomFieldDataImport>(this);
                }

                sw.Flush();
                csv.Append(sw.ToString());
                // Adds the line break that closes the value row.
                csv.AppendLine();
            }

            return csv.ToString();
        }
        public ImportRq ToImport()
        {
            ImportRq import = new ImportRq();

            import.Type = "ImportCustomFieldData";
            import.Rows = CSVTools.ToRows(this.ToCSV());

            return import;
        }
        public CustomFieldDataImport() { }
    }

    public class CustomFieldDataImportMap : ClassMap<CustomFieldDataImport>
    {
        public CustomFieldDataImportMap()
        {
            // Each Index value places the property in the output, and Name gives the header text
            // that is written.
            Map(m => m.ModuleName).Index(0).Name("ModuleName");
            Map(m => m.FieldName).Index(1).Name("FieldName");
            Map(m => m.RecordData).Index(3).Name("RecordData");
            Map(m => m.Data).Index(4).Name("Data");
        }
    }
}
