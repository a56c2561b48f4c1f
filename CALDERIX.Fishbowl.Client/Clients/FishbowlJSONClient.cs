/*
 * Sends Fishbowl requests as JSON. Each request is wrapped in an FbiJsonEnvelope that carries the
 * cached ticket key, serialized through FBJSON, sent over a new FishbowlTCPConnection, and the
 * reply is read back. Every reply's ticket key replaces the cached one, so each request depends on
 * the previous reply having been read. When a reply has a retryable status code, the client logs
 * in again with its stored credentials and resends. The sync and async paths share the ticket, the
 * last-usage time and the payload-text properties.
 */
using System;
using System.Collections.Generic;
using System.Linq;
using System.Threading.Tasks;
using CALDERIX.Fishbowl.Client.Models.JSON;
using CALDERIX.Fishbowl.Client.Models.JSON.Requests;
using CALDERIX.Fishbowl.Client.Models.JSON.Responses;
using CALDERIX.Fishbowl.Client.Common;
using CALDERIX.Fishbowl.Client.Events;
using CALDERIX.Fishbowl.Client.Interfaces;
using CALDERIX.Fishbowl.Client.Exceptions;

namespace CALDERIX.Fishbowl.Client.Clients
{
    public class FishbowlJSONClient : FishbowlClientBase, IFishbowlClient
    {
        /// <summary>
        /// Ticket key sent with the next request. It is overwritten from every reply and cleared
        /// before a re-login, and Logout checks it to decide whether there is a session to end.
        /// </summary>
        private string ticket_key;
        private DateTime? _last_usage;

        /// <summary>
        /// Reply of the last Login whose LoginRs status code was "1000"; a failed login leaves the
        /// earlier value in place.
        /// </summary>
        public LoginRs login_data { get; private set; }

        /// <summary>
        /// Raw text of the last request and reply, set in sendJson and sendJsonAsync; the
        /// same-named locals in the send methods hide these properties.
        /// </summary>
        public string json_sent { get; private set; }
        public string json_received { get; private set; }

        /// <summary>
        /// Raised twice per exchange, first with the outgoing JSON and then with the reply text.
        /// </summary>
        public event EventHandler<PayloadEvent> OnPayloadEvent;

        public FishbowlJSONClient(string Host, int Port, int IAKey, string IAName, string IADesc)
            : base(Host, Port, IAKey, IAName, IADesc)
        {
        }

        public FishbowlJSONClient(string Host, int Port, int IAKey, string IAName, string IADesc, string Username, string Password)
            : base(Host, Port, IAKey, IAName, IADesc, Username, Password)
        {
        }

        /// <summary>
        /// Ends the session through Logout, which sends nothing when no ticket is held.
        /// </summary>
        public void Dispose()
        {
            this.Logout();
        }

        public void SetTicket(string TicketKey)
        {
            ticket_key = TicketKey;
        }

        public string GetTicket()
        {
            return ticket_key;
        }

        /// <summary>
        /// Stores the credentials before sending so the retry path in SendRequestOptional can log
        /// in again with them; this.Password keeps the hashed form, which is why that path passes
        /// password_pre_hashed as true.
        /// </summary>
        public bool Login(string User, string Password, bool password_pre_hashed = true)
        {
            Username = User;
            this.Password = password_pre_hashed ? Password : FishbowlPasswordUtil.Hash(Password);

            LoginRq lr = new LoginRq()
            {
                IADescription = IADesc,
                IAID = IAKey,
                IAName = IAName,
                UserName = User,
                UserPassword = this.Password //<-- this is fine, as it's used if the ticket is invalidated, 
                                                                                                   //otherwise the last response generates a new key when sent in our next request.
            };

            // SendRequest throws a FishbowlException when the envelope status is not 1000, so
            // false comes back only when the envelope succeeded but the LoginRs status code is not
            // "1000".
            LoginRs logrs = this.SendRequest<LoginRs>(lr);

            if (logrs.statusCode == "1000")
            {
                login_data = logrs;
                return true;
            }
            return false;
        }

        public bool Logout()
        {
            // Only a non-blank ticket counts as a session; the logout reply is not inspected, so
            // true just means the request was sent.
            if (!String.IsNullOrWhiteSpace(ticket_key))
            {
                LogoutRq lr = new LogoutRq();
                ResponseBase lrs = this.SendRequest<ResponseBase>(lr);
                return true;
            }
            return false;
        }

        public T SendRequest<T>(object request)
        {
            return SendRequestOptional<T>(request, false);
        }

        public T SendRequestOptional<T>(object request, bool ignore_json_errors = false)
        {
            // Recorded before sending, so it marks the attempt rather than a successful reply.
            _last_usage = DateTime.Now;

            int current_retry_count = 0;

            // The request's class name becomes the message key; for example, a LoginRq object is
            // sent under "LoginRq".
            string rq_name = request.GetType().Name;

            string json_sent, json_rcvd;
            FbiJsonEnvelope json_received;

            // Each pass rebuilds the envelope, so a resend carries whatever ticket key is current
            // after the re-login.
            while (true)
            {
                FbiJsonEnvelope rq = new FbiJsonEnvelope()
                {
                    FbiJson = new FbiJson()
                    {
                        Ticket = new Ticket() { Key = ticket_key ?? "" },
                        FbiMsgsRq = new Dictionary<string, dynamic>()
                        {
                            { rq_name, request }
                        }
                    }
                };

                json_sent = FBJSON.Serialize(rq, ignore_json_errors);

                json_rcvd = sendJson(json_sent);
                json_received = FBJSON.Deserialize<FbiJsonEnvelope>(json_rcvd);

                //cache the ticket key
                ticket_key = json_received.FbiJson.Ticket.Key;

                // A logout returns before the status check, so a failed logout never throws and
                // always yields default(T).
                if (rq_name.Equals("LogoutRq"))
                {
                    return default(T);
                }

                // With a retryable code and a non-blank ticket in the reply, the ticket is cleared
                // and Login runs (itself a call through this method with an empty ticket), then
                // the request is resent. After three re-logins the fourth reply falls through to
                // the status check.
                if (ErrorCodes.RetryableErrorCodes.Contains(json_received.FbiJson.FbiMsgsRs.statusCode.GetValueOrDefault())
                    && !String.IsNullOrWhiteSpace(ticket_key)
                    && current_retry_count < 3)
                {
                    ticket_key = null;
                    Login(Username, Password, true);
                    current_retry_count++;
                }
                else break;
            }

            // A missing status code also counts as failure and is reported as 0.
            if (json_received.FbiJson.FbiMsgsRs.statusCode != 1000)
            {
                throw new FishbowlException(json_received.FbiJson.FbiMsgsRs.statusCode.GetValueOrDefault(), json_received.FbiJson.FbiMsgsRs.statusMessage);
            }

            // The raw reply is parsed again to pull out the message named after T; a reply without
            // that message yields default(T).
            return FBJSON.DeserialiseResponse<T>(json_rcvd, ignore_json_errors);
        }

        private string sendJson(string msg)
        {
            this.json_sent = msg;
            OnPayloadEvent?.Invoke(this, new PayloadEvent(msg));
            // A new TCP connection is opened for each message and disposed once the reply has been
            // read.
            using (var fb_con = new FishbowlTCPConnection(Host, Port))
            {
                string rs = fb_con.sendString(msg);
                OnPayloadEvent?.Invoke(this, new PayloadEvent(rs));
                this.json_received = rs;
                return rs;
            }
        }

        /// <summary>
        /// Async counterpart of sendJson with the same event firing and property updates.
        /// </summary>
        private async Task<string> sendJsonAsync(string msg)
        {
            this.json_sent = msg;
            OnPayloadEvent?.Invoke(this, new PayloadEvent(msg));
            using (var fb_con = new FishbowlTCPConnection(Host, Port))
            {
                string rs = await fb_con.sendStringAsync(msg);
                OnPayloadEvent?.Invoke(this, new PayloadEvent(rs));
                this.json_received = rs;
                return rs;
            }
        }

        public async Task<T> SendRequestAsync<T>(object request)
        {
            return await SendRequestAsyncOptional<T>(request, false);
        }

        /// <summary>
        /// Mirrors SendRequestOptional but awaits the network send; the re-login inside the retry
        /// loop still runs synchronously through Login.
        /// </summary>
        public async Task<T> SendRequestAsyncOptional<T>(object request, bool ignore_json_errors = false)
        {
            _last_usage = DateTime.Now;

            int current_retry_count = 0;

            string rq_name = request.GetType().Name;

            string json_sent, json_rcvd;
            FbiJsonEnvelope json_received;

            while (true)
            {
                FbiJsonEnvelope rq = new FbiJsonEnvelope()
                {
                    FbiJson = new FbiJson()
                    {
                        Ticket = new Ticket() { Key = ticket_key ?? "" },
                        FbiMsgsRq = new Dictionary<string, dynamic>()
                        {
                            { rq_name, request }
                        }
                    }
                };

                json_sent = FBJSON.Serialize(rq, ignore_json_errors);

                json_rcvd = await sendJsonAsync(json_sent);
                json_received = FBJSON.Deserialize<FbiJsonEnvelope>(json_rcvd);

                //cache the ticket key
                ticket_key = json_received.FbiJson.Ticket.Key;

                if (rq_name.Equals("LogoutRq"))
                {
                    return default(T);
                }

                if (ErrorCodes.RetryableErrorCodes.Contains(json_received.FbiJson.FbiMsgsRs.statusCode.GetValueOrDefault())
                    && !String.IsNullOrWhiteSpace(ticket_key)
                    && current_retry_count < 3)
                {
                    ticket_key = null;
                    Login(Username, Password, true);
                    current_retry_count++;
                }
                else break;
            }

            if (json_received.FbiJson.FbiMsgsRs.statusCode != 1000)
            {
                throw new FishbowlException(json_received.FbiJson.FbiMsgsRs.statusCode.GetValueOrDefault(), json_received.FbiJson.FbiMsgsRs.statusMessage);
            }

            return FBJSON.DeserialiseResponse<T>(json_rcvd, ignore_json_errors);
        }

        /// <summary>
        /// Time of the most recent send attempt, or null before any request.
        /// </summary>
        public DateTime? LastUsage()
        {
            return _last_usage;
        }
    }
}
