/*
 * Turns one scrap entry into a one-row import request: the part, the location, the quantity, the
 * date, a class, a customer and a note. ToCSV writes a header and the single record through
 * ScrapDataImportMap. ToImport hands the text to CSVTools.ToRows and tags the request
 * ImportScrapData. All seven values are strings and are written as given.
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
    public class ScrapDataImport : IImportBase
    {
        public string PartNumber { get; set; }
        public string Location { get; set; }
        /// <summary>
        /// Qty and Date are plain strings. No parsing or date formatting is applied, so the caller
        /// must supply them already in the form the import expects.
        /// </summary>
        public string Qty { get; set; }
        public string Date { get; set; }
        public string Class { get; set; }
        public string Customer { get; set; }
        public string Note { get; set; }



        /// <summary>
        /// The map is registered before the header is written so the seven columns come out in the
        /// map's order. NextRecord puts the record on the line after the header, and reading mem
        /// after the CsvWriter is disposed ensures its output has been flushed.
        /// </summary>
        public string ToCSV()
        {
            var append = new StringBuilder();

            using (var mem = new StringWriter())
            {
                using (var coreCSV = new CsvWriter(mem))
                {
                    coreCSV.Configuration.RegisterClassMap<ScrapDataImportMap>();
                    coreCSV.Configuration.HasHeaderRecord = true;
                    coreCSV.WriteHeader<ScrapDataImport>();
                    coreCSV.NextRecord();
                    coreCSV.WriteRecord<ScrapDataImport>(this);
                }
                mem.Flush();
                append.Append(mem.ToString());
                append.AppendLine();
            }
            return append.ToString();
        }

        /// <summary>
        /// Rows is built from a fresh CSV each time, header line included, so it reflects the
        /// current property values.
        /// </summary>
        public ImportRq ToImport()
        {
            return new ImportRq() { Type = "ImportScrapData", Rows = CSVTools.ToRows(ToCSV()) };
        }
    }
    public class ScrapDataImportMap : ClassMap<ScrapDataImport>
    {
        public ScrapDataImportMap()
        {
            // The columns are fixed at 0 through 6 in the order PartNumber, Location, Qty, Date,
            // Class, Customer, Note. The header names match the property names.
            Map(m => m.PartNumber).Index(0).Name("PartNumber");
            Map(m => m.Location).Index(1).Name("Location");
            Map(m => m.Qty).Index(2).Name("Qty");
            Map(m => m.Date).Index(3).Name("Date");
            Map(m => m.Class).Index(4).Name("Class");
            Map(m => m.Customer).Index(5).Name("Customer");
            Map(m => m.Note).Index(6).Name("Note");
        }
    }
}
