/*
 * Checks that each import record turns into an import request whose Type names the import and
 * whose Rows hold CSV header rows followed by data rows. Each test builds a record, calls ToImport
 * and compares rows as strings: unset properties give empty fields, fields holding commas are
 * quoted, and custom field values come out quoted under CF- or CFI- columns appended after the
 * fixed ones. Order records put two header rows first (order, then item), then the order row and
 * the item rows. The CSVTools helpers and the ToRows splitter are also tested directly.
 */
using System.Collections.Generic;
using CALDERIX.Fishbowl.Client.Import.Accounting;
using CALDERIX.Fishbowl.Client.Import.Common;
using CALDERIX.Fishbowl.Client.Import.General;
using CALDERIX.Fishbowl.Client.Import.Manufacturing;
using CALDERIX.Fishbowl.Client.Import.Materials;
using CALDERIX.Fishbowl.Client.Import.Purchasing;
using CALDERIX.Fishbowl.Client.Import.Sales;
using Xunit;

namespace CALDERIX.Fishbowl.Client.Tests
{
    /// <summary>
    /// Records whose CSV ends a CsvHelper line (CRLF) and then an AppendLine (LF under Mono) keep that
    /// LF at the end of their last row; those rows are compared with it trimmed.
    /// </summary>
    public class ImportTests
    {
        [Fact]
        public void Accounting()
        {
            // Only four properties are set, so the unset QuickBooksCurrencyRate column gives the
            // empty field between true and 1.1.
            var rq = new CurrencyImport { Name = "Euro", Code = "EUR", Active = "true", GlobalCurrencyRate = "1.1" }.ToImport();
            Assert.Equal("ImportCurrency", rq.Type);
            Assert.Equal("Name,Code,Active,QuickBooksCurrencyRate,GlobalCurrencyRate", rq.Rows.Row[0]);
            // TrimEnd removes the trailing LF described in the class summary; the header row at
            // index 0 has none and is compared as is.
            Assert.Equal("Euro,EUR,true,,1.1", rq.Rows.Row[1].TrimEnd());
        }

        [Fact]
        public void General()
        {
            var rq = new CarriersImport { Name = "Road, Inc", SCAC = "RDIN", Active = "true" }.ToImport();
            Assert.Equal("ImportCarriers", rq.Type);
            Assert.Equal("Name,SCAC,Description,Active,ServiceName,ServiceCode,ServiceActive", rq.Rows.Row[0]);
            // The name holds a comma, so CSV quoting wraps it; the three unset service columns
            // give the three commas after true.
            Assert.Equal("\"Road, Inc\",RDIN,,true,,,", rq.Rows.Row[1].TrimEnd());
        }

        [Fact]
        public void Manufacturing()
        {
            var import = new BillOfMaterialsInstructionsImport();
            import.Instructions.Add(new InstructionLine { BOMNumber = "BOM-1", StepName = "Cut", StepDescription = "Cut to size" });
            var rq = import.ToImport();
            Assert.Equal("ImportBillOfMaterialsInstructions", rq.Type);
            // Comparing the whole Row list also asserts exactly two rows and no trailing line
            // ending on the last one, so this record needs no TrimEnd.
            Assert.Equal(new[] { "BOM NUMBER,STEP NAME,STEP DESCRIPTION,STEP DETAILS,URL", "BOM-1,Cut,Cut to size,," }, rq.Rows.Row);
        }

        [Fact]
        public void Materials()
        {
            var part = new PartImport { PartNumber = "P-1", PartDescription = "Bolt", UOM = "ea", PartType = "Inventory" };
            // One custom field adds one header column, CF- plus the key, after PrimaryTracking.
            part.CustomFields["Colour"] = "Red";
            var rq = part.ToImport();
            Assert.Equal("ImportPart", rq.Type);
            Assert.Equal("PartNumber,PartDescription,PartDetails,UOM,UPC,PartType,Active,ABCCode,Weight,WeightUOM,Width,Height,Length,SizeUOM,AlertNote,PictureUrl,PrimaryTracking,CF-Colour", rq.Rows.Row[0]);
            // Eleven empty fields (Active through PrimaryTracking) sit between Inventory and the
            // custom value, which is quoted while plain fields are not.
            Assert.Equal("P-1,Bolt,,ea,,Inventory,,,,,,,,,,,,\"Red\"", rq.Rows.Row[1].TrimEnd());
        }

        [Fact]
        public void Purchasing()
        {
            var po = new PurchaseOrderImport();
            po.POHeader.PONum = "PO-7";
            po.POItems.Add(new POItem { PartNumber = "P-1", PartQuantity = "3" });
            // A custom field on an item goes into the item header as a CFI- column rather than
            // CF-.
            po.POItems[0].CustomFields["Lot"] = "L1";
            var rq = po.ToImport();
            Assert.Equal("ImportPurchaseOrder", rq.Type);
            // Four rows in this order: PO header, item header, the PO data row and the single item
            // row.
            Assert.Equal(4, rq.Rows.Row.Count);
            Assert.StartsWith("Flag,PONum,Status,VendorName,", rq.Rows.Row[0]);
            Assert.Equal("Flag,POItemTypeID,PartNumber,VendorPartNumber,PartQuantity,FulfilledQuantity,PickedQuantity,UOM,PartPrice,FulfillmentDate,LastFulfillmentDate,RevisionLevel,CustomerJob,Note,QuickBooksClassName,CFI-Lot", rq.Rows.Row[1]);
            Assert.StartsWith("PO,PO-7,,", rq.Rows.Row[2]);
            // The quantity lands in column 5 (PartQuantity) and the quoted Lot value in column 16,
            // after QuickBooksClassName; item rows are compared untrimmed.
            Assert.Equal("Item,,P-1,,3,,,,,,,,,,,\"L1\"", rq.Rows.Row[3]);
        }

        [Fact]
        public void Sales()
        {
            // AddressType takes the enum's integer as text; the row below asserts it is written as
            // 50.
            var customer = new CustomerImport { Name = "Acme", AddressType = ((int)CustomerAddress.AddressTypes.MainOffice).ToString(), Active = "True" };
            customer.CustomFields["Region"] = "North";
            var rq = customer.ToImport();
            Assert.Equal("ImportCustomers", rq.Type);
            Assert.StartsWith("Name,AddressName,AddressContact,AddressType,IsDefault,", rq.Rows.Row[0]);
            Assert.EndsWith(",CurrencyName,CurrencyRate,CF-Region", rq.Rows.Row[0]);
            // Compared without TrimEnd, so this record's data row carries no trailing line ending.
            Assert.Equal("Acme,,,50,,,,,,,,,,,,,,,,,,,True,,,,,,,,,,,,,,,\"North\"", rq.Rows.Row[1]);

            var so = new SalesOrderSingleCurrency();
            so.Header.CustomerName = "Acme";
            so.Header.VendorPONum = "R-1";
            so.Detail.Add(new SalesOrderItem { ProductNumber = "P-1", ProductQuantity = "2" });
            rq = so.ToImport();
            Assert.Equal("ImportSalesOrder", rq.Type);
            Assert.Equal(4, rq.Rows.Row.Count);
            // Only the columns around VendorPONum are pinned, since that column decides where R-1
            // lands in the SO row.
            Assert.Contains(",PONum,VendorPONum,Date,", rq.Rows.Row[0]);
            Assert.StartsWith("Flag,SOItemTypeID,ProductNumber,", rq.Rows.Row[1]);
            // The customer name is the fourth field, and with no custom fields the row ends at the
            // last fixed column.
            Assert.Equal("SO,,,Acme,,,,,,,,,,,,,,,,,,,,,R-1,,,,,,,,,,,,,,,,,", rq.Rows.Row[2]);
            Assert.Equal("Item,,P-1,,2,,,,,,,,,,,", rq.Rows.Row[3]);
        }

        [Fact]
        public void CustomFieldColumnsQuoteAndKeepTheirPlaces()
        {
            var keys = new List<string> { "A", "B", "C" };
            // Each key gets the prefix and a leading comma, so the result can be appended straight
            // after the fixed header columns.
            Assert.Equal(",CF-A,CF-B,CF-C", CSVTools.AppendCustomFieldHeader("CF-", keys));
            var values = new Dictionary<string, object> { ["A"] = "say \"hi\"", ["C"] = null };
            // Values follow the key list, not the dictionary: A is quoted with its inner quotes
            // doubled, the missing B gives an empty field, and the null C gives an empty quoted
            // string.
            Assert.Equal(",\"say \"\"hi\"\"\",,\"\"", keys.AppendCustomFieldValues(values));
            // One quoted true or false per key, in key order; A and C are in the tracked list and
            // B is not, whatever order that list has.
            Assert.Equal(",\"true\",\"false\",\"true\"", CSVTools.AppendTracking(keys, new List<string> { "C", "A" }));

            // Rows with different custom field keys still line up under the shared header.
            var so = new SalesOrderSingleCurrency();
            so.Detail.Add(new SalesOrderItem { CustomerPartNumber = "C-1", CustomFields = { ["Lot"] = "L1" } });
            so.Detail.Add(new SalesOrderItem { CustomerPartNumber = "C-2", CustomFields = { ["Colour"] = "Red" } });
            // The item header holds the union of all items' keys in the order first seen: Lot from
            // the first item, then Colour.
            Assert.EndsWith(",CFI-Lot,CFI-Colour", so.ToImport().Rows.Row[1]);
            // Row 4 is the second item row, after two headers and the SO row; it has no Lot, so an
            // empty field keeps Red under CFI-Colour.
            Assert.EndsWith("C-2,,\"Red\"", so.ToImport().Rows.Row[4]);
            var po = new PurchaseOrderImport();
            po.POItems.Add(new POItem { QuickBooksClassName = "Q-1", CustomFields = { ["Lot"] = "L1" } });
            po.POItems.Add(new POItem { QuickBooksClassName = "Q-2", CustomFields = { ["Colour"] = "Red" } });
            // Purchase order items line up the same way: an empty Lot field, then Red under
            // CFI-Colour.
            Assert.EndsWith("Q-2,,\"Red\"", po.ToImport().Rows.Row[4]);

            // A row whose Tracks was never set counts as tracking nothing.
            var pricing = new PartProductVendorPricingImport();
            pricing.Rows.Add(new PartProductVendorPricing { PartNumber = "P-1", Tracks = new List<string> { "Lot" } });
            pricing.Rows.Add(new PartProductVendorPricing { PartNumber = "P-2" });
            // Tracks columns are built from the track names across all rows.
            Assert.EndsWith(",Tracks-Lot", pricing.ToImport().Rows.Row[0]);
            // Row 2 is P-2's row: with Tracks unset, its last column, Tracks-Lot, is a quoted
            // false.
            Assert.EndsWith("\"\",\"false\"", pricing.ToImport().Rows.Row[2].TrimEnd());
        }

        [Fact]
        public void ToRowsSplitsOnTheTextsLineEnding()
        {
            // The text ends rows with CRLF, so the bare LF inside quotes stays in the field, and
            // the blank line between rows is dropped.
            Assert.Equal(new[] { "a,\"x\ny\"", "b" }, "a,\"x\ny\"\r\n\r\nb\r\n".ToRows().Row);
            // With LF row endings, a line holding only whitespace is dropped too.
            Assert.Equal(new[] { "a", "b" }, "a\n \nb\n".ToRows().Row);
            // A CRLF inside quotes stays part of the field when rows also end with CRLF.
            Assert.Equal(new[] { "a,\"x\r\ny\"", "b" }, "a,\"x\r\ny\"\r\nb\r\n".ToRows().Row);
            // With LF row endings, a quoted LF still stays inside its field rather than splitting
            // the row.
            Assert.Equal(new[] { "a,\"x\ny\"", "b" }, "a,\"x\ny\"\nb\n".ToRows().Row);
        }
    }
}
