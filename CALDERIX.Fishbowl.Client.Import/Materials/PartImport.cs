/*
 * Serializes one part, including any custom fields, into a header-plus-row CSV and wraps it as an
 * ImportPart request. ToCSV writes the auto-mapped property headers followed by one CF- column per
 * CustomFields key. It then writes this part's values followed by the custom values in the same
 * key order. Each line is built by its own CsvWriter over its own StringWriter, and the two are
 * joined in one StringBuilder.
 */
using System;
using System.Collections.Generic;
using System.Linq;
using System.Text;
using CALDERIX.Fishbowl.Client.Models.JSON.Requests;
using CsvHelper;
using System.IO;
using CALDERIX.Fishbowl.Client.Import.Common;

namespace CALDERIX.Fishbowl.Client.Import.Materials
{
    //All values are Required unless otherwise noted
    public class PartImport : IImportBase
    {
        /// <summary>
        /// CustomFields starts empty so that ToCSV can read its keys even when no custom fields are
        /// added.
        /// </summary>
        public PartImport()
        {
            CustomFields = new Dictionary<string, object>();
        }

        public string PartNumber { get; set; }
        public string PartDescription { get; set; }
        public string PartDetails { get; set; }
        public string UOM { get; set; }
        public string UPC { get; set; }
        public string PartType { get; set; }
        public string Active { get; set; }
        public string ABCCode { get; set; }
        public string Weight { get; set; }
        public string WeightUOM { get; set; }
        public string Width { get; set; }
        public string Height { get; set; }
        public string Length { get; set; }
        public string SizeUOM { get; set; }
        public string AlertNote { get; set; }
        public string PictureUrl { get; set; }
        public string PrimaryTracking { get; set; }

        public Dictionary<string, object> CustomFields { get; set; }

        public string ToCSV()
        {
            StringBuilder stringBuilder = new StringBuilder();

            using (TextWriter writer = new StringWriter())
            {
                using (CsvWriter csvWriter = new CsvWriter(writer))
                {
                    csvWriter.Configuration.AutoMap<PartImport>();
                    csvWriter.Configuration.HasHeaderRecord = true;
                    // The header is not terminated here, so the CF- names appended next stay on
                    // the same line.
                    csvWriter.WriteHeader<PartImport>();
                }
                writer.Flush();
                stringBuilder.Append(writer.ToString()); //CSV is static header.
                stringBuilder.Append(CSVTools.AppendCustomFieldHeader("CF-", CustomFields.Keys.ToList()));
                stringBuilder.AppendLine();
            }
            
            using (TextWriter writer = new StringWriter())
            {

                using (CsvWriter csvwriter = new CsvWriter(writer))
                {

                    csvwriter.Configuration.AutoMap<PartImport>();
                    csvwriter.Configuration.HasHeaderRecord = true;
                    // The record is written without NextRecord so that the custom values can be
                    // appended on the same line.
                    csvwriter.WriteRecord<PartImport>(this);
                }
                writer.Flush();
                stringBuilder.Append(writer.ToString());
                // Passing the key list together with the dictionary makes the values come out in
                // the same order as the header columns, since the dictionary is not changed in
                // between.
                stringBuilder.Append(CSVTools.AppendCustomFieldValues(CustomFields.Keys.ToList(), CustomFields));
                stringBuilder.AppendLine();
            }
            return stringBuilder.ToString();
        }

        public ImportRq ToImport()
        {
            return new ImportRq()
            {
                Type = "ImportPart",
                Rows = CSVTools.ToRows(ToCSV())
            };
        }
    }
}
