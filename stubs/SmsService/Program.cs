// Stand-in for the SMS panel's web API (the service 009's FenletorTools.SMS talks to): a small HTTP
// server on 127.0.0.1 holding one account (API key, sending lines, credit in SMS units). It keeps
// every message it is sent and answers from that state; requests are handled one at a time.
//   GET  /v1/line        the account's lines          GET /v1/credit      the remaining credit
//   POST /v1/send/bulk   {lineNumber, messageText, mobiles[], sendDateTime}: charges and keeps the message
//   GET  /v1/send/live   the messages sent so far
// Every call needs the key in the X-API-KEY header (else 401); replies are {status, message, data}, status 1 = success.
// Usage: dotnet SmsServiceStandIn.dll --key KEY --line NUMBER[,NUMBER...] --credit UNITS [--port 5085]
using System;
using System.Collections.Generic;
using System.IO;
using System.Linq;
using System.Net;
using System.Text;
using System.Text.Json;
using System.Text.Json.Nodes;

var options = new Dictionary<string, string>();
for (int i = 0; i + 1 < args.Length; i += 2) options[args[i].TrimStart('-')] = args[i + 1];
if (!options.ContainsKey("key") || !options.ContainsKey("line") || !options.ContainsKey("credit"))
{
    Console.Error.WriteLine("usage: SmsServiceStandIn --key KEY --line NUMBER[,NUMBER...] --credit UNITS [--port 5085]");
    return 2;
}
string apiKey = options["key"];
long[] lines = options["line"].Split(',').Select(long.Parse).ToArray();
decimal credit = decimal.Parse(options["credit"]);
int port = int.Parse(options.GetValueOrDefault("port", "5085"));
var sent = new JsonArray();

var listener = new HttpListener();
listener.Prefixes.Add($"http://127.0.0.1:{port}/");
listener.Start();
Console.WriteLine($"SMS stand-in listening on 127.0.0.1:{port}");

while (true)
{
    HttpListenerContext context = listener.GetContext();
    int code = 200, status = 1;
    string message = "Success";
    JsonNode data = null;
    try
    {
        string route = context.Request.HttpMethod + " " + context.Request.Url.AbsolutePath.TrimEnd('/');
        if (context.Request.Headers["X-API-KEY"] != apiKey)
            (code, status, message) = (401, 0, "Invalid API key");
        else if (route == "GET /v1/line")
            data = new JsonArray(lines.Select(l => (JsonNode)l).ToArray());
        else if (route == "GET /v1/credit")
            data = credit;
        else if (route == "GET /v1/send/live")
            data = sent.DeepClone();
        else if (route == "POST /v1/send/bulk")
        {
            JsonNode body = JsonNode.Parse(new StreamReader(context.Request.InputStream, Encoding.UTF8).ReadToEnd());
            long line = (long)body["lineNumber"];
            string text = (string)body["messageText"] ?? "";
            string[] mobiles = body["mobiles"].AsArray().Select(m => (string)m).ToArray();
            // UCS-2 texts: one SMS holds 70 characters, a longer text goes in parts of 67.
            int parts = text.Length <= 70 ? 1 : (text.Length + 66) / 67;
            decimal cost = parts * mobiles.Length;
            if (!lines.Contains(line))
                (code, status, message) = (400, 0, "Line number not found");
            else if (mobiles.Length == 0 || text.Length == 0)
                (code, status, message) = (400, 0, "No mobile or empty text");
            else if (cost > credit)
                (code, status, message) = (400, 0, "Insufficient credit");
            else
            {
                credit -= cost;
                var ids = new JsonArray();
                foreach (string mobile in mobiles)
                {
                    int id = sent.Count + 1;
                    ids.Add(id);
                    sent.Add(new JsonObject { ["messageId"] = id, ["mobile"] = mobile, ["lineNumber"] = line, ["messageText"] = text,
                                              ["sendDateTime"] = body["sendDateTime"]?.DeepClone(), ["cost"] = parts });
                    Console.WriteLine($"message {id} from {line} to {mobile} ({parts} part(s)): {text}");
                }
                data = new JsonObject { ["packId"] = Guid.NewGuid().ToString(), ["messageIds"] = ids, ["cost"] = cost };
            }
        }
        else
            (code, status, message) = (404, 0, "Not found");
    }
    catch (Exception e) when (e is JsonException || e is FormatException || e is InvalidOperationException || e is NullReferenceException)
    {
        (code, status, message) = (400, 0, "Bad request: " + e.Message);
    }
    byte[] reply = Encoding.UTF8.GetBytes(new JsonObject { ["status"] = status, ["message"] = message, ["data"] = data }.ToJsonString());
    context.Response.StatusCode = code;
    context.Response.ContentType = "application/json; charset=utf-8";
    context.Response.OutputStream.Write(reply, 0, reply.Length);
    context.Response.Close();
}
