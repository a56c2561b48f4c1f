/*
 * Builds the CSV text for a single carrier and wraps it in an import request of type
 * "ImportCarriers". ToImport calls ToCSV. ToCSV writes a header line and one value line through
 * CsvHelper, using CarriersImportMap to set column order and header text. The result is then
 * handed to CSVTools.ToRows.
 */
namespace CALDERIX.Fishbowl.Client.Import.General
{
    using System.Text;
    using CsvHelper.Configuration;
    using Common;
    using Models.JSON.Requests;

    public class CarriersImport : IImportBase
    {
        public string Name { get; set; }
        public string SCAC { get; set; }
        public string Description { get; set; }
        public string Active { get; set; }
        public string ServiceName { get; set; }
        public string ServiceCode { get; set; }
        public string ServiceActive { get; set; }

        public string ToCSV()
        {
            StringBuilder csv = new StringBuilder();

            using (System.IO.StringWriter sw = new System.IO.StringWriter())
            {
                // This block ends before sw is read, so the writer is disposed first and its
                // buffered text reaches sw.
                using (var csvWriter = new CsvHelper.CsvWriter(sw))
                {
                    csvWriter.Configuration.RegisterClassMap<CarriersImportMap>();
                    csvWriter.Configuration.HasHeaderRecord = true;

                    csvWriter.WriteHeader<CarriersImport>();
                    // NextRecord closes the header line; without it the values would continue on
                    // the same line as the header names.
                    csvWriter.NextRecord();
                    csvWriter.WriteRecord<CarriersImport>(this);
                }

                sw.Flush();
                csv.Append(sw.ToString());
                // Ends the value row, so the returned text always ends with a line break.
                csv.AppendLine();
            }

            return csv.ToString();
        }
        public ImportRq ToImport()
        {
            ImportRq import = new ImportRq();

            import.Type = "ImportCarriers";
            import.Rows = CSVTools.ToRows(this.ToCSV());

            return import;
        }
        public CarriersImport() { }
    }

    public class CarriersImportMap : ClassMap<CarriersImport>
    {
        public CarriersImportMap()
        {
            // Index fixes the column position and Name sets the header text, so Name is written
            // first and ServiceActive seventh.
            Map(m => m.Name).Index(0).Name("Name");
            Map(m => m.SCAC).Index(1).Name("SCAC");
            Map(m => m.Description).Index(2).Name("Description");
            Map(m => m.Active).Index(3).Name("Active");
            Map(m => m.ServiceName).Index(4).Name("ServiceName");
            Map(m => m.ServiceCode).Index(5).Name("ServiceCode");
            Map(m => m.ServiceActive).Index(6).Name("ServiceActive");


        }
    }
}
