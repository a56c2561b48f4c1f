/*
 * Builds a one-row import request that pairs a part number with a unit of measure. ToCSV writes
 * the header and the single record through PartUnitsOfMeasureImportMap. ToImport hands that text
 * to CSVTools.ToRows and labels the request ImportPartUnitsOfMeasure. Both properties are plain
 * strings, written as given.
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
    public class PartUnitsOfMeasureImport : IImportBase
    {
        public string PartNumber { get; set; }
        public string UOM { get; set; }



        /// <summary>
        /// Each call creates a new CsvWriter and registers the map on it, so no configuration
        /// carries over between calls. NextRecord separates the header line from the data line, and
        /// AppendLine ends the output with a newline.
        /// </summary>
        public string ToCSV()
        {
            var append = new StringBuilder();

            using (var mem = new StringWriter())
            {
                using (var coreCSV = new CsvWriter(mem))
                {
                    coreCSV.Configuration.RegisterClassMap<PartUnitsOfMeasureImportMap>();
                    coreCSV.Configuration.HasHeaderRecord = true;
                    coreCSV.WriteHeader<PartUnitsOfMeasureImport>();
                    coreCSV.NextRecord();
                    coreCSV.WriteRecord<PartUnitsOfMeasureImport>(this);
                }
                mem.Flush();
                append.Append(mem.ToString());
                append.AppendLine();
            }
            return append.ToString();
        }

        /// <summary>
        /// Because Rows is derived from a fresh ToCSV call, it reflects PartNumber and UOM as they
        /// are at this moment.
        /// </summary>
        public ImportRq ToImport()
        {
            return new ImportRq() { Type = "ImportPartUnitsOfMeasure", Rows = CSVTools.ToRows(ToCSV()) };
        }
    }
    public class PartUnitsOfMeasureImportMap : ClassMap<PartUnitsOfMeasureImport>
    {
        public PartUnitsOfMeasureImportMap()
        {
            // PartNumber is fixed at column 0 and UOM at column 1. The header names equal the
            // property names.
            Map(m => m.PartNumber).Index(0).Name("PartNumber");
            Map(m => m.UOM).Index(1).Name("UOM");
        }
    }
}
