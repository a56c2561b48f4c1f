/*
 * Runs FishbowlXMLClient against a LoopbackServer whose handler parses each XML request, answers
 * LoginRq with ticket K9 and user ID 4 only for user admin, and echoes the ticket and SONumber of
 * other requests into a QuickShipRs status message. The test checks a refused login, a good login
 * whose ticket is kept, and that later requests carry that key and user ID.
 */
using System.Linq;
using System.Xml.Linq;
using CALDERIX.Fishbowl.Client.Clients;
using CALDERIX.Fishbowl.Client.Models.XML;
using Xunit;

namespace CALDERIX.Fishbowl.Client.Tests
{
    public class XmlClientTests
    {
        [Fact]
        public void LoginThenRequestOnOneConnection()
        {
            using (var server = new LoopbackServer(msg =>
            {
                var rq = XDocument.Parse(msg).Root;
                var item = rq.Element("FbiMsgsRq").Elements().Single();
                if (item.Name.LocalName == "LoginRq")
                {
                    // Any other user gets status 1120 and no LoginRs.
                    bool ok = (string)item.Element("UserName") == "admin";
                    return "<FbiXml><Ticket><Key>K9</Key><UserID>4</UserID></Ticket><FbiMsgsRs statusCode=\"" + (ok ? "1000" : "1120") +
                           "\" statusMessage=\"m\">" + (ok ? "<LoginRs statusCode=\"1000\"/>" : "") + "</FbiMsgsRs></FbiXml>";
                }
                string ticket = (string)rq.Element("Ticket").Element("Key") + "/" + (string)rq.Element("Ticket").Element("UserID");
                return "<FbiXml><Ticket><Key>K9</Key></Ticket><FbiMsgsRs statusCode=\"1000\"><QuickShipRs statusCode=\"1000\" statusMessage=\"" +
                       ticket + " " + (string)item.Element("SONumber") + "\"/></FbiMsgsRs></FbiXml>";
            }))
            using (var client = new FishbowlXMLClient("127.0.0.1", server.Port, 5, "App", "Desc"))
            {
                // Assert.Throws needs the exact type, so a refused XML login throws a plain
                // System.Exception.
                Assert.Throws<System.Exception>(() => client.Login("nobody", "pw", true));
                Assert.True(client.Login("admin", "pw", true));
                Assert.IsType<LoginRsType>(client.login_data);
                Assert.Equal("K9", client.GetTicket());

                Assert.NotNull(client.SendRequest<QuickShipRsType>(new QuickShipRqType { SONumber = "S-1" }));
                // Received[2] is the QuickShip request, after the refused and the accepted login.
                Assert.Contains("<Key>K9</Key>", server.Received[2]);
                Assert.Contains("<UserID>4</UserID>", server.Received[2]);
                Assert.Contains("<SONumber>S-1</SONumber>", server.Received[2]);
                // Asking for LoginRsType when the reply holds QuickShipRs gives null.
                Assert.Null(client.SendRequest<LoginRsType>(new QuickShipRqType()));
                // All four messages, including the refused login, went over one connection.
                Assert.Equal(1, server.Connections);
                Assert.NotNull(client.LastUsage());
            }
        }
    }
}
