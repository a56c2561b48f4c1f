/*
 * Builds a single customer as CSV text and wraps it in an "ImportCustomers" request. ToCSV writes
 * the header from CustomerImportMap's 37 fixed columns plus one "CF-" column per custom field key,
 * then writes this object's values plus the custom values in that same key order. The header and
 * the record use separate CsvWriter instances over separate StringWriters, and their text is
 * joined in one StringBuilder. The two sections match only because both use the same map and the
 * same CustomFields dictionary, which must not change between the two passes.
 */
using CsvHelper;
using System.IO;
using System.Linq;
using System.Text;
using System.Collections.Generic;
using CALDERIX.Fishbowl.Client.Models.JSON.Requests;
using CALDERIX.Fishbowl.Client.Import.Common;
using CsvHelper.Configuration;

namespace CALDERIX.Fishbowl.Client.Import.Sales
{
    public class CustomerImport : IImportBase
    {
        public CustomerImport()
        {
            // Created here so that ToCSV can read CustomFields.Keys when no custom fields are
            // added. If a caller assigns null, ToCSV throws.
            CustomFields = new Dictionary<string, object>();
        }

        /// <summary>
        /// Every field is a string, so values such as CreditLimit, Active or CurrencyRate are
        /// written exactly as the caller formats them.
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
        public string Group { get; set; }
        public string CreditLimit { get; set; }
        public string Status { get; set; }
        public string Active { get; set; }
        public string TaxCode { get; set; }
        public string Salesman { get; set; }
        public string Number { get; set; }
        public string PaymentTerms { get; set; }
        public string URL { get; set; }
        public string CarrierName { get; set; }
        public string CarrierService { get; set; }
        public string ShippingTerms { get; set; }
        public string AlertNotes { get; set; }
        public string QuickBooksClassName { get; set; }
        public string ToBeEmailed { get; set; }
        public string ToBePrinted { get; set; }
        public string CurrencyName { get; set; }
        public string CurrencyRate { get; set; }

        /// <summary>
        /// Each key becomes an extra header column after the fixed ones, and each value goes in the
        /// matching position of the data line. For example, {"Region": "West", "Tier": 2} adds two
        /// columns after CurrencyRate and ends the record with West and 2 in that order.
        /// </summary>
        public Dictionary<string, object> CustomFields { get; set; }

        public string ToCSV() {
            StringBuilder sb = new StringBuilder();

            // Write row header
            using (var strOut = new StringWriter()) {
                using (var csv = new CsvWriter(strOut))
                {
                    csv.Configuration.RegisterClassMap<CustomerImportMap>();
                    csv.Configuration.HasHeaderRecord = true;
                    // No NextRecord is called here, so the header line stays open for the custom
                    // field headers appended below.
                    csv.WriteHeader<CustomerImport>();
                }

                // The using block has already closed the CsvWriter, so the header fields are out
                // of its buffer before strOut is read.
                strOut.Flush();
                sb.Append(strOut.ToString());
                // AppendLine below ends the header line only after these custom columns are added.
                sb.Append(CSVTools.AppendCustomFieldHeader("CF-", this.CustomFields.Keys.ToList()));
                sb.AppendLine();
            }

            // Write row
            using (var strOut = new StringWriter()) {
                using (var csv = new CsvWriter(strOut))
                {
                    // The same map is registered again so the record's 37 fixed values follow the
                    // header's column order.
                    csv.Configuration.RegisterClassMap<CustomerImportMap>();
                    csv.Configuration.HasHeaderRecord = true;
                    csv.WriteRecord(this);
                }
                strOut.Flush();
                sb.Append(strOut.ToString());
                // Enumerates the same unchanged dictionary a second time, which gives the same key
                // order as the header.
                sb.Append(CSVTools.AppendCustomFieldValues(this.CustomFields.Keys.ToList(), this.CustomFields));
                sb.AppendLine();
            }

            return sb.ToString();
        }

        public ImportRq ToImport()
        {
            return new ImportRq
            {
                Type = "ImportCustomers",
                Rows = CSVTools.ToRows(this.ToCSV())
            };
        }
    }

    /// <summary>
    /// Indexes 0 to 36 fix the order of the fixed columns for both header and record. CustomFields
    /// has no mapping, which keeps the dictionary out of these columns and leaves it to the CF-
    /// columns built in ToCSV.
    /// </summary>
    public class CustomerImportMap : ClassMap<CustomerImport> {
        public CustomerImportMap()  {
            Map(m => m.Name).Required().Index(0).Name("Name");
            Map(m => m.AddressName).Required().Index(1).Name("AddressName");
            Map(m => m.AddressContact).Required().Index(2).Name("AddressContact");
            Map(m => m.AddressType).Required().Index(3).Name("AddressType");
            Map(m => m.IsDefault).Required().Index(4).Name("IsDefault");
            Map(m => m.Address).Required().Index(5).Name("Address");
            Map(m => m.City).Required().Index(6).Name("City");
            Map(m => m.State).Required().Index(7).Name("State");
            Map(m => m.Zip).Required().Index(8).Name("Zip");
            Map(m => m.Country).Required().Index(9).Name("Country");
            Map(m => m.Main).Required().Index(10).Name("Main");
            Map(m => m.Home).Required().Index(11).Name("Home");
            Map(m => m.Work).Required().Index(12).Name("Work");
            Map(m => m.Mobile).Required().Index(13).Name("Mobile");
            Map(m => m.Fax).Required().Index(14).Name("Fax");
            Map(m => m.Email).Required().Index(15).Name("Email");
            Map(m => m.Pager).Required().Index(16).Name("Pager");
            Map(m => m.Web).Required().Index(17).Name("Web");
            Map(m => m.Other).Required().Index(18).Name("Other");
            Map(m => m.Group).Required().Index(19).Name("Group");
            Map(m => m.CreditLimit).Required().Index(20).Name("CreditLimit");
            Map(m => m.Status).Required().Index(21).Name("Status");
            Map(m => m.Active).Required().Index(22).Name("Active");
            Map(m => m.TaxCode).Required().Index(23).Name("TaxCode");
            Map(m => m.Salesman).Required().Index(24).Name("Salesman");
            Map(m => m.Number).Required().Index(25).Name("Number");
            Map(m => m.PaymentTerms).Required().Index(26).Name("PaymentTerms");
            Map(m => m.URL).Required().Index(27).Name("URL");
            Map(m => m.CarrierName).Required().Index(28).Name("CarrierName");
            Map(m => m.CarrierService).Required().Index(29).Name("CarrierService");
            Map(m => m.ShippingTerms).Required().Index(30).Name("ShippingTerms");
            Map(m => m.AlertNotes).Required().Index(31).Name("AlertNotes");
            Map(m => m.QuickBooksClassName).Required().Index(32).Name("QuickBooksClassName");
            Map(m => m.ToBeEmailed).Required().Index(33).Name("ToBeEmailed");
            Map(m => m.ToBePrinted).Required().Index(34).Name("ToBePrinted");
            Map(m => m.CurrencyName).Required().Index(35).Name("CurrencyName");
            Map(m => m.CurrencyRate).Required().Index(36).Name("CurrencyRate");
        }
    }
}
