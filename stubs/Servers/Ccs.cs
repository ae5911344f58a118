// Stands in for the CCS REST API (/rest/ccs/...), PRODA's token and device endpoints (sign-in: plain) and the CCMS REST services (/childcare/ccms/...).
using System;
using System.Collections.Generic;
using System.Linq;
using System.Text;
using System.Text.RegularExpressions;
using Newtonsoft.Json.Linq;

namespace Servers
{
    public static class Ccs
    {
        /// <summary>The key of each CCS resource that has one; the server hands out those marked new-id.</summary>
        private static readonly Dictionary<string, (string Field, bool NewId)> Keys = new Dictionary<string, (string, bool)>
        {
            { "enrolments", ("enrolmentID", true) }, { "certificates", ("certificateID", true) },
            { "determinations", ("determinationID", true) }, { "returnfeereductions", ("returnFeeReductionID", true) },
            { "personnelprofiles", ("personID", true) }, { "arrangements", ("alternativePaymentArrangementID", true) },
            { "events", ("eventID", true) }, { "debts", ("ID", true) }, { "serviceprofiles", ("serviceID", false) }, { "providerprofiles", ("providerID", false) },
        };

        /// <summary>Resources whose records are told apart by several fields.</summary>
        private static readonly Dictionary<string, string[]> CompositeKeys = new Dictionary<string, string[]>
        {
            { "sessionreports", new[] { "enrolmentID", "sessionReportStartDate" } },
            { "sessionsubsidy", new[] { "enrolmentID", "sessionReportStartDate" } },
        };

        // PRODA's lifetimes of a device and of its key, as this stand-in keeps them.
        private const int DeviceDays = 180, KeyDays = 90;

        private static readonly Regex ResourcePath = new Regex(@"^(?<set>/rest/ccs/[^()]*?)(\((?<key>[^)]*)\))?(?<batch>/\$batch)?/?$");

        private static Reply Error(int status, string message) =>
            Reply.Json(status, new JObject { { "error", new JObject { { "code", status.ToString() }, { "message", message } } } });

        public static Reply Rest(Request request)
        {
            if (!Program.HasToken("proda", request)) return Error(401, "No valid access token.");
            var m = ResourcePath.Match(request.Path);
            if (!m.Success) return Error(404, "Unknown resource.");
            var set = "ccs:" + m.Groups["set"].Value.ToLowerInvariant();
            var resource = set.Substring(set.LastIndexOf('/') + 1);
            var key = m.Groups["key"].Success ? KeyCriteria(resource, m.Groups["key"].Value) : null;

            if (m.Groups["batch"].Success) return Batch(request, set, resource);
            switch (request.Method)
            {
                case "GET":
                    if (key != null)
                    {
                        var one = Store.Find(set, key);
                        return one == null ? Error(404, "Record not found.") : Reply.Json(200, new JObject { { "d", one } });
                    }

                    return List(request, set, resource);
                case "POST":
                    if (!(request.Json() is JObject sent)) return Error(400, "A JSON object is expected.");
                    var (status, item) = Keep(set, resource, sent);
                    return Reply.Json(status, new JObject { { "d", item } });
                case "PATCH":
                case "PUT":
                    var found = key == null ? null : Store.Find(set, key);
                    if (found == null) return Error(404, "Record not found.");
                    if (request.Json() is JObject changes) Store.Merge(found, changes);
                    found[Updated(resource)] = Program.Stamp();
                    return Reply.Json(200, new JObject { { "d", found } });
                case "DELETE":
                    var gone = key == null ? null : Store.Find(set, key);
                    if (gone == null) return Error(404, "Record not found.");
                    Store.Remove(set, gone);
                    return Reply.Empty(204);
            }

            return Error(405, "Method not allowed.");
        }

        /// <summary>('id') names the resource's key; (a='1',b='2') names fields.</summary>
        private static List<(string, string, string)> KeyCriteria(string resource, string text)
        {
            var criteria = new List<(string, string, string)>();
            foreach (Match part in Regex.Matches(text, @"(?:(?<name>\w+)\s*=\s*)?'(?<value>(?:[^']|'')*)'"))
            {
                var name = part.Groups["name"].Success ? part.Groups["name"].Value : Keys.TryGetValue(resource, out var k) ? k.Field : "id";
                criteria.Add((name, "eq", part.Groups["value"].Value.Replace("''", "'")));
            }

            return criteria;
        }

        private static Reply List(Request request, string set, string resource)
        {
            var filter = request.Query["$filter"];
            var test = string.IsNullOrWhiteSpace(filter) ? (_ => true) : new ODataFilter(filter).Parse();
            var plain = Store.Equal(request.Query.AllKeys.Where(k => k != null && !k.StartsWith("$")).Select(k => new KeyValuePair<string, string>(k, request.Query[k]))).ToList();
            IEnumerable<JObject> items = Store.Items(set).Where(i => test(i) && Store.Matches(i, plain));

            // A read such as accs/percentage answers one record under the entity's name.
            if (resource == "percentage")
            {
                var one = items.FirstOrDefault();
                return one == null ? Error(404, "Record not found.") : Reply.Json(200, new JObject { { "d", new JObject { { "ACCSPercentage", one } } } });
            }

            if (int.TryParse(request.Query["$skip"], out var skip)) items = items.Skip(skip);
            if (int.TryParse(request.Query["$top"], out var top)) items = items.Take(top);
            return Reply.Json(200, new JObject { { "d", new JObject { { "results", new JArray(items) } } } });
        }

        /// <summary>Keeps a sent record: a new one gets its id and timestamps, a known one is updated.</summary>
        private static (int, JObject) Keep(string set, string resource, JObject sent)
        {
            var match = new List<(string, string, string)>();
            Keys.TryGetValue(resource, out var key);
            if (key.Field != null && !string.IsNullOrEmpty((string)Store.Field(sent, key.Field))) match.Add((key.Field, "eq", (string)Store.Field(sent, key.Field)));
            if (CompositeKeys.TryGetValue(resource, out var fields) && fields.All(f => Store.Field(sent, f) != null))
                match.AddRange(fields.Select(f => (f, "eq", (string)Store.Field(sent, f))));

            var known = match.Count == 0 ? null : Store.Find(set, match);
            if (known != null)
            {
                int.TryParse((string)known["occurrenceNumber"], out var occurrence);
                Store.Merge(known, sent);
                if (resource == "enrolments") Enrolment(known, occurrence + 1);
                if (resource == "personnelprofiles") Personnel(known, sent);
                known[Updated(resource)] = Program.Stamp();
                return (200, known);
            }

            var item = (JObject)sent.DeepClone();
            if (key.NewId && string.IsNullOrEmpty((string)Store.Field(item, key.Field)))
                item[key.Field] = Store.Next(set, 1000000001).ToString();
            item["createdDateTime"] = item[Updated(resource)] = Program.Stamp();
            if (resource == "sessionreports") item["initialSubmittedDateTime"] = item["createdDateTime"];
            if (resource == "arrangements") item["dateSubmitted"] = DateTime.Now.ToString("yyyy-MM-dd");
            if (resource == "enrolments") Enrolment(item, 1);
            if (resource == "personnelprofiles") Personnel(item, sent);
            return (201, Store.Add(set, item));
        }

        /// <summary>The field CCS gives a record's last change in: updatedDateTime for session reports, else lastUpdatedDateTime.</summary>
        private static string Updated(string resource) => resource == "sessionreports" ? "updatedDateTime" : "lastUpdatedDateTime";

        /// <summary>CCS reads a personnel's provider and service roles back as one list of roles; a role
        /// sent again (by its type) takes the place of the one kept.</summary>
        private static void Personnel(JObject item, JObject sent)
        {
            var roles = item["Roles"] as JArray ?? new JArray();
            var services = (sent["Services"] as JArray ?? new JArray()).OfType<JObject>();
            foreach (var role in (sent["ProviderRoles"] as JArray ?? new JArray()).Concat(services.SelectMany(s => s["Roles"] as JArray ?? new JArray())).OfType<JObject>())
            {
                roles.Where(r => (string)r["type"] == (string)role["type"]).ToList().ForEach(r => r.Remove());
                roles.Add(role.DeepClone());
            }

            item["Roles"] = roles;
        }

        /// <summary>CCS numbers each notice on an enrolment as an occurrence of its own, reads its start and end
        /// dates back as the arrangement's, and holds a new enrolment pending the family's confirmation.</summary>
        private static void Enrolment(JObject item, int occurrence)
        {
            item["occurrenceNumber"] = occurrence;
            item["arrangementStartDate"] = item["startDate"];
            item["arrangementEndDate"] = item["endDate"];
            if ((string)item["status"] == null) item["status"] = "PENDIN";
        }

        /// <summary>A $batch of POSTs, each part answered in turn as an HTTP message of its own.</summary>
        private static Reply Batch(Request request, string set, string resource)
        {
            var boundary = Regex.Match(request.ContentType, "boundary=\"?([^\";]+)").Groups[1].Value;
            var answer = new StringBuilder();
            foreach (var part in request.Text.Split(new[] { "--" + boundary }, StringSplitOptions.None).Skip(1))
            {
                var start = part.IndexOf("HTTP/1.1", StringComparison.Ordinal);
                if (start < 0) continue;
                var body = part.IndexOf("\r\n\r\n", start, StringComparison.Ordinal);
                var end = part.IndexOf("\r\n--", body + 4, StringComparison.Ordinal);
                var json = part.Substring(body + 4, (end < 0 ? part.Length : end) - body - 4);
                var (status, item) = Keep(set, resource, (JObject)Program.ParseJson(json));
                answer.Append("--batchresponse\r\nContent-Type: application/http; msgtype=response\r\nContent-Transfer-Encoding: binary\r\n\r\n")
                    .Append($"HTTP/1.1 {status} {(status == 201 ? "Created" : "OK")}\r\nContent-Type: application/json\r\n\r\n")
                    .Append(new JObject { { "d", item } }.ToString(Newtonsoft.Json.Formatting.None)).Append("\r\n");
            }

            answer.Append("--batchresponse--\r\n");
            return Reply.Text(202, "multipart/mixed; boundary=batchresponse", answer.ToString());
        }

        public static Reply Proda(Request request)
        {
            var path = request.Path;
            if (path == "/mga/sps/oauth/oauth20/token" && request.Method == "POST")
            {
                var form = Form(request.Text);
                form.TryGetValue("assertion", out var assertion);
                form.TryGetValue("grant_type", out var grant);
                if (grant != "urn:ietf:params:oauth:grant-type:jwt-bearer")
                    return Reply.Json(400, new JObject { { "error", "unsupported_grant_type" }, { "error_description", "The grant type must be jwt-bearer." } });
                var subject = JwtSubject(assertion);
                if (subject == null)
                    return Reply.Json(400, new JObject { { "error", "invalid_grant" }, { "error_description", "The assertion is not a well-formed JWT." } });
                return Reply.Json(200, new JObject { { "access_token", Program.IssueToken("proda", subject) }, { "token_type", "Bearer" }, { "expires_in", 3600 } });
            }

            var register = Regex.Match(path, @"^/piaweb/api/b2b/v1/devices/(?<device>[^/]+)/jwk$");
            var refresh = Regex.Match(path, @"^/piaweb/api/b2b/v1/orgs/(?<org>[^/]+)/devices/(?<device>[^/]+)/jwk$");
            var sent = request.Json() as JObject;
            if (register.Success && request.Method == "POST" && sent != null)
            {
                if (string.IsNullOrWhiteSpace((string)sent["orgId"]) || string.IsNullOrWhiteSpace((string)sent["otac"]) || !(sent["key"] is JObject key))
                    return Error(400, "orgId, otac and key are required.");
                var device = FindDevice((string)sent["orgId"], register.Groups["device"].Value) ??
                             Store.Add("proda:devices", new JObject { { "orgId", sent["orgId"] }, { "deviceName", register.Groups["device"].Value } });
                device["key"] = key;
                device["deviceStatus"] = "ACTIVE";
                device["deviceExpiry"] = DateTime.UtcNow.AddDays(DeviceDays).ToString("yyyy-MM-ddTHH:mm:ssZ");
                device["keyExpiry"] = DateTime.UtcNow.AddDays(KeyDays).ToString("yyyy-MM-ddTHH:mm:ssZ");
                Store.Changed();
                return Reply.Json(200, device);
            }

            if (refresh.Success && request.Method == "PUT" && sent != null)
            {
                if (!Program.HasToken("proda", request)) return Error(401, "No valid access token.");
                var device = FindDevice(refresh.Groups["org"].Value, refresh.Groups["device"].Value);
                if (device == null) return Error(404, "Device not found.");
                device["key"] = sent;
                device["keyExpiry"] = DateTime.UtcNow.AddDays(KeyDays).ToString("yyyy-MM-ddTHH:mm:ssZ");
                Store.Changed();
                return Reply.Json(200, device);
            }

            return Error(404, "Unknown endpoint.");
        }

        private static JObject FindDevice(string org, string name) =>
            Store.Items("proda:devices").FirstOrDefault(d => (string)d["orgId"] == org && (string)d["deviceName"] == name);

        /// <summary>The subject of a JWT whose header and claims read as JSON; null when it isn't one.</summary>
        private static string JwtSubject(string jwt)
        {
            var parts = (jwt ?? "").Split('.');
            if (parts.Length != 3) return null;
            try
            {
                Program.ParseJson(Base64Url(parts[0]));
                var claims = (JObject)Program.ParseJson(Base64Url(parts[1]));
                return (string)claims["sub"] ?? (string)claims["iss"] ?? "";
            }
            catch (Exception)
            {
                return null;
            }
        }

        private static string Base64Url(string text)
        {
            var s = text.Replace('-', '+').Replace('_', '/');
            return Encoding.UTF8.GetString(Convert.FromBase64String(s.PadRight(s.Length + (4 - s.Length % 4) % 4, '=')));
        }

        public static Dictionary<string, string> Form(string text) =>
            text.Split('&').Where(p => p.Length > 0).Select(p => p.Split(new[] { '=' }, 2))
                .ToDictionary(p => Uri.UnescapeDataString(p[0].Replace('+', ' ')), p => p.Length > 1 ? Uri.UnescapeDataString(p[1].Replace('+', ' ')) : "");

        /// <summary>CCMS REST: each query lists what was kept under its list and item names.</summary>
        private static readonly Dictionary<string, (string List, string Item, string Set)> CcmsQueries = new Dictionary<string, (string, string, string)>
        {
            { "iscase/json/queryiscases", ("ListOfISCases", "ISCase", "iscases") },
            { "iscaseclaim/json/queryiscaseclaim", ("ListOfISCaseClaims", "ISCaseClaim", "iscaseclaims") },
            { "iscaseclaim/json/queryisinnovativesolutionscaseclaim", ("ListOfISInnovativeSolutionsCaseClaims", "ISInnovativeSolutionsCaseClaim", "isinnovativesolutionscaseclaims") },
            { "remittance/json/querypayments", ("ListOfPayments", "Payment", "payments") },
            { "remittance/json/queryremittance", ("ListOfPayments", "Payment", "remittances") },
            { "messages/json/retrievemessages", ("ListOfMessages", "Message", "messages") },
        };

        private static readonly string[] CcmsPaging = { "TransactionId", "SourceSystemCode", "PageNumber", "PageSize", "UpdatedSince" };

        public static Reply CcmsRest(Request request)
        {
            if (!(request.Headers["Authorization"] ?? "").StartsWith("Basic ")) return Reply.Json(401, new JObject { { "ReturnCode", 401 }, { "ReturnMessage", "No credentials." } });
            var op = request.Path.Substring("/childcare/ccms/".Length).ToLowerInvariant();
            var sent = request.Json() as JObject ?? new JObject();
            var answer = new JObject { { "TransactionId", (string)sent["TransactionId"] ?? request.Query["TransactionId"] }, { "ReturnCode", 0 }, { "ReturnMessage", "OK" } };

            if (CcmsQueries.TryGetValue(op, out var query))
            {
                // What the department and the agencies make (IS cases, payments, messages) reaches it as a POST of the item.
                if (request.Method == "POST" && sent[query.Item] is JObject made) Store.Add("ccms:" + query.Set, (JObject)made.DeepClone());
                var criteria = Store.Equal(request.Query.AllKeys.Where(k => k != null && !CcmsPaging.Contains(k)).Select(k => new KeyValuePair<string, string>(k, request.Query[k])));
                answer[query.List] = new JObject { { query.Item, new JArray(Store.Items("ccms:" + query.Set).Where(i => Store.Matches(i, criteria))) } };
                answer["LastPage"] = "true";
                return Reply.Json(200, answer);
            }

            switch (op)
            {
                case "diagnostic/json/ping":
                    answer["PingResponse"] = sent["PingRequest"];
                    return Reply.Json(200, answer);
                case "iscaseclaim/json/createiscaseclaim":
                    if (!(sent["NewISCaseClaim"] is JObject claim)) return Reply.Json(400, new JObject { { "ReturnCode", 400 }, { "ReturnMessage", "NewISCaseClaim is required." } });
                    claim = (JObject)claim.DeepClone();
                    claim["ISCaseClaimId"] = Store.Next("ccms:iscaseclaims", 500001).ToString();
                    claim["CreateDate"] = DateTime.Now.ToString("yyyy-MM-ddTHH:mm:ss");
                    claim["CreateAuthorisedPersonFirstName"] = claim["AuthorisedPersonFirstName"];
                    claim["CreateAuthorisedPersonLastName"] = claim["AuthorisedPersonLastName"];
                    claim["CreateAuthorisedPersonId"] = claim["AuthorisedPersonId"];
                    answer["ReceivedISCaseClaim"] = Store.Add("ccms:iscaseclaims", claim);
                    return Reply.Json(200, answer);
                case "iscaseclaim/json/canceliscaseclaim":
                    var cancel = sent["ISCaseClaimCancellation"] as JObject ?? new JObject();
                    var kept = Store.Items("ccms:iscaseclaims").FirstOrDefault(c => (string)c["ISCaseClaimId"] == (string)cancel["ISCaseClaimId"] && (string)c["ISCaseId"] == (string)cancel["ISCaseId"]);
                    if (kept == null) return Reply.Json(400, new JObject { { "ReturnCode", 404 }, { "ReturnError", "ISCaseClaimId" }, { "ReturnMessage", "The claim is not known." } });
                    kept["ISCaseClaimStatus"] = "Cancelled";
                    kept["CancelDate"] = DateTime.Now.ToString("yyyy-MM-ddTHH:mm:ss");
                    kept["CancelAuthorisedPersonFirstName"] = cancel["AuthorisedPersonFirstName"];
                    kept["CancelAuthorisedPersonLastName"] = cancel["AuthorisedPersonLastName"];
                    kept["CancelAuthorisedPersonId"] = cancel["AuthorisedPersonId"];
                    Store.Changed();
                    answer["CancelledISCaseClaim"] = new JObject { { "ApprovalId", kept["ApprovalId"] }, { "ISCaseId", kept["ISCaseId"] }, { "ISCaseClaimId", kept["ISCaseClaimId"] }, { "ISCaseClaimStatus", kept["ISCaseClaimStatus"] } };
                    return Reply.Json(200, answer);
            }

            return Reply.Json(404, new JObject { { "ReturnCode", 404 }, { "ReturnMessage", "Unknown service." } });
        }
    }

    /// <summary>The $filter subset the CCS client sends: field op literal, and/or, parentheses.</summary>
    public class ODataFilter
    {
        private readonly List<string> _tokens = new List<string>();
        private int _at;

        public ODataFilter(string text)
        {
            foreach (Match m in Regex.Matches(text, @"\(|\)|'(?:[^']|'')*'|[^\s()]+")) _tokens.Add(m.Value);
        }

        public Func<JObject, bool> Parse()
        {
            var test = Or();
            if (_at != _tokens.Count) throw new FormatException("Unexpected " + _tokens[_at] + " in $filter.");
            return test;
        }

        private string Peek => _at < _tokens.Count ? _tokens[_at] : null;

        private Func<JObject, bool> Or()
        {
            var left = And();
            while (Peek == "or")
            {
                _at++;
                var l = left;
                var r = And();
                left = i => l(i) || r(i);
            }

            return left;
        }

        private Func<JObject, bool> And()
        {
            var left = Condition();
            while (Peek == "and")
            {
                _at++;
                var l = left;
                var r = Condition();
                left = i => l(i) && r(i);
            }

            return left;
        }

        private Func<JObject, bool> Condition()
        {
            if (Peek == "(")
            {
                _at++;
                var inner = Or();
                if (Peek != ")") throw new FormatException("Missing ) in $filter.");
                _at++;
                return inner;
            }

            if (_at + 3 > _tokens.Count) throw new FormatException("Incomplete $filter.");
            var field = _tokens[_at];
            var op = _tokens[_at + 1];
            var literal = _tokens[_at + 2];
            _at += 3;
            if (literal.StartsWith("'")) literal = literal.Substring(1, literal.Length - 2).Replace("''", "'");
            var criteria = new[] { (field, op, literal) };
            return i => Store.Matches(i, criteria);
        }
    }
}
