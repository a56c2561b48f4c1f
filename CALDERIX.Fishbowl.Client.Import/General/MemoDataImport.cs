/*
 * Builds a two-line CSV holding one memo entry, with its module name, record data and memo text,
 * and wraps it as an ImportRq of type ImportMemoData. Columns come from MemoDataImportMap.
 * ToImport turns the text into rows with CSVTools.ToRows.
 */
using System.IO;
using CsvHelper;
using CALDERIX.Fishbowl.Client.Import.Common;
using CALDERIX.Fishbowl.Client.Models.JSON.Requests;
using CsvHelper.Configuration;
using System.Text;
using CALDERIX.Fishbowl.Client.Import.Accounting;

namespace CALDERIX.Fishbowl.Client.Import.General
{

    public class MemoDataImport : IImportBase
    {

        public string ModuleName { get; set; }

        public string RecordData { get; set; }

        public string Memo { get; set; }

        public string ToCSV()
        {
            var g = new StringBuilder();
            using (var textWriter = new StringWriter())
            {
                using (var csvWriter = new CsvWriter(textWriter))
                {
                    csvWriter.Configuration.RegisterClassMap<MemoDataImportMap>();
                    csvWriter.Configuration.HasHeaderRecord = true;
                    csvWriter.WriteHeader<MemoDataImport>();
                    csvWriter.NextRecord();
                    // A Memo with line breaks is written quoted by CsvHelper. ToRows does not
                    // split inside quotes, so the whole memo stays in the record row.
                    csvWriter.WriteRecord<MemoDataImport>(this);

                }
                textWriter.Flush();
                g.Append(textWriter.ToString());
                g.AppendLine();
            }

            return g.ToString();
        }

        public ImportRq ToImport()
        {
            var CSVString = this.ToCSV();

            // The header line and the record line become two entries of Rows, in that order.
            return new ImportRq
            {
                Type = "ImportMemoData",
                Rows = CSVTools.ToRows(CSVString)
            };

        }

    }


    public class MemoDataImportMap : ClassMap<MemoDataImport>
    {
        public MemoDataImportMap()
        {
            // The columns are ModuleName, RecordData and Memo at positions 0 to 2.
            Map(m => m.ModuleName, true).Index(0).Name("ModuleName");
            Map(m => m.RecordData, true).Index(1).Name("RecordData");
            Map(m => m.Memo, true).Index(2).Name("Memo");

        }
    }
}
