/*
 * A plain data holder for one purchase order's header values, all kept as strings, together with
 * named custom field values.
 */
namespace CALDERIX.Fishbowl.Client.Import.Purchasing
{
    using System.Collections.Generic;

    public class PO
    {
        /// <summary>
        /// Row-kind marker that the constructor sets to PO, while POItem sets Item on its own Flag.
        /// </summary>
        public string Flag { get; set; }
        public string PONum { get; set; }
        public string Status { get; set; }
        public string VendorName { get; set; }
        public string VendorContact { get; set; }
        public string RemitToName { get; set; }
        public string RemitToAddress { get; set; }
        public string RemitToCity { get; set; }
        public string RemitToState { get; set; }
        public string RemitToZip { get; set; }
        public string RemitToCountry { get; set; }
        public string ShipToName { get; set; }
        public string DeliverToName { get; set; }
        public string ShipToAddress { get; set; }
        public string ShipToCity { get; set; }
        public string ShipToState { get; set; }
        public string ShipToZip { get; set; }
        public string ShipToCountry { get; set; }
        public string CarrierName { get; set; }
        public string CarrierService { get; set; }
        public string VendorSONum { get; set; }
        public string CustomerSONum { get; set; }
        /// <summary>
        /// Dates are strings, so this type does no parsing or format check; whatever text is set is
        /// kept as is.
        /// </summary>
        public string CreatedDate { get; set; }
        public string CompletedDate { get; set; }
        public string ConfirmedDate { get; set; }
        public string FulfillmentDate { get; set; }
        public string IssuedDate { get; set; }
        public string Buyer { get; set; }
        public string ShippingTerms { get; set; }
        public string PaymentTerms { get; set; }
        public string FOB { get; set; }
        public string Note { get; set; }
        public string QuickBooksClassName { get; set; }
        public string LocationGroupName { get; set; }
        public string URL { get; set; }
        public string CurrencyName { get; set; }
        /// <summary>
        /// Also a string, so no numeric check is made here on the rate or on CostIsHomeCurrency.
        /// </summary>
        public string CurrencyRate { get; set; }
        public string CostIsHomeCurrency { get; set; }
        public string Phone { get; set; }
        public string Email { get; set; }

        /// <summary>
        /// Extra named values with arbitrary keys and untyped object values.
        /// </summary>
        public Dictionary<string, object> CustomFields { get; set; }

        public PO()
        {
            Flag = "PO";
            // Created empty so callers can add custom fields without a null check.
            CustomFields = new Dictionary<string, object>();
        }
    }
}
