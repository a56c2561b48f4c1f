/*
 * Describes one bill-of-materials line in flat form, with the BOM fields and the item fields on
 * the same record, plus any number of custom fields. ToCSV writes two lines. The first is a
 * header: names from BillOfMaterialsDetailsImportMap, followed by one "CF-" column per custom
 * field key. The second holds the values: an automatic map of the properties, followed by the
 * custom field values from CSVTools. ToImport labels the text "ImportBillOfMaterialsDetails" and
 * converts it to rows.
 */
namespace CALDERIX.Fishbowl.Client.Import.Manufacturing
{
    using System;
    using System.Collections.Generic;
    using System.Linq;
    using System.Text;
    using CsvHelper.Configuration;
    using Common;
    using Models.JSON.Requests;

    public class BillOfMaterialsDetailsImport
    {

        public string BOMNumber { get; set; }
        public string BOMDescription { get; set; }
        public string AutoCreate { get; set; }
        public string Revision { get; set; }
        public string QuickBooksClassName { get; set; }
        public string BOMNote { get; set; }
        public string BOMURL { get; set; }
        public string ItemType { get; set; }
        public string ItemDescription { get; set; }
        public string PartNumber { get; set; }
        public string Quantity { get; set; }
        public string UOM { get; set; }
        public string IsVariableQuantity { get; set; }
        public string MinQuantity { get; set; }
        public string MaxQuantity { get; set; }
        public string OptionGroup { get; set; }
        public string OptionGroupPrompt { get; set; }
        public string IsGroupDefault { get; set; }
        public string PriceAdjustment { get; set; }
        public string IsOneTimeItem { get; set; }
        public string IsStage { get; set; }
        public string StageBOMNumber { get; set; }
        public string ConfigurationSortOrder { get; set; }
        /// <summary>
        /// Keys become extra header columns and values fill the matching cells. Add entries before
        /// calling ToCSV.
        /// </summary>
        public Dictionary<string, object> CustomFields { get; set; }

        public BillOfMaterialsDetailsImport()
        {
            // Starting with an empty dictionary lets ToCSV read Keys without a null check. With no
            // entries, no custom field columns are added.
            this.CustomFields = new Dictionary<string, object>();
        }

        public string ToCSV()
        {

            StringBuilder csv = new StringBuilder();

            // BOM Details Header

            using (System.IO.StringWriter sw = new System.IO.StringWriter())
            {
                using (var csvWriter = new CsvHelper.CsvWriter(sw))
                {
                    // The header uses the registered map, so its texts are the spaced upper-case
                    // names such as "BOM NUMBER", not the property names.
                    csvWriter.Configuration.RegisterClassMap<BillOfMaterialsDetailsImportMap>();
                    csvWriter.Configuration.HasHeaderRecord = true;

                    csvWriter.WriteHeader<BillOfMaterialsDetailsImport>();
                }

                sw.Flush();

                csv.Append(sw.ToString());
                // The "CF-" prefix is passed along with the key list, so the custom field header
                // cells are appended after the mapped columns on the same line.
                csv.Append(CSVTools.AppendCustomFieldHeader("CF-", this.CustomFields.Keys.ToList()));

                // Closes the header line, since WriteHeader alone does not end it.
                csv.AppendLine();
            }

            // BOM Details Values
            using (System.IO.StringWriter sw = new System.IO.StringWriter())
            {
                using (var csvWriter = new CsvHelper.CsvWriter(sw))
                {
                    // The value line is written with AutoMap, not the registered map, so its
                    // columns follow the automatic mapping of the properties.
                    csvWriter.Configuration.AutoMap<BillOfMaterialsDetailsImport>();

                    csvWriter.Configuration.HasHeaderRecord = true;
                    csvWriter.WriteRecord<BillOfMaterialsDetailsImport>(this);

                }

                sw.Flush();
                csv.Append(sw.ToString());

                // The key list comes from the same dictionary that was read for the header. If the
                // dictionary is not changed between the two calls, the values come out in the same
                // order as the header names.
                csv.Append(CSVTools.AppendCustomFieldValues(this.CustomFields.Keys.ToList(), this.CustomFields));

                // Ends the value line.
                csv.AppendLine();
            }

            return csv.ToString();
        }
        /// <summary>
        /// The returned request carries both lines, header first.
        /// </summary>
        public ImportRq ToImport()
        {
            ImportRq import = new ImportRq();

            import.Type = "ImportBillOfMaterialsDetails";
            import.Rows = CSVTools.ToRows(this.ToCSV());

            return import;
        }
    }

    public class BillOfMaterialsDetailsImportMap : ClassMap<BillOfMaterialsDetailsImport>
    {
        public BillOfMaterialsDetailsImportMap()
        {
            // Index sets each column's position in the header line, from 0 to 22; Name sets the
            // header text written there.
            Map(m => m.BOMNumber).Index(0).Name("BOM NUMBER");
            Map(m => m.BOMDescription).Index(1).Name("BOM DESCRIPTION");
            Map(m => m.AutoCreate).Index(2).Name("AUTO CREATE");
            Map(m => m.Revision).Index(3).Name("REVISION");
            Map(m => m.QuickBooksClassName).Index(4).Name("QUICKBOOKS CLASS NAME");
            Map(m => m.BOMNote).Index(5).Name("BOM NOTE");
            Map(m => m.BOMURL).Index(6).Name("BOM URL");
            Map(m => m.ItemType).Index(7).Name("ITEM TYPE");
            Map(m => m.ItemDescription).Index(8).Name("ITEM DESCRIPTION");
            Map(m => m.PartNumber).Index(9).Name("PART NUMBER");
            Map(m => m.Quantity).Index(10).Name("QUANTITY");
            Map(m => m.UOM).Index(11).Name("UOM");
            Map(m => m.IsVariableQuantity).Index(12).Name("IS VARIABLE QUANTITY\t");
            Map(m => m.MinQuantity).Index(13).Name("MIN QUANTITY");
            Map(m => m.MaxQuantity).Index(14).Name("MAX QUANTITY");
            Map(m => m.OptionGroup).Index(15).Name("OPTION GROUP");
            Map(m => m.OptionGroupPrompt).Index(16).Name("OPTION GROUP PROMPT");
            Map(m => m.IsGroupDefault).Index(17).Name("IS GROUP DEFAULT");
            Map(m => m.PriceAdjustment).Index(18).Name("PRICE ADJUSTMENT");
            Map(m => m.IsOneTimeItem).Index(19).Name("IS ONE TIME ITEM");
            Map(m => m.IsStage).Index(20).Name("IS STAGE");
            Map(m => m.StageBOMNumber).Index(21).Name("STAGE BOM NUMBER");
            Map(m => m.ConfigurationSortOrder).Index(22).Name("CONFIGURATION SORT ORDER");
        }

    }
}
