/*
 * Turns one customer-to-group pairing into two lines of CSV (a header, then this single record)
 * and wraps it in an "ImportCustomerGroupRelations" request. CustomerGroupRelationsImportMap is
 * registered before anything is written, so the header and the record share the same two columns
 * in the same order. Each further pairing needs its own instance and its own request.
 */
using CsvHelper;
using System;
using System.IO;
using System.Text;
using CALDERIX.Fishbowl.Client.Models.JSON.Requests;
using CALDERIX.Fishbowl.Client.Import.Common;
using CsvHelper.Configuration;

namespace CALDERIX.Fishbowl.Client.Import.Sales
{
    /// <summary>
    /// Used for setting an ‘extra costs’ default for a customer
    /// </summary>
    public class CustomerGroupRelationsImport : IImportBase
    {
        /// <summary>
        /// name of an existing customer in the DB - Customer.Name - varchar - required
        /// </summary>
        public string CustomerName { get; set; }

        /// <summary>
        /// charges and discounts  - CustomerGroup.Name - varchar - required
        /// </summary>
        public string CustomerGroupName { get; set; }

        public string ToCSV()
        {
            StringBuilder sb = new StringBuilder();

            // Write row header
            using (var strOut = new StringWriter()) {
                using (var csv = new CsvWriter(strOut))
                {
                    csv.Configuration.RegisterClassMap<CustomerGroupRelationsImportMap>();
                    csv.Configuration.HasHeaderRecord = true;

                    csv.WriteHeader<CustomerGroupRelationsImport>();
                    // Ends the header line so that the record that follows starts on a new line.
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
                Type = "ImportCustomerGroupRelations",
                Rows = CSVTools.ToRows(this.ToCSV())
            };
        }
    }

    /// <summary>
    /// Index places CustomerName in column 0 and CustomerGroupName in column 1, and this order
    /// drives both the header and the record.
    /// </summary>
    public class CustomerGroupRelationsImportMap : ClassMap<CustomerGroupRelationsImport> {
        public CustomerGroupRelationsImportMap ()  {
            Map(m => m.CustomerName).Required().Index(0).Name("CustomerName");
            Map(m => m.CustomerGroupName).Required().Index(1).Name("CustomerGroupName");
        }
    }
}
