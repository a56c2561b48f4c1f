// Part of the Fishbowl API stand-in (see Program.cs): the CSV imports and the quick ship it
// applies to the stand-in database.
using System;
using System.Collections.Generic;
using System.Globalization;
using System.Linq;
using System.Text;
using MySql.Data.MySqlClient;
using Newtonsoft.Json.Linq;

namespace FishbowlServer
{
    class ImportException : Exception
    {
        public int Status;
        public ImportException(int status, string message) : base(message) { Status = status; }
    }

    /// <summary>One connection and transaction; values are passed as @p0, @p1, ...</summary>
    class Database : IDisposable
    {
        readonly MySqlConnection connection = new MySqlConnection(Program.ConnectionString);
        readonly MySqlTransaction transaction;

        public Database()
        {
            connection.Open();
            transaction = connection.BeginTransaction();
        }

        MySqlCommand Command(string sql, object[] args)
        {
            var cmd = new MySqlCommand(sql, connection, transaction);
            for (int i = 0; i < args.Length; i++) cmd.Parameters.AddWithValue("@p" + i, args[i] ?? DBNull.Value);
            return cmd;
        }

        public Dictionary<string, object> Row(string sql, params object[] args)
        {
            using (var reader = Command(sql, args).ExecuteReader())
            {
                if (!reader.Read()) return null;
                return Enumerable.Range(0, reader.FieldCount).ToDictionary(reader.GetName, i => reader.IsDBNull(i) ? null : reader.GetValue(i), StringComparer.OrdinalIgnoreCase);
            }
        }

        public int? Id(string sql, params object[] args)
        {
            var value = Command(sql, args).ExecuteScalar();
            return value == null || value is DBNull ? (int?)null : Convert.ToInt32(value);
        }

        public long Execute(string sql, params object[] args)
        {
            var cmd = Command(sql, args);
            cmd.ExecuteNonQuery();
            return cmd.LastInsertedId;
        }

        public void Commit() => transaction.Commit();

        public void Dispose() => connection.Dispose();
    }

    static class Imports
    {
        const int Malformed = 1500, Unsupported = 1501;

        public static Reply Import(string type, List<string> rows, string user)
        {
            if (rows == null || rows.Count == 0) throw new ImportException(Malformed, "The import has no rows.");
            var lines = rows.Select(r => r.TrimEnd('\r', '\n')).Where(r => r.Trim().Length > 0).Select(Split).ToList();
            using (var db = new Database())
            {
                int count;
                // Only the ImportCustomers and ImportSalesOrder types are handled; this stub
                // rejects any other type with status 1501. The Fishbowl server itself accepts many
                // more import types.
                if (type == "ImportCustomers") count = Customers(db, lines);
                else if (type == "ImportSalesOrder") count = SalesOrders(db, lines, user);
                else throw new ImportException(Unsupported, "That import type is not supported: " + type);
                db.Commit();
                return new Reply { Name = "ImportRs", Message = "Success! " + count + " record(s) imported." };
            }
        }

        /// <summary>Splits one CSV line; a quoted field may hold commas and doubled quotes.</summary>
        static List<string> Split(string line)
        {
            var fields = new List<string>();
            var field = new StringBuilder();
            bool quoted = false;
            for (int i = 0; i < line.Length; i++)
            {
                char c = line[i];
                if (quoted && c == '"' && i + 1 < line.Length && line[i + 1] == '"') { field.Append('"'); i++; }
                else if (c == '"') quoted = !quoted;
                else if (c == ',' && !quoted) { fields.Add(field.ToString()); field.Clear(); }
                else field.Append(c);
            }
            if (quoted) throw new ImportException(Malformed, "A quoted field is not closed: " + line);
            fields.Add(field.ToString());
            return fields;
        }

        /// <summary>Reads a data line by the column names of its header line.</summary>
        class Line
        {
            readonly List<string> header, values;
            public readonly int Row;
            public Line(List<string> header, List<string> values, int number)
            {
                if (values.Count > header.Count) throw new ImportException(Malformed, "Row " + number + " has more fields than its header.");
                this.header = header; this.values = values; Row = number;
            }
            public string this[string column]
            {
                get
                {
                    int i = header.FindIndex(h => h.Trim().Equals(column, StringComparison.OrdinalIgnoreCase));
                    return i >= 0 && i < values.Count && values[i].Trim().Length > 0 ? values[i].Trim() : null;
                }
            }
            public IEnumerable<KeyValuePair<string, string>> CustomFields(string prefix) =>
                header.Select((h, i) => new { h, i }).Where(x => x.h.StartsWith(prefix) && x.i < values.Count)
                      .Select(x => new KeyValuePair<string, string>(x.h.Substring(prefix.Length), values[x.i]));
            public bool Flag(string column, bool otherwise) => this[column] == null ? otherwise : this[column].ToLower() == "true" || this[column] == "1";
            public decimal? Number(string column)
            {
                if (this[column] == null) return null;
                if (decimal.TryParse(this[column], NumberStyles.Any, CultureInfo.InvariantCulture, out var d)) return d;
                throw new ImportException(Malformed, "Row " + Row + ": " + column + " is not a number: " + this[column]);
            }
            public DateTime? Date(string column)
            {
                if (this[column] == null) return null;
                if (DateTime.TryParse(this[column], CultureInfo.InvariantCulture, DateTimeStyles.None, out var d)) return d;
                throw new ImportException(Malformed, "Row " + Row + ": " + column + " is not a date: " + this[column]);
            }
            public string Required(string column) =>
                this[column] ?? throw new ImportException(Malformed, "Row " + Row + ": " + column + " is required.");
        }

        static int? AsInt(object value) => value == null ? (int?)null : Convert.ToInt32(value);

        static int? StateId(Database db, string state) =>
            state == null ? null : db.Id("SELECT id FROM stateconst WHERE code = @p0 OR name = @p0", state);

        static int? CountryId(Database db, string country) =>
            country == null ? null : db.Id("SELECT id FROM countryconst WHERE name = @p0 OR abbreviation = @p0", country);

        /// <summary>A lookup that must find its row when the column is given.</summary>
        static int? Named(Database db, Line line, string column, string sql, string what)
        {
            if (line[column] == null) return null;
            return db.Id(sql, line[column]) ?? throw new ImportException(Malformed, what + " " + line[column] + " not found.");
        }

        static int Customers(Database db, List<List<string>> lines)
        {
            for (int n = 1; n < lines.Count; n++)
            {
                var line = new Line(lines[0], lines[n], n + 1);
                string name = line.Required("Name");
                int? salesman = Named(db, line, "Salesman", "SELECT id FROM sysuser WHERE userName = @p0", "Salesman");
                int? terms = Named(db, line, "PaymentTerms", "SELECT id FROM paymentterms WHERE name = @p0", "Payment terms");
                int? shipTerms = Named(db, line, "ShippingTerms", "SELECT id FROM shipterms WHERE name = @p0", "Shipping terms");
                int? carrier = Named(db, line, "CarrierName", "SELECT id FROM carrier WHERE name = @p0", "Carrier");
                int? taxRate = Named(db, line, "TaxCode", "SELECT id FROM taxrate WHERE code = @p0 OR name = @p0", "Tax code");
                int? status = Named(db, line, "Status", "SELECT id FROM customerstatus WHERE name = @p0 OR id = @p0", "Customer status");
                var fields = line.CustomFields("CF-").ToList();

                var customer = db.Row("SELECT id, accountId, customFields FROM customer WHERE name = @p0 ORDER BY id DESC LIMIT 1", name);
                int accountId;
                if (customer == null)
                {
                    accountId = (int)db.Execute("INSERT INTO account (typeId) VALUES (10)");
                    var custom = new JObject();
                    foreach (var f in fields) custom[f.Key] = f.Value;
                    db.Execute(@"INSERT INTO customer (accountId, name, number, activeFlag, statusId, defaultSalesmanId, defaultPaymentTermsId,
                                 defaultShipTermsId, defaultCarrierId, taxRateId, creditLimit, note, url, customFields, dateCreated, dateLastModified)
                                 VALUES (@p0, @p1, @p2, @p3, @p4, @p5, @p6, @p7, @p8, @p9, @p10, @p11, @p12, @p13, NOW(), NOW())",
                        accountId, name, line["Number"] ?? name, line.Flag("Active", true), status ?? 10, salesman, terms, shipTerms, carrier, taxRate,
                        line.Number("CreditLimit"), line["AlertNotes"], line["URL"], custom.ToString(Newtonsoft.Json.Formatting.None));
                }
                else
                {
                    accountId = Convert.ToInt32(customer["accountId"]);
                    var custom = JObject.Parse((string)customer["customFields"] ?? "{}");
                    foreach (var f in fields) custom[f.Key] = f.Value;
                    db.Execute(@"UPDATE customer SET number = COALESCE(@p1, number), activeFlag = COALESCE(@p2, activeFlag), statusId = COALESCE(@p3, statusId),
                                 defaultSalesmanId = COALESCE(@p4, defaultSalesmanId), defaultPaymentTermsId = COALESCE(@p5, defaultPaymentTermsId),
                                 defaultShipTermsId = COALESCE(@p6, defaultShipTermsId), defaultCarrierId = COALESCE(@p7, defaultCarrierId),
                                 taxRateId = COALESCE(@p8, taxRateId), creditLimit = COALESCE(@p9, creditLimit), note = COALESCE(@p10, note),
                                 url = COALESCE(@p11, url), customFields = @p12, dateLastModified = NOW() WHERE id = @p0",
                        customer["id"], line["Number"], line["Active"] == null ? (bool?)null : line.Flag("Active", true), status, salesman, terms, shipTerms,
                        carrier, taxRate, line.Number("CreditLimit"), line["AlertNotes"], line["URL"], custom.ToString(Newtonsoft.Json.Formatting.None));
                }

                if (line["Group"] != null)
                {
                    int group = db.Id("SELECT id FROM accountgroup WHERE name = @p0", line["Group"])
                                ?? (int)db.Execute("INSERT INTO accountgroup (name) VALUES (@p0)", line["Group"]);
                    if (db.Id("SELECT id FROM accountgrouprelation WHERE accountId = @p0 AND groupId = @p1", accountId, group) == null)
                        db.Execute("INSERT INTO accountgrouprelation (accountId, groupId) VALUES (@p0, @p1)", accountId, group);
                }

                if (line["AddressName"] == null && line["Address"] == null) continue;
                int type = line["AddressType"] == null ? 50
                         : db.Id("SELECT id FROM addresstype WHERE id = @p0 OR name = @p0", line["AddressType"])
                           ?? throw new ImportException(Malformed, "Row " + line.Row + ": unknown AddressType " + line["AddressType"] + ".");
                string addressName = line["AddressName"] ?? name;
                bool isDefault = line.Flag("IsDefault", false);
                if (isDefault) db.Execute("UPDATE address SET defaultFlag = 0 WHERE accountId = @p0 AND typeID = @p1", accountId, type);
                int? addressId = db.Id("SELECT id FROM address WHERE accountId = @p0 AND addressName = @p1 AND typeID = @p2", accountId, addressName, type);
                object[] values = { accountId, line["AddressContact"] ?? name, addressName, line["Address"], line["City"], line["Zip"],
                                    StateId(db, line["State"]), CountryId(db, line["Country"]), type, isDefault };
                if (addressId == null)
                    addressId = (int)db.Execute(@"INSERT INTO address (accountId, name, addressName, address, city, zip, stateId, countryId, typeID, defaultFlag, activeFlag)
                                                  VALUES (@p0, @p1, @p2, @p3, @p4, @p5, @p6, @p7, @p8, @p9, 1)", values);
                else
                    db.Execute(@"UPDATE address SET name = @p1, address = @p3, city = @p4, zip = @p5, stateId = @p6, countryId = @p7, defaultFlag = @p9, activeFlag = 1
                                 WHERE id = @p10", values.Concat(new object[] { addressId }).ToArray());

                foreach (var kind in new[] { "Main", "Home", "Work", "Mobile", "Fax", "Email", "Pager", "Web", "Other" })
                {
                    if (line[kind] == null) continue;
                    int contactType = db.Id("SELECT id FROM contacttype WHERE name = @p0", kind) ?? throw new ImportException(Malformed, "Unknown contact type " + kind + ".");
                    object[] contact = { accountId, addressId, contactType, line[kind], line["AddressContact"] ?? name };
                    if (db.Id("SELECT id FROM contact WHERE accountId = @p0 AND addressId = @p1 AND typeId = @p2", contact) == null)
                        db.Execute("INSERT INTO contact (accountId, addressId, typeId, datus, contactName, defaultFlag) VALUES (@p0, @p1, @p2, @p3, @p4, 1)", contact);
                    else
                        db.Execute("UPDATE contact SET datus = @p3, contactName = @p4 WHERE accountId = @p0 AND addressId = @p1 AND typeId = @p2", contact);
                }
            }
            return lines.Count - 1;
        }

        /// <summary>
        /// Line 1 names the SO columns, line 2 the Item columns; each data line's Flag says which it is.
        /// </summary>
        static int SalesOrders(Database db, List<List<string>> lines, string user)
        {
            if (lines.Count < 3) throw new ImportException(Malformed, "A sales order import needs the SO header, the Item header and an SO row.");
            int? soId = null;
            int lineItem = 0, orders = 0;
            DateTime? scheduled = null;
            for (int n = 2; n < lines.Count; n++)
            {
                string flag = lines[n][0].Trim();
                if (flag.Equals("SO", StringComparison.OrdinalIgnoreCase))
                {
                    var so = new Line(lines[0], lines[n], n + 1);
                    int customer = Named(db, so, "CustomerName", "SELECT id FROM customer WHERE name = @p0", "Customer")
                                   ?? throw new ImportException(Malformed, "Row " + so.Row + ": CustomerName is required.");
                    string num = so["SONum"] ?? ((db.Id("SELECT MAX(CAST(num AS UNSIGNED)) FROM so") ?? 10000) + 1).ToString();
                    if (db.Id("SELECT id FROM so WHERE num = @p0", num) != null)
                        throw new ImportException(Malformed, "Row " + so.Row + ": sales order " + num + " already exists.");
                    int status = Named(db, so, "Status", "SELECT id FROM sostatus WHERE id = @p0 OR name = @p0", "Status") ?? 10;
                    string salesman = so["Salesman"] ?? user;
                    scheduled = so.Date("OrderDateScheduled");
                    var custom = new JObject();
                    foreach (var f in so.CustomFields("CF-")) custom[f.Key] = f.Value;
                    soId = (int)db.Execute(@"INSERT INTO so (num, customerId, statusId, vendorPO, customerPO, customerContact,
                            billToName, billToAddress, billToCity, billToZip, billToStateId, billToCountryId,
                            shipToName, shipToAddress, shipToCity, shipToZip, shipToStateId, shipToCountryId,
                            salesman, salesmanId, locationGroupId, carrierId, taxRateId, paymentTermsId, shipTermsId, note, email, phone,
                            totalPrice, dateCreated, dateIssued, dateLastModified, customFields)
                        VALUES (@p0, @p1, @p2, @p3, @p4, @p5, @p6, @p7, @p8, @p9, @p10, @p11, @p12, @p13, @p14, @p15, @p16, @p17,
                            @p18, @p19, @p20, @p21, @p22, @p23, @p24, @p25, @p26, @p27, 0, @p28, @p29, NOW(), @p30)",
                        num, customer, status, so["VendorPONum"], so["PONum"], so["CustomerContact"],
                        so["BillToName"], so["BillToAddress"], so["BillToCity"], so["BillToZip"], StateId(db, so["BillToState"]), CountryId(db, so["BillToCountry"]),
                        so["ShipToName"], so["ShipToAddress"], so["ShipToCity"], so["ShipToZip"], StateId(db, so["ShipToState"]), CountryId(db, so["ShipToCountry"]),
                        salesman, db.Id("SELECT id FROM sysuser WHERE userName = @p0", salesman),
                        Named(db, so, "LocationGroupName", "SELECT id FROM locationgroup WHERE name = @p0", "Location group"),
                        Named(db, so, "CarrierName", "SELECT id FROM carrier WHERE name = @p0", "Carrier"),
                        Named(db, so, "TaxRateName", "SELECT id FROM taxrate WHERE name = @p0 OR code = @p0", "Tax rate"),
                        Named(db, so, "PaymentTerms", "SELECT id FROM paymentterms WHERE name = @p0", "Payment terms"),
                        Named(db, so, "ShippingTerms", "SELECT id FROM shipterms WHERE name = @p0", "Shipping terms"),
                        so["Note"], so["Email"], so["Phone"], so.Date("Date") ?? DateTime.Now, status >= 20 ? DateTime.Now : (DateTime?)null,
                        custom.ToString(Newtonsoft.Json.Formatting.None));
                    lineItem = 0;
                    orders++;
                }
                else if (flag.Equals("Item", StringComparison.OrdinalIgnoreCase))
                {
                    var item = new Line(lines[1], lines[n], n + 1);
                    if (soId == null) throw new ImportException(Malformed, "Row " + item.Row + ": an Item row comes before its SO row.");
                    int type = (int)(item.Number("SOItemTypeID") ?? 10);
                    var product = item["ProductNumber"] == null ? null
                        : db.Row("SELECT id, num, description, price, uomId, taxId FROM product WHERE num = @p0", item["ProductNumber"])
                          ?? throw new ImportException(Malformed, "Row " + item.Row + ": Product " + item["ProductNumber"] + " not found.");
                    if (product == null && type < 30) throw new ImportException(Malformed, "Row " + item.Row + ": ProductNumber is required.");
                    decimal qty = item.Number("ProductQuantity") ?? 1;
                    decimal price = item.Number("ProductPrice") ?? Convert.ToDecimal(product?["price"] ?? 0m);
                    int? uom = Named(db, item, "UOM", "SELECT id FROM uom WHERE code = @p0 OR name = @p0", "UOM") ?? AsInt(product?["uomId"]);
                    int? tax = Named(db, item, "TaxCode", "SELECT id FROM taxrate WHERE code = @p0 OR name = @p0", "Tax code") ?? AsInt(product?["taxId"]);
                    db.Execute(@"INSERT INTO soitem (soId, soLineItem, productId, productNum, description, qtyOrdered, qtyFulfilled, unitPrice, totalPrice,
                                 typeId, statusId, taxableFlag, taxId, taxRate, uomId, note, dateScheduledFulfillment)
                                 VALUES (@p0, @p1, @p2, @p3, @p4, @p5, 0, @p6, @p7, @p8, 10, @p9, @p10,
                                 (SELECT rate FROM taxrate WHERE id = @p10), @p11, @p12, @p13)",
                        soId, ++lineItem, product?["id"], product?["num"], item["ProductDescription"] ?? product?["description"], qty, price, qty * price,
                        type, item.Flag("Taxable", true), tax, uom, item["Note"], item.Date("ItemDateScheduled") ?? scheduled);
                    db.Execute("UPDATE so SET totalPrice = totalPrice + @p1 WHERE id = @p0", soId, qty * price);
                }
                else throw new ImportException(Malformed, "Row " + (n + 1) + ": the Flag must be SO or Item, not " + flag + ".");
            }
            return orders;
        }

        /// <summary>
        /// Ships the whole of an issued order: every line fulfilled, the order fulfilled, and a
        /// posting of it for accounting.
        /// </summary>
        public static Reply QuickShip(string number)
        {
            using (var db = new Database())
            {
                var so = db.Row("SELECT id, num, statusId FROM so WHERE num = @p0", number)
                         ?? throw new ImportException(Malformed, "Sales order " + number + " not found.");
                int status = Convert.ToInt32(so["statusId"]);
                if (status != 20 && status != 25)
                    throw new ImportException(Malformed, "Sales order " + number + " must be issued to be shipped.");
                db.Execute("UPDATE soitem SET qtyFulfilled = qtyOrdered, statusId = 60 WHERE soId = @p0", so["id"]);
                db.Execute("UPDATE so SET statusId = 60, dateCompleted = NOW(), dateLastModified = NOW() WHERE id = @p0", so["id"]);
                long post = db.Execute("INSERT INTO postso (soId, extRefNumber, dateCreated, postDate) VALUES (@p0, @p1, NOW(), NOW())", so["id"], so["num"]);
                db.Execute("INSERT INTO postsoitem (postSoId, soItemId, qty, totalPrice) SELECT @p0, id, qtyOrdered, totalPrice FROM soitem WHERE soId = @p1", post, so["id"]);
                db.Commit();
                return new Reply { Name = "QuickShipRs" };
            }
        }
    }
}
