using System;
using System.Data;
using System.Linq;
using AccWinData;
using Newtonsoft.Json.Linq;
using DorraTiaExport.Tests;
using Xunit;

namespace Tools.Tests
{
    /// <summary>Tools.Bandar, the port's address and report service client, against PortService.</summary>
    public class BandarTests
    {
        private static PortService.Request Only(PortService port)
        {
            return Assert.Single(port.Requests);
        }

        /// <summary>
        /// CheckConnection's job: it reads the addresses of one fixed day for the good with the user's
        /// headers (Persian digits of AuthUser sent as Latin ones) and counts an empty list as a
        /// working connection.
        /// </summary>
        [Fact]
        public void CheckConnectionTakesAnEmptyListAsConnected()
        {
            using (Dialogs dialogs = new Dialogs())
            using (PortService port = new PortService())
            {
                Assert.True(new Bandar("G1", "۱۲۳", "key", "9").CheckConnection().Result);
                PortService.Request r = Only(port);
                Assert.Equal("GET /services/AddressService/api/Address/read/G1?fromDate=1400/01/01&toDate=1400/01/01", r.Method + " " + r.Url);
                Assert.Equal("123", r.Headers["AuthUser"]);
                Assert.Equal("key", r.Headers["AuthenticationX365"]);
                Assert.Empty(dialogs.Titles);
            }
        }

        /// <summary>ListByDate's job: the addresses sent for the good between two dates, as a table.</summary>
        [Fact]
        public void ListByDateGivesTheAddressesAsATable()
        {
            using (Dialogs dialogs = new Dialogs())
            using (PortService port = new PortService())
            {
                port.Reply = "[{\"havCode\":\"598\",\"receiverName\":\"علی\"},{\"havCode\":\"698\",\"receiverName\":\"رضا\"}]";
                DataTable list = new Bandar("G1", "123", "key", "9").ListByDate("1400/01/01", "1400/01/31").Result;
                Assert.Equal("/services/AddressService/api/Address/read/G1?fromDate=1400/01/01&toDate=1400/01/31", Only(port).Url);
                Assert.Equal(new[] { "598:علی", "698:رضا" }, list.Rows.Cast<DataRow>().Select(r => r["havCode"] + ":" + r["receiverName"]));
                Assert.Empty(dialogs.Titles);
            }
        }

        private static dsExchange.OrderRow Order(dsExchange.OrderDataTable orders, int company, string address, string text)
        {
            dsExchange.OrderRow r = orders.NewOrderRow();
            r.HAMLcode = 12; r.CompanyCode = company; r.BuyerRef = 598; r.Destination = "علی\r\n"; r.AddressBandar = address;
            r.PostalCode = "1234567890 "; r.Tel = "021555"; r.Meli = "0012345678"; r.DestCode = "A1"; r.BKharidId = "K1";
            r.BTakhsis = "T1"; r.RequestText = text; r.Request = 2000; r.Trailer = true;
            orders.AddOrderRow(r);
            return r;
        }

        /// <summary>
        /// SendAddress's job for orders: each live order row goes to the add service as one object of
        /// a valid JSON array (the row's own company code when it has one, else the instance's; line
        /// breaks dropped, the address's backslashes and a name's quotes kept, a weight of 0 written, the
        /// text cut to 70), deleted rows not at all,
        /// and the reply comes back as a table.
        /// </summary>
        [Fact]
        public void SendAddressPostsEachLiveOrder()
        {
            using (Dialogs dialogs = new Dialogs())
            using (PortService port = new PortService())
            {
                port.Reply = "[{\"status\":\"ok\"},{\"status\":\"ok\"}]";
                dsExchange.OrderDataTable orders = new dsExchange().Order;
                orders.BeginLoadData();
                Order(orders, 0, "Tehran\\Karaj\r\nStreet 1", new string('x', 80));
                dsExchange.OrderRow quoted = Order(orders, 7, "Qom", "two tonnes");
                quoted.Destination = "شرکت \"سهند\""; quoted.Request = 0;
                Order(orders, 8, "Gone", "deleted").AcceptChanges();
                orders.Rows[2].Delete();

                DataTable reply = new Bandar("G1", "123", "key", "9").SendAddress(orders, false).Result;

                PortService.Request r = Only(port);
                Assert.Equal("POST /services/AddressService/api/Address/add", r.Method + " " + r.Url);
                JArray sent = JArray.Parse(r.Body);
                Assert.Equal(2, sent.Count);
                Assert.Equal("G1|12|9|598|علی|Tehran\\KarajStreet 1|1234567890|021555|0012345678|A1|K1|T1|" + new string('x', 70) + "|1|2000|True",
                             string.Join("|", sent[0].Values<JProperty>().Select(p => p.Value.ToString())));
                Assert.Equal("7|شرکت \"سهند\"|0", sent[1]["companyCode"] + "|" + sent[1]["receiverName"] + "|" + sent[1]["weight"]);
                Assert.Equal(2, reply.Rows.Count);
                Assert.Empty(dialogs.Titles);
            }
        }

        /// <summary>
        /// SendAddress's job for sales invoices: each invoice row goes to the add service with the
        /// haml code given unless the row has its own, and havCode made of the year and the invoice ID.
        /// </summary>
        [Fact]
        public void SendAddressPostsEachInvoice()
        {
            using (Dialogs dialogs = new Dialogs())
            using (PortService port = new PortService())
            {
                port.Reply = "[{\"status\":\"ok\"}]";
                dsDoc.AccSellFactorDataTable invoices = new dsDoc().AccSellFactor;
                invoices.BeginLoadData();
                foreach (int id in new[] { 5, 6 })
                {
                    dsDoc.AccSellFactorRow r = invoices.NewAccSellFactorRow();
                    r.ID = id; r.HamlCode = id == 6 ? 34 : 0; r.CompanyCode = 0; r.Destination = "علی "; r.Address = "Tehran\\Karaj";
                    r.PostalCode = "1234567890"; r.Tel = "021555"; r.MelliCode = "0012345678"; r.DestCode = "A1"; r.Request = 2000; r.Trailer = false;
                    invoices.AddAccSellFactorRow(r);
                }

                DataTable reply = new Bandar("G1", "123", "key", "9").SendAddress("12", 98, invoices.ToArray()).Result;

                JArray sent = JArray.Parse(Only(port).Body);
                Assert.Equal("G1|12|9|598|علی|Tehran\\Karaj|1234567890|021555|0012345678|A1|1|2000|False",
                             string.Join("|", sent[0].Values<JProperty>().Select(p => p.Value.ToString())));
                Assert.Equal("34|698", (string)sent[1]["hamlCode"] + "|" + (string)sent[1]["havCode"]);
                Assert.Single(reply.Rows);
                Assert.Empty(dialogs.Titles);
            }
        }

        /// <summary>Delete's job: the record of the four codes is posted to the delete service.</summary>
        [Fact]
        public void DeletePostsTheRecordsCodes()
        {
            using (Dialogs dialogs = new Dialogs())
            using (PortService port = new PortService())
            {
                port.Reply = "[{\"status\":\"deleted\"}]";
                DataTable reply = new Bandar("G1", "123", "key", "9").Delete("G1", " 12 ", " 7 ", "598").Result;
                PortService.Request r = Only(port);
                Assert.Equal("POST /services/AddressService/api/Address/delete", r.Method + " " + r.Url);
                Assert.Equal("[{\"goId\":\"G1\",\"hamlCode\":\"12\",\"companyCode\":\"7\",\"havCode\":\"598\"}]", JArray.Parse(r.Body).ToString(Newtonsoft.Json.Formatting.None));
                Assert.Equal("deleted", reply.Rows[0]["status"]);
                Assert.Empty(dialogs.Titles);
            }
        }

        /// <summary>
        /// GetReport's job: the named report of the company between two dates, asked with the web
        /// user's name and Base64 password, comes back as the table of the reply's value rows.
        /// </summary>
        [Fact]
        public void GetReportGivesTheReportsRows()
        {
            using (Dialogs dialogs = new Dialogs())
            using (PortService port = new PortService())
            {
                port.Reply = "{\"result\":{\"value\":[{\"havCode\":\"598\",\"weight\":2000}],\"formatters\":[{\"x\":1}]}}";
                DataTable report = new Bandar("web۱", "pass", "123", "key", "9").GetReport("Loads", "1400/01/01", "1400/01/31").Result;
                PortService.Request r = Only(port);
                Assert.Equal("POST /WorknetWebSite/service/api/Report/thirdparty", r.Method + " " + r.Url);
                Assert.Equal("web1|cGFzcw==", r.Headers["webUserName"] + "|" + r.Headers["webUserPass"]);
                Assert.Equal("{\"companyCode\":\"9\",\"date1\":\"1400/01/01\",\"date2\":\"1400/01/31\",\"reportName\":\"Loads\"}", JObject.Parse(r.Body).ToString(Newtonsoft.Json.Formatting.None));
                Assert.Equal("598", Assert.Single(report.Rows.Cast<DataRow>())["havCode"]);
                Assert.Empty(dialogs.Titles);
            }
        }
    }
}
