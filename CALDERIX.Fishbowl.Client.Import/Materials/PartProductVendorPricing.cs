/*
 * Holds one flat row that combines a part, the product sold from it and a vendor's pricing for it,
 * and tells CsvHelper how that row lines up with 43 CSV columns. Every column value is a string,
 * so costs, prices, flags, IDs and sizes pass through as text with no parsing or formatting here;
 * for example, a StdCost of "12.50" is kept exactly as "12.50". The map pins both the position and
 * the header text of each column. Tracks and the two custom-field dictionaries have no Map entry,
 * so CSV reading or writing through this map never touches them.
 */
using CsvHelper.Configuration;
using System;
using System.Collections.Generic;
using System.Linq;

namespace CALDERIX.Fishbowl.Client.Import.Materials
{
    /// <summary>
    /// Index is the zero-based column position and Name is the header text. Positions run from 0 to
    /// 42 with no gaps, so adding a column in the middle means renumbering every later Index to
    /// keep the order intact.
    /// </summary>
    public class PartProductVendorPricingMap : ClassMap<PartProductVendorPricing>
    {
        public PartProductVendorPricingMap()
        {
            Map(m => m.PartNumber).Index(0).Name("PartNumber");
            Map(m => m.PartDescription).Index(1).Name("PartDescription");
            Map(m => m.PartDetails).Index(2).Name("PartDetails");
            Map(m => m.UOM).Index(3).Name("UOM");
            Map(m => m.UPC).Index(4).Name("UPC");
            Map(m => m.PartTypeID).Index(5).Name("PartTypeID");
            Map(m => m.Active).Index(6).Name("Active");
            // Column 7 holds the part's standard cost. It is separate from the vendor Cost in
            // column 41.
            Map(m => m.StdCost).Index(7).Name("StdCost");
            Map(m => m.AssetAccount).Index(8).Name("AssetAccount");
            Map(m => m.COGSAccount).Index(9).Name("COGSAccount");
            Map(m => m.AdjustmentAccount).Index(10).Name("AdjustmentAccount");
            Map(m => m.ScrapAccount).Index(11).Name("ScrapAccount");
            Map(m => m.VarianceAccount).Index(12).Name("VarianceAccount");
            Map(m => m.ABCCode).Index(13).Name("ABCCode");
            Map(m => m.Weight).Index(14).Name("Weight");
            Map(m => m.WeightUOM).Index(15).Name("WeightUOM");
            Map(m => m.Width).Index(16).Name("Width");
            Map(m => m.Height).Index(17).Name("Height");
            Map(m => m.Len).Index(18).Name("Len");
            Map(m => m.SizeUOM).Index(19).Name("SizeUOM");
            Map(m => m.PartURL).Index(20).Name("PartURL");
            Map(m => m.PartPictureURL).Index(21).Name("PartPictureURL");
            // Columns 22 to 37 describe the product. Several repeat a part field under a Product
            // prefix (ProductWeight next to Weight, ProductPictureURL next to PartPictureURL), so
            // part and product values can differ within the same row.
            Map(m => m.ProductNumber).Index(22).Name("ProductNumber");
            Map(m => m.ProductDescription).Index(23).Name("ProductDescription");
            Map(m => m.ProductDetails).Index(24).Name("ProductDetails");
            Map(m => m.Price).Index(25).Name("Price");
            Map(m => m.ProductSKU).Index(26).Name("ProductSKU");
            Map(m => m.ProductUPC).Index(27).Name("ProductUPC");
            Map(m => m.ProductActive).Index(28).Name("ProductActive");
            Map(m => m.ProductTaxable).Index(29).Name("ProductTaxable");
            Map(m => m.ProductSOItemTypeID).Index(30).Name("ProductSOItemTypeID");
            Map(m => m.IncomeAccount).Index(31).Name("IncomeAccount");
            Map(m => m.ProductWeight).Index(32).Name("ProductWeight");
            Map(m => m.ProductWeightUOM).Index(33).Name("ProductWeightUOM");
            Map(m => m.ProductWidth).Index(34).Name("ProductWidth");
            Map(m => m.ProductHeight).Index(35).Name("ProductHeight");
            Map(m => m.ProductSizeUOM).Index(36).Name("ProductSizeUOM");
            Map(m => m.ProductPictureURL).Index(37).Name("ProductPictureURL");
            // Columns 38 to 42 link the part to a vendor: the vendor, whether it is the default,
            // the vendor's own part number, the cost and the vendor's unit of measure.
            Map(m => m.Vendor).Index(38).Name("Vendor");
            Map(m => m.DefaultVendor).Index(39).Name("DefaultVendor");
            Map(m => m.VendorPartNumber).Index(40).Name("VendorPartNumber");
            Map(m => m.Cost).Index(41).Name("Cost");
            Map(m => m.VendorUOM).Index(42).Name("VendorUOM");
        }
    }

    public class PartProductVendorPricing
    {
        /// <summary>
        /// Creates both custom-field dictionaries so callers can add keys at once. Tracks is not
        /// initialised and stays null until a caller assigns it.
        /// </summary>
        public PartProductVendorPricing() : base()
        {
            Part_CustomFields = new Dictionary<string, object>();
            Product_CustomFields = new Dictionary<string, object>();
        }
        public string PartNumber { get; set; }
        public string PartDescription { get; set; }
        public string PartDetails { get; set; }
        public string UOM { get; set; }
        public string UPC { get; set; }
        public string PartTypeID { get; set; }
        public string Active { get; set; }
        public string StdCost { get; set; }
        public string AssetAccount { get; set; }
        public string COGSAccount { get; set; }
        public string AdjustmentAccount { get; set; }
        public string ScrapAccount { get; set; }
        public string VarianceAccount { get; set; }
        public string ABCCode { get; set; }
        public string Weight { get; set; }
        public string WeightUOM { get; set; }
        public string Width { get; set; }
        public string Height { get; set; }
        public string Len { get; set; }
        public string SizeUOM { get; set; }
        public string PartURL { get; set; }
        public string PartPictureURL { get; set; }
        public string ProductNumber { get; set; }
        public string ProductDescription { get; set; }
        public string ProductDetails { get; set; }
        public string Price { get; set; }
        public string ProductSKU { get; set; }
        public string ProductUPC { get; set; }
        public string ProductActive { get; set; }
        public string ProductTaxable { get; set; }
        public string ProductSOItemTypeID { get; set; }
        public string IncomeAccount { get; set; }
        public string ProductWeight { get; set; }
        public string ProductWeightUOM { get; set; }
        public string ProductWidth { get; set; }
        public string ProductHeight { get; set; }
        public string ProductSizeUOM { get; set; }
        public string ProductPictureURL { get; set; }
        public string Vendor { get; set; }
        public string DefaultVendor { get; set; }
        public string VendorPartNumber { get; set; }
        public string Cost { get; set; }
        public string VendorUOM { get; set; }

        public List<string> Tracks { get; set; }
        /// <summary>
        /// The values are typed as object, so whatever code writes these fields out decides how
        /// each value becomes text.
        /// </summary>
        public Dictionary<string,object> Part_CustomFields { get; set; }
        public Dictionary<string, object> Product_CustomFields { get; set; }
    }
}
