/*
 * Renders one custom field definition as header-plus-record CSV and wraps it as an ImportRq of
 * type ImportCustomFields. ToCSV registers CustomFieldsImportMap, writes the header, ends that
 * line with NextRecord and writes this object as the one record. The CsvWriter is disposed before
 * the StringWriter is read, so its buffered output has been written. ToImport splits the text with
 * CSVTools.ToRows into a header row and a value row.
 */
using System.IO;
using CsvHelper;
using CALDERIX.Fishbowl.Client.Import.Common;

using CALDERIX.Fishbowl.Client.Models.JSON.Requests;
using CsvHelper.Configuration;
using System.Text;
using CALDERIX.Fishbowl.Client.Import.Accounting;

namespace CALDERIX.Fishbowl.Client.Import.General
{

    public class CustomFieldsImport : IImportBase
    {

        public string FieldName { get; set; }
        public string Description { get; set; }
        public string Type { get; set; }
        public string ModuleName { get; set; }
        public string Required { get; set; }
        public string SortOrder { get; set; }
        public string Active { get; set; }
        public string ListName { get; set; }

        public string ToCSV()
        {
            var g = new StringBuilder();
            using (var textWriter = new StringWriter())
            {
                using (var csvWriter = new CsvWriter(textWriter))
                {
                    csvWriter.Configuration.RegisterClassMap<CustomFieldsImportMap>();
                    csvWriter.Configuration.HasHeaderRecord = true;
                    csvWriter.WriteHeader<CustomFieldsImport>();
                    csvWriter.NextRecord();
                    csvWriter.WriteRecord<CustomFieldsImport>(this);

                }
                textWriter.Flush();
                g.Append(textWriter.ToString());
                // This closes the record line, which WriteRecord leaves unterminated. ToRows drops
                // the empty tail this creates.
                g.AppendLine();
            }

            return g.ToString();
        }

        public ImportRq ToImport()
        {
            // ToCSV runs on every call, so the request reflects the property values at that
            // moment.
            var CSVString = this.ToCSV();

            return new ImportRq
            {
                Type = "ImportCustomFields",
                Rows = CSVTools.ToRows(CSVString)
            };

        }
    }


    public class CustomFieldsImportMap : ClassMap<CustomFieldsImport>
    {
        public CustomFieldsImportMap()
        {

            // Index sets where each field sits in the record, and Name sets the header text
            // written by WriteHeader.
            Map(m => m.FieldName, true).Index(0).Name("FieldName");
            Map(m => m.Description, true).Index(1).Name("Description");
            Map(m => m.Type, true).Index(3).Name("Type");
            Map(m => m.ModuleName, true).Index(4).Name("ModuleName");
            Map(m => m.Required, true).Index(5).Name("Required");
            Map(m => m.SortOrder, true).Index(6).Name("SortOrder");
            Map(m => m.Active, true).Index(7).Name("Active");
            Map(m => m.ListName, true).Index(8).Name("ListName");
        }
    }
}
