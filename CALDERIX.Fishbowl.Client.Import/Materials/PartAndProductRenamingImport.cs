/*
 * Produces a two-line CSV, a header and one data row, for renaming a single part and product, and
 * wraps it as an ImportPartAndProductRenaming request. Column names and order come from
 * PartAndProductRenamingImportMap rather than from property order, so the six columns stay fixed
 * even if the properties are reordered.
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
    //The new part/product number cannot be the same as a previous one.
    public class PartAndProductRenamingImport : IImportBase
    {
        public string OldPartNum { get; set; }
        public string NewPartNum { get; set; }
        public string PartActive { get; set; }
        public string OldProductNum { get; set; }
        public string NewProductNum { get; set; }
        public string ProductActive { get; set; }

        /// <summary>
        /// Each call yields a header plus exactly one row, so every instance carries a single
        /// old-to-new pair for a part and a product.
        /// </summary>
        public string ToCSV()
        {
            StringBuilder stringBuilder = new StringBuilder();

            using (TextWriter writer = new StringWriter())
            {
                using (var csvWriter = new CsvWriter(writer))
                {
                    csvWriter.Configuration.RegisterClassMap<PartAndProductRenamingImportMap>();
                    csvWriter.Configuration.HasHeaderRecord = true;

                    // NextRecord ends the header line. The data row written next is left open and
                    // is closed by the AppendLine after the writer is disposed.
                    csvWriter.WriteHeader<PartAndProductRenamingImport>();
                    csvWriter.NextRecord();
                    csvWriter.WriteRecord<PartAndProductRenamingImport>(this);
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
                Type = "ImportPartAndProductRenaming",
                Rows = CSVTools.ToRows(ToCSV())
            };
        }
    }

    public class PartAndProductRenamingImportMap : ClassMap<PartAndProductRenamingImport>
    {
        /// <summary>
        /// Index places the columns at positions 0 to 5 and Name sets each header's text. A new
        /// column needs its own Index and Name here to appear in the output.
        /// </summary>
        public PartAndProductRenamingImportMap()
        {
            Map(m => m.OldPartNum).Index(0).Name("OldPartNum");
            Map(m => m.NewPartNum).Index(1).Name("NewPartNum");
            Map(m => m.PartActive).Index(2).Name("PartActive");
            Map(m => m.OldProductNum).Index(3).Name("OldProductNum");
            Map(m => m.NewProductNum).Index(4).Name("NewProductNum");
            Map(m => m.ProductActive).Index(5).Name("ProductActive");
        }
    }
}
