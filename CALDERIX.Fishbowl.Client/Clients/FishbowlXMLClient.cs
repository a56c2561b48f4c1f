/*
 * Sends Fishbowl requests as XML over one FishbowlTCPConnection that is opened in the constructor
 * and kept until Dispose. Each request is wrapped in an FbiXml document with the ticket key and
 * user id from the last successful Login, serialized with XmlSerializer and sent; the reply is
 * deserialized back into FbiXml. SendRequest then returns the reply's first message when it has
 * the requested type.
 */
using System;
using CALDERIX.Fishbowl.Client.Common;
using CALDERIX.Fishbowl.Client.Interfaces;
using CALDERIX.Fishbowl.Client.Models.XML;
using CALDERIX.Fishbowl.Client.Events;
using System.Text;
using System.Xml.Serialization;
using System.IO;
using System.Xml;
using System.Threading.Tasks;
using System.Linq;

namespace CALDERIX.Fishbowl.Client.Clients
{
    public class FishbowlXMLClient : FishbowlClientBase, IFishbowlClient
    {
        /// <summary>
        /// Shared by every request of this client; LastUsage reads its usage time.
        /// </summary>
        private FishbowlTCPConnection fb_con;

        private string ticket_key, user_id;
        public LoginRsType login_data { get; private set; }

        public string xml_sent { get; private set; }
        public string xml_received { get; private set; }

        public event EventHandler<PayloadEvent> OnPayloadEvent;

        public FishbowlXMLClient(string Host, int Port, int IAKey, string IAName, string IADesc)
            : base(Host, Port, IAKey, IAName, IADesc)
        {
            fb_con = new FishbowlTCPConnection(Host, Port);
        }

        public void Dispose()
        {
            fb_con?.Dispose();
        }

        /// <summary>
        /// Returns true or throws: any status other than "1000" raises an exception carrying the
        /// status code and message.
        /// </summary>
        public bool Login(string User, string Password, bool password_pre_hashed = true)
        {
            LoginRqType lr = new LoginRqType();
            lr.IADescription = IADesc;
            lr.IAID = IAKey.ToString();
            lr.IAName = IAName;
            lr.UserName = User;
            lr.UserPassword = password_pre_hashed ? Password : FishbowlPasswordUtil.Hash(Password);

            var loginrs = sendManagedRequest(lr);

            if (loginrs.FbiMsgsRs.statusCode == "1000")
            {
                // Ticket key and user id are stored only here, and every later request sends both.
                ticket_key = loginrs.Ticket.Key;
                user_id = loginrs.Ticket.UserID;

                login_data = (LoginRsType)loginrs.FbiMsgsRs.Items[0];
                return true;
            }

            throw new System.Exception(loginrs.FbiMsgsRs.statusCode + " " + loginrs.FbiMsgsRs.statusMessage);
        }

        public T SendRequest<T>(object request)
        {
            var resp = sendManagedRequest(request);

            var rs = resp.FbiMsgsRs.Items.FirstOrDefault();

            // An empty reply, or one whose first message is of another type, gives default(T)
            // instead of an error.
            if (!(rs is T))
            {
                return default(T);
            }

            try
            {
                return (T)Convert.ChangeType(rs, typeof(T));
            }
            catch(InvalidCastException ex)
            {

            }

            return default(T);
        }

        public Task<T> SendRequestAsync<T>(object request)
        {
            throw new NotImplementedException("Not Supported on the XML Interface");
        }

        private FbiXml sendManagedRequest(object request)
        {
            FbiXml rq = new FbiXml();

            Ticket t = new Ticket();
            t.Key = ticket_key;
            t.UserID = user_id;

            rq.Ticket = t;

            FbiMsgsRq r = new FbiMsgsRq();
            r.Items.Add(request);
            rq.FbiMsgsRq = r;

            return sendFbiXml(rq);
        }

        private FbiXml sendFbiXml(FbiXml Request)
        {
            var serializer = new XmlSerializer(Request.GetType(), String.Empty);

            var ns = new XmlSerializerNamespaces();
            ns.Add("", "FishbowlSDK");

            var mstr = new MemoryStream();
            var writer = new XmlTextWriter(mstr, Encoding.UTF8);
            writer.Formatting = System.Xml.Formatting.Indented;
            serializer.Serialize(writer, Request, ns);

            string rq = Encoding.UTF8.GetString(mstr.ToArray());
            // For example, "<FbiXml xmlns=\"FishbowlSDK\">" goes out as "<FbiXml>", and a reply
            // root of "<FbiXml>" is given the namespace back so it matches the form the serializer
            // wrote.
            rq = rq.Replace("<FbiXml xmlns=\"FishbowlSDK\">", "<FbiXml>");
            this.xml_sent = rq;
            // Payload events see the text exactly as sent and as received, before the namespace is
            // put back; xml_received holds the reworked reply.
            this.FireXML(rq);
            var rs = sendXML(rq);
            this.FireXML(rs);
            rs = rs.Replace("<FbiXml>", "<FbiXml xmlns=\"FishbowlSDK\">");
            this.xml_received = rs;

            var reader = new XmlTextReader(new StringReader(rs));
            // DTDs are ignored and no resolver is set, so the reply cannot pull in external
            // entities.
            reader.DtdProcessing = DtdProcessing.Ignore;
            reader.XmlResolver = null;
            return (FbiXml)serializer.Deserialize(reader);
        }

        private string sendXML(string rq)
        {
            return fb_con.sendString(rq);
        }

        private void FireXML(string rq)
        {
            this.OnPayloadEvent?.Invoke(this, new PayloadEvent(rq));
        }

        /// <summary>
        /// Replaces the ticket key sent with later requests and leaves the stored user id as it is.
        /// </summary>
        public void SetTicket(string TicketKey)
        {
            this.ticket_key = TicketKey;
        }

        public bool Logout()
        {
            throw new NotImplementedException();
        }

        public string GetTicket()
        {
            return this.ticket_key;
        }

        /// <summary>
        /// Reports the usage time kept by the shared connection.
        /// </summary>
        public DateTime? LastUsage()
        {
            return fb_con?.LastUsage;
        }
    }
}
