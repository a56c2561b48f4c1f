using System.Collections.Generic;

namespace CALDERIX.Fishbowl.Import.Sales
{
    /// <summary>
    /// One row of SalesOrderDetailsImport; its custom field values are written after the mapped
    /// columns, with "CF-" and "CFI-" headers.
    /// </summary>
    public class SalesOrderDetails
    {
        public Dictionary<string, object> CustomFields { get; set; } = new Dictionary<string, object>();
        public Dictionary<string, object> ItemCustomFields { get; set; } = new Dictionary<string, object>();
    }
}
