/*
 * Turns a list of part, product and vendor pricing rows into one CSV and wraps it as an
 * ImportPartProductAndVendorPricing request. The header comes from PartProductVendorPricingMap,
 * followed by a Tracks- column for every tracking name, a CF- column for every part custom field
 * and a CFP- column for every product custom field found across all rows. Each row then writes its
 * mapped values, fully quoted, followed by its tracking, part and product custom values, laid out
 * against those shared column lists.
 */
using System;
using System.Collections.Generic;
using System.Text;
using CALDERIX.Fishbowl.Client.Models.JSON.Requests;
using CALDERIX.Fishbowl.Client.Import.Common;
using CsvHelper;
using System.IO;
using System.Linq;

namespace CALDERIX.Fishbowl.Client.Import.Materials
{
    //All values are Required unless otherwise noted
    public class PartProductVendorPricingImport : IImportBase
    {
        public PartProductVendorPricingImport()
        {
            Rows = new List<PartProductVendorPricing>();
        }
        public List<PartProductVendorPricing> Rows { get; set; }

        /// <summary>
        /// Distinct keeps first-seen order: for rows tracking Lot, Serial and then Lot, Expiration,
        /// the list is Lot, Serial, Expiration. A null Tracks counts as empty. These lists are
        /// rebuilt on every read, so header and rows agree only while Rows is left unchanged during
        /// ToCSV.
        /// </summary>
        public List<string> ToTrack { get { return Rows.SelectMany(k => k.Tracks ?? Enumerable.Empty<string>()).Select(k => k).Distinct().ToList(); } }

        public List<string> Part_CustomField_Names { get { return Rows.SelectMany(k => k.Part_CustomFields).Select(k => k.Key).Distinct().ToList(); } }

        public List<string> Product_CustomField_Names {  get { return Rows.SelectMany(k => k.Product_CustomFields).Select(k => k.Key).Distinct().ToList(); } }

        public string ToCSV()
        {
            StringBuilder stringBuilder = new StringBuilder();

            using (TextWriter writer = new StringWriter())
            {
                using (var csvWriter = new CsvWriter(writer))
                {
                    csvWriter.Configuration.RegisterClassMap<PartProductVendorPricingMap>();
                    csvWriter.Configuration.HasHeaderRecord = true;

                    csvWriter.WriteHeader<PartProductVendorPricing>();
                    csvWriter.Flush();
                }
                writer.Flush();
                stringBuilder.Append(writer.ToString());
                stringBuilder.Append(CSVTools.AppendCustomFieldHeader("Tracks-", ToTrack));
                stringBuilder.Append(CSVTools.AppendCustomFieldHeader("CF-", Part_CustomField_Names));
                stringBuilder.Append(CSVTools.AppendCustomFieldHeader("CFP-", Product_CustomField_Names));
                stringBuilder.AppendLine();
            }

            // With no rows, only the header line is produced.
            foreach(var sing in Rows)
            {

                using (TextWriter writer = new StringWriter())
                {

                    using (var csvWriter = new CsvWriter(writer))
                    {
                        // Every data field is quoted, while the header written above keeps the
                        // default quoting.
                        csvWriter.Configuration.ShouldQuote = (f, c) => true;
                        csvWriter.Configuration.RegisterClassMap<PartProductVendorPricingMap>();
                        csvWriter.Configuration.HasHeaderRecord = true;

                        csvWriter.WriteRecord<PartProductVendorPricing>(sing);
                    }

                    writer.Flush();
                    stringBuilder.Append(writer.ToString());
                }
                // The row's tracks are passed together with the full ToTrack list used for the
                // header. A null list is replaced by an empty one first.
                stringBuilder.Append(CSVTools.AppendTracking(ToTrack, sing.Tracks ?? new List<string>()));
                stringBuilder.Append(CSVTools.AppendCustomFieldValues(Part_CustomField_Names, sing.Part_CustomFields));
                stringBuilder.Append(CSVTools.AppendCustomFieldValues(Product_CustomField_Names, sing.Product_CustomFields));
                stringBuilder.AppendLine();
            }
            return stringBuilder.ToString();
        }

        public ImportRq ToImport()
        {
            return new ImportRq()
            {
                Type = "ImportPartProductAndVendorPricing",
                Rows = CSVTools.ToRows(ToCSV())
            };
        }
    }


}
