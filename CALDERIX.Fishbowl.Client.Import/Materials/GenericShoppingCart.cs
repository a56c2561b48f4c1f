/*
 * Holds one shopping-cart order as plain strings: order header, shipping and billing contact
 * details, carrier and payment fields. Nothing is parsed or validated, so formats such as dates,
 * amounts and country codes are left to the caller. Values with no fixed property go into
 * CustomFields, keyed by name. The class has no CSV or import logic; it only carries data between
 * the caller and whatever converts it.
 */
using System.Collections.Generic;

namespace CALDERIX.Fishbowl.Client.Import.Materials
{
    /// <summary>
    /// Every fixed field is a string property with a public setter and no default, so a field that
    /// is never set stays null.
    /// </summary>
    public class GenericShoppingCart
    {
        // 1
        public string OrderNumber { get; set; }
        // 2
        public string OrderDate { get; set; }
        // 3
        public string OrderTax { get; set; }
        // 4
        public string TaxCode { get; set; }
        // 5
        public string OrderShipping { get; set; }
        // 6
        public string OrderHandling { get; set; }
        // 7
        public string OrderDiscount { get; set; }
        // 8
        public string OrderNote { get; set; }
        // 9
        public string OrderShipMethod { get; set; }
        // 10
        public string OrderCustomerPO { get; set; }
        // 11
        public string OrderQBClass { get; set; }
        // 12
        public string OrderLG { get; set; }
        // 13
        public string ShipFirstName { get; set; }
        // 14
        public string ShipLastName { get; set; }
        // 15
        public string ShipAddress1 { get; set; }
        // 16
        public string ShipAddress2 { get; set; }
        // 17
        public string ShipCity { get; set; }
        // 18
        public string ShipState { get; set; }
        // 19
        public string ShipZip { get; set; }
        // 20
        public string ShipCountry { get; set; }
        // 21
        public string ShipEmail { get; set; }
        // 22
        public string ShipPhone { get; set; }
        // 23
        public string ShipFax { get; set; }
        // 24
        public string BillFirstName { get; set; }
        // 25
        public string BillLastName { get; set; }
        // 26
        public string BillAddress1 { get; set; }
        // 27
        public string BillAddress2 { get; set; }
        // 28
        public string BillCity { get; set; }
        // 29
        public string BillState { get; set; }
        // 30
        public string BillZip { get; set; }
        // 31
        public string BillCountry { get; set; }
        // 32
        public string BillEmail { get; set; }
        // 33
        public string BillPhone { get; set; }
        // 34
        public string BillFax { get; set; }
        // 35
        public string Carrier { get; set; }
        // 36
        public string PaymentProcess { get; set; }
        // 37
        public string PaymentTotal { get; set; }
        // 38
        public string PaymentMethod { get; set; }
        // 39
        public string PaymentTransactionID { get; set; }
        // 40
        public string PaymentMisc { get; set; }
        // 41
        public string PaymentExpirationDate { get; set; }
        // 42+
        public Dictionary<string,object> CustomFields = new Dictionary<string, object>();

        /// <summary>
        /// The constructor assigns a fresh empty dictionary to CustomFields, replacing the one from
        /// the field initializer, so each new cart starts with its own non-null map that callers
        /// can add to without a null check.
        /// </summary>
        public GenericShoppingCart()
        {
            CustomFields = new Dictionary<string, object>();
        }
    }
}
