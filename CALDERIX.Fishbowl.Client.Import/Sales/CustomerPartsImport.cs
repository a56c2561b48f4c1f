/*
 * Writes one customer part record (a product number, the customer, that customer's part number and
 * last price) as a header line plus one data line. ToImport sends that text as an
 * "ImportCustomerParts" request. CustomerPartsImportMap fixes the four columns for both lines.
 */
using System.IO;
using CsvHelper;
using System.Text;
using CsvHelper.Configuration;
using CALDERIX.Fishbowl.Client.Models.JSON.Requests;
using CALDERIX.Fishbowl.Client.Import.Common;

namespace CALDERIX.Fishbowl.Client.Import.Sales
{
    public class CustomerPartsImport : IImportBase
    {
        public string ProductNumber { get; set; }
        public string Customer { get; set; }
        public string CustomerPartNumber { get; set; }
        /// <summary>
        /// The price is written as the caller formats the string, with no numeric conversion.
        /// </summary>
        public string CustomerPartLastPrice { get; set; }

        public string ToCSV()
        {
            StringBuilder sb = new StringBuilder();
            // Write row header
            using (var strOut = new StringWriter())
            {
                using (var csv = new CsvWriter(strOut))
                {
                    csv.Configuration.RegisterClassMap<CustomerPartsImportMap>();
                    csv.Configuration.HasHeaderRecord = true;
                    csv.WriteHeader<CustomerPartsImport>();
                    // Ends the header line so the record that follows lands on its own line.
                    csv.NextRecord();
                    csv.WriteRecord(this);
                }
                strOut.Flush();
                sb.Append(strOut.ToString());
                sb.AppendLine();
            }
            return sb.ToString();
        }
        public ImportRq ToImport ()
        {
            return new ImportRq
            {
                Type = "ImportCustomerParts",
                Rows = CSVTools.ToRows(this.ToCSV())
            };
        }
    }

    public class CustomerPartsImportMap : ClassMap<CustomerPartsImport>
    {
        public CustomerPartsImportMap()
        {
            // Indexes 0 to 3 set the column order that both the header and the record follow.
            Map(m => m.ProductNumber).Required().Index(0).Name("ProductNumber");
            Map(m => m.Customer).Required().Index(1).Name("Customer");
            Map(m => m.CustomerPartNumber).Required().Index(2).Name("CustomerPartNumber");
            Map(m => m.CustomerPartLastPrice).Required().Index(3).Name("CustomerPartLastPrice");
        }
    }
}
