using System;

namespace CALDERIX.Fishbowl.Client.Events
{
    /// <summary>
    /// Carries one message as it was sent to or received from the server.
    /// </summary>
    public class PayloadEvent : EventArgs
    {
        public string Payload { get; }

        public PayloadEvent(string Payload)
        {
            this.Payload = Payload;
        }
    }
}
