using System;

namespace CALDERIX.Fishbowl.Client.Exceptions
{
    /// <summary>
    /// A status other than 1000 from the server. The message holds the code and the server's text,
    /// e.g. "1120 Invalid Username or Password.".
    /// </summary>
    public class FishbowlException : Exception
    {
        public FishbowlException(int statusCode, string statusMessage)
            : base(statusCode + " " + statusMessage)
        {
        }
    }
}
