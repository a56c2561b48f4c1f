/*
 * Turns one part's standard cost into a single-row import request. ToCSV writes a header line and
 * one data line through PartStandardCostImportMap. ToImport passes that text to CSVTools.ToRows
 * and tags the resulting ImportRq as ImportPartStandardCost. The CSV is rebuilt from the current
 * property values on every call.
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
    public class PartStandardCostImport : IImportBase
    {
        public string PartNumber { get; set; }
        public string PartDescription { get; set; }
        public string StandardCost { get; set; }


        /// <summary>
        /// The map is registered before WriteHeader so the header takes its names and order from
        /// the map. NextRecord ends the header line before the single record is written. The text
        /// is read from mem only after the CsvWriter's using block has closed, so its output has
        /// been flushed.
        /// </summary>
        public string ToCSV()
        {
            var append = new StringBuilder();

            using (var mem = new StringWriter())
            {
                using (var coreCSV = new CsvWriter(mem))
                {
                    coreCSV.Configuration.RegisterClassMap<PartStandardCostImportMap>();
                    coreCSV.Configuration.HasHeaderRecord = true;
                    coreCSV.WriteHeader<PartStandardCostImport>();
                    coreCSV.NextRecord();
                    coreCSV.WriteRecord<PartStandardCostImport>(this);
                }
                mem.Flush();
                append.Append(mem.ToString());
                append.AppendLine();
            }
            return append.ToString();
        }

        /// <summary>
        /// CSVTools.ToRows receives the whole CSV text, header line included, and its result
        /// becomes Rows.
        /// </summary>
        public ImportRq ToImport()
        {
            return new ImportRq() {Type = "ImportPartStandardCost", Rows = CSVTools.ToRows(ToCSV()) };
        }
    }
    public class PartStandardCostImportMap : ClassMap<PartStandardCostImport>
    {
        public PartStandardCostImportMap()
        {
            // The three columns are fixed at positions 0, 1 and 2. Their header names match the
            // property names.
            Map(m => m.PartNumber).Index(0).Name("PartNumber");
            Map(m => m.PartDescription).Index(1).Name("PartDescription");
            Map(m => m.StandardCost).Index(2).Name("StandardCost");
        }
    }
}
