/*
 * Contract shared by the JSON and XML clients: session handling through Login, Logout and the
 * ticket accessors, typed request sending in sync and async form, and an event that carries raw
 * payload text.
 */
using CALDERIX.Fishbowl.Client.Events;
using System;
using System.Threading.Tasks;

namespace CALDERIX.Fishbowl.Client.Interfaces
{
    public interface IFishbowlClient : IDisposable
    {
        DateTime? LastUsage();
        bool Login(string User, string Password, bool PasswordIsHashed);
        bool Logout();
        void SetTicket(string TicketKey);
        string GetTicket();
        T SendRequest<T>(object request);
        Task<T> SendRequestAsync<T>(object request);

        event EventHandler<PayloadEvent> OnPayloadEvent;
    }
}
