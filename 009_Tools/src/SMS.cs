using System;
using System.Configuration;
using System.IO;
using System.Linq;
using System.Net;
using System.Text;
using Newtonsoft.Json.Linq;

namespace FenletorTools
{
    /// <summary>
    /// Client of the SMS panel's web API: each call sends the account's API key in the X-API-KEY
    /// header and the panel answers JSON {status, message, data}, status 1 meaning success. The
    /// panel's address is the application setting SmsPanelAddress (appSettings of the program's
    /// .config); without it the local SMS stand-in (stubs/SmsService) is used. A panel that
    /// cannot be reached throws WebException, which the callers report as a connection problem.
    /// </summary>
    public class SMS
    {
        public static string PanelAddress
        {
            get { return ConfigurationManager.AppSettings["SmsPanelAddress"] ?? "http://127.0.0.1:5085/"; }
        }

        /// <summary>The account's sending lines, comma separated; null (and the panel's message) on failure.</summary>
        public string GetSMSLines(string apiKey, out string errorMessage)
        {
            JObject reply = Call("GET", "v1/line", apiKey, null, out errorMessage);
            return reply == null ? null : string.Join(",", reply["data"].Select(line => line.ToString()));
        }

        /// <summary>The account's remaining credit in SMS units; null (and the panel's message) on failure.</summary>
        public string GetUserCredit(string apiKey, out string errorMessage)
        {
            JObject reply = Call("GET", "v1/credit", apiKey, null, out errorMessage);
            return reply == null ? null : reply["data"].ToString();
        }

        /// <summary>
        /// Sends one text from lineNumber to every number in mobiles at sendDateTime and returns the
        /// SMS units it cost, or 0 with errorMessage set ("-1" when the panel refuses the API key).
        /// </summary>
        public double SendMessage(string apiKey, string[] mobiles, DateTime sendDateTime, long lineNumber, string messageText, out string errorMessage)
        {
            var body = new JObject
            {
                ["lineNumber"] = lineNumber,
                ["messageText"] = messageText,
                ["mobiles"] = new JArray(mobiles),
                ["sendDateTime"] = new DateTimeOffset(sendDateTime).ToUnixTimeSeconds()
            };
            JObject reply = Call("POST", "v1/send/bulk", apiKey, body.ToString(), out errorMessage);
            return reply == null ? 0 : (double)reply["data"]["cost"];
        }

        private static JObject Call(string method, string path, string apiKey, string body, out string errorMessage)
        {
            var request = (HttpWebRequest)WebRequest.Create(new Uri(new Uri(PanelAddress), path));
            request.Method = method;
            request.Accept = "application/json";
            request.Headers["X-API-KEY"] = apiKey;
            if (body != null)
            {
                byte[] bytes = Encoding.UTF8.GetBytes(body);
                request.ContentType = "application/json; charset=utf-8";
                using (Stream stream = request.GetRequestStream())
                    stream.Write(bytes, 0, bytes.Length);
            }

            HttpWebResponse response;
            try
            {
                response = (HttpWebResponse)request.GetResponse();
            }
            catch (WebException e) when (e.Response != null)
            {
                // The panel answered with an error status: its JSON still says why.
                response = (HttpWebResponse)e.Response;
            }

            using (response)
            using (var reader = new StreamReader(response.GetResponseStream(), Encoding.UTF8))
            {
                JObject reply = JObject.Parse(reader.ReadToEnd());
                errorMessage = response.StatusCode == HttpStatusCode.Unauthorized ? "-1" : (string)reply["message"];
                return (int)reply["status"] == 1 ? reply : null;
            }
        }
    }
}
