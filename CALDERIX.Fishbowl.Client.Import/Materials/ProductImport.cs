/*
 * Builds a one-row product import whose columns are the class's own properties followed by any
 * number of custom fields. ToCSV writes two lines in separate passes. The first pass writes the
 * CsvHelper header, then the custom-field header built by CSVTools. The second pass writes the
 * record, then the custom-field values. ToImport turns that text into rows for an ImportProduct
 * request. No explicit ClassMap is used, so column order follows the properties CsvHelper
 * discovers through AutoMap.
 */
using CsvHelper;
using CsvHelper.Configuration;
using CALDERIX.Fishbowl.Client.Import.Common;
using CALDERIX.Fishbowl.Client.Models.JSON.Requests;
using System;
using System.Collections.Generic;
using System.IO;
using System.Linq;
using System.Text;

namespace CALDERIX.Fishbowl.Client.Import.Materials
{
    /*
     * https://help.fishbowlinventory.com/advanced/import.html
     */
    public class ProductImport : IImportBase
    {
        public string PartNumber { get; set; }
        public string ProductNumber { get; set; }
        public string ProductDescription { get; set; }
        public string ProductDetails { get; set; }
        public string UOM { get; set; }
        public string Price { get;set; }
        public string Class { get; set; }
        public string Active { get; set; }
        public string Taxable { get; set; }
        public string ComboBox { get; set; }
        public string AllowUOM { get; set; }
        public string ProductURL { get; set; }
        public string ProductPictureURL { get; set; }
        public string ProductUPC { get; set; }
        public string ProductSKU { get; set; }
        public string ProductSOItemType { get; set; }
        public string IncomeAccount { get; set; }
        public string Weight { get; set; }
        public string WeightUOM { get; set; }
        public string Width { get; set; }
        public string Height { get; set; }
        public string Length { get; set; }
        public string SizeUOM { get; set; }
        public string Default { get; set; }
        public string AlertNote { get; set; }
        public string CartonCount { get; set; }
        public string CartonType { get; set; }
        /// <summary>
        /// CustomFields is keyed by field name. Its keys become extra header columns and its values
        /// fill the matching cells. It must not be null when ToCSV runs, because ToCSV reads
        /// CustomFields.Keys directly.
        /// </summary>
        public Dictionary<string, object> CustomFields { get; set; }


        /// <summary>
        /// Starting with an empty dictionary lets ToCSV run with no custom fields, and lets callers
        /// add entries without creating the dictionary first.
        /// </summary>
        public ProductImport() : base() {
            CustomFields = new Dictionary<string, object>();
        }

        /// <summary>
        /// The header and the record are written by two separate CsvWriter instances. Each pass
        /// appends its CsvHelper text, then the CSVTools text, then a line break, which gives
        /// exactly two lines.
        /// </summary>
        public string ToCSV()
        {
            var append = new StringBuilder();

            using (var mem = new StringWriter())
            {
                using (var coreCSV = new CsvWriter(mem))
                {
                    // AutoMap builds the column set by reflecting over ProductImport instead of
                    // using fixed indexes. Renaming, adding or reordering properties therefore
                    // changes the header and the record together.
                    coreCSV.Configuration.AutoMap<ProductImport>();
                    coreCSV.Configuration.HasHeaderRecord = true;
                    coreCSV.WriteHeader<ProductImport>();
                }
                mem.Flush();
                append.Append(mem.ToString());
                // The key list is taken from the same dictionary here and again for the values
                // below. As long as CustomFields is not modified during the call, header columns
                // and value cells come out in the same key order. For example, keys Color and Size
                // appear in that order in both calls, with the CF- prefix passed only for the
                // header.
                append.Append(CSVTools.AppendCustomFieldHeader("CF-", CustomFields.Keys.ToList()));
                append.AppendLine();
            }

            // This pass calls WriteRecord but never WriteHeader, so the header comes only from the
            // first pass.
            using (var mem = new StringWriter())
            {
                using (var coreCSV = new CsvWriter(mem))
                {
                    coreCSV.Configuration.AutoMap<ProductImport>();
                    coreCSV.Configuration.HasHeaderRecord = true;
                    coreCSV.WriteRecord<ProductImport>(this);
                }
                mem.Flush();
                append.Append(mem.ToString());
                append.Append(CSVTools.AppendCustomFieldValues(CustomFields.Keys.ToList(), CustomFields));
                append.AppendLine();
            }
            return append.ToString();
        }

        /// <summary>
        /// The full two-line CSV, including custom fields, is passed to CSVTools.ToRows and tagged
        /// ImportProduct.
        /// </summary>
        public ImportRq ToImport()
        {
            return new ImportRq() { Type = "ImportProduct", Rows = CSVTools.ToRows(ToCSV()) };
        }
    }
}
