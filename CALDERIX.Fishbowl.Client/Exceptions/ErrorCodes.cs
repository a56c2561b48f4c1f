namespace CALDERIX.Fishbowl.Client.Exceptions
{
    public static class ErrorCodes
    {
        /// <summary>
        /// Statuses after which a new login may succeed: 1010 (logged off by the server) and 1130
        /// (the ticket is not, or no longer, valid).
        /// </summary>
        public static readonly int[] RetryableErrorCodes = { 1010, 1130 };
    }
}
