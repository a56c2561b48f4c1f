using CsvHelper;
using System.IO;
using System.Text;
using CsvHelper.Configuration;
using CALDERIX.Fishbowl.Client.Models.JSON.Requests;
using CALDERIX.Fishbowl.Client.Import.Common;

namespace CALDERIX.Fishbowl.Client.Import.Sales
{
    /// <summary>
    /// Used for setting an ‘extra costs’ default for a customer
    /// </summary>
    public class DiscountsImport : IImportBase
    {
        /// <summary>
        /// discount named must be unique
        ///varchar – required
        /// </summary>
        public string Name { get; set; }
        /// <summary>
        /// varchar
        /// </summary>
        public string Description { get; set; }
        /// <summary>
        /// “Amount” or “Percentage” - required
        /// </summary>
        public string Type { get; set; }
        /// <summary>
        ///double
        /// </summary>
        public string Amount { get; set; }
        /// <summary>
        /// double
        /// </summary>
        public string Percentage { get; set; }
        /// <summary>
        /// boolean – required [  “true”  )
        /// </summary>
        public string Taxable { get; set; }
        /// <summary>
        /// Text  - account name - if this discount is taxable you will need to specify
        /// the income account name this discount will debit
        /// </summary>
        public string IncomeAccount { get; set; }
        /// <summary>
        ///Text  - account name  -if this discount is taxable the expense account is optional. If not specified, the service will
        ///post all the income to the specified income account
        /// </summary>
        public string ExpenseAccount { get; set; }
        /// <summary>
        ///boolean – required [  “true”  
        /// </summary>
        public string Active { get; set; }

        /// <summary>
        /// Writes one discount as a header line followed by one record line.
        /// </summary>
        public string ToCSV() {
            StringBuilder sb = new StringBuilder();

            // Write row header
            using (var strOut = new StringWriter()) {
                using (var csv = new CsvWriter(strOut))
                {
                    csv.Configuration.RegisterClassMap<DiscountsImportMap>();
                    csv.Configuration.HasHeaderRecord = true;

                    csv.WriteHeader<DiscountsImport>();
                    // Ends the header line before the record is written.
                    csv.NextRecord();
                    csv.WriteRecord(this);
                }
                strOut.Flush();
                sb.Append(strOut.ToString());
                sb.AppendLine();
            }
            return sb.ToString();
        }

        public ImportRq ToImport()
        {
            return new ImportRq
            {
                Type = "ImportDiscounts",
                Rows = CSVTools.ToRows(this.ToCSV())
            };
        }
    }

    /// <summary>
    /// Every column is marked Required, including Amount and Percentage, even though Type picks
    /// only one of them.
    /// </summary>
    public class DiscountsImportMap : ClassMap<DiscountsImport> {
        public DiscountsImportMap ()  {
            Map(m => m.Name).Required().Index(0).Name("Name");
            // Description, IncomeAccount and ExpenseAccount are optional by the property notes,
            // yet they are mapped as required here.
            Map(m => m.Description).Required().Index(1).Name("Description");
            Map(m => m.Type).Required().Index(2).Name("Type");
            Map(m => m.Amount).Required().Index(3).Name("Amount");
            Map(m => m.Percentage).Required().Index(4).Name("Percentage");
            // Taxable and Active are strings, so they are written exactly as given; a boolean text
            // value has to be supplied by the caller.
            Map(m => m.Taxable).Required().Index(5).Name("Taxable");
            Map(m => m.IncomeAccount).Required().Index(6).Name("IncomeAccount");
            Map(m => m.ExpenseAccount).Required().Index(7).Name("ExpenseAccount");
            Map(m => m.Active).Required().Index(8).Name("Active");
        }
    }
}
