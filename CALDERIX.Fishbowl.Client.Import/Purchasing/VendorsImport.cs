/*
 * Builds a two-row CSV for one vendor, with its address, contact, currency and default fields, and
 * wraps it in an ImportRq of type ImportVendors. ToCSV uses one writer for the automapped header,
 * to which the CF- custom field names are appended, and a second for the automapped record,
 * followed by the custom field values. Both rows come from the same automap, so the fixed columns
 * line up.
 */
namespace CALDERIX.Fishbowl.Client.Import.Purchasing
{
    using System;
    using System.Collections.Generic;
    using System.IO;
    using System.Linq;
    using System.Text;
    using Common;
    using CsvHelper;
    using CsvHelper.Configuration;
    using Models.JSON.Requests;

    public class VendorsImport : IImportBase
    {

        /// <summary>
        /// All values are strings, so flags and amounts such as IsDefault, Active, CurrencyRate and
        /// MinOrderAmount pass through as text with no checks here.
        /// </summary>
        public string Name { get; set; }
        public string AddressName { get; set; }
        public string AddressContact { get; set; }
        public string AddressType { get; set; }
        public string IsDefault { get; set; }
        public string Address { get; set; }
        public string City { get; set; }
        public string State { get; set; }
        public string Zip { get; set; }
        public string Country { get; set; }
        public string Main { get; set; }
        public string Home { get; set; }
        public string Work { get; set; }
        public string Mobile { get; set; }
        public string Fax { get; set; }
        public string Email { get; set; }
        public string Pager { get; set; }
        public string Web { get; set; }
        public string Other { get; set; }
        public string CurrencyName { get; set; }
        public string CurrencyRate { get; set; }
        public string DefaultTerms { get; set; }
        public string DefaultCarrier { get; set; }
        public string DefaultShippingTerms { get; set; }
        public string Status { get; set; }
        public string AccountNumber { get; set; }
        public string Active { get; set; }
        public string MinOrderAmount { get; set; }
        public string AlertNotes { get; set; }
        public string URL { get; set; }

        /// <summary>
        /// Extra named values; the keys head columns with the CF- prefix and the values fill the
        /// data row.
        /// </summary>
        public Dictionary<string, object> CustomFields { get; set; }

        public VendorsImport()
        {
            // Created empty so ToCSV can read its keys on a new instance without a null check.
            CustomFields = new Dictionary<string, object>();
        }

        public string ToCSV()
        {
            var sb = new StringBuilder();

            using (var stringWriter = new StringWriter())
            {
                using (var csvWriter = new CsvWriter(stringWriter))
                {
                    csvWriter.Configuration.AutoMap<VendorsImport>();
                    csvWriter.Configuration.HasHeaderRecord = true;
                    // No NextRecord follows, so the header line stays open for the custom field
                    // names.
                    csvWriter.WriteHeader<VendorsImport>();
                }

                stringWriter.Flush();
                sb.Append(stringWriter);
                // The appended names end up on the same line as the automapped header before
                // AppendLine closes it.
                sb.Append(CSVTools.AppendCustomFieldHeader("CF-", CustomFields.Keys.ToList()));
                sb.AppendLine();
            }

            using (var stringWriter = new StringWriter())
            {
                using (var csvWriter = new CsvWriter(stringWriter))
                {
                    csvWriter.Configuration.AutoMap<VendorsImport>();
                    csvWriter.Configuration.HasHeaderRecord = true;
                    csvWriter.WriteRecord(this);
                }

                stringWriter.Flush();
                sb.Append(stringWriter);
                // Uses the same unchanged dictionary's keys as the header call, so the values can
                // follow the header's column order.
                sb.Append(CSVTools.AppendCustomFieldValues(CustomFields.Keys.ToList(), CustomFields));
                sb.AppendLine();
            }

            return sb.ToString();
        }

        /// <summary>
        /// Each call reruns ToCSV, so later property changes show up in the next request.
        /// </summary>
        public ImportRq ToImport()
        {
            return new ImportRq
            {
                Type = "ImportVendors",
                Rows = CSVTools.ToRows(ToCSV())
            };
        }
    }

    public class VendorsImportMap : ClassMap<VendorsImport>
    {
        public VendorsImportMap()
        {
        }
    }

}
