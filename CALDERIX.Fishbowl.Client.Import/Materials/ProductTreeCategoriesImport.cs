/*
 * Produces a one-row import request for a product tree category, given as a name, a description
 * and a path. ToCSV writes the header and a single record through ProductTreeCategoriesImportMap.
 * ToImport feeds the text to CSVTools.ToRows and tags the request ImportProductTreeCategories. All
 * three values are strings copied into the CSV as they are.
 */
using CsvHelper;
using CsvHelper.Configuration;
using CALDERIX.Fishbowl.Client.Import.Common;
using CALDERIX.Fishbowl.Client.Models.JSON.Requests;
using System;
using System.IO;
using System.Linq;
using System.Text;

namespace CALDERIX.Fishbowl.Client.Import.Materials
{
    /*
     * https://help.fishbowlinventory.com/advanced/import.html
     */
    public class ProductTreeCategoriesImport : IImportBase
    {
        public string Name { get; set; }
        public string Description { get; set; }
        public string Path { get; set; }



        /// <summary>
        /// A new CsvWriter and map registration are created on each call. NextRecord places the
        /// record on its own line under the header. The CsvWriter is closed before mem is read, so
        /// its written fields are in the string.
        /// </summary>
        public string ToCSV()
        {
            var append = new StringBuilder();

            using (var mem = new StringWriter())
            {
                using (var coreCSV = new CsvWriter(mem))
                {
                    coreCSV.Configuration.RegisterClassMap<ProductTreeCategoriesImportMap>();
                    coreCSV.Configuration.HasHeaderRecord = true;
                    coreCSV.WriteHeader<ProductTreeCategoriesImport>();
                    coreCSV.NextRecord();
                    coreCSV.WriteRecord<ProductTreeCategoriesImport>(this);
                }
                mem.Flush();
                append.Append(mem.ToString());
                append.AppendLine();
            }
            return append.ToString();
        }

        /// <summary>
        /// The CSV passed to CSVTools.ToRows includes the header line as well as the data line.
        /// </summary>
        public ImportRq ToImport()
        {
            return new ImportRq() { Type = "ImportProductTreeCategories", Rows = CSVTools.ToRows(ToCSV()) };
        }
    }
    public class ProductTreeCategoriesImportMap : ClassMap<ProductTreeCategoriesImport>
    {
        public ProductTreeCategoriesImportMap()
        {
            // The columns sit at 0, 1 and 2 in the order Name, Description, Path, and the header
            // names match the property names.
            Map(m => m.Name).Index(0).Name("Name");
            Map(m => m.Description).Index(1).Name("Description");
            Map(m => m.Path).Index(2).Name("Path");
        }
    }
}
