namespace CALDERIX.Fishbowl.Client.Clients
{
    /// <summary>
    /// Server address and integrated-application identity shared by the JSON and XML clients.
    /// </summary>
    public abstract class FishbowlClientBase
    {
        public string Host { get; }
        public int Port { get; }
        public int IAKey { get; }
        public string IAName { get; }
        public string IADesc { get; }

        /// <summary>
        /// Kept by the client so it can log in again with the same credentials.
        /// </summary>
        public string Username { get; protected set; }
        public string Password { get; protected set; }

        protected FishbowlClientBase(string Host, int Port, int IAKey, string IAName, string IADesc)
        {
            this.Host = Host;
            this.Port = Port;
            this.IAKey = IAKey;
            this.IAName = IAName;
            this.IADesc = IADesc;
        }

        protected FishbowlClientBase(string Host, int Port, int IAKey, string IAName, string IADesc, string Username, string Password)
            : this(Host, Port, IAKey, IAName, IADesc)
        {
            this.Username = Username;
            this.Password = Password;
        }
    }
}
