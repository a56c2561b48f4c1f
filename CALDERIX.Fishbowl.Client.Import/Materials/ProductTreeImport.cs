/*
 * Creates a one-row import request that places a product number at a path. ToCSV writes a header
 * plus a single record through ProductTreeImportMap. ToImport converts that text with
 * CSVTools.ToRows into an ImportRq typed ImportProductTree. Path is a plain string and is not
 * checked or split here.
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
    public class ProductTreeImport : IImportBase
    {
        public string ProductNumber { get; set; }
        public string Path { get; set; }



        /// <summary>
        /// The map is registered before WriteHeader, so column order and names follow it.
        /// NextRecord ends the header line before the single record is written, and AppendLine
        /// terminates the output.
        /// </summary>
        public string ToCSV()
        {
            var append = new StringBuilder();

            using (var mem = new StringWriter())
            {
                using (var coreCSV = new CsvWriter(mem))
                {
                    coreCSV.Configuration.RegisterClassMap<ProductTreeImportMap>();
                    coreCSV.Configuration.HasHeaderRecord = true;
                    coreCSV.WriteHeader<ProductTreeImport>();
                    coreCSV.NextRecord();
                    coreCSV.WriteRecord<ProductTreeImport>(this);
                }
                mem.Flush();
                append.Append(mem.ToString());
                append.AppendLine();
            }
            return append.ToString();
        }

        /// <summary>
        /// Every call regenerates the CSV, so Rows always matches the current ProductNumber and
        /// Path.
        /// </summary>
        public ImportRq ToImport()
        {
            return new ImportRq() { Type = "ImportProductTree", Rows = CSVTools.ToRows(ToCSV()) };
        }
    }
    public class ProductTreeImportMap : ClassMap<ProductTreeImport>
    {
        public ProductTreeImportMap()
        {
            // ProductNumber is at column 0 and Path at column 1.
            Map(m => m.ProductNumber).Index(0).Name("ProductNumber");
            Map(m => m.Path).Index(1).Name("Path");
        }
    }
}
