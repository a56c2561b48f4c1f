/*
 * Builds a multi-row CSV for one shopping cart and its items and wraps it in an ImportRq of type
 * ImportGenericShoppingCart. ToCSV writes, in order, the cart header row with CF- custom field
 * names appended, the item header row, the cart's data row with its custom field values, and then
 * the item rows. Each block uses its own StringWriter and CsvWriter, and the text of each is
 * appended to one shared StringBuilder.
 */
namespace CALDERIX.Fishbowl.Client.Import.Materials
{
    using Common;
    using CALDERIX.Fishbowl.Client.Models.JSON.Requests;
    using System.Collections.Generic;
    using System.IO;
    using System.Linq;
    using System.Text;
    using CsvHelper;
    public class GenericShoppingCartImport : IImportBase
    {

        /// <summary>
        /// Cart-level record; its CustomFields keys supply both the extra header columns and the
        /// extra values on the cart row.
        /// </summary>
        public GenericShoppingCart genericShoppingCartHeader { get; set; }
        public List<GenericShoppingCartItem> genericShoppingCartItems { get; set; }

        public GenericShoppingCartImport()
        {
            // Both are created here so ToCSV can use them on a fresh instance; an empty item list
            // writes no item rows.
            genericShoppingCartHeader = new GenericShoppingCart();
            genericShoppingCartItems = new List<GenericShoppingCartItem>();
        }

        public string ToCSV()
        {
            var sb = new StringBuilder();

            //add header
            using (var stringWriter = new StringWriter())
            {
                using (var csvWriter = new CsvWriter(stringWriter))
                {
                    csvWriter.Configuration.AutoMap<GenericShoppingCart>();
                    csvWriter.Configuration.HasHeaderRecord = true;
                    csvWriter.WriteHeader<GenericShoppingCart>();
                }
                stringWriter.Flush();
                sb.Append(stringWriter);
                sb.Append(CSVTools.AppendCustomFieldHeader("CF-", genericShoppingCartHeader.CustomFields.Keys.ToList()));
                sb.AppendLine();
            }
            using (var stringWriter = new StringWriter())
            {
                using (var csvWriter = new CsvWriter(stringWriter))
                {
                    csvWriter.Configuration.AutoMap<GenericShoppingCartItem>();
                    csvWriter.Configuration.HasHeaderRecord = true;
                    // The item header comes right after the cart header, so both column layouts
                    // precede any data row.
                    csvWriter.WriteHeader<GenericShoppingCartItem>();
                }
                stringWriter.Flush();
                sb.Append(stringWriter);
                sb.AppendLine();
            }
            using (var stringWriter = new StringWriter())
            {
                using (var csvWriter = new CsvWriter(stringWriter))
                {
                    csvWriter.Configuration.AutoMap<GenericShoppingCart>();
                    csvWriter.Configuration.HasHeaderRecord = true;
                    // Writes the cart's values under the first header; its custom field values are
                    // appended to the same line using the same key list.
                    csvWriter.WriteRecord(this.genericShoppingCartHeader);
                }
                stringWriter.Flush();
                sb.Append(stringWriter);
                sb.Append(CSVTools.AppendCustomFieldValues(genericShoppingCartHeader.CustomFields.Keys.ToList(), genericShoppingCartHeader.CustomFields));
                sb.AppendLine();
            }
            using (var stringWriter = new StringWriter())
            {
                using (var csvWriter = new CsvWriter(stringWriter))
                {
                    // One CsvWriter and StringWriter serve every item, so the buffer must be
                    // emptied after each pass.
                    foreach (var item in genericShoppingCartItems)
                    {
                        csvWriter.Configuration.HasHeaderRecord = true;
                        csvWriter.WriteRecord(item);
                        // Pushes the item's buffered fields into stringWriter before its text is
                        // copied.
                        csvWriter.Flush();
                        stringWriter.WriteLine();
                        stringWriter.Flush();
                        sb.Append(stringWriter);
                        // Empties the StringWriter's buffer so the next pass copies only its own
                        // item instead of every earlier item again.
                        stringWriter.GetStringBuilder().Clear();
                        sb.AppendLine();
                    }
                }
            }

            return sb.ToString();
        }

        public ImportRq ToImport()
        {
            return new ImportRq() { Type = "ImportGenericShoppingCart", Rows = CSVTools.ToRows(ToCSV()) };
        }
    }
}
