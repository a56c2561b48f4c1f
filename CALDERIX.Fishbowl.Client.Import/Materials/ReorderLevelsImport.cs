/*
 * Builds a one-row request that sets reorder levels for a part at a location group. ToCSV writes a
 * header and a single data line through ReorderLevelsImportMap. ToImport passes that text to
 * CSVTools.ToRows and tags the request ImportReorderLevels. ReorderPoint and OrderUpToLevel are
 * strings, so no numeric check or formatting happens before they reach the CSV.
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
    public class ReorderLevelsImport : IImportBase
    {
        public string PartNumber { get; set; }
        public string Description { get; set; }
        public string LocationGroup { get; set; }
        /// <summary>
        /// ReorderPoint and OrderUpToLevel are written verbatim. A value such as "10" stays "10",
        /// and an empty or null value is written as an empty cell, not replaced with a number.
        /// </summary>
        public string ReorderPoint { get; set; }
        public string OrderUpToLevel { get; set; }



        /// <summary>
        /// Each call sets up its own CsvWriter and map registration. NextRecord splits the header
        /// from the single record, and mem is read after the CsvWriter has been disposed so its
        /// output is complete.
        /// </summary>
        public string ToCSV()
        {
            var append = new StringBuilder();

            using (var mem = new StringWriter())
            {
                using (var coreCSV = new CsvWriter(mem))
                {
                    coreCSV.Configuration.RegisterClassMap<ReorderLevelsImportMap>();
                    coreCSV.Configuration.HasHeaderRecord = true;
                    coreCSV.WriteHeader<ReorderLevelsImport>();
                    coreCSV.NextRecord();
                    coreCSV.WriteRecord<ReorderLevelsImport>(this);
                }
                mem.Flush();
                append.Append(mem.ToString());
                append.AppendLine();
            }
            return append.ToString();
        }

        /// <summary>
        /// CSVTools.ToRows gets the whole generated text, header first, and its result becomes
        /// Rows.
        /// </summary>
        public ImportRq ToImport()
        {
            return new ImportRq() { Type = "ImportReorderLevels", Rows = CSVTools.ToRows(ToCSV()) };
        }
    }
    public class ReorderLevelsImportMap : ClassMap<ReorderLevelsImport>
    {
        public ReorderLevelsImportMap()
        {
            // The five columns occupy positions 0 to 4 in the order PartNumber, Description,
            // LocationGroup, ReorderPoint, OrderUpToLevel, with header names equal to the property
            // names.
            Map(m => m.PartNumber).Index(0).Name("PartNumber");
            Map(m => m.Description).Index(1).Name("Description");
            Map(m => m.LocationGroup).Index(2).Name("LocationGroup");
            Map(m => m.ReorderPoint).Index(3).Name("ReorderPoint");
            Map(m => m.OrderUpToLevel).Index(4).Name("OrderUpToLevel");
        }
    }
}
