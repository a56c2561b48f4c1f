/*
 * Builds a header-and-one-row CSV for setting a part's average cost and wraps it as an
 * ImportPartCost request. PartCostImportMap fixes the three columns to PartNumber, PartDescription
 * and AveragePartCost, in that order.
 */
using System;
using System.Text;
using CALDERIX.Fishbowl.Client.Models.JSON.Requests;
using CsvHelper;
using System.IO;
using CsvHelper.Configuration;
using CALDERIX.Fishbowl.Client.Import.Common;

namespace CALDERIX.Fishbowl.Client.Import.Materials
{
    public class PartCostImport : IImportBase
    {
        public string PartNumber { get; set; }
        public string PartDescription { get; set; }
        public string AveragePartCost { get; set; }

        public string ToCSV()
        {
            StringBuilder stringBuilder = new StringBuilder();

            using (TextWriter writer = new StringWriter())
            {
                using (var csvWriter = new CsvWriter(writer))
                {
                    csvWriter.Configuration.RegisterClassMap<PartCostImportMap>();
                    csvWriter.Configuration.HasHeaderRecord = true;

                    csvWriter.WriteHeader<PartCostImport>();
                    // NextRecord closes the header. The row after it stays open until the
                    // AppendLine below ends it.
                    csvWriter.NextRecord();
                    csvWriter.WriteRecord<PartCostImport>(this);
                }

                writer.Flush();
                stringBuilder.Append(writer.ToString());
                stringBuilder.AppendLine();
            }
            return stringBuilder.ToString();
        }

        public ImportRq ToImport()
        {
            return new ImportRq()
            {
                Type = "ImportPartCost",
                Rows = CSVTools.ToRows(ToCSV())
            };
        }
    }

    public class PartCostImportMap : ClassMap<PartCostImport>
    {
        /// <summary>
        /// Index sets each column's position and Name sets its header text, so the CSV layout does
        /// not depend on property declaration order.
        /// </summary>
        public PartCostImportMap()
        {
            Map(m => m.PartNumber).Index(0).Name("PartNumber");
            Map(m => m.PartDescription).Index(1).Name("PartDescription");
            Map(m => m.AveragePartCost).Index(2).Name("AveragePartCost");
        }
    }
}
