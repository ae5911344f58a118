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

            return Rest(request, request.Service + ":", path);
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
                added["createdOn"] = Program.Stamp();
                // The QKFS API answers a forecast or acquittal it takes with 200 OK (201 Created tells the 2023 screens it was lodged before).
                return Reply.Json(request.Service == "qkfs" ? 200 : 201, Store.Add(set, added));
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
