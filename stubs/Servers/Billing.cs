// Stands in for the payment gateways EzyPay and Childcare EasyPay (billing: plain) and the QKFS funding APIs: a token for any credentials, and a REST store of what they are sent (QKFS: checked against what a lodgement needs).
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

            // The QKFS API takes only the token it issued, in its accessToken header.
            if (request.Service == "qkfs" && QkfsClient(request) == null)
                return QkfsError(401, "401", "No valid access token.", "accessToken", new JArray());
            return (request.Service == "ezypay" ? EzyPayReport(request, path) : null) ?? Rest(request, request.Service + ":", path);
        }

        /// <summary>The client the QKFS token in the request was issued to; null for one it did not issue.</summary>
        private static string QkfsClient(Request request) =>
            (string)Store.Items("tokens:qkfs").FirstOrDefault(t => (string)t["token"] == request.Headers["accessToken"])?["subject"];

        /// <summary>The QKFS API's error form; its code "QG-000" tells a lodgement taken.</summary>
        private static Reply QkfsError(int status, string code, string message, string target, JArray details) =>
            Reply.Json(status, new JObject { { "error", new JObject { { "code", code }, { "message", message }, { "target", target }, { "@Common.numericSeverity", status == 200 ? 1 : 4 }, { "details", details } } } });

        /// <summary>
        /// What a forecast or acquittal lacks of what the program's own request models carry (ForecastFields, QKFSAcquittalFields
        /// and their programs, children and teachers): a message and a target for each field missing or wrong.
        /// </summary>
        private static JArray QkfsProblems(JObject sent)
        {
            var problems = new JArray();
            void Need(JToken item, string at, params string[] fields)
            {
                foreach (var f in fields)
                    if (string.IsNullOrWhiteSpace($"{item?[f]}")) problems.Add(new JObject { { "code", "400" }, { "message", $"{at}{f} is required." }, { "target", at + f } });
            }

            Need(sent, "", "softwareType", "type", "period", "year", "agreementNumber", "beneficiaryAccountNumber");
            if (!new[] { "1", "2", "3", "4" }.Contains($"{sent["period"]}")) problems.Add(new JObject { { "code", "400" }, { "message", "period must be 1 to 4." }, { "target", "period" } });
            var programs = (sent["programs"] as JArray ?? new JArray()).ToList();
            if (programs.Count == 0) problems.Add(new JObject { { "code", "400" }, { "message", "At least one program is required." }, { "target", "programs" } });
            for (var p = 0; p < programs.Count; p++)
            {
                Need(programs[p], $"programs[{p}].", "programId");
                var children = (programs[p]["children"] as JArray ?? new JArray()).ToList();
                for (var c = 0; c < children.Count; c++)
                {
                    var at = $"programs[{p}].children[{c}].";
                    Need(children[c], at, "childIdentifier", "childNameFirst", "childNameLast", "childDateOfBirth", "childGender");
                    var address = (children[c]["childAddresses"] as JArray)?.FirstOrDefault();
                    if (address == null) problems.Add(new JObject { { "code", "400" }, { "message", $"{at}childAddresses is required." }, { "target", at + "childAddresses" } });
                    else Need(address, at + "childAddresses[0].", "childAddressLine1", "childAddressSuburb", "childAddressState", "childAddressPostcode");
                }

                var teachers = (programs[p]["teachers"] as JArray ?? new JArray()).ToList();
                for (var t = 0; t < teachers.Count; t++) Need(teachers[t], $"programs[{p}].teachers[{t}].", "teacherNameFirst", "teacherNameLast", "teacherQualificationStatus");
            }

            return problems;
        }

        /// <summary>
        /// Whether an EzyPay thing was made for the merchant asking (its "merchant" header).
        /// </summary>
        private static bool OwnMerchant(Request request, JObject item) => $"{item["merchant"]}" == $"{request.Headers["merchant"]}";

        /// <summary>
        /// EzyPay's reports: the outstanding collections of a period (its invoices not paid or written off) as CSV, and the
        /// settlements of a period, the file of each made at once from the transactions the settlement lists and read at its url.
        /// </summary>
        private static Reply EzyPayReport(Request request, string path)
        {
            string Day(JToken value) => $"{value}".Length >= 10 ? $"{value}".Substring(0, 10) : null;
            bool Within(JObject item, JToken from, JToken until) =>
                Day(item["createdOn"]) is string made && string.CompareOrdinal(made, Day(from) ?? made) >= 0 && string.CompareOrdinal(made, Day(until) ?? made) <= 0;
            string Csv(IEnumerable<JObject> rows, params string[] fields) =>
                string.Join("\r\n", new[] { string.Join(",", fields) }.Concat(rows.Select(r => string.Join(",", fields.Select(f => $"{r.SelectToken(f)}".Replace(",", " "))))));

            if (request.Method == "POST" && path == "/v2/billing/reports/outstandingcollectionsreport")
            {
                var period = request.Json() as JObject ?? new JObject();
                var open = Store.Items("ezypay:/v2/billing/invoices").Where(i => OwnMerchant(request, i) && !new[] { "paid", "written_off" }.Contains($"{i["status"]}") && Within(i, period["from"], period["until"]));
                return Reply.Text(200, "text/csv", Csv(open.Select(i => new JObject(i) { ["amount"] = i["items"]?.Sum(x => (decimal?)x.SelectToken("amount.value") ?? 0) }), "id", "customerId", "memo", "amount", "status", "createdOn"));
            }

            if (request.Method == "GET" && path == "/v2/billing/settlements")
                return Reply.Json(200, new JArray(Store.Items("ezypay:/v2/billing/settlements").Where(s => OwnMerchant(request, s) && Within(s, request.Query["from"], request.Query["until"]))));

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
        /// An EzyPay invoice stays unpaid until a test's own call settles it (paid) or fails it (past_due): billing answers unpaid.
        /// </summary>
        public static Reply SetInvoice(string id, JObject sent)
        {
            var invoice = Store.Find("ezypay:/v2/billing/invoices", new[] { ("id", "eq", id) });
            var status = (string)sent["status"];
            if (invoice == null || (status != "paid" && status != "past_due")) return Reply.Json(404, new JObject { { "message", "No invoice with that id, or a status other than paid or past_due." } });
            invoice["status"] = status;
            Store.Changed();
            return Reply.Json(200, invoice);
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
                    // EzyPay lists the asking merchant's own.
                    if (request.Service == "ezypay") items = items.Where(x => OwnMerchant(request, x)).ToList();
                    if (request.Service == "qkfs")
                    {
                        // The API lists the lodgements of the caller (not the ones only validated) under "value", with their
                        // programs only when $expand asks for them.
                        var key = System.Text.RegularExpressions.Regex.Match(segments.Last(), @"^(?<set>\w+)\('?(?<id>[^')]*)'?\)$");
                        if (key.Success) items = Store.Items(set.Substring(0, set.LastIndexOf('/') + 1) + key.Groups["set"].Value).Where(x => (string)x["id"] == key.Groups["id"].Value).ToList();
                        var client = QkfsClient(request);
                        var listed = items.Where(x => (string)x["createdBy"] == client && (bool?)x["simulate"] != true).Select(x =>
                            request.Query["$expand"] != null ? x : new JObject(x.Properties().Where(f => !(f.Value is JContainer)))).ToList();
                        if (key.Success) return listed.Count == 0 ? QkfsError(404, "404", "Not found.", key.Groups["id"].Value, new JArray()) : Reply.Json(200, listed[0]);
                        return Reply.Json(200, new JObject { { "@odata.context", "$metadata#" + segments.Last() }, { "value", new JArray(listed) } });
                    }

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
                // An invoice it makes on demand is unpaid, its lines on_demand_payment, until a test's own call settles it (SetInvoice).
                if (request.Service == "ezypay" && path == "/v2/billing/invoices") { added["status"] = "unpaid"; foreach (var line in added["items"] as JArray ?? new JArray()) line["type"] = "on_demand_payment"; }
                added["createdOn"] = Program.Stamp();
                if (request.Service != "qkfs") return Reply.Json(201, Store.Add(set, added));
                // The QKFS API refuses a forecast or acquittal that lacks what it needs, naming each field (400), and answers
                // one it takes with 200 OK and its message QG-000 (201 Created tells the 2023 screens it was lodged before).
                var problems = QkfsProblems(added);
                if (problems.Count > 0) return QkfsError(400, "400", string.Join(" ", problems.Select(x => (string)x["message"])), (string)problems[0]["target"], problems);
                added["createdAt"] = added["modifiedAt"] = DateTime.UtcNow.ToString("yyyy-MM-ddTHH:mm:ss.fffZ");
                added["createdBy"] = added["modifiedBy"] = QkfsClient(request);
                added["status"] = 0;
                foreach (var program in added["programs"] as JArray ?? new JArray()) program["id"] = Guid.NewGuid().ToString();
                Store.Add(set, added);
                return QkfsError(200, "QG-000", (bool?)added["simulate"] == true ? "Validated" : "Lodged", "", new JArray());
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
