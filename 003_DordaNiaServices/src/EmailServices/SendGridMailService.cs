/*
 * Sends EmailMessage models through SendGrid's v3 mail-send HTTP endpoint. The constructor reads
 * the URL and API key from a configuration dictionary and rejects missing values. It then
 * configures the injected HttpClient with the base address and a Bearer header, and every later
 * send reuses that client. Each send turns the message into a JSON body, posts it, and throws on a
 * non-success status.
 */
using System.Collections.Generic;
using System.Linq;
using System.Net.Http;
using System.Text;
using System.Threading.Tasks;
using Newtonsoft.Json;
using Newtonsoft.Json.Linq;
using DordaNia.Services.Models.Mail;
using DordaNia.Services.Interfaces;

namespace DordaNia.Services.EmailServices
{
    public class SendGridMailService : IEmailService
    {
        public const string SendGridUrlOptionKey = "SendGrid:Url";
        public const string SendGridApikeyOptionKey = "SendGrid:ApiKey";
        public const string SendGridCategoryOptionKey = "SendGrid:Category";

        private readonly string _sendGridUrl;
        private readonly string _sendGridApiKey;
        private readonly HttpClient _httpClient;

        /// <summary>
        /// Only the endpoint is shown in clear; a non-empty key is replaced by "****".
        /// </summary>
        public string SettingsDetails => "Endpoint: " + _sendGridUrl + " - Key: " + (string.IsNullOrEmpty(_sendGridApiKey) ? "" : "****");

        public string ServiceName { get; } = "SendGrid";

        public SendGridMailService(IDictionary<string, string> configuration, HttpClient httpClient)
        {
            // TryGetValue leaves the field null when the key is absent. The empty checks below
            // therefore reject both missing and empty values.
            configuration.TryGetValue(SendGridUrlOptionKey, out _sendGridUrl);
            configuration.TryGetValue(SendGridApikeyOptionKey, out _sendGridApiKey);

            if (string.IsNullOrEmpty(_sendGridUrl))
            {
                throw new System.InvalidOperationException("SendGrid url invalid, check option: SendGrid:Url");
            }

            if (string.IsNullOrEmpty(_sendGridApiKey))
            {
                throw new System.InvalidOperationException("SendGrid api key invalid, check option: SendGrid:ApiKey");
            }

            // The constructor changes the client it is given. BaseAddress and the Authorization
            // header then apply to every request made with it. HttpClient refuses a BaseAddress
            // change once it has sent a request, so a client that has already been used cannot be
            // passed in.
            _httpClient = httpClient;
            _httpClient.BaseAddress = new System.Uri(_sendGridUrl);
            _httpClient.DefaultRequestHeaders.Authorization = new System.Net.Http.Headers.AuthenticationHeaderValue("Bearer", _sendGridApiKey);
        }

        private HttpClient GetHttpClient()
        {
            return _httpClient;
        }

        public async Task SendAsync(EmailMessage message)
        {
            var client = GetHttpClient();
            var jObject = ParseMessageToSendGrid(message);
            var content = jObject.ToString();

            var result = await client.PostAsync(
                "/v3/mail/send",
                new StringContent(content, Encoding.UTF8, "application/json")
            ).ConfigureAwait(false);
            // Any non-2xx status throws HttpRequestException, so the returned task faults.
            result.EnsureSuccessStatusCode();
        }

        public Task SendAsync(IEnumerable<EmailMessage> messages)
        {
            // All posts run at once over the one shared client. The combined task faults if any
            // post fails.
            return Task.WhenAll(messages.Select(SendAsync));
        }

        private static JObject ParseMessageToSendGrid(EmailMessage message)
        {
            var jMessage = new JObject();
            var jPersonalizations = new JObject();
            // All recipients go into a single personalization, so every To, CC and Bcc address
            // receives the same message and template data.
            jMessage.Add("personalizations", new JArray { jPersonalizations });
            // A null or empty list leaves out its key entirely.
            if (message.To?.Count > 0)
            {
                jPersonalizations.Add("to",
                    new JArray(message.To.Select(ParseEmailAddress))
                );
            }
            if (message.CC?.Count > 0)
            {
                jPersonalizations.Add("cc",
                    new JArray(message.CC.Select(ParseEmailAddress))
                );
            }
            if (message.Bcc?.Count > 0)
            {
                jPersonalizations.Add("bcc",
                    new JArray(message.Bcc.Select(ParseEmailAddress))
                );
            }
            // The key is always written: null Variables become a JSON null, and otherwise the
            // object's properties are serialized.
            jPersonalizations.Add(
                "dynamic_template_data",
                message.Variables == null ? null : JObject.FromObject(message.Variables));


            jMessage.Add("subject", message.Subject);
            jMessage.Add("from",
                new JObject
                {
                    { "email", message.From.Email.Trim() },
                    { "name", message.From.Name }
                });

            if (!string.IsNullOrWhiteSpace(message.ReplyTo?.Email))
            {
                jMessage.Add("reply_to",
                    new JObject
                    {
                        { "email", message.ReplyTo.Email.Trim() },
                        { "name", message.ReplyTo.Name }
                    });
            }

            // When a template id is given, no content array is sent. Otherwise the text/plain part
            // always comes first, with a placeholder when TextPart is null. For example, a null
            // TextPart and an HTMLPart of "<p>x</p>" yield two parts: the placeholder text and the
            // HTML.
            if (!string.IsNullOrEmpty(message.TemplateId))
            {
                jMessage.Add("template_id", message.TemplateId);
            }
            else
            {
                var messageContent = new JArray
                    {
                        new JObject
                        {
                            { "type", "text/plain"},
                            { "value", message.TextPart ?? "No text content provided" }
                        }
                    };

                if (!string.IsNullOrEmpty(message.HTMLPart))
                {
                    messageContent.Add(new JObject
                    {
                        { "type", "text/html"},
                        { "value", message.HTMLPart ?? "No html content provided" }
                    });
                }

                jMessage.Add("content", messageContent);
            }

            if (message.Attachments?.Count > 0)
            {
                // Attachments are sent from Base64Content, not from the raw bytes that the SMTP
                // sender uses.
                jMessage.Add("attachments", new JArray(message.Attachments.Select(ParseMailAttachment)));
            }

            // Click and open tracking are switched on for every message this service sends.
            jMessage.Add("tracking_settings", new JObject
            {
                {
                    "click_tracking", new JObject(new JProperty("enable", true))
                },
                {
                    "open_tracking", new JObject(new JProperty("enable", true))
                }
            });

            if (message.Categories.Count > 0)
            {
                jMessage.Add("categories", new JArray(message.Categories));
            }
            return jMessage;
        }

        /// <summary>
        /// Both the address and the name are trimmed; a null value stays null in the JSON.
        /// </summary>
        private static JObject ParseEmailAddress(EmailAddress email)
        {
            return new JObject
                {
                    { "email", email.Email?.Trim() },
                    { "name", email.Name?.Trim() }
                };
        }

        private static JObject ParseMailAttachment(EmailAttachment attachment)
        {
            return new JObject
            {
                {"content", attachment.Base64Content},
                {"type", attachment.ContentType},
                {"filename", attachment.Filename},
            };
        }
    }
}
