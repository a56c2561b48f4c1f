/*
 * Writes one payment against a sales order as two lines of CSV, a header and this record, using
 * the 13 columns fixed by PaymentImportMap. ToImport wraps that text in an "ImportPaymentData"
 * request, so each payment goes out as its own request.
 */
using CsvHelper;
using System.IO;
using System.Linq;
using System.Text;
using CALDERIX.Fishbowl.Client.Models.JSON.Requests;
using CALDERIX.Fishbowl.Client.Import.Common;
using CsvHelper.Configuration;

namespace CALDERIX.Fishbowl.Client.Import.Sales
{
    public class PaymentImport : IImportBase
    {
        /// <summary>
        /// Date and ExpirationDate are plain strings, so they reach the CSV in whatever format the
        /// caller sets.
        /// </summary>
        public string Date { get; set; }
        public string SONum { get; set; }
        public string PaymentMethod { get; set; }
        public string Reference { get; set; }
        public string Confirmation { get; set; }
        public string ExpirationDate { get; set; }
        public string DepositAccount { get; set; }
        /// <summary>
        /// Amount and CurrencyRate are also strings, written without numeric parsing or rounding.
        /// </summary>
        public string Amount { get; set; }
        public string CurrencyRate { get; set; }
        public string TransactionID { get; set; }
        public string AuthCode { get; set; }
        public string MerchantActNum { get; set; }
        public string Info { get; set; }

        public string ToCSV() {
            StringBuilder sb = new StringBuilder();

            // Write row header
            using (var strOut = new StringWriter()) {
                using (var csv = new CsvWriter(strOut))
                {
                    csv.Configuration.RegisterClassMap<PaymentImportMap>();
                    csv.Configuration.HasHeaderRecord = true;
                    csv.WriteHeader<PaymentImport>();
                    // Closes the header line so the payment values start on the next line.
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
                Type = "ImportPaymentData",
                Rows = CSVTools.ToRows(this.ToCSV())
            };
        }
    }

    /// <summary>
    /// Indexes 0 to 12 set the column order. Adding a property here with the next index extends
    /// both the header and the record.
    /// </summary>
    public class PaymentImportMap : ClassMap<PaymentImport> {
        public PaymentImportMap ()  {
            Map(m => m.Date).Required().Index(0).Name("Date");
            Map(m => m.SONum).Required().Index(1).Name("SONum");
            Map(m => m.PaymentMethod).Required().Index(2).Name("PaymentMethod");
            Map(m => m.Reference).Required().Index(3).Name("Reference");
            Map(m => m.Confirmation).Required().Index(4).Name("Confirmation");
            Map(m => m.ExpirationDate).Required().Index(5).Name("ExpirationDate");
            Map(m => m.DepositAccount).Required().Index(6).Name("DepositAccount");
            Map(m => m.Amount).Required().Index(7).Name("Amount");
            Map(m => m.CurrencyRate).Required().Index(8).Name("CurrencyRate");
            Map(m => m.TransactionID).Required().Index(9).Name("TransactionID");
            Map(m => m.AuthCode).Required().Index(10).Name("AuthCode");
            Map(m => m.MerchantActNum).Required().Index(11).Name("MerchantActNum");
            Map(m => m.Info).Required().Index(12).Name("Info");
        }
    }
}
