/*
 * Writes a single part, with its description, unit, price, vendor, quantity and cost, as a
 * header-and-row CSV and wraps it as an ImportPartAndQuantity request. PartAndQuantityImportMap
 * pins the seven columns to fixed names and positions.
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
    //All values are Required unless otherwise noted
    public class PartAndQuantityImport
    {
        public string Number { get; set; }
        public string Description { get; set; }
        public string UOM { get; set; }
        public string Price { get; set; }
        public string Vendor { get; set; }
        public string Quantity { get; set; }
        public string Cost { get; set; }

        public string ToCSV()
        {
            StringBuilder stringBuilder = new StringBuilder();

            using (TextWriter writer = new StringWriter())
            {
                using (var csvWriter = new CsvWriter(writer))
                {
                    csvWriter.Configuration.RegisterClassMap<PartAndQuantityImportMap>();
                    csvWriter.Configuration.HasHeaderRecord = true;

                    csvWriter.WriteHeader<PartAndQuantityImport>();
                    // NextRecord ends the header line. The record that follows is closed by the
                    // AppendLine after the writer is disposed, so the output ends with one line
                    // break.
                    csvWriter.NextRecord();
                    csvWriter.WriteRecord<PartAndQuantityImport>(this);
                }

                writer.Flush();
                stringBuilder.Append(writer.ToString());
                stringBuilder.AppendLine();
            }
            return stringBuilder.ToString();
        }

        /// <summary>
        /// ToImport runs ToCSV again on each call, so the rows reflect the property values at that
        /// moment.
        /// </summary>
        public ImportRq ToImport()
        {
            return new ImportRq()
            {
                Type = "ImportPartAndQuantity",
                Rows = CSVTools.ToRows(ToCSV())
            };
        }
    }

    public class PartAndQuantityImportMap : ClassMap<PartAndQuantityImport>
    {
        /// <summary>
        /// Index places the columns at positions 0 to 6 and Name gives each header its text,
        /// independent of property declaration order.
        /// </summary>
        public PartAndQuantityImportMap()
        {
            Map(m => m.Number).Index(0).Name("Number");
            Map(m => m.Description).Index(1).Name("Description");
            Map(m => m.UOM).Index(2).Name("UOM");
            Map(m => m.Price).Index(3).Name("Price");
            Map(m => m.Vendor).Index(4).Name("Vendor");
            Map(m => m.Quantity).Index(5).Name("Quantity");
            Map(m => m.Cost).Index(6).Name("Cost");
        }
    }
}
