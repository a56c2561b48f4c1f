/*
 * Builds the CSV for one transfer order in four parts: the order header line with "CF-" custom
 * field columns, the item header line, the order value line with custom field values, and one line
 * per item. Each part is written by its own CsvWriter over a StringWriter and collected in a
 * StringBuilder. ToImport tags the result "ImportTransferOrder" and converts it to rows.
 */
namespace CALDERIX.Fishbowl.Client.Import.Materials
{
    using System;
    using System.Collections.Generic;
    using System.Linq;
    using System.Text;
    using Common;
    using Models.JSON.Requests;

    public class TransferOrderImport: IImportBase
    {
        /// <summary>
        /// The single order whose fields and custom fields fill the first value line.
        /// </summary>
        public TransferOrder TransferOrderHeader { get; set; }
        /// <summary>
        /// Each item becomes its own line after the order values. An empty list leaves the output
        /// ending at the order value line.
        /// </summary>
        public List<TransferOrderItem> TransferOrderItems { get; set; }

        public TransferOrderImport()
        {
            this.TransferOrderHeader = new TransferOrder();
            this.TransferOrderItems = new List<TransferOrderItem>();
        }

        public string ToCSV()
        {
            StringBuilder csv = new StringBuilder();

            // Transfer Order Header

            using (System.IO.StringWriter sw = new System.IO.StringWriter())
            {
                using (var csvWriter = new CsvHelper.CsvWriter(sw))
                {
                    // AutoMap here and before the value line makes both use the same column set
                    // for TransferOrder.
                    csvWriter.Configuration.AutoMap<TransferOrder>();

                    csvWriter.Configuration.HasHeaderRecord = true;
                    csvWriter.WriteHeader<TransferOrder>();
                }

                sw.Flush();

                csv.Append(sw.ToString());
                // Custom field header cells are appended after the automatically mapped columns,
                // on the order header line.
                csv.Append(CSVTools.AppendCustomFieldHeader("CF-", this.TransferOrderHeader.CustomFields.Keys.ToList()));

                csv.AppendLine();
            }

            // Transfer Order Item Header
            using (System.IO.StringWriter sw = new System.IO.StringWriter())
            {
                using (var csvWriter = new CsvHelper.CsvWriter(sw))
                {
                    csvWriter.Configuration.AutoMap<TransferOrderItem>();
                    csvWriter.Configuration.HasHeaderRecord = true;
                    // The item column header is written before any values, so it is the second
                    // line of the output.
                    csvWriter.WriteHeader<TransferOrderItem>();
                }

                sw.Flush();
                csv.Append(sw.ToString());

                csv.AppendLine();
            }

            // Transfer Order Values
            using (System.IO.StringWriter sw = new System.IO.StringWriter())
            {
                using (var csvWriter = new CsvHelper.CsvWriter(sw))
                {
                    csvWriter.Configuration.AutoMap<TransferOrder>();

                    csvWriter.Configuration.HasHeaderRecord = true;
                    csvWriter.WriteRecord<TransferOrder>(this.TransferOrderHeader);

                }

                sw.Flush();
                csv.Append(sw.ToString());

                    // This reuses the key list of the same dictionary that was read for the
                    // header, so the values stay in header order as long as CustomFields is not
                    // changed in between.
                    csv.Append(CSVTools.AppendCustomFieldValues(this.TransferOrderHeader.CustomFields.Keys.ToList(), this.TransferOrderHeader.CustomFields));

                csv.AppendLine();
            }

            // Transfer Order Items
            using (System.IO.StringWriter sw = new System.IO.StringWriter())
            {
                using (var csvWriter = new CsvHelper.CsvWriter(sw))
                {
                    // One CsvWriter is shared across items, so each pass has to move that item's
                    // text out of sw before the next record is written.
                    foreach (TransferOrderItem item in this.TransferOrderItems)
                    {
                        csvWriter.Configuration.HasHeaderRecord = true;
                        csvWriter.WriteRecord<TransferOrderItem>(item);

                        // Flushing moves the record from CsvWriter's buffer into sw so that
                        // sw.ToString sees it.
                        csvWriter.Flush();
                        sw.Flush();

                        csv.Append(sw.ToString());
                        // Clearing sw's buffer keeps the next pass from copying earlier items
                        // again. Without it, the third item's pass would append items one to
                        // three.
                        sw.GetStringBuilder().Clear();
                        // Ends this item's line in csv.
                        csv.AppendLine();
                    }
                }

            }

            return csv.ToString();
        }

        /// <summary>
        /// The request carries all four parts, in the order ToCSV wrote them.
        /// </summary>
        public ImportRq ToImport()
        {
            ImportRq import = new ImportRq();

            import.Type = "ImportTransferOrder";
            import.Rows = CSVTools.ToRows(this.ToCSV());

            return import;
        }
    }

    public class TransferOrder
    {
        /// <summary>
        /// Set to "TO" by the constructor, so the order line carries that marker in its Flag
        /// column.
        /// </summary>
        public string Flag { get; set; }
        public string TONum { get; set; }
        public string TOType { get; set; }
        public string Status { get; set; }

        public string FromLocationGroup { get; set; }
        public string FromAddressName { get; set; }
        public string FromAddressStreet { get; set; }
        public string FromAddressCity { get; set; }
        public string FromAddressState { get; set; }
        public string FromAddressZip { get; set; }
        public string FromAddressCountry { get; set; }

        public string ToLocationGroup { get; set; }
        public string ToAddressName { get; set; }
        public string ToAddressStreet { get; set; }
        public string ToAddressCity { get; set; }
        public string ToAddressZip { get; set; }
        public string ToAddressCountry { get; set; }

        public string OwnerIsFrom { get; set; }

        public string ConfirmedDate { get; set; }
        public string FulfillmentDate { get; set; }

        public string CarrierName { get; set; }
        public string CarrierService { get; set; }

        /// <summary>
        /// Keys become "CF-" header columns and values fill the matching cells. It starts empty, so
        /// ToCSV can read it without a null check.
        /// </summary>
        public Dictionary<string, object> CustomFields { get; set; }

        public TransferOrder()
        {
            this.CustomFields = new Dictionary<string, object>();
            // Flag defaults to "TO"; the item class uses "Item" instead.
            this.Flag = "TO";
        }
    }

    public class TransferOrderItem
    {
        public string Flag { get; set; }
        public string PartNumber { get; set; }
        public string PartQuantity { get; set; }
        public string UOM { get; set; }
        public string FulfillmentDate { get; set; }
        public string Note { get; set; }

        public TransferOrderItem()
        {
            // Each item line carries "Item" in its Flag column unless the caller changes it.
            this.Flag = "Item";
        }
    }
}
