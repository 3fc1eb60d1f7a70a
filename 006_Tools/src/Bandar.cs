/*
 * Client for the web service at Address. It builds JSON request bodies by hand from dataset rows,
 * sends them with the AuthUser and AuthenticationX365 headers, and turns each JSON reply into a
 * DataTable. Every public call shows the wait message before its try block and hides it on each
 * exit path. An exception inside the try is shown through azExceptionShow and ends in false or
 * null instead of propagating. The goods ID, header values, company code and web user credentials
 * come from a constructor and are read by every request.
 */
using System;
using AccWinData;
using DorraTia;
using System.Data;
using System.Net.Http;
using System.Text;
using Newtonsoft.Json;

namespace Tools
{
    public class Bandar
    {
        private string companyCode;
        public string GoodID
        {
            get
            {
                return (goodID);
            }
            set { goodID = value; }
        }
        public string AuthUser
        {
            get
            {
                return (authUser);
            }
            set
            {
                // The value is stored after passing through Language.ReversNumFromStandardText, so
                // the getter returns the converted text, not the text that was assigned.
                authUser = Language.ReversNumFromStandardText(value);
            }
        }
        public string Authentication
        {
            get
            {
                return (authentication);
            }
            set
            {
                authentication = value;
            }
        }
        public string CompanyCode
        {
            get
            {
                return (companyCode);
            }
            set
            {
                companyCode = value;
            }
        }
        public string WebUserName
        {
            get
            {
                return (webUserName);
            }
            set
            {
                // Gets the same conversion as AuthUser, and GetReport sends the converted value in
                // its webUserName header.
                webUserName = Language.ReversNumFromStandardText(value);
            }
        }
        public string WebUserPass
        {
            get
            {
                // The password is stored as given and Base64-encoded from its UTF-8 bytes on every
                // read, so GetReport's header carries the encoded form; for example "ab" reads
                // back as "YWI=".
                return System.Convert.ToBase64String(System.Text.Encoding.UTF8.GetBytes(webUserPass));
            }
            set
            {
                webUserPass = value;
            }
        }
        private string goodID = "";
        private string authUser = "";
        private string authentication = "";
        private string webUserName = "";
        private string webUserPass = "";

        /// <summary>
        /// Escapes a string for use inside a JSON string literal that the caller has already
        /// opened. JsonConvert.ToString returns the value quoted and escaped, and the Substring
        /// cuts off the added first and last quote; for example a"b becomes a\"b.
        /// </summary>
        private static string JsonText(string s)
        {
            string q = JsonConvert.ToString(s);
            return q.Substring(1, q.Length - 2);
        }
        /// <summary>The port's web service: the application setting BandarAddress, else the port's own site.</summary>
        private static string Address
        {
            get { return System.Configuration.ConfigurationManager.AppSettings["BandarAddress"] ?? "https://pishrodarya.ir/"; }
        }


        /// <summary>
        /// Sets the web user credentials that GetReport sends, and leaves GoodID at its initial
        /// value.
        /// </summary>
        public Bandar(string WebUser, string WebPass, string User, string TheAuthentication, string coCode)
        {
            AuthUser = User;
            Authentication = TheAuthentication;
            WebUserName = WebUser;
            WebUserPass = WebPass;
            CompanyCode = coCode;
        }
        /// <summary>
        /// Sets the goods ID that the address calls send as goId and put in read URLs; the web user
        /// fields keep their initial values.
        /// </summary>
        public Bandar(string GID, string User, string TheAuthentication, string coCode)
        {
            GoodID = GID;
            AuthUser = User;
            Authentication = TheAuthentication;
            CompanyCode = coCode;
        }
        /// <summary>
        /// Probes the service by running the same read as ListByDate, and returns true only when
        /// the expected reply comes back.
        /// </summary>
        public async System.Threading.Tasks.Task<bool> CheckConnection()
        {
            WaitMessage.Show("در حال ارتباط با بندر...", "");
            try
            {
                var client = new HttpClient();
                // A read for one fixed day serves as the probe.
                var request = new HttpRequestMessage(HttpMethod.Get, Address + "services/AddressService/api/Address/read/" + GoodID + "?fromDate=1400/01/01&toDate=1400/01/01");
                request.Headers.Add("accept", "text/plain");
                request.Headers.Add(@"AuthUser", AuthUser);
                request.Headers.Add(@"AuthenticationX365", Authentication);
                var response = client.SendAsync(request).GetAwaiter().GetResult();
                string reply = response.Content.ReadAsStringAsync().GetAwaiter().GetResult();
                WaitMessage.Hide();
                // Success means a reply of exactly an empty JSON array; any records, error text or
                // other reply counts as failure.
                return reply == "[]";
            }
            catch (Exception ex)
            {
                WaitMessage.Hide();
                azExceptionShow.Show(ref ex, "بندر", ex.Message);
                return false;
            }
        }
        /// <summary>
        /// Reads the records stored for GoodID between the two dates, which go into the query
        /// string unchanged, and deserializes the reply array into a DataTable with one column per
        /// property.
        /// </summary>
        public async System.Threading.Tasks.Task<DataTable> ListByDate(string fromDate, string toDate)
        {
            WaitMessage.Show("در حال ارتباط با بندر...", "");
            try
            {
                var client = new HttpClient();
                var request = new HttpRequestMessage(HttpMethod.Get, Address + "services/AddressService/api/Address/read/" + GoodID + "?fromDate=" + fromDate + "&toDate=" + toDate);
                request.Headers.Add("accept", "text/plain");
                request.Headers.Add(@"AuthUser", AuthUser);
                request.Headers.Add(@"AuthenticationX365", Authentication);
                var response = client.SendAsync(request).GetAwaiter().GetResult();
                string reply = response.Content.ReadAsStringAsync().GetAwaiter().GetResult();
                // A reply that is not a JSON array throws here and ends in the catch, which
                // returns null.
                var dt = JsonConvert.DeserializeObject<DataTable>(reply);
                WaitMessage.Hide();
                return dt;
            }
            catch(Exception ex)
            {
                WaitMessage.Hide();
                azExceptionShow.Show(ref ex, "بندر", ex.Message);
                return null;
            }
        }
        /// <summary>
        /// Posts one JSON object per live order row to the add endpoint and returns the service's
        /// reply as a table. The row's cleaned text fields are written back into the row as a side
        /// effect.
        /// </summary>
        public async System.Threading.Tasks.Task<DataTable> SendAddress(dsExchange.OrderDataTable dtRows, bool Debug)
        {
            WaitMessage.Show("در حال ارتباط با بندر...", "");
            try
            {
                var Data = new StringBuilder(1000);
                Data.Append("[\r\n");
                int RowsAdded = 0;
                foreach (dsExchange.OrderRow r in dtRows)
                {
                    // Fields of a deleted row can't be read, so such rows are skipped. The
                    // separator depends on RowsAdded and not on the loop position, so a skipped
                    // row leaves no stray comma.
                    if (r.RowState == DataRowState.Deleted || r.RowState == DataRowState.Detached)
                        continue;
                    if (RowsAdded > 0)
                        Data.Append(", \r\n ");
                    Data.Append("{ \r\n \"goId\": \"");
                    Data.Append(GoodID);
                    Data.Append("\", \r\n \"hamlCode\": \"");
                    Data.Append(r.HAMLcode);
                    Data.Append("\", \r\n \"companyCode\": \"");
                    // A positive company code on the row takes the place of the instance's code;
                    // the "#" format writes the digits with no separators, so 1234 is written as
                    // "1234".
                    if (r.CompanyCode > 0)
                        Data.Append(r.CompanyCode.ToString("#"));
                    else
                        Data.Append(CompanyCode);

                    // Line breaks are stripped from these fields, which are written into the body.
                    // The results are assigned back to the row, so the row's own values change.
                    // RequestText also has its backslashes turned into slashes.
                    r.AddressBandar = r.AddressBandar.Replace("\r", "");
                    r.AddressBandar = r.AddressBandar.Replace("\n", "");
                    r.AddressBandar = r.AddressBandar.Replace("\r\n", "");
                    r.RequestText = r.RequestText.Replace("\r", "");
                    r.RequestText = r.RequestText.Replace("\n", "");
                    r.RequestText = r.RequestText.Replace("\r\n", "");
                    r.RequestText = r.RequestText.Replace("\\", "/");
                    r.Destination = r.Destination.Replace("\r", "");
                    r.Destination = r.Destination.Replace("\n", "");
                    r.Destination = r.Destination.Replace("\r\n", "");
                 
                    Data.Append("\",\r\n \"havCode\": \"");
                    Data.Append(r.BuyerRef);
                    Data.Append("\",\r\n \"receiverName\": \"");
                    Data.Append(JsonText(r.Destination.Trim()));
                    Data.Append("\", \r\n \"receiverAddress\": \"");
                    // The texts are escaped for the JSON string, so quotes and backslashes survive
                    // as literal characters.
                    Data.Append(JsonText(r.AddressBandar.Trim()));
                    Data.Append("\", \r\n \"receiverPostalCode\": \"");
                    Data.Append(r.PostalCode.Trim());
                    Data.Append("\",\r\n \"receiverTel\": \"");
                    Data.Append(JsonText(r.Tel.Trim()));
                    Data.Append("\",\r\n \"receiverNationalCode\": \"");
                    Data.Append(r.Meli.Trim());
                    Data.Append("\",\r\n \"receiverJahadYektaCode\": \"");
                    Data.Append(r.DestCode.Trim());
                    Data.Append("\",\r\n \"shenaseKharid\": \"");
                    Data.Append(r.BKharidId.Trim());
                    Data.Append("\",\r\n \"shenaseTakhsis\": \"");
                    Data.Append(r.BTakhsis.Trim());
                    Data.Append("\",\r\n \"explanations\": \"");
                    // The explanations text is cut to its first 70 characters, and the cut value
                    // is stored back in the row before it is escaped.
                    if (r.RequestText.Length > 70)
                        r.RequestText = r.RequestText.Substring(0, 70);
                    Data.Append(JsonText(r.RequestText.Trim()));
                    Data.Append("\",\r\n \"groupCode\": \"");
                    Data.Append("1");
                    Data.Append("\",\r\n \"weight\": ");
                    // The "0" format writes digits with no group separators.
                    Data.Append(r.Request.ToString("0"));
                    Data.Append(",\r\n \"sendTraili\": ");
                    // bool.ToString gives "True" or "False", and lowering it yields the JSON
                    // literals true and false, written without quotes like weight.
                    Data.Append(r.Trailer.ToString().ToLower());
                    Data.Append("\r\n }");
                    RowsAdded++;
                }
                // The array is closed even when no row qualified, which sends an empty array.
                Data.Append("\r\n]");
                var client = new HttpClient();
                var request = new HttpRequestMessage(HttpMethod.Post, Address + "services/AddressService/api/Address/add");
                request.Headers.Add("accept", "text/plain");
                request.Headers.Add(@"AuthUser", AuthUser);
                request.Headers.Add(@"AuthenticationX365", Authentication);
                request.Content = new StringContent(Data.ToString(), null, "application/json");
                var response = client.SendAsync(request).GetAwaiter().GetResult();
                string reply = response.Content.ReadAsStringAsync().GetAwaiter().GetResult();
                // With Debug set, the raw reply is shown before parsing, so it can be seen even
                // when deserialization then fails.
                if(Debug)
                {
                    DalsaTor.Show(reply);
                }
                var dt = JsonConvert.DeserializeObject<DataTable>(reply);
                WaitMessage.Hide();
                return dt;
            }
            catch (Exception ex)
            {
                WaitMessage.Hide();
                azExceptionShow.Show(ref ex, "بندر", ex.Message);
                return null;
            }
        }
        /// <summary>
        /// Sends the same kind of add request as the other overload, built from sale-invoice rows.
        /// hamlCode is the default that a positive HamlCode on a row replaces, there is no
        /// explanations field, and the rows are not modified.
        /// </summary>
        public async System.Threading.Tasks.Task<DataTable> SendAddress(string hamlCode, int curYear, dsDoc.AccSellFactorRow[] Rows)
        {
            WaitMessage.Show("در حال ارتباط با بندر...", "");
            try
            {
                var Data = new StringBuilder(1000);
                Data.Append("[\r\n");
                int RowsAdded = 0;
                foreach (dsDoc.AccSellFactorRow r in Rows)
                {
                    if (r.RowState == DataRowState.Deleted || r.RowState == DataRowState.Detached)
                        continue;
                    string Haml = hamlCode;
                    if (r.HamlCode > 0)
                        Haml = r.HamlCode.ToString("#");
                    string coCode = CompanyCode;
                    if (r.CompanyCode > 0)
                        coCode = r.CompanyCode.ToString("#");
                    if (RowsAdded > 0)
                        Data.Append(", \r\n ");
                    Data.Append("{ \r\n \"goId\": \"");
                    Data.Append(GoodID);
                    Data.Append("\", \r\n \"hamlCode\": \"");
                    Data.Append(Haml);
                    Data.Append("\", \r\n \"companyCode\": \"");
                    Data.Append(coCode);
                    Data.Append("\",\r\n \"havCode\": \"");
                    // havCode combines the year and the row ID as curYear + 100 * ID, so curYear 3
                    // with ID 57 gives 5703. The 100L makes the arithmetic long.
                    long BuyerRef = curYear + 100L * r.ID;
                    Data.Append(BuyerRef.ToString("#"));
                    Data.Append("\",\r\n \"receiverName\": \"");
                    Data.Append(JsonText(r.Destination.Trim()));
                    Data.Append("\", \r\n \"receiverAddress\": \"");
                    Data.Append(JsonText(r.Address.Trim()));
                    Data.Append("\", \r\n \"receiverPostalCode\": \"");
                    Data.Append(r.PostalCode.Trim());
                    Data.Append("\",\r\n \"receiverTel\": \"");
                    Data.Append(JsonText(r.Tel.Trim()));
                    Data.Append("\",\r\n \"receiverNationalCode\": \"");
                    Data.Append(r.MelliCode.Trim());
                    Data.Append("\",\r\n \"receiverJahadYektaCode\": \"");
                    Data.Append(r.DestCode.Trim());
                    Data.Append("\",\r\n \"groupCode\": \"");
                    Data.Append("1");
                    Data.Append("\",\r\n \"weight\": ");
                    Data.Append(r.Request.ToString("0"));
                    Data.Append(",\r\n \"sendTraili\": ");
                    Data.Append(r.Trailer.ToString().ToLower());
                    Data.Append("\r\n }");
                    RowsAdded++;
                }
                Data.Append("\r\n]");
                var client = new HttpClient();
                var request = new HttpRequestMessage(HttpMethod.Post, Address + "services/AddressService/api/Address/add");
                request.Headers.Add("accept", "text/plain");
                request.Headers.Add(@"AuthUser", AuthUser);
                request.Headers.Add(@"AuthenticationX365", Authentication);
                request.Content = new StringContent(Data.ToString(), null, "application/json");
                var response = client.SendAsync(request).GetAwaiter().GetResult();
                string reply = response.Content.ReadAsStringAsync().GetAwaiter().GetResult();
                var dt = JsonConvert.DeserializeObject<DataTable>(reply);
                WaitMessage.Hide();
                return dt;
            }
            catch (Exception ex)
            {
                WaitMessage.Hide();
                azExceptionShow.Show(ref ex, "بندر", ex.Message);
                return null;
            }
        }
        /// <summary>
        /// Posts a single-object array that names one record by goods ID, haml code, company code
        /// and havCode to the delete endpoint. Unlike the send methods, it takes goId as an
        /// argument rather than using GoodID.
        /// </summary>
        public async System.Threading.Tasks.Task<DataTable> Delete(string goId, string hamlCode, string coCode, string havCode)
        {
            WaitMessage.Show("در حال ارتباط با بندر...", "");
            try
            {
                var Data = new StringBuilder(1000);
                Data.Append("[\r\n");
                Data.Append("{ \r\n \"goId\": \"");
                Data.Append(goId.ToString());
                Data.Append("\", \r\n \"hamlCode\": \"");
                Data.Append(hamlCode.Trim());
                Data.Append("\", \r\n \"companyCode\": \"");
                Data.Append(coCode.Trim());
                Data.Append("\",\r\n \"havCode\": \"");
                Data.Append(havCode);
                Data.Append("\"\r\n }");
                Data.Append("\r\n]");
                var client = new HttpClient();
                var request = new HttpRequestMessage(HttpMethod.Post, Address + "services/AddressService/api/Address/delete");
                request.Headers.Add("accept", "text/plain");
                request.Headers.Add(@"AuthUser", AuthUser);
                request.Headers.Add(@"AuthenticationX365", Authentication);
                request.Content = new StringContent(Data.ToString(), null, "application/json");
                var response = client.SendAsync(request).GetAwaiter().GetResult();
                string reply = response.Content.ReadAsStringAsync().GetAwaiter().GetResult();
                var dt = JsonConvert.DeserializeObject<DataTable>(reply);
                WaitMessage.Hide();
                return dt;
            }
            catch (Exception ex)
            {
                WaitMessage.Hide();
                azExceptionShow.Show(ref ex, "بندر", ex.Message);
                return null;
            }
        }
        /// <summary>
        /// Posts a named report request for CompanyCode and the date range, adding the web user
        /// headers that the address calls don't send. The array inside the reply is then cut out of
        /// its surrounding object and deserialized.
        /// </summary>
        public async System.Threading.Tasks.Task<DataTable> GetReport(string reportName, string fromDate, string toDate)
        {
            WaitMessage.Show("در حال ارتباط با بندر...", "");
            try
            {
                var client = new HttpClient();
                var request = new HttpRequestMessage(HttpMethod.Post, Address + "WorknetWebSite/service/api/Report/thirdparty");
                request.Headers.Add("accept", "text/plain");
                request.Headers.Add(@"AuthUser", AuthUser);
                request.Headers.Add(@"AuthenticationX365", Authentication);
                request.Headers.Add("webUserName", WebUserName);
                request.Headers.Add("webUserPass", WebUserPass);
                request.Content = new StringContent("{ \r\n\"companyCode\": \""+CompanyCode+"\",\r\n\"date1\":\"" + fromDate + "\",\r\n\"date2\":\"" + toDate + "\",\r\n\"reportName\": \""+reportName+"\"\r\n}", null, "application/json");
                var response = client.SendAsync(request).GetAwaiter().GetResult();
                // Unlike the address methods, a non-success status throws here and ends in the
                // catch, which returns null.
                response.EnsureSuccessStatusCode();
                string reply = response.Content.ReadAsStringAsync().GetAwaiter().GetResult();
                // "value\":[" is eight characters long, so i + 7 starts at the '[' and keeps it.
                // With {"value":[{"a":1}],"formatters":...} the reply becomes
                // [{"a":1}],"formatters":... at this step.
                var i = reply.IndexOf("value\":[");
                if (i > 0)
                    reply = reply.Substring(i + 7);
                i = reply.IndexOf("],\"formatters");
                // Cutting at i + 1 keeps the closing ']', which leaves [{"a":1}] in the example.
                // Either cut is skipped when its marker isn't found after the start.
                if (i > 0)
                    reply = reply.Substring(0, i + 1);
                var dt = JsonConvert.DeserializeObject<DataTable>(reply);
                WaitMessage.Hide();
                return dt;
            }
            catch (Exception ex)
            {
                WaitMessage.Hide();
                azExceptionShow.Show(ref ex, "بندر", ex.Message);
                return null;
            }
        }
    }
}
