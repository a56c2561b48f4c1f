/*
 * Turns a list of instruction steps into CSV text with one header line and one line per step. This
 * is the content of an "ImportBillOfMaterialsInstructions" request. InstructionLineImportMap sets
 * the column order and header texts, and WriteRecords writes the header and the records in one
 * pass.
 */
namespace CALDERIX.Fishbowl.Client.Import.Manufacturing
{
    using System;
    using System.Collections.Generic;
    using System.Linq;
    using System.Text;
    using CsvHelper.Configuration;
    using Common;
    using Models.JSON.Requests;

    public class BillOfMaterialsInstructionsImport
    {

        /// <summary>
        /// Each InstructionLine becomes one CSV line, in list order.
        /// </summary>
        public List<InstructionLine> Instructions { get; set; }

        public BillOfMaterialsInstructionsImport()
        {
            this.Instructions = new List<InstructionLine>();
        }

        public string ToCSV()
        {

            StringBuilder csv = new StringBuilder();

            // Instructions Header and Values

            using (System.IO.StringWriter sw = new System.IO.StringWriter())
            {
                using (var csvWriter = new CsvHelper.CsvWriter(sw))
                {
                    // The registered map is what produces the "BOM NUMBER"-style header texts
                    // instead of the property names.
                    csvWriter.Configuration.RegisterClassMap<InstructionLineImportMap>();
                    csvWriter.Configuration.HasHeaderRecord = true;

                    // With HasHeaderRecord true, WriteRecords puts the header before the first
                    // record, so no separate WriteHeader call is needed.
                    csvWriter.WriteRecords<InstructionLine>(this.Instructions);
                }

                sw.Flush();

                csv.Append(sw.ToString());
            }

            // Trim drops whitespace at both ends of the whole text, including the line break after
            // the last record, so no blank trailing line reaches CSVTools.ToRows.
            return csv.ToString().Trim();
        }
        public ImportRq ToImport()
        {
            ImportRq import = new ImportRq();

            import.Type = "ImportBillOfMaterialsInstructions";
            import.Rows = CSVTools.ToRows(this.ToCSV());

            return import;
        }
    }

    public class InstructionLine
    {
        public string BOMNumber { get; set; }
        public string StepName { get; set; }
        public string StepDescription { get; set; }
        public string StepDetails { get; set; }
        public string Url { get; set; }

        public InstructionLine()
        {
        }
    }

    public class InstructionLineImportMap : ClassMap<InstructionLine>
    {
        public InstructionLineImportMap()
        {
            // The five columns go from index 0 to 4 in this order.
            Map(m => m.BOMNumber).Index(0).Name("BOM NUMBER");
            Map(m => m.StepName).Index(1).Name("STEP NAME");
            Map(m => m.StepDescription).Index(2).Name("STEP DESCRIPTION");
            Map(m => m.StepDetails).Index(3).Name("STEP DETAILS");
            Map(m => m.Url).Index(4).Name("URL");
        }

    }
}
