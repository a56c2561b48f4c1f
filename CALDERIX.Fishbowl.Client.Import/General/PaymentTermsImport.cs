/*
 * Turns one payment terms record into CSV text and an ImportRq of type ImportPaymentTerms. ToCSV
 * registers PaymentTermsImportMap, writes the header, ends it with NextRecord, writes this object
 * as the only record and closes it with a line break. ToImport hands the result to
 * CSVTools.ToRows. Day counts, discount and dates are all strings, so their formats are whatever
 * the caller sets, and a null value becomes an empty field.
 */
using System.Text;
using System.IO;
using CsvHelper;
using CALDERIX.Fishbowl.Client.Import.Accounting;
using CALDERIX.Fishbowl.Client.Import.Common;
using CALDERIX.Fishbowl.Client.Models.JSON.Requests;
using CsvHelper.Configuration;

namespace CALDERIX.Fishbowl.Client.Import.General
{

    public class PaymentTermsImport : IImportBase
    {

        public string TermsName { get; set; }
        public string TermsType { get; set; }
        public string NetDays { get; set; }
        public string Discount { get; set; }
        public string DiscountDays { get; set; }
        public string DueDate { get; set; }
        public string NextMonth { get; set; }
        public string DiscountDate { get; set; }
        public string Default { get; set; }
        public string Active { get; set; }

        public string ToCSV()
        {
            var g = new StringBuilder();
            using (var textWriter = new StringWriter())
            {
                using (var csvWriter = new CsvWriter(textWriter))
                {
                    csvWriter.Configuration.RegisterClassMap<PaymentTermsImportMap>();
                    csvWriter.Configuration.HasHeaderRecord = true;
                    csvWriter.WriteHeader<PaymentTermsImport>();
                    csvWriter.NextRecord();
                    // WriteRecord writes the fields without ending the line. The AppendLine after
                    // the CsvWriter is disposed completes the record.
                    csvWriter.WriteRecord<PaymentTermsImport>(this);

                }
                textWriter.Flush();
                g.Append(textWriter.ToString());
                g.AppendLine();

            }

            return g.ToString();
        }

        public ImportRq ToImport()
        {
            // The CSV is rebuilt from the current property values on each call, so a change made
            // after one call shows up in the next.
            var CSVString = this.ToCSV();

            return new ImportRq
            {
                Type = "ImportPaymentTerms",
                Rows = CSVTools.ToRows(CSVString)
            };

        }

    }


    public class PaymentTermsImportMap : ClassMap<PaymentTermsImport>
    {
        public PaymentTermsImportMap()
        {
            // There are ten columns at positions 0 to 9, in property order, and the header names
            // match the property names.
            Map(m => m.TermsName, true).Index(0).Name("TermsName");
            Map(m => m.TermsType, true).Index(1).Name("TermsType");
            Map(m => m.NetDays, true).Index(2).Name("NetDays");
            Map(m => m.Discount, true).Index(3).Name("Discount");
            Map(m => m.DiscountDays, true).Index(4).Name("DiscountDays");
            Map(m => m.DueDate, true).Index(5).Name("DueDate");
            Map(m => m.NextMonth, true).Index(6).Name("NextMonth");
            Map(m => m.DiscountDate, true).Index(7).Name("DiscountDate");
            Map(m => m.Default, true).Index(8).Name("Default");
            Map(m => m.Active, true).Index(9).Name("Active");

        }
    }
}
