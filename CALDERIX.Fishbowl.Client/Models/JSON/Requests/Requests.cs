using CALDERIX.Fishbowl.Client.Models.JSON.Common;

namespace CALDERIX.Fishbowl.Client.Models.JSON.Requests
{
    // The class names are the server's message names.

    public class LoginRq
    {
        public string IADescription { get; set; }
        public int IAID { get; set; }
        public string IAName { get; set; }
        public string UserName { get; set; }
        public string UserPassword { get; set; }
    }

    public class LogoutRq
    {
    }

    /// <summary>
    /// A CSV import: Type names the import, Rows holds the header line and the data lines.
    /// </summary>
    public class ImportRq
    {
        public string Type { get; set; }
        public Rows Rows { get; set; }
    }
}
