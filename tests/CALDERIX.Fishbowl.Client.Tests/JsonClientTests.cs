/*
 * Drives FishbowlJSONClient against a LoopbackServer whose handler reads each request's message
 * name and ticket and answers with an envelope built by Reply. The tests check the order of
 * messages the client sends, the login body, reuse of the ticket from the login reply, error
 * statuses surfacing as FishbowlException with code and text, a ticket-rejected status causing a
 * fresh login and one retry, and a reply without the expected message name giving the default
 * result.
 */
using System;
using System.Collections.Generic;
using System.Linq;
using System.Security.Cryptography;
using System.Text;
using CALDERIX.Fishbowl.Client.Clients;
using CALDERIX.Fishbowl.Client.Exceptions;
using CALDERIX.Fishbowl.Client.Models.JSON.Common;
using CALDERIX.Fishbowl.Client.Models.JSON.Requests;
using CALDERIX.Fishbowl.Client.Models.JSON.Responses;
using Newtonsoft.Json.Linq;
using Xunit;

namespace CALDERIX.Fishbowl.Client.Tests
{
    public class JsonClientTests
    {
        /// <summary>
        /// When rsName is given, a nested message with the same status is added under that name; a
        /// reply without it gives the client no typed result, as
        /// ReplyWithoutTheNamedMessageGivesDefault shows.
        /// </summary>
        private static string Reply(string ticket, int status, string message, string rsName = null)
        {
            var rs = new JObject { ["statusCode"] = status, ["statusMessage"] = message };
            if (rsName != null) rs[rsName] = new JObject { ["statusCode"] = status, ["statusMessage"] = message };
            return new JObject { ["FbiJson"] = new JObject { ["Ticket"] = new JObject { ["Key"] = ticket }, ["FbiMsgsRs"] = rs } }.ToString();
        }

        /// <summary>
        /// Single throws unless FbiMsgsRq holds exactly one request, which fails the test.
        /// </summary>
        private static (string name, JObject body, string ticket) Parse(string msg)
        {
            var fbi = JObject.Parse(msg)["FbiJson"];
            var rq = ((JObject)fbi["FbiMsgsRq"]).Properties().Single();
            return (rq.Name, (JObject)rq.Value, (string)fbi["Ticket"]["Key"]);
        }

        [Fact]
        public void LoginImportLogout()
        {
            using (var server = new LoopbackServer(msg =>
            {
                var (name, _, ticket) = Parse(msg);
                if (name == "LoginRq") return Reply("T1", 1000, "Success!", "LoginRs");
                // The import succeeds only when it carries the ticket from the login reply;
                // otherwise it falls through to a LogoutRs reply with no ImportRs in it.
                if (name == "ImportRq" && ticket == "T1") return Reply("T1", 1000, "Success!", "ImportRs");
                return Reply(ticket, 1000, "Success!", "LogoutRs");
            }))
            {
                var client = new FishbowlJSONClient("127.0.0.1", server.Port, 77, "App", "Desc");
                Assert.True(client.Login("admin", "secret", false));
                var rows = new Rows();
                rows.Row.AddRange(new[] { "Name", "\"Acme\"" });
                ImportRs rs = client.SendRequest<ImportRs>(new ImportRq { Type = "ImportCustomers", Rows = rows });
                Assert.Equal("1000", rs.statusCode);
                Assert.True(client.Logout());

                var sent = server.Received.Select(Parse).ToList();
                Assert.Equal(new[] { "LoginRq", "ImportRq", "LogoutRq" }, sent.Select(s => s.name));
                // With the last Login argument false, the password is expected as the Base64 of
                // the MD5 hash of its UTF-8 bytes.
                string hash = Convert.ToBase64String(MD5.Create().ComputeHash(Encoding.UTF8.GetBytes("secret")));
                Assert.Equal(hash, (string)sent[0].body["UserPassword"]);
                Assert.Equal(77, (int)sent[0].body["IAID"]);
                Assert.Equal("ImportCustomers", (string)sent[1].body["Type"]);
                Assert.Equal(new[] { "Name", "\"Acme\"" }, sent[1].body["Rows"]["Row"].Select(r => (string)r));
                Assert.Equal("T1", sent[2].ticket);
                // Three messages over three connections: each JSON request opens its own
                // connection, unlike the XML client.
                Assert.Equal(3, server.Connections);
            }
        }

        [Fact]
        public void ErrorStatusRaisesCodeAndText()
        {
            using (var server = new LoopbackServer(msg => Reply("", 1120, "Invalid Username or Password.")))
            {
                var client = new FishbowlJSONClient("127.0.0.1", server.Port, 1, "App", "Desc");
                var ex = Assert.Throws<FishbowlException>(() => client.Login("admin", "wrong", true));
                Assert.Contains("1120", ex.Message);
                Assert.Contains("Invalid Username or Password.", ex.Message);
                // After a failed login, Logout reports false instead of throwing.
                Assert.False(client.Logout());
            }
        }

        [Fact]
        public void RetryableStatusLogsInAgainAndRepeatsTheRequest()
        {
            int imports = 0;
            using (var server = new LoopbackServer(msg =>
            {
                var (name, _, ticket) = Parse(msg);
                if (name == "LoginRq") return Reply("T2", 1000, "Success!", "LoginRs");
                // Any non-login request with a ticket other than T2 gets status 1130 and no named
                // message, which the client treats as retryable.
                if (ticket != "T2") return Reply(ticket, 1130, "Invalid Ticket.");
                imports++;
                return Reply("T2", 1000, "Success!", "ImportRs");
            }))
            {
                // Giving a user and a stored hash up front lets the client log in again without
                // Login having been called.
                var client = new FishbowlJSONClient("127.0.0.1", server.Port, 1, "App", "Desc", "admin", "hash");
                // A stale ticket makes the first import get 1130.
                client.SetTicket("stale");
                Assert.Equal("1000", client.SendRequest<ImportRs>(new ImportRq { Type = "ImportCustomers", Rows = new Rows() }).statusCode);
                var sent = server.Received.Select(Parse).ToList();
                // The rejected import, then the automatic login, then the repeated import.
                Assert.Equal(new[] { "ImportRq", "LoginRq", "ImportRq" }, sent.Select(s => s.name));
                // The automatic login sends the stored value as given, without hashing it again.
                Assert.Equal("hash", (string)sent[1].body["UserPassword"]);
                // Only the retried import reached the counting branch.
                Assert.Equal(1, imports);

                // After a login with a plain password, the new login sends that password's hash.
                var plain = new FishbowlJSONClient("127.0.0.1", server.Port, 1, "App", "Desc");
                plain.Login("admin", "secret", false);
                plain.SetTicket("stale");
                plain.SendRequest<ImportRs>(new ImportRq { Type = "ImportCustomers", Rows = new Rows() });
                sent = server.Received.Select(Parse).ToList();
                // Received is shared by both clients, so Skip(3) drops the first client's three
                // messages.
                Assert.Equal(new[] { "LoginRq", "ImportRq", "LoginRq", "ImportRq" }, sent.Skip(3).Select(s => s.name));
                // The automatic login sends the same password value as the earlier plain-password
                // login did.
                Assert.Equal((string)sent[3].body["UserPassword"], (string)sent[5].body["UserPassword"]);
            }
        }

        [Fact]
        public void ReplyWithoutTheNamedMessageGivesDefault()
        {
            using (var server = new LoopbackServer(msg => Reply("T", 1000, "Success!", "QuickShipRs")))
            {
                var client = new FishbowlJSONClient("127.0.0.1", server.Port, 1, "App", "Desc");
                // An anonymous object serves as the request body; the reply names QuickShipRs
                // instead of ImportRs, so the result is null rather than an exception, though the
                // status is 1000.
                Assert.Null(client.SendRequest<ImportRs>(new { SONumber = "10" }));
                Assert.Equal("10", (string)Parse(server.Received[0]).body["SONumber"]);
            }
        }
    }
}
