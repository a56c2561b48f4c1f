/*
 * Carries one shopping-cart line item as eleven string properties, from item type and number
 * through price, quantity, unit of measure, tax and display flags, with no conversion or
 * validation.
 */
namespace CALDERIX.Fishbowl.Client.Import.Materials
{
    public class GenericShoppingCartItem
    {
        // 1
        public string ItemType { get; set; }
        // 2
        public string ItemNumber { get; set; }
        // 3
        public string ItemPrice { get; set; }
        // 4
        public string ItemQuantity { get; set; }
        // 5
        public string ItemUOM { get; set; }
        // 6
        public string ItemTaxable { get; set; }
        // 7
        public string ItemQBClass { get; set; }
        // 8
        public string ItemNote { get; set; }
        // 9
        public string KitItem { get; set; }
        // 10
        public string ShowItem { get; set; }
        // 11
        public string TaxCode { get; set; }
    }
}
