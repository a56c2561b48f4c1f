/*
 * A command-line example that logs in with the JSON client and imports one customer built from the
 * arguments plus fixed address details. It prints the reply's status and logs out. The exit code
 * is 0 for status "1000", 1 for any other status, and 2 when fewer than five arguments are given.
 */
using System;
using CALDERIX.Fishbowl.Client.Clients;
using CALDERIX.Fishbowl.Client.Import.Sales;
using CALDERIX.Fishbowl.Client.Models.JSON.Responses;

namespace ImportCustomer
{
    /// <summary>
    /// Usage: ImportCustomer.exe host port user password customer-name
    /// </summary>
    static class Program
    {
        static int Main(string[] args)
        {
            if (args.Length < 5)
            {
                Console.WriteLine("usage: ImportCustomer.exe host port user password customer-name");
                return 2;
            }
            // int.Parse throws on a non-numeric port before any connection is attempted.
            var client = new FishbowlJSONClient(args[0], int.Parse(args[1]), 4321, "Import example", "Imports one customer");
            client.Login(args[2], args[3], false);

            var customer = new CustomerImport
            {
                Name = args[4],
                Active = "true",
                AddressName = args[4],
                AddressType = ((int)CustomerAddress.AddressTypes.MainOffice).ToString(),
                IsDefault = "true",
                Address = "1 Example Street",
                City = "Springfield",
                Country = "United States",
                Email = "orders@example.com"
            };
            ImportRs rs = client.SendRequest<ImportRs>(customer.ToImport());
            Console.WriteLine("ImportCustomers: " + rs.statusCode + " " + rs.statusMessage);

            client.Logout();
            return rs.statusCode == "1000" ? 0 : 1;
        }
    }
}
