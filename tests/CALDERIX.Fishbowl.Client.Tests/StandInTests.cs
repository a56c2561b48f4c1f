/*
 * Runs the JSON and XML clients against an external Fishbowl API server and checks what the
 * imports wrote by querying its MySQL database directly. Port and connection string come from
 * environment variables, with fallbacks when unset. Each test logs in as admin, sends an import or
 * request, logs out and reads the result rows with Scalar; Unique adds a random suffix to names
 * and references so repeated runs don't match older rows.
 */
using System;
using CALDERIX.Fishbowl.Client.Clients;
using CALDERIX.Fishbowl.Client.Exceptions;
using CALDERIX.Fishbowl.Client.Import.Sales;
using CALDERIX.Fishbowl.Client.Models.JSON.Responses;
using CALDERIX.Fishbowl.Client.Models.XML;
using MySql.Data.MySqlClient;
using Xunit;

namespace CALDERIX.Fishbowl.Client.Tests
{
    /// <summary>
    /// The clients and import records against the running stand-ins (scripts/test.sh starts them):
    /// the Fishbowl API on FISHBOWL_API_PORT over the database at FISHBOWL_DB.
    /// </summary>
    public class StandInTests
    {
        /// <summary>
        /// int.Parse throws if the variable holds something other than a number.
        /// </summary>
        static readonly int Port = int.Parse(Environment.GetEnvironmentVariable("FISHBOWL_API_PORT") ?? "28192");
        static readonly string Db = Environment.GetEnvironmentVariable("FISHBOWL_DB") ?? "Server=127.0.0.1;Port=33061;Database=fishbowl;Uid=gone;Pwd=fishbowl";

        static FishbowlJSONClient LoggedIn()
        {
            var client = new FishbowlJSONClient("127.0.0.1", Port, 999, "Tests", "Stand-in tests");
            Assert.True(client.Login("admin", "admin", false));
            return client;
        }

        static object Scalar(string sql, object value)
        {
            using (var con = new MySqlConnection(Db))
            {
                con.Open();
                var cmd = new MySqlCommand(sql, con);
                cmd.Parameters.AddWithValue("@v", value);
                return cmd.ExecuteScalar();
            }
        }

        /// <summary>
        /// The prefix, a space and the first eight hex characters of a new GUID.
        /// </summary>
        static string Unique(string prefix) => prefix + " " + Guid.NewGuid().ToString("N").Substring(0, 8);

        [Fact]
        public void CustomerImportEndsAsRows()
        {
            var client = LoggedIn();
            string name = Unique("Harbour Tools");
            var customer = new CustomerImport
            {
                Name = name, Active = "True", AddressName = name, AddressType = ((int)CustomerAddress.AddressTypes.Billing).ToString(),
                IsDefault = "True", Address = "4 Quay St", City = "Portland", Email = "ap@harbour.example"
            };
            customer.CustomFields["Region"] = "West";
            Assert.Equal("1000", client.SendRequest<ImportRs>(customer.ToImport()).statusCode);
            client.Logout();

            // The custom field is expected to be stored as a JSON object in the customer's
            // customFields column.
            Assert.Equal("{\"Region\":\"West\"}", Scalar("SELECT customFields FROM customer WHERE name = @v", name));
            // The Billing address type is expected back as typeID 20 on the address of the
            // customer's account.
            Assert.Equal(20, Convert.ToInt32(Scalar("SELECT a.typeID FROM address a JOIN customer c ON c.accountId = a.accountId WHERE c.name = @v", name)));
            // The email is expected as the datus of a contact row on the customer's account.
            Assert.Equal("ap@harbour.example", Scalar("SELECT k.datus FROM contact k JOIN customer c ON c.accountId = k.accountId WHERE c.name = @v", name));
        }

        [Fact]
        public void SalesOrderImportEndsAsRowsAndShips()
        {
            // Takes the first active customer and the first active non-kit product already in the
            // database, so this test needs such rows to exist.
            string customerName = (string)Scalar("SELECT name FROM customer WHERE activeFlag = @v ORDER BY id LIMIT 1", 1);
            string product = (string)Scalar("SELECT num FROM product WHERE kitFlag = 0 AND activeFlag = @v ORDER BY id LIMIT 1", 1);
            string reference = Unique("R");
            var so = new SalesOrderSingleCurrency();
            so.Header.CustomerName = customerName;
            so.Header.Status = "20";
            so.Header.VendorPONum = reference;
            so.Detail.Add(new Import.Sales.SalesOrderItem { SOItemTypeID = "10", ProductNumber = product, ProductQuantity = "3", ProductPrice = "2.5" });

            var client = LoggedIn();
            Assert.Equal("1000", client.SendRequest<ImportRs>(so.ToImport()).statusCode);
            client.Logout();
            // Three units at 2.5 give the expected total price of 7.5.
            Assert.Equal(7.5m, Convert.ToDecimal(Scalar("SELECT i.totalPrice FROM soitem i JOIN so ON so.id = i.soId WHERE so.vendorPO = @v", reference)));

            // The server assigns the order number; the unique vendor PO reference finds it.
            string number = (string)Scalar("SELECT num FROM so WHERE vendorPO = @v", reference);
            using (var xml = new FishbowlXMLClient("127.0.0.1", Port, 999, "Tests", "Stand-in tests"))
            {
                Assert.True(xml.Login("admin", "admin", false));
                Assert.NotNull(xml.SendRequest<QuickShipRsType>(new QuickShipRqType { SONumber = number }));
            }
            // After the quick ship, the order's statusId is expected to be 60.
            Assert.Equal(60, Convert.ToInt32(Scalar("SELECT statusId FROM so WHERE num = @v", number)));
        }

        [Fact]
        public void WrongPasswordAndUnknownCustomerAreRefused()
        {
            var client = new FishbowlJSONClient("127.0.0.1", Port, 999, "Tests", "Stand-in tests");
            Assert.Contains("1120", Assert.Throws<FishbowlException>(() => client.Login("admin", "wrong", false)).Message);

            client = LoggedIn();
            var so = new SalesOrderSingleCurrency();
            so.Header.CustomerName = "Nobody Ltd";
            // An order for an unknown customer is refused, and the message names the customer.
            var ex = Assert.Throws<FishbowlException>(() => client.SendRequest<ImportRs>(so.ToImport()));
            Assert.Contains("Customer Nobody Ltd not found", ex.Message);
        }
    }
}
