namespace CALDERIX.Fishbowl.Client.Import.Sales
{
    public class CustomerAddress
    {
        /// <summary>
        /// The codes the customer import takes in its AddressType column.
        /// </summary>
        public enum AddressTypes
        {
            Shipping = 10,
            Billing = 20,
            MainOffice = 50
        }
    }
}
