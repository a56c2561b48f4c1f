/*
 * Builds CSV import requests for pricing rules, sales orders, carton tracking and shipping data,
 * and maps picking data. The flat record types each pair with a CsvHelper ClassMap that fixes
 * column order and header names, and their parameterless ToCSV writes one header line and one
 * value line for the instance. ToImport wraps that text in an ImportRq with a fixed Type string
 * and Rows from CSVTools.ToRows, rebuilding the CSV from current values on each call. Sales orders
 * use a different layout: the header and item types each contribute a header line and value lines,
 * with CF- and CFI- custom-field columns appended to the ends of lines.
 */
using System;
using System.Collections.Generic;
using System.IO;
using System.Linq;
using System.Text;
using CsvHelper;
using CsvHelper.Configuration;
using CALDERIX.Fishbowl.Client.Import.Common;
using CALDERIX.Fishbowl.Client.Models.JSON.Requests;
using static CALDERIX.Fishbowl.Client.Import.Common.CSVTools;

namespace CALDERIX.Fishbowl.Client.Import.Sales
{
    /// <summary>
    /// Maps only PickNum, as column 0, headed by the property's own name.
    /// </summary>
    public class PickingDataImportMap : ClassMap<PickingDataImport>
    {
        public PickingDataImportMap()
        {
            Map(m => m.PickNum).Index(0).Name(nameof(PickingDataImport.PickNum));
        }
    }

    /// <summary>
    /// A pricing rule as 27 string columns. Values are written exactly as set, with no formatting
    /// or checks here.
    /// </summary>
    public class PricingRulesImport : IImportBase
    {
        public string Name { get; set; }
        public string Description { get; set; }
        public string IsActive { get; set; }
        public string ProductInclType { get; set; }
        public string Product { get; set; }
        public string PaApplies { get; set; }
        public string PaType { get; set; }
        public string PaPercent { get; set; }
        public string PaBaseAmountType { get; set; }
        public string PaAmount { get; set; }
        public string RndApplies { get; set; }
        public string RoundType { get; set; }
        public string RndToAmount { get; set; }
        public string RndIsMinus { get; set; }
        public string RndPMAmount { get; set; }
        public string CustomerInclType { get; set; }
        public string Customer { get; set; }
        public string DateApplies { get; set; }
        public string DateBegin { get; set; }
        public string DateEnd { get; set; }
        public string QtyApplies { get; set; }
        public string QtyMin { get; set; }
        public string QtyMax { get; set; }
        public string IsAutoApply { get; set; }
        public string IsTier2 { get; set; }
        public string DateCreated { get; set; }
        public string DateLastModified { get; set; }

        public string ToCSV()
        {
            StringBuilder sb = new StringBuilder();
            using (var sw = new StringWriter())
            {
                using (var csvWriter = new CsvWriter(sw))
                {
                    // Registering the map makes the header names and column order follow its Index
                    // and Name settings rather than reflection order.
                    csvWriter.Configuration.RegisterClassMap<PricingRulesImportMap>();
                    csvWriter.Configuration.HasHeaderRecord = true;
                    csvWriter.WriteHeader<PricingRulesImport>();
                    // NextRecord ends the header line. WriteRecord then leaves the value line
                    // open, and the AppendLine below ends it, giving exactly two lines.
                    csvWriter.NextRecord();
                    csvWriter.WriteRecord<PricingRulesImport>(this);
                }
                sw.Flush();
                sb.Append(sw.ToString());
                sb.AppendLine();
            }
            return sb.ToString();
        }
        public ImportRq ToImport()
        {
            return new ImportRq { Type = "ImportPricingRules", Rows = this.ToCSV().ToRows() };
        }
    }
    /// <summary>
    /// Orders the columns from Name through DateLastModified by Index 1 to 27, with each column
    /// headed by its property name.
    /// </summary>
    public class PricingRulesImportMap : ClassMap<PricingRulesImport>
    {
        public PricingRulesImportMap()
        {
            Map(m => m.Name).Index(1).Name(nameof(PricingRulesImport.Name));
            Map(m => m.Description).Index(2).Name(nameof(PricingRulesImport.Description));
            Map(m => m.IsActive).Index(3).Name(nameof(PricingRulesImport.IsActive));
            Map(m => m.ProductInclType).Index(4).Name(nameof(PricingRulesImport.ProductInclType));
            Map(m => m.Product).Index(5).Name(nameof(PricingRulesImport.Product));
            Map(m => m.PaApplies).Index(6).Name(nameof(PricingRulesImport.PaApplies));
            Map(m => m.PaType).Index(7).Name(nameof(PricingRulesImport.PaType));
            Map(m => m.PaPercent).Index(8).Name(nameof(PricingRulesImport.PaPercent));
            Map(m => m.PaBaseAmountType).Index(9).Name(nameof(PricingRulesImport.PaBaseAmountType));
            Map(m => m.PaAmount).Index(10).Name(nameof(PricingRulesImport.PaAmount));
            Map(m => m.RndApplies).Index(11).Name(nameof(PricingRulesImport.RndApplies));
            Map(m => m.RoundType).Index(12).Name(nameof(PricingRulesImport.RoundType));
            Map(m => m.RndToAmount).Index(13).Name(nameof(PricingRulesImport.RndToAmount));
            Map(m => m.RndIsMinus).Index(14).Name(nameof(PricingRulesImport.RndIsMinus));
            Map(m => m.RndPMAmount).Index(15).Name(nameof(PricingRulesImport.RndPMAmount));
            Map(m => m.CustomerInclType).Index(16).Name(nameof(PricingRulesImport.CustomerInclType));
            Map(m => m.Customer).Index(17).Name(nameof(PricingRulesImport.Customer));
            Map(m => m.DateApplies).Index(18).Name(nameof(PricingRulesImport.DateApplies));
            Map(m => m.DateBegin).Index(19).Name(nameof(PricingRulesImport.DateBegin));
            Map(m => m.DateEnd).Index(20).Name(nameof(PricingRulesImport.DateEnd));
            Map(m => m.QtyApplies).Index(21).Name(nameof(PricingRulesImport.QtyApplies));
            Map(m => m.QtyMin).Index(22).Name(nameof(PricingRulesImport.QtyMin));
            Map(m => m.QtyMax).Index(23).Name(nameof(PricingRulesImport.QtyMax));
            Map(m => m.IsAutoApply).Index(24).Name(nameof(PricingRulesImport.IsAutoApply));
            Map(m => m.IsTier2).Index(25).Name(nameof(PricingRulesImport.IsTier2));
            Map(m => m.DateCreated).Index(26).Name(nameof(PricingRulesImport.DateCreated));
            Map(m => m.DateLastModified).Index(27).Name(nameof(PricingRulesImport.DateLastModified));
        }
    }
    public class SalesOrderMultiCurrency
    {
    }
    /// <summary>
    /// A single-currency sales order made of one header record plus item records. It is serialized
    /// in two header lines followed by value lines, with CF- columns for the order and CFI- columns
    /// for items.
    /// </summary>
    public class SalesOrderSingleCurrency : IImportBase
    {
        public SalesOrderHeaderSingleCurrency Header { get; set; }
        public List<SalesOrderItem> Detail{ get; set; }
        /// <summary>
        /// Header and Detail start non-null and empty, so ToCSV can read Header.CustomFields and
        /// enumerate Detail on a fresh instance.
        /// </summary>
        public SalesOrderSingleCurrency(){
            this.Header = new SalesOrderHeaderSingleCurrency();
            this.Detail = new List<SalesOrderItem>(); 
        }
        /// <summary>
        /// Requests import type ImportSalesOrder, with Rows taken by ToRows from freshly built CSV.
        /// </summary>
        public ImportRq ToImport()
        {
            return new ImportRq { Type = "ImportSalesOrder", Rows = this.ToCSV().ToRows() };
        }
        public string ToCSV()
        {
            // Distinct union of every item's custom-field keys. With one item keyed Color and
            // another keyed Color and Size, cfKeys holds Color and Size once each, and both item
            // lines are laid out against that list.
            var cfKeys = this.Detail.SelectMany(k => k.CustomFields.Keys).Distinct().ToList();
            //Build Header
            StringBuilder sb = new StringBuilder();
            using (var sw = new StringWriter())
            {
                using (var csvWriter = new CsvWriter(sw))
                {
                    csvWriter.Configuration.AutoMap<SalesOrderHeaderSingleCurrency>();
                    csvWriter.Configuration.HasHeaderRecord = true;
                    // WriteHeader does not end the record, so the CF- header columns appended next
                    // continue this line until AppendLine.
                    csvWriter.WriteHeader<SalesOrderHeaderSingleCurrency>();
                }
                sw.Flush();
                sb.Append(sw.ToString());
                sb.Append(CSVTools.AppendCustomFieldHeader("CF-", this.Header.CustomFields.Keys.ToList())); //if there are custom fields add the columns headers
                sb.AppendLine();
            }
            //Build Item Line
            using (var sw = new StringWriter())
            {
                using (var csvWriter = new CsvWriter(sw))
                {
                    csvWriter.Configuration.AutoMap<SalesOrderItem>();
                    csvWriter.Configuration.HasHeaderRecord = true;
                    csvWriter.WriteHeader<SalesOrderItem>();
                }
                sw.Flush();
                sb.Append(sw.ToString());
                // The item header uses the combined cfKeys with the CFI- prefix, so it covers the
                // keys of every item, not just the first.
                sb.Append(CSVTools.AppendCustomFieldHeader("CFI-", cfKeys));
                sb.AppendLine();
            }
            //Build Values
            using (var sw = new StringWriter())
            {
                using (var csvWriter = new CsvWriter(sw))
                {
                    csvWriter.Configuration.AutoMap<SalesOrderHeaderSingleCurrency>();
                    csvWriter.Configuration.HasHeaderRecord = true;
                    // The value line mirrors the header line: fields from WriteRecord, then values
                    // for Header.CustomFields in the Keys order the CF- header used. This holds
                    // provided the dictionary is not changed in between.
                    csvWriter.WriteRecord<SalesOrderHeaderSingleCurrency>(this.Header);
                }
                sw.Flush();
                sb.Append(sw.ToString());
                sb.Append(this.Header.CustomFields.Keys.ToList().AppendCustomFieldValues(this.Header.CustomFields));
                sb.AppendLine();
            }
            //Build Item Lines
            using (var sw = new StringWriter())
            {
                using (var csvWriter = new CsvWriter(sw))
                {
                    // All items share one CsvWriter. Each WriteRecord is flushed into sw before
                    // the custom values are written to sw directly, so those values follow that
                    // item's fields on the same line.
                    csvWriter.Configuration.AutoMap<SalesOrderItem>();
                    csvWriter.Configuration.HasHeaderRecord = true;
                    foreach (var it in this.Detail)
                    {
                        csvWriter.WriteRecord<SalesOrderItem>(it);
                        csvWriter.Flush();
                        // Item values are laid out by the shared cfKeys, so each line's custom
                        // values sit under the matching CFI- columns even when its keys differ.
                        sw.Write(cfKeys.AppendCustomFieldValues(it.CustomFields));
                        sw.WriteLine();
                    } 
                    sw.Flush();
                    // Each item line already ends with WriteLine, and AppendLine adds one more
                    // line break after the item lines, or after the order value line when Detail
                    // is empty.
                    sb.AppendLine(sw.ToString());
                }
            }           
            return sb.ToString();
        }

        /// <summary>
        /// Builds the order header line from the runtime type of Header. It trims trailing
        /// characters of Environment.NewLine from the writer's text, so text ending in \r\n loses
        /// both on Windows, then appends the CF- columns and one Environment.NewLine.
        /// </summary>
        private string CsvHeader()
        {
            StringWriter h = new StringWriter();
            var c = new CsvWriter(h);
            c.Configuration.HasHeaderRecord = true;
            c.WriteHeader(this.Header.GetType());
            return ((h.ToString().TrimEnd(Environment.NewLine.ToCharArray())) + (CSVTools.AppendCustomFieldHeader("CF-", this.Header.CustomFields.Keys.ToList()))) + Environment.NewLine;
        }
        /// <summary>
        /// Same pattern for the item header, typed statically as SalesOrderItem. The key list comes
        /// from the caller so that it can be the combined cfKeys.
        /// </summary>
        private string CsvItemHeader(List<string>cfKeys)
        {
            StringWriter h = new StringWriter();
            var c = new CsvWriter(h);
            c.Configuration.HasHeaderRecord = true;
            c.WriteHeader(typeof(SalesOrderItem));
            return ((h.ToString().TrimEnd(Environment.NewLine.ToCharArray())) + (CSVTools.AppendCustomFieldHeader("CFI-", cfKeys))) + Environment.NewLine;
        }
        /// <summary>
        /// Builds the order value line the same way: record fields, trailing newline characters
        /// trimmed, header custom values in Keys order, then one Environment.NewLine.
        /// </summary>
        private string CsvOrder()
        {
            StringWriter c = new StringWriter();
            var csvWriter = new CsvWriter(c);
            csvWriter.Configuration.HasHeaderRecord = true;
            csvWriter.WriteRecord<SalesOrderHeaderSingleCurrency>(this.Header);
            return (c.ToString().TrimEnd(Environment.NewLine.ToCharArray()) + (this.Header.CustomFields.Keys.ToList().AppendCustomFieldValues(this.Header.CustomFields))) + Environment.NewLine;
        }
        /// <summary>
        /// Builds one line per item, each from its own StringWriter and CsvWriter, with custom
        /// values laid out by the given cfKeys. An empty Detail yields an empty string.
        /// </summary>
        private string CsvItems(List<string> cfKeys)
        {
            StringBuilder sb = new StringBuilder();
            foreach (var it in this.Detail)
            {
                var c = new StringWriter();
                var csvWriter = new CsvWriter(c);
                csvWriter.Configuration.HasHeaderRecord = true;
                csvWriter.WriteRecord<SalesOrderItem>(it);
                var val = c.ToString();
                // Trimming first keeps the custom values on the same line as the record's fields.
                val = val.TrimEnd(Environment.NewLine.ToCharArray()) + cfKeys.AppendCustomFieldValues(it.CustomFields);
                sb.AppendLine(val);
            }
            return sb.ToString();
        }
        
    }
    /// <summary>
    /// Order header record. Its string properties are the CSV columns, while CustomFields supplies
    /// the CF- columns that ToCSV appends.
    /// </summary>
    public class SalesOrderHeaderSingleCurrency
    {
        /// <summary>
        /// Flag is preset to SO, and items use Item, so each order row carries that tag.
        /// CustomFields starts empty so the key reads in ToCSV need no null check.
        /// </summary>
        public SalesOrderHeaderSingleCurrency()
        {
            this.Flag = "SO";
            this.CustomFields = new Dictionary<string, object>();
        }
        public string Flag { get; set; }
        public string SONum { get; set; }
        public string Status { get; set; }
        public string CustomerName { get; set; }
        public string CustomerContact { get; set; }
        public string BillToName { get; set; }
        public string BillToAddress { get; set; }
        public string BillToCity { get; set; }
        public string BillToState { get; set; }
        public string BillToZip { get; set; }
        public string BillToCountry { get; set; }
        public string ShipToName { get; set; }
        public string ShipToAddress { get; set; }
        public string ShipToCity { get; set; }
        public string ShipToState { get; set; }
        public string ShipToZip { get; set; }
        public string ShipToCountry { get; set; }
        public string ShipToResidential { get; set; }
        public string CarrierName { get; set; }
        public string TaxRateName { get; set; }
        public string TaxCode { get; set; }
        public string TotalIncludesTax { get; set; }
        public string PriorityId { get; set; }
        public string PONum { get; set; }
        public string VendorPONum { get; set; }
        public string Date { get; set; }
        public string Salesman { get; set; }
        public string ShippingTerms { get; set; }
        public string PaymentTerms { get; set; }
        public string FOB { get; set; }
        public string Note { get; set; }
        public string QuickBooksClassName { get; set; }
        public string LocationGroupName { get; set; }
        public string OrderDateScheduled { get; set; }
        public string URL { get; set; }
        public string CarrierService { get; set; }
        public string CurrencyName { get; set; }
        public string CurrencyRate { get; set; }
        public string PriceIsHomeCurrency { get; set; }
        public string DateExpired { get; set; }
        public string Phone { get; set; }
        public string Email { get; set; }

        public Dictionary<string, object> CustomFields { get; set; }
            }

    public class SalesOrderItem
    {
        /// <summary>
        /// Flag defaults to Item and CustomFields to an empty dictionary, so an item with no custom
        /// fields adds no keys to cfKeys.
        /// </summary>
        public SalesOrderItem()
        {
            this.Flag = "Item";
            this.CustomFields = new Dictionary<string, object>();
        }
        public string Flag { get; set; }
        public string SOItemTypeID { get; set; }
        public string ProductNumber { get; set; }
        public string ProductDescription { get; set; }
        public string ProductQuantity { get; set; }
        public string UOM { get; set; }
        public string ProductPrice { get; set; }
        public string Taxable { get; set; }
        public string TaxCode { get; set; }
        public string Note { get; set; }
        public string ItemQuickBooksClassName { get; set; }
        public string ItemDateScheduled { get; set; }
        public string ShowItem { get; set; }
        public string KitItem { get; set; }
        public string RevisionLevel { get; set; }
        public string CustomerPartNumber { get; set; }

        /// <summary>
        /// These keys feed the combined cfKeys list that defines the CFI- columns.
        /// </summary>
        public Dictionary<string, object> CustomFields { get; set; }
    }
    /// <summary>
    /// Carton tracking data. ToCSV() writes this instance alone, while ToCSV(items) writes a header
    /// and then one line per listed item.
    /// </summary>
    public class ShipCartonTrackingImport : IImportBase
    {
        public string ShipNumber { get; set; }
        public string CartonNumber { get; set; }
        public string TrackingNumber { get; set; }
        public string CartonCost { get; set; }
        public string DeclaredValue { get; set; }
        public string CartonWeight { get; set; }
        public string CartonLength { get; set; }
        public string CartonWidth { get; set; }
        public string CartonHeight { get; set; }
        public string ToCSV()
        {
            StringBuilder sb = new StringBuilder();
            using (var sw = new StringWriter())
            {
                using (var csvWriter = new CsvWriter(sw))
                {
                    csvWriter.Configuration.RegisterClassMap<ShipCartonTrackingImportMap>();
                    csvWriter.Configuration.HasHeaderRecord = true;
                    csvWriter.WriteHeader<ShipCartonTrackingImport>();
                    // NextRecord ends the header line so that the record that follows lands on the
                    // second line.
                    csvWriter.NextRecord();
                    csvWriter.WriteRecord<ShipCartonTrackingImport>(this);
                }
                sw.Flush();
                sb.Append(sw.ToString());
                sb.AppendLine();
            }
            return sb.ToString();
        }
        /// <summary>
        /// Uses only the list, so this instance's own properties are not written. The header line
        /// uses the class map's spaced names; then each item is written through its own
        /// StringWriter and a CsvWriter configured by AutoMap, followed by AppendLine. An empty
        /// list yields just the header line, and a null list throws at the foreach.
        /// </summary>
        public string ToCSV(List<ShipCartonTrackingImport> items)
        {
            StringBuilder sb = new StringBuilder();
            using (var sw = new StringWriter())
            {
                using (var csvWriter = new CsvWriter(sw))
                {
                    csvWriter.Configuration.RegisterClassMap<ShipCartonTrackingImportMap>();
                    csvWriter.Configuration.HasHeaderRecord = true;
                    csvWriter.WriteHeader<ShipCartonTrackingImport>();
                }
                sw.Flush();
                sb.Append(sw.ToString());
                // WriteHeader leaves the line open, so AppendLine ends it before the item lines
                // begin.
                sb.AppendLine();
            }
            foreach (var it in items)
            {
                using (var sw = new StringWriter())
                {
                    using (var csvWriter = new CsvWriter(sw))
                    {
                        csvWriter.Configuration.AutoMap<ShipCartonTrackingImport>();
                        csvWriter.Configuration.HasHeaderRecord = true;
                        csvWriter.WriteRecord<ShipCartonTrackingImport>(it);
                    }
                    sw.Flush();
                    sb.Append(sw.ToString());
                    sb.AppendLine();
                }
            }
            return sb.ToString();
        }
        /// <summary>
        /// Same request type as the parameterless overload, but built from the list instead of this
        /// instance.
        /// </summary>
        public ImportRq ToImport(List<ShipCartonTrackingImport> items)
        {
            return new ImportRq { Type = "ImportShipCartonTracking", Rows = this.ToCSV(items).ToRows() };
        }
        public ImportRq ToImport()
        {
            return new ImportRq { Type = "ImportShipCartonTracking", Rows = this.ToCSV().ToRows() };
        }
    }
    /// <summary>
    /// Header names here carry spaces, such as Ship Number and Carton Number, and Index 0 to 8
    /// fixes the column order.
    /// </summary>
    public class ShipCartonTrackingImportMap : ClassMap<ShipCartonTrackingImport>
    {
        public ShipCartonTrackingImportMap()
        {
            Map(m => m.ShipNumber).Index(0).Name("Ship Number");
            Map(m => m.CartonNumber).Index(1).Name("Carton Number");
            Map(m => m.TrackingNumber).Index(2).Name("Tracking Number");
            Map(m => m.CartonCost).Index(3).Name("Carton Cost");
            Map(m => m.DeclaredValue).Index(4).Name("Declared Value");
            Map(m => m.CartonWeight).Index(5).Name("Carton Weight");
            Map(m => m.CartonLength).Index(6).Name("Carton Length");
            Map(m => m.CartonWidth).Index(7).Name("Carton Width");
            Map(m => m.CartonHeight).Index(8).Name("Carton Height");
        }
    }

    /// <summary>
    /// Shipping data for one shipment, written as a single header line and a single value line.
    /// </summary>
    public class ShippingImport : IImportBase
    {
        public string ShipNum { get; set; }
        public string Date { get; set; }
        public string Carrier { get; set; }
        public string CarrierService { get; set; }

        public string ToCSV()
        {
            StringBuilder sb = new StringBuilder();
            using (var sw = new StringWriter())
            {
                using (var csvWriter = new CsvWriter(sw))
                {
                    csvWriter.Configuration.RegisterClassMap<ShippingImportMap>();
                    csvWriter.Configuration.HasHeaderRecord = true;
                    csvWriter.WriteHeader<ShippingImport>();
                    // NextRecord separates the header from the values, and the AppendLine below
                    // ends the value line.
                    csvWriter.NextRecord();
                    csvWriter.WriteRecord<ShippingImport>(this);
                }
                sw.Flush();
                sb.Append(sw.ToString());
                sb.AppendLine();
            }
            return sb.ToString();
        }
        public ImportRq ToImport()
        {
            return new ImportRq { Type = "ImportShippingData", Rows = this.ToCSV().ToRows() };
        }
    }
    /// <summary>
    /// Orders the columns ShipNum, Date, Carrier, CarrierService. Only the last header differs from
    /// its property name: it is Carrier Service, with a space.
    /// </summary>
    public class ShippingImportMap : ClassMap<ShippingImport>
    {
        public ShippingImportMap()
        {
            Map(m => m.ShipNum).Index(0).Name(nameof(ShippingImport.ShipNum));
            Map(m => m.Date).Index(1).Name(nameof(ShippingImport.Date));
            Map(m => m.Carrier).Index(2).Name(nameof(ShippingImport.Carrier));
            Map(m => m.CarrierService).Index(3).Name("Carrier Service");
        }
    }
}
