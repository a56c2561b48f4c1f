/*
 * Produces a two-line CSV for one country/state pair and wraps it in an "ImportCountryAndState"
 * request. ToImport calls ToCSV, which writes the mapped header, then this object's values, and
 * passes the text to CSVTools.ToRows. CountryAndStateImportMap sets the four columns and their
 * header names.
 */
namespace CALDERIX.Fishbowl.Client.Import.General
{
    using System.Text;
    using CsvHelper.Configuration;
    using Common;
    using Models.JSON.Requests;

    public class CountryAndStateImport : IImportBase
    {
        public string CountryName { get; set; }
        public string CountryCode { get; set; }
        public string StateName { get; set; }
        public string StateCode { get; set; }


        public string ToCSV()
        {
            StringBuilder csv = new StringBuilder();

            using (System.IO.StringWriter sw = new System.IO.StringWriter())
            {
                using (var csvWriter = new CsvHelper.CsvWriter(sw))
                {
                    // The map has to be registered before WriteHeader, because the header names
                    // and column order come from it.
                    csvWriter.Configuration.RegisterClassMap<CountryAndStateImportMap>();
                    csvWriter.Configuration.HasHeaderRecord = true;

                    csvWriter.WriteHeader<CountryAndStateImport>();
                    // Ends the header line so the following WriteRecord starts a new line.
                    csvWriter.NextRecord();
                    csvWriter.WriteRecord<CountryAndStateImport>(this);
                }

                sw.Flush();
                csv.Append(sw.ToString());
                // WriteRecord leaves the value line open, and this closes it.
                csv.AppendLine();
            }

            return csv.ToString();
        }
        public ImportRq ToImport()
        {
            ImportRq import = new ImportRq();

            import.Type = "ImportCountryAndState";
            import.Rows = CSVTools.ToRows(this.ToCSV());

            return import;
        }
        public CountryAndStateImport() { }
    }

    public class CountryAndStateImportMap : ClassMap<CountryAndStateImport>
    {
        public CountryAndStateImportMap()
        {
            // Indexes 0 through 3 set the column order; each header name is the same as its
            // property name.
            Map(m => m.CountryName).Index(0).Name("CountryName");
            Map(m => m.CountryCode).Index(1).Name("CountryCode");
            Map(m => m.StateName).Index(2).Name("StateName");
            Map(m => m.StateCode).Index(3).Name("StateCode");
        }
    }
}
