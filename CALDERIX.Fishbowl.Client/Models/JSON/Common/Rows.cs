/*
 * Text lines of a CSV import; the list starts empty rather than null.
 */
using System.Collections.Generic;

namespace CALDERIX.Fishbowl.Client.Models.JSON.Common
{
    public class Rows
    {
        public List<string> Row { get; set; } = new List<string>();
    }
}
