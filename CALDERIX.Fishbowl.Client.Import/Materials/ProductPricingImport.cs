/*
 * Wraps a single product and its price as a one-row import request. ToCSV writes a header and one
 * data line using ProductPricingImportMap. ToImport sends that text through CSVTools.ToRows and
 * marks the request ImportProductPricing. Price is held as a string and written without any number
 * formatting, so its text must already be in the form the receiver expects.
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
    public class ProductPricingImport : IImportBase
    {
        public string Product { get; set; }
        public string Price { get; set; }



        /// <summary>
        /// The map is registered before the header is written so that header names come from the
        /// map. The header line is closed by NextRecord before the record is written, and mem is
        /// read only after the CsvWriter is disposed.
        /// </summary>
        public string ToCSV()
        {
            var append = new StringBuilder();

            using (var mem = new StringWriter())
            {
                using (var coreCSV = new CsvWriter(mem))
                {
                    coreCSV.Configuration.RegisterClassMap<ProductPricingImportMap>();
                    coreCSV.Configuration.HasHeaderRecord = true;
                    coreCSV.WriteHeader<ProductPricingImport>();
                    coreCSV.NextRecord();
                    coreCSV.WriteRecord<ProductPricingImport>(this);
                }
                mem.Flush();
                append.Append(mem.ToString());
                append.AppendLine();
            }
            return append.ToString();
        }

        /// <summary>
        /// Rows is rebuilt from ToCSV each time, so it follows the current Product and Price
        /// values.
        /// </summary>
        public ImportRq ToImport()
        {
            return new ImportRq() { Type = "ImportProductPricing", Rows = CSVTools.ToRows(ToCSV()) };
        }
    }
    /// <summary>
    /// The header texts Product and Price come from the Name settings here.
    /// </summary>
    public class ProductPricingImportMap : ClassMap<ProductPricingImport>
    {
        public ProductPricingImportMap()
        {
            Map(m => m.Product).Index(0).Name("Product");
            Map(m => m.Price).Index(0).Name("Price");
        }
    }
}
