using System.Collections.Generic;

namespace CALDERIX.Fishbowl.Client.Models.JSON
{
    /// <summary>
    /// Outer object of every JSON message: {"FbiJson": {...}}.
    /// </summary>
    public class FbiJsonEnvelope
    {
        public FbiJson FbiJson { get; set; }
    }

    public class FbiJson
    {
        public Ticket Ticket { get; set; }

        /// <summary>
        /// One request, keyed by its message name.
        /// </summary>
        public Dictionary<string, object> FbiMsgsRq { get; set; }

        public FbiMsgsRs FbiMsgsRs { get; set; }
    }

    /// <summary>
    /// Status of the whole reply; the reply message itself is read from the raw text by
    /// FBJSON.DeserialiseResponse.
    /// </summary>
    public class FbiMsgsRs
    {
        public int? statusCode { get; set; }
        public string statusMessage { get; set; }
    }

    public class Ticket
    {
        public string Key { get; set; }
    }
}
