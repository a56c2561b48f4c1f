/*
 * A plain data holder for one purchase-order line, with string values and a dictionary of named
 * custom fields.
 */
namespace CALDERIX.Fishbowl.Client.Import.Purchasing
{
    using System.Collections.Generic;

    public class POItem
    {
        /// <summary>
        /// Set to Item by the constructor, while PO sets PO, so the two kinds of row differ in this
        /// value.
        /// </summary>
        public string Flag { get; set; }
        public string POItemTypeID { get; set; }
        public string PartNumber { get; set; }
        public string VendorPartNumber { get; set; }
        public string PartQuantity { get; set; }
        public string FulfilledQuantity { get; set; }
        public string PickedQuantity { get; set; }
        public string UOM { get; set; }
        public string PartPrice { get; set; }
        public string FulfillmentDate { get; set; }
        public string LastFulfillmentDate { get; set; }
        public string RevisionLevel { get; set; }
        public string CustomerJob { get; set; }
        public string Note { get; set; }
        public string QuickBooksClassName { get; set; }

        public Dictionary<string, object> CustomFields { get; set; }

        public POItem()
        {
            Flag = "Item";
            // Starts empty so entries can be added without a null check.
            CustomFields = new Dictionary<string, object>();
        }
    }
}
