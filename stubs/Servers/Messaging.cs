// Stands in for SendGrid's mail API (/v3/mail/send) and Plivo's SMS API (/v1/Account/{id}/Message/): each message is kept, mail also as a file in the mail folder.
using System;
using System.IO;
using System.Linq;
using Newtonsoft.Json.Linq;

namespace Servers
{
    public static class Messaging
    {
        public static Reply SendGrid(Request request)
        {
            if (string.IsNullOrEmpty(request.Bearer())) return Reply.Json(401, new JObject { { "errors", new JArray(new JObject { { "message", "The API key is missing." } }) } });
            if (request.Path != "/v3/mail/send" || request.Method != "POST") return Reply.Json(404, new JObject { { "errors", new JArray(new JObject { { "message", "Unknown endpoint." } }) } });
            if (!(request.Json() is JObject mail) || mail["from"]?["email"] == null || !(mail["personalizations"] is JArray to) || to.Count == 0)
                return Reply.Json(400, new JObject { { "errors", new JArray(new JObject { { "message", "from and personalizations are required." } }) } });

            var kept = Store.Add("sendgrid:mail", (JObject)mail.DeepClone());
            kept["receivedOn"] = Program.Stamp();
            var folder = Path.Combine(Program.DataDir, "mail");
            Directory.CreateDirectory(folder);
            File.WriteAllText(Path.Combine(folder, $"{DateTime.Now:yyyyMMdd-HHmmss-fff}-sendgrid-{Guid.NewGuid():N}.json"), kept.ToString());
            return Reply.Empty(202);
        }

        public static Reply Plivo(Request request)
        {
            if (!(request.Headers["Authorization"] ?? "").StartsWith("Basic ")) return Reply.Json(401, new JObject { { "error", "Authentication credentials are missing." } });
            if (!request.Path.EndsWith("/Message/") || request.Method != "POST") return Reply.Json(404, new JObject { { "error", "Unknown endpoint." } });
            var sms = request.Json() as JObject;
            var destinations = ((string)sms?["dst"] ?? "").Split('<').Where(d => d.Trim().Length > 0).ToList();
            if (destinations.Count == 0 || string.IsNullOrEmpty((string)sms["text"])) return Reply.Json(400, new JObject { { "error", "dst and text are required." } });

            var ids = new JArray();
            foreach (var dst in destinations)
            {
                var id = Guid.NewGuid().ToString();
                Store.Add("plivo:messages", new JObject { { "message_uuid", id }, { "src", sms["src"] }, { "dst", dst }, { "text", sms["text"] }, { "receivedOn", Program.Stamp() } });
                ids.Add(id);
            }

            return Reply.Json(202, new JObject { { "api_id", Guid.NewGuid().ToString() }, { "message", "message(s) queued" }, { "message_uuid", ids } });
        }
    }
}
