/*
 * Serializes one kit product and its contents into a four-part CSV that ToImport sends as an
 * ImportKitItems request. ToCSV first writes the KitProduct header line, with a CF- column per
 * custom field, and then the KitItems header line. Next comes the product's data line with its
 * custom values, then one line per kit item, followed by a closing blank line. Each section uses
 * its own StringWriter and CsvWriter, and all the text is gathered in one StringBuilder. ToImport
 * turns the result into rows through CSVTools.ToRows.
 */
using System;
using System.Collections.Generic;
using System.Text;
using CsvHelper;
using System.IO;
using System.Linq;
using CALDERIX.Fishbowl.Client.Models.JSON.Requests;
using CALDERIX.Fishbowl.Client.Import.Common;

namespace CALDERIX.Fishbowl.Client.Import.Materials
{
    //If the kits items already exist, their info will be overwritten.
    public class KitImport : IImportBase
    {
        /// <summary>
        /// Both members are set by the constructor. ToCSV reads kitProduct.CustomFields and
        /// enumerates kitItems, so neither may be replaced with null before serializing.
        /// </summary>
        public KitProduct kitProduct { get; set; }
        public List<KitItems> kitItems { get; set; }
        public string ToCSV()
        {
            StringBuilder stringBuilder = new StringBuilder();

            using (TextWriter writer = new StringWriter())
            {
                using (var csvWriter = new CsvWriter(writer))
                {
                    csvWriter.Configuration.AutoMap<KitProduct>();
                        csvWriter.Configuration.HasHeaderRecord = true;

                        // The header is left unterminated, so the CF- custom-field names appended
                        // after the writer closes share the product header line.
                        csvWriter.WriteHeader<KitProduct>();
                }

                    writer.Flush();
                    stringBuilder.Append(writer.ToString());
                    //Custom Header
                    stringBuilder.Append(CSVTools.AppendCustomFieldHeader("CF-", kitProduct.CustomFields.Keys.ToList()));
                    stringBuilder.AppendLine();
            }
            
            //Kit items
            using (TextWriter writer = new StringWriter())
            {
                using (var csvWriter = new CsvWriter(writer))
                {
                    csvWriter.Configuration.AutoMap<KitItems>();
                    csvWriter.Configuration.HasHeaderRecord = true;

                    // Only header names are written here. Kit items carry no custom-field columns,
                    // so this line is closed directly.
                    csvWriter.WriteHeader<KitItems>();
                }

                writer.Flush();
                stringBuilder.Append(writer.ToString());
                stringBuilder.AppendLine();
            }
            //Second: The actual rows
            using (TextWriter writer = new StringWriter())
            {
                using (var csvWriter = new CsvWriter(writer))
                {
                    csvWriter.Configuration.AutoMap<KitProduct>();
                        csvWriter.Configuration.HasHeaderRecord = true;

                        // WriteRecord leaves the row open, so the custom values follow on the same
                        // line in the key order used for the header.
                        csvWriter.WriteRecord<KitProduct>(kitProduct);

                }

                    writer.Flush();
                    stringBuilder.Append(writer.ToString());
                    stringBuilder.Append(CSVTools.AppendCustomFieldValues(kitProduct.CustomFields.Keys.ToList(), kitProduct.CustomFields));
                    stringBuilder.AppendLine();
            }

            using (TextWriter writer = new StringWriter())
            {
                using (var csvWriter = new CsvWriter(writer))
                {

                    // Each kit item is flushed and ended with its own newline. With no items,
                    // nothing is written except the blank line appended after the loop.
                    foreach (var kit_item in kitItems)
                    {
                        csvWriter.Configuration.HasHeaderRecord = true;
                        csvWriter.WriteRecord<KitItems>(kit_item);
                        
                        csvWriter.Flush();
                        writer.WriteLine();
                        writer.Flush();
                    }

                    // The buffer is read while still inside the using block, which works because
                    // every item was already flushed explicitly.
                    stringBuilder.Append(writer.ToString());
                    stringBuilder.AppendLine();
                }
            }
            return stringBuilder.ToString();
        }

        /// <summary>
        /// Starts with an empty product, whose constructor sets its Flag and custom-field map, and
        /// an empty item list.
        /// </summary>
        public KitImport()
        {
            kitProduct = new KitProduct();
            kitItems = new List<KitItems>();
        }

        public ImportRq ToImport()
        {
            return new ImportRq()
            {
                Type = "ImportKitItems",
                Rows = CSVTools.ToRows(ToCSV())
            };
        }
    }

    public class KitProduct
    {
        /// <summary>
        /// Flag defaults to Product and, as the first declared property, fills the row's first
        /// column. CustomFields starts empty so that its keys can be read during serialization.
        /// </summary>
        public KitProduct()
        {
            Flag = "Product";
            CustomFields = new Dictionary<string, object>();
        }
        public string Flag { get; set; }
        // Product information
        public string ProductNumber { get; set; }
        public string Description { get; set; }
        public string Details { get; set; }
        public string Price { get; set; }
        public string SKU { get; set; }
        public string UPC { get; set; }
        public string Active { get; set; }
        public string Taxable { get; set; }
        public string IncomeAccount { get; set; }
        public string PictureURL { get; set; }
        public string ShowOnSOComboBox { get; set; }
        public string SpecifyKitPrice { get; set; }
        public string AddKitAsGroup { get; set; }
        public string DisplayType { get; set; }
        public string QuickBooksClassName { get; set; }
        public Dictionary<string,object> CustomFields { get; set; }
    }

    public class KitItems
    {
        /// <summary>
        /// Flag defaults to KitItem so that each content row is tagged with its row kind, alongside
        /// the Product tag on the kit's own row.
        /// </summary>
        public KitItems()
        {
            Flag = "KitItem";
        }
        // Kit Contents
        public string Flag { get; set; }
        // Required
        public string ProductNumber { get; set; }
        // Required
        public string Quantity { get; set; }
        // Required
        public string UOM { get; set; }
        public string Note { get; set; }
        public string SOItemTypeID { get; set; }
        public string KitItemTypeID { get; set; }
        public string Description { get; set; }
        public string MinQty { get; set; }
        public string MaxQty { get; set; }
        public string QtyPriceAdjustment { get; set; }
        public string SortOrder { get; set; }
        // Option Items
        public string OptionalProductNumber { get; set; }

        public string DefaultFlag { get; set; }
        public string PriceAdjustment { get; set; }
        public string TaxRateName { get; set; }
        public string DiscountName { get; set; }
    }
}
