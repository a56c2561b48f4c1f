/*
 * Builds a multi-section CSV for one bill of materials. The lines are: the BOM column headers with
 * "CF-" and "DL-" extras, the line-item column headers, the BOM value line with its custom field
 * and default location values, then one line per detail item. Each section uses its own
 * StringWriter and CsvWriter, and the results are joined in one StringBuilder. ToImport tags the
 * text "ImportBillOfMaterials" and converts it to rows.
 */
namespace CALDERIX.Fishbowl.Client.Import.Manufacturing
{
    using System;
    using System.Collections.Generic;
    using System.Linq;
    using System.Text;
    using CsvHelper;

    using Common;
    using Models.JSON.Requests;

    public class BillOfMaterialsImport : IImportBase
    {
        /// <summary>
        /// Header supplies the single BOM line together with its two dictionaries of extra columns.
        /// </summary>
        public BOM Header { get; set; }
        /// <summary>
        /// Each element of Detail becomes one item line after the BOM values. An empty list adds no
        /// item lines.
        /// </summary>
        public List<LineItem> Detail { get; set; }

        public BillOfMaterialsImport()
        {
            this.Header = new BOM();
            this.Detail = new List<LineItem>();
        }

        public string ToCSV()
        {
            StringBuilder csv = new StringBuilder();


            // BOM Header

            using (System.IO.StringWriter sw = new System.IO.StringWriter())
            {
                using (var csvWriter = new CsvHelper.CsvWriter(sw))
                {
                    // AutoMap builds the columns from BOM's properties; the same call is repeated
                    // for the value line so both use the same mapping.
                    csvWriter.Configuration.AutoMap<BOM>();

                    csvWriter.Configuration.HasHeaderRecord = true;
                    csvWriter.WriteHeader<BOM>();
                }
                
                sw.Flush();

                csv.Append(sw.ToString());
                csv.Append(CSVTools.AppendCustomFieldHeader("CF-", this.Header.CustomFields.Keys.ToList()));
                // Default locations get their own "DL-" header columns after the custom field
                // columns. Their values are appended in the same order further down.
                csv.Append(CSVTools.AppendCustomFieldHeader("DL-", this.Header.DefaultLocations.Keys.ToList()));

                csv.AppendLine();
            }

            // LineItem

            using (System.IO.StringWriter sw = new System.IO.StringWriter())
            {
                using (var csvWriter = new CsvHelper.CsvWriter(sw))
                {
                    csvWriter.Configuration.AutoMap<LineItem>();
                    csvWriter.Configuration.HasHeaderRecord = true;
                    // The item header line comes straight after the BOM header line, before any
                    // values are written.
                    csvWriter.WriteHeader<LineItem>();
                }

                sw.Flush();
                csv.Append(sw.ToString());

                csv.AppendLine();
            }

            // BOM Values
            using (System.IO.StringWriter sw = new System.IO.StringWriter())
            {
                using (var csvWriter = new CsvHelper.CsvWriter(sw))
                {
                    csvWriter.Configuration.AutoMap<BOM>();

                    csvWriter.Configuration.HasHeaderRecord = true;
                    csvWriter.WriteRecord<BOM>(this.Header);

                }

                sw.Flush();
                csv.Append(sw.ToString());

                csv.Append(CSVTools.AppendCustomFieldValues(this.Header.CustomFields.Keys.ToList(), this.Header.CustomFields));
                // Both value calls reuse the Keys of the dictionaries read for the header, so the
                // cell order matches the header order as long as neither dictionary changes in
                // between.
                csv.Append(CSVTools.AppendCustomFieldValues(this.Header.DefaultLocations.Keys.ToList(), this.Header.DefaultLocations));

                csv.AppendLine();
            }

            // Line Items
            using (System.IO.StringWriter sw = new System.IO.StringWriter())
            {
                using (var csvWriter = new CsvHelper.CsvWriter(sw))
                {
                    // No header row here, because the item header was already written in the
                    // second section.
                    csvWriter.Configuration.HasHeaderRecord = false;
                    csvWriter.WriteRecords<LineItem>(this.Detail);

                    // Flushing pushes the buffered item records into sw before WriteLine, so the
                    // extra line break comes after them and not before.
                    csvWriter.Flush();
                    // Adds a line break after the item records. With an empty Detail list this
                    // line break is the only output of the section.
                    sw.WriteLine();
                    sw.Flush();

                    csv.Append(sw.ToString());
                }
            }

            return csv.ToString();
        }
        public ImportRq ToImport()
        {
            ImportRq import = new ImportRq();

            import.Type = "ImportBillOfMaterials";
            import.Rows = CSVTools.ToRows(this.ToCSV());

            return import;
        }
    }

    public class BOM
    {
        public string Flag { get; set; }
        public string Number { get; set; }
        public string Description { get; set; }
        public string Type { get; set; }
        public string Revision { get; set; }
        public string AutoCreateType { get; set; }
        public string QuickBooksClassName { get; set; }
        public string Note { get; set; }
        public string URL { get; set; }
        public Dictionary<string, object> DefaultLocations { get; set; }
        public Dictionary<string, object> CustomFields { get; set; }

        public BOM()
        {
            // Flag is preset to "BOM" so the value line carries that marker in its Flag column
            // without the caller setting it.
            this.Flag = "BOM";
            this.DefaultLocations = new Dictionary<string, object>();
            this.CustomFields = new Dictionary<string, object>();
        }
    }

    public class LineItem
    {
        public string Flag { get; set; }
        public string Description { get; set; }
        public string Type { get; set; }
        public string Part { get; set; }
        public string Quantity { get; set; }
        public string UOM { get; set; }
        public string IsVariableQuantity { get; set; }
        public string MinQuantity { get; set; }
        public string MaxQuantity { get; set; }
        public string OptionGroup { get; set; }
        public string OptionGroupPrompt { get; set; }
        public string IsGroupDefault { get; set; }
        public string PriceAdjustment { get; set; }
        public string IsOneTimeItem { get; set; }
        public string IsStage { get; set; }
        public string StageBOMNumber { get; set; }
        public string ConfigurationSortOrder { get; set; }

        public LineItem()
        {
            // Every item line carries "Item" in its Flag column unless the caller overwrites it.
            this.Flag = "Item";
        }
    }
}
