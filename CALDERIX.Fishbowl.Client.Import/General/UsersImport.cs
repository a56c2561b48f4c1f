/*
 * Writes one user as CSV with extra custom field columns and wraps it as an ImportRq of type
 * ImportUsers. ToCSV runs two CsvWriter passes over separate StringWriters. The first writes the
 * auto-mapped header and appends a CF- prefixed name per custom field key. The second writes the
 * record and appends the matching values. Both passes take their keys from the same unchanged
 * CustomFields dictionary, so each value lands under its header.
 */
using System.Text;
using System.IO;
using CsvHelper;
using CALDERIX.Fishbowl.Client.Import.Common;
using CALDERIX.Fishbowl.Client.Models.JSON.Requests;
using CsvHelper.Configuration;
using System.Collections.Generic;
using CALDERIX.Fishbowl.Client.Import.Accounting;
using System.Linq;


namespace CALDERIX.Fishbowl.Client.Import.General
{
    public class UsersImport : IImportBase
    {

        public string UserName { get; set; }

        public string FirstName { get; set; }

        public string LastName { get; set; }

        public string Initials { get; set; }

        public string Active { get; set; }

        public string UserGroups { get; set; }

        public string DefaultLocGroup { get; set; }

        public string LocGroups { get; set; }

        public string Email { get; set; }

        public string Phone { get; set; }

        public UsersImport()
        {

            // CustomFields starts empty so ToCSV can read its Keys directly. Setting the property
            // to null would make ToCSV throw there.
            this.CustomFields = new Dictionary<string, object>();

        }

        public Dictionary<string, object> CustomFields { get; set; }

        public string ToCSV()
        {

            var g = new StringBuilder();

            using (var textWriter = new StringWriter())
            {
                using (var csvWriter = new CsvWriter(textWriter))
                {
                    csvWriter.Configuration.AutoMap<UsersImport>();
                    csvWriter.Configuration.HasHeaderRecord = true;
                    csvWriter.WriteHeader<UsersImport>();

                }

                textWriter.Flush();
                g.Append(textWriter.ToString());
                // For example, the key Dept adds ,CF-Dept to the header line.
                g.Append(CSVTools.AppendCustomFieldHeader("CF-", this.CustomFields.Keys.ToList()));
                g.AppendLine();
            }

            using (var textWriter = new StringWriter())
            {
                using (var csvWriter = new CsvWriter(textWriter))
                {
                    csvWriter.Configuration.AutoMap<UsersImport>();
                    csvWriter.Configuration.HasHeaderRecord = true;
                    csvWriter.WriteRecord<UsersImport>(this);


                }
                textWriter.Flush();
                g.Append(textWriter.ToString());
                // The keys come from this same dictionary, so each one is found and its value is
                // written quoted, with inner quotes doubled. A null value gives an empty quoted
                // field.
                g.Append(CSVTools.AppendCustomFieldValues(this.CustomFields.Keys.ToList(), this.CustomFields));
                g.AppendLine();
            }

            return g.ToString();
        }

        public ImportRq ToImport()
        {
            var CSVString = this.ToCSV();

            return new ImportRq
            {
                Type = "ImportUsers",
                Rows = CSVTools.ToRows(CSVString)
            };

        }


    }


    /// <summary>
    /// This map declares no mappings, and ToCSV does not register it because it uses AutoMap
    /// instead.
    /// </summary>
    public class UsersImportMap : ClassMap<UsersImport>
    {
        public UsersImportMap()
        {
        }
    }
}
