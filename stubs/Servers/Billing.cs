// Stands in for the payment gateways EzyPay and Childcare EasyPay (billing: plain) and the QKFS funding APIs: a token for any credentials, and a REST store of what they are sent.
using System;
using System.Collections.Generic;
using System.Linq;
using Newtonsoft.Json.Linq;

namespace Servers
{
    public static class Billing
    {
        public static Reply Handle(Request request)
        {
            var path = request.Path.TrimEnd('/');
            if ((request.Service == "ezypay" && path == "/token") || (request.Service == "qkfs" && path == "/QGK4A_Token/token"))
            {
                var form = Ccs.Form(request.Text);
                if (!form.TryGetValue("client_id", out var client) || string.IsNullOrWhiteSpace(client))
                    return Reply.Json(400, new JObject { { "error", "invalid_client" }, { "error_description", "client_id is required." } });
                return Reply.Json(200, new JObject { { "access_token", Program.IssueToken(request.Service, client) }, { "token_type", "Bearer" }, { "expires_in", 3600 } });
            }

            return (request.Service == "ezypay" ? EzyPayReport(request, path) : null) ?? Rest(request, request.Service + ":", path);
        }

        /// <summary>
        /// EzyPay's reports: the outstanding collections of a period (its invoices not paid or written off) as CSV, and the
        /// settlements of a period, the file of each made at once from the transactions the settlement lists and read at its url.
        /// </summary>
        private static Reply EzyPayReport(Request request, string path)
        {
            string Day(JToken value) => $"{value}".Length >= 10 ? $"{value}".Substring(0, 10) : null;
            bool Within(JObject item, JToken from, JToken until) =>
                Day(item["createdOn"]) is string made && string.CompareOrdinal(made, Day(from) ?? made) >= 0 && string.CompareOrdinal(made, Day(until) ?? made) <= 0;
            bool Own(JObject item) => $"{item["merchant"]}" == $"{request.Headers["merchant"]}";
            string Csv(IEnumerable<JObject> rows, params string[] fields) =>
                string.Join("\r\n", new[] { string.Join(",", fields) }.Concat(rows.Select(r => string.Join(",", fields.Select(f => $"{r.SelectToken(f)}".Replace(",", " "))))));

            if (request.Method == "POST" && path == "/v2/billing/reports/outstandingcollectionsreport")
            {
                var period = request.Json() as JObject ?? new JObject();
                var open = Store.Items("ezypay:/v2/billing/invoices").Where(i => Own(i) && !new[] { "paid", "written_off" }.Contains($"{i["status"]}") && Within(i, period["from"], period["until"]));
                return Reply.Text(200, "text/csv", Csv(open.Select(i => new JObject(i) { ["amount"] = i["items"]?.Sum(x => (decimal?)x.SelectToken("amount.value") ?? 0) }), "id", "customerId", "memo", "amount", "status", "createdOn"));
            }

            if (request.Method == "GET" && path == "/v2/billing/settlements")
                return Reply.Json(200, new JArray(Store.Items("ezypay:/v2/billing/settlements").Where(s => Own(s) && Within(s, request.Query["from"], request.Query["until"]))));

            var segments = path.Split(new[] { '/' }, StringSplitOptions.RemoveEmptyEntries);
            if (request.Method == "POST" && segments.Length == 5 && path.StartsWith("/v2/billing/settlements/") && segments[4] == "file")
            {
                var settlement = Store.Find("ezypay:/v2/billing/settlements", new[] { ("id", "eq", segments[3]) });
                if (settlement == null) return Reply.Json(404, new JObject { { "message", "Not found." } });
                var id = Guid.NewGuid().ToString();
                var type = $"{(request.Json() as JObject)?["documentType"]}";
                var rows = (settlement["transactions"] as JArray ?? new JArray()).OfType<JObject>().ToList();
                Store.Add("ezypay:/v2/files", new JObject
                {
                    { "id", id }, { "name", $"Settlement {segments[3]}.{type}" }, { "status", "active" }, { "url", $"https://{request.Host}/v2/files/{id}/content" },
                    { "content", Csv(rows, rows.SelectMany(r => r.Properties().Select(p => p.Name)).Distinct().ToArray()) }
                });
                return Reply.Json(200, new JObject { { "fileId", id } });
            }

            if (request.Method == "GET" && segments.Length == 4 && segments[1] == "files" && segments[3] == "content")
            {
                var file = Store.Find("ezypay:/v2/files", new[] { ("id", "eq", segments[2]) });
                return file == null ? Reply.Json(404, new JObject { { "message", "Not found." } }) : Reply.Text(200, "text/csv", $"{file["content"]}");
            }

            return null;
        }

        /// <summary>
        /// /things lists or adds things; /things/{id} reads, changes or removes one; /things/{id}/part reads
        /// or changes a part of it (a refund, a profile, an account, an action sent to it).
        /// </summary>
        private static Reply Rest(Request request, string prefix, string path)
        {
            var segments = path.Split(new[] { '/' }, StringSplitOptions.RemoveEmptyEntries);
            JObject item = null;
            string set = null;
            var part = "";
            for (var i = segments.Length - 1; i >= 1 && item == null; i--)
            {
                set = prefix + "/" + string.Join("/", segments.Take(i));
                item = Store.Find(set, new[] { ("id", "eq", segments[i]) });
                part = string.Join("/", segments.Skip(i + 1));
            }

            var sent = request.Json();
            if (item == null)
            {
                set = prefix + path;
                if (request.Method == "GET")
                {
                    var criteria = Store.Equal(request.Query.AllKeys.Where(k => k != null).Select(k => new KeyValuePair<string, string>(k, request.Query[k]))).ToList();
                    var items = Store.Items(set).Where(x => Store.Matches(x, criteria)).ToList();
                    // A path ending in an id (a GUID or a number) names one thing, which is not kept.
                    return items.Count == 0 && segments.Length > 0 && (Guid.TryParse(segments.Last(), out _) || segments.Last().All(char.IsDigit))
                        ? Reply.Json(404, new JObject { { "message", "Not found." } })
                        : Reply.Json(200, new JArray(items));
                }

                if (request.Method == "DELETE") return Reply.Json(404, new JObject { { "message", "Not found." } });
                var added = sent is JObject o ? (JObject)o.DeepClone() : new JObject { { "items", sent } };
                if (Store.Field(added, "id") == null) added["id"] = Guid.NewGuid().ToString();
                // EzyPay keeps the merchant each thing is made for, and its vault answers a payment method with its token.
                if (request.Service == "ezypay") { added["merchant"] = request.Headers["merchant"]; if (path.StartsWith("/v2/vault/")) added["paymentMethodToken"] = added["id"]; }
                added["createdOn"] = Program.Stamp();
                // The QKFS API answers a forecast or acquittal it takes with 200 OK and its message QG-000 (201 Created tells the 2023
                // screens it was lodged before).
                if (request.Service != "qkfs") return Reply.Json(201, Store.Add(set, added));
                var taken = (JObject)Store.Add(set, added).DeepClone();
                taken["error"] = new JObject { { "code", "QG-000" }, { "message", (bool?)added["simulate"] == true ? "Validated" : "Lodged" }, { "target", "" }, { "CommonnumericSeverity", 1 } };
                return Reply.Json(200, taken);
            }

            switch (request.Method)
            {
                case "GET":
                    var value = part.Length == 0 ? item : item[part];
                    return value == null ? Reply.Json(404, new JObject { { "message", "Not found." } }) : Reply.Json(200, value);
                case "DELETE":
                    if (part.Length > 0) return Reply.Json(405, new JObject { { "message", "Not allowed." } });
                    Store.Remove(set, item);
                    return Reply.Empty(204);
                default:
                    if (part.Length == 0)
                    {
                        if (sent is JObject changes) Store.Merge(item, changes);
                    }
                    else
                    {
                        item[part] = sent ?? new JObject();
                        Store.Changed();
                    }

                    item["updatedOn"] = Program.Stamp();
                    return Reply.Json(200, item);
            }
        }
    }
}
