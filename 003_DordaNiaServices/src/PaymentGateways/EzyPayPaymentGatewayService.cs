/*
 * Connects the program's payment-gateway contract to one card and bank payment gateway's REST API.
 * Each public operation builds a URL from the host templates and path constants, sends it through
 * the shared HttpClient, and turns the JSON reply into the program's own result types, or into an
 * error result parsed from the response. PrepareRequestAsync adds a bearer token and a merchant
 * header to outgoing requests. The token comes from a password grant and is cached in instance
 * fields until shortly before it expires. Creating a payment method and fetching a settlement file
 * are multi-step chains, and the Json helpers map both ways so reference codes survive a round
 * trip.
 */
using DordaNia.Services.PaymentGateways.Gateways;
using DordaNia.Services.PaymentGateways.Gateways.EzyPay;
using DordaNia.Services.PaymentGateways.Gateways.EzyPay.Models;
using DordaNia.Services.PaymentGateways.Gateways.Primitives;
using DordaNia.Services.PaymentGateways.Primitives;
using Newtonsoft.Json;
using Newtonsoft.Json.Linq;
using System;
using System.Collections.Generic;
using System.IO;
using System.Linq;
using System.Net.Http;
using System.Net.Http.Headers;
using System.Threading.Tasks;

namespace DordaNia.Services.PaymentGateways
{
    public class EzyPayPaymentGatewayService : PaymentGatewayBase, IPaymentGatewayService
    {
        public int ReferenceCodeMaxLength { get; } = 100;

        #region Urls & Constants

        /// <summary>
        /// Starts at DateTime.MinValue so IsTokenExpired reports true and the first request always
        /// fetches a token; GetAccessToken moves it forward after each successful token call.
        /// </summary>
        private DateTime _tokenExpireOn = DateTime.MinValue;

        /// <summary>
        /// Space-separated OAuth scopes sent with every token request; the token can only perform
        /// the operations these scopes cover.
        /// </summary>
        private const string AuthScope = "integrator billing_profile create_payment_method offline_access";

        /// <summary>
        /// Host templates take a suffix in the {0} slot from the Format*Url helpers: "-sandbox"
        /// when the sandbox flag is on, otherwise empty for the token and vault hosts and "-global"
        /// for the API host.
        /// </summary>
        private const string TokenUrl = "https://identity{0}.ezypay.com/token";
        private const string ApiUrl = "https://api{0}.ezypay.com";
        private const string VaultUrl = "https://vault{0}.ezypay.com";

        private const string InvoicesPath = "/v2/billing/invoices";
        private const string CustomersPath = "/v2/billing/customers";

        private const string OutstandingReport = "/v2/billing/reports/outstandingcollectionsreport";

        private const string SettlementsList = "/v2/billing/settlements";
        /// <summary>
        /// Path templates with {0} are filled by FormatApiUrl's arguments, for example the
        /// settlement id here or the file id in SettlementsDownload.
        /// </summary>
        private const string SettlementsGenerate = "/v2/billing/settlements/{0}/file";
        private const string SettlementsDownload = "/v2/files/{0}";

        private const string RetryPaymentInvoice = "/v2/billing/invoices/{0}/retrypayment";
        private const string WriteOffInvoice = "/v2/billing/invoices/{0}/writeoff";

        /// <summary>
        /// Upper bound on polling in AttemptToDownloadFileAsync; with the 300 ms pause between
        /// tries, a file that never turns active is given up on after five downloads.
        /// </summary>
        private const int MaxAttemptDownloadSettlementFile = 5;

        private const int WaitTimeBeforeLinkPaymentMethod = 500; // In millisecond

        #endregion

        /// <summary>
        /// Cached bearer token shared by every request made through this instance, valid while
        /// _tokenExpireOn lies in the future.
        /// </summary>
        private string _accessToken;
        private readonly HttpClient _httpClient;
        private readonly IPaymentSettings _paymentSettings;

        public EzyPayPaymentGatewayService(HttpClient client, IPaymentSettings paymentSettings)
        {
            _httpClient = client ?? throw new ArgumentNullException(nameof(client));
            _paymentSettings = paymentSettings ?? throw new ArgumentNullException(nameof(paymentSettings));
        }

        /// <summary>
        /// Asks the factory for the mapper on every access; it translates between gateway status
        /// and type strings and the program's own values.
        /// </summary>
        public IStatusCodeMapper StatusCodeMapper => StatusCodeMapperFactory.CreateMapper("ezypay");

        public string GatewayCode => "ezypay";

        public PaymentConstants.FeatureFlags[] Features => new[] {PaymentConstants.FeatureFlags.All};

        /// <summary>
        /// The `as` casts pick the concrete type by IsCreditCard, so the object must really be the
        /// matching subclass. Any exception from tokenising, replacing or linking, including
        /// validation exceptions, ends up as an error result carrying only the exception message.
        /// </summary>
        public async Task<GatewayResult<CreatePaymentMethodResult>> CreatePaymentMethodAsync(PaymentMethod paymentMethod)
        {
            try {
                var createResult = await (paymentMethod.IsCreditCard
                    ? CreateCreditCardPaymentMethod(paymentMethod as CreditCardPaymentMethod)
                    : CreateBankPaymentMethod(paymentMethod as BankPaymentMethod));

                // Pauses half a second between creating the token in the vault and attaching it to
                // the customer record.
                await Task.Delay(WaitTimeBeforeLinkPaymentMethod);
                await UpdateCustomerPaymentMethodAsync(paymentMethod, createResult);

                return GatewayResult.Success(createResult);
            }
            catch (Exception exp) {
                return GatewayResult.Error<CreatePaymentMethodResult>(exp.Message);
            }
        }

        /// <summary>
        /// Posts the payload as JSON and returns the raw response body as bytes, with no parsing,
        /// so the caller receives the report file exactly as the gateway sends it.
        /// </summary>
        public async Task<GatewayResult<byte[]>> GenerateOutstandingReport(OutstandingReportPayload payload)
        {
            var request = await BuildPostJsonRequestAsync(FormatApiUrl(OutstandingReport), JObject.FromObject(payload));
            var response = await _httpClient.SendAsync(request);

            if (!response.IsSuccessStatusCode) {
                return await ParseResponseErrorAsync<byte[]>(response);
            }

            return GatewayResult.Success(await response.Content.ReadAsByteArrayAsync());
        }

        public async Task<GatewayResult<IEnumerable<SettlementItem>>> GetSettlementListAsync(DateTime fromDate, DateTime toDate)
        {
            // Both ends of the range are sent as plain dates in yyyy-MM-dd form under the from and
            // until query keys; any time of day on the DateTime values is dropped.
            var relativePath = FormatApiUrl(SettlementsList) + $"?from={fromDate:yyyy-MM-dd}&until={toDate:yyyy-MM-dd}";
            var request = await BuildGetRequestAsync(relativePath);
            var response = await _httpClient.SendAsync(request);

            if (!response.IsSuccessStatusCode) {
                return await ParseResponseErrorAsync<IEnumerable<SettlementItem>>(response);
            }

            // List responses go through ReadResponseListAsync, which hands the first response to
            // the pagination reader with a per-item parser.
            return GatewayResult.Success(await ReadResponseListAsync(response, json => json.ToObject<SettlementItem>()));
        }

        /// <summary>
        /// Two dependent calls: generation returns a file id, then the download is polled with that
        /// id. A failed generation passes its reason and code straight through without any download
        /// attempt.
        /// </summary>
        public async Task<GatewayResult<SettlementFile>> GetSettlementFile(string settlementId, string documentType)
        {
            var fileCreationResult = await GenerateSettlementFile(settlementId, documentType);
            if (!fileCreationResult.WasSuccessful) {
                return GatewayResult.Error<SettlementFile>(fileCreationResult.ErrorReason, fileCreationResult.ErrorCode);
            }

            var fileId = fileCreationResult.Result;
            return await AttemptToDownloadFileAsync(fileId);
        }

        private async Task<GatewayResult<string>> GenerateSettlementFile(string settlementId, string documentType)
        {
            var relativeUrl = FormatApiUrl(SettlementsGenerate, settlementId);
            var request = await BuildPostJsonRequestAsync(relativeUrl, JObject.FromObject(new {documentType}));
            var response = await _httpClient.SendAsync(request);
            if (!response.IsSuccessStatusCode) {
                return await ParseResponseErrorAsync<string>(response);
            }

            var json = await response.ReadAsJObjectAsync();
            // The fileId value is turned into a string by interpolation, so a missing property
            // gives an empty string rather than null.
            return GatewayResult.Success($"{json.GetValue("fileId")}");
        }

        private async Task<GatewayResult<SettlementFile>> DownloadSettlementFile(string fileId)
        {
            var relativeUrl = FormatApiUrl(SettlementsDownload, fileId);
            var request = await BuildGetRequestAsync(relativeUrl);
            var response = await _httpClient.SendAsync(request);
            if (!response.IsSuccessStatusCode) {
                return await ParseResponseErrorAsync<SettlementFile>(response);
            }

            var json = await response.ReadAsJObjectAsync();
            return GatewayResult.Success(json.ToObject<SettlementFile>());
        }

        /// <summary>
        /// Downloads repeatedly until the returned file reports the status "active", waiting 300 ms
        /// after each attempt that is not active. If no attempt reaches that status, the result of
        /// the last download is returned as it stands, whether it was an error or an inactive file.
        /// </summary>
        private async Task<GatewayResult<SettlementFile>> AttemptToDownloadFileAsync(string fileId)
        {
            const int delay = 300;

            GatewayResult<SettlementFile> result = null;
            for (var i = 0; i < MaxAttemptDownloadSettlementFile; i++) {
                result = await DownloadSettlementFile(fileId);
                // Result is null on an error result, so the null-conditional keeps a failed
                // download from throwing and the loop simply tries again.
                if (result.Result?.Status == "active") {
                    break;
                }

                await Task.Delay(delay);
            }

            return result ?? GatewayResult.Error<SettlementFile>("File could not be downloaded.");
        }

        public async Task<GatewayResult<Payment>> RetryPaymentAsync(RetryPaymentRequest retryPaymentRequest)
        {
            var relativePath = FormatApiUrl(RetryPaymentInvoice, retryPaymentRequest.PaymentId);
            // The whole request object is serialised as the body, and its PaymentId also fills the
            // invoice id slot in the path.
            var request = await BuildPostJsonRequestAsync(relativePath, JsonConvert.SerializeObject(retryPaymentRequest));
            var response = await _httpClient.SendAsync(request);

            // PaymentFromJsonObject and the typed ParseResponseErrorAsync are supplied as the
            // success and error callbacks for HandleJsonResponseAsync.
            return await response.HandleJsonResponseAsync(PaymentFromJsonObject, ParseResponseErrorAsync<Payment>);
        }

        public async Task<GatewayResult<Payment>> WriteOffInvoiceAsync(string paymentId)
        {
            var relativePath= FormatApiUrl(WriteOffInvoice, paymentId);
            // The write-off endpoint is called with an empty JSON object as its body; the invoice
            // id in the path is the only input.
            var request = await BuildPostJsonRequestAsync(relativePath, "{}");
            var response = await _httpClient.SendAsync(request);

            return await response.HandleJsonResponseAsync(PaymentFromJsonObject, ParseResponseErrorAsync<Payment>);
        }

        public async Task<GatewayResult<CustomerGateway>> GetCustomerByIdAsync(string customerGatewayId)
        {
            var request = await BuildGetRequestAsync(FormatApiUrl($"{CustomersPath}/{customerGatewayId}"));
            var response = await _httpClient.SendAsync(request);

            if (!response.IsSuccessStatusCode) {
                return await ParseResponseErrorAsync<CustomerGateway>(response);
            }

            var json = await response.ReadAsJObjectAsync();
            return GatewayResult.Success(CustomerFromJsonObject(json));
        }

        public async Task<GatewayResult<CustomerGateway>> GetCustomerByReferenceAsync(string reference)
        {
            // Looks the customer up by the program's own reference, which CustomerToJsonObject
            // stores as referenceCode; the reference is put into the query string as given.
            var request = await BuildGetRequestAsync(FormatApiUrl($"{CustomersPath}?referenceCode={reference}"));
            var response = await _httpClient.SendAsync(request);

            if (!response.IsSuccessStatusCode) {
                return await ParseResponseErrorAsync<CustomerGateway>(response);
            }

            // Only the first matching customer is used; an empty list becomes an error result with
            // the code "not-found" instead of a success with null.
            var customer = (await ReadResponseListAsync(response, CustomerFromJsonObject)).FirstOrDefault();
            return customer == null
                ? GatewayResult.Error<CustomerGateway>("Customer not found.", "not-found")
                : GatewayResult.Success(customer);
        }

        public async Task<GatewayResult<IEnumerable<Payment>>> GetPaymentsAsync(ListPaymentsFilter filter)
        {
            // ParseFilter returns null when no filter field is set, and concatenating null leaves
            // the bare invoices path, so an empty filter lists invoices with no query string.
            var request = await BuildGetRequestAsync(FormatApiUrl(InvoicesPath + ParseFilter(filter)));
            var response = await _httpClient.SendAsync(request);

            if (!response.IsSuccessStatusCode) {
                return await ParseResponseErrorAsync<IEnumerable<Payment>>(response);
            }

            return GatewayResult.Success(await ReadResponseListAsync(response, PaymentFromJsonObject));
        }

        public IEntityValidator GetValidator()
        {
            return EzyPayValidator.Instance;
        }

        public async Task<GatewayResult<RequestPaymentResult>> RequestPaymentAsync(PaymentRequest paymentRequest)
        {
            // Refuses the request before any network call when the reference code is empty,
            // because the code is sent as the invoice memo and is how PaymentFromJsonObject later
            // recovers ReferenceCode.
            if (string.IsNullOrEmpty(paymentRequest.ReferenceCode)) {
                return GatewayResult.Error<RequestPaymentResult>("Reference code must be provided.");
            }

            var payload = PaymentRequestToJson(paymentRequest);
            var request = await BuildPostJsonRequestAsync(FormatApiUrl(InvoicesPath), payload);
            var response = await _httpClient.SendAsync(request);

            if (!response.IsSuccessStatusCode) {
                return await ParseResponseErrorAsync<RequestPaymentResult>(response);
            }

            var json = await response.ReadAsJObjectAsync();
            // The result combines values echoed from the request (customer, reference, total,
            // payment method) with the id, document number and status assigned by the gateway.
            var result = new RequestPaymentResult {
                GatewayCustomerId = paymentRequest.GatewayCustomerId,
                ReferenceCode = paymentRequest.ReferenceCode,
                TotalAmount = paymentRequest.TotalAmount,

                Id = json.GetValue("id")?.ToString(),
                InvoiceId = json.GetValue("documentNumber")?.ToString(),
                GatewayStatus = json.GetValue("status")?.ToString()
            };
            // Status is derived from the raw gateway status through the mapper, so both the
            // gateway's wording and the program's wording are kept.
            result.Status = StatusCodeMapper.PaymentStatusFromGateway(result.GatewayStatus);
            result.PaymentMethod = paymentRequest.PaymentMethod;
            result.PaymentMethodType = paymentRequest.PaymentMethodType;

            return GatewayResult.Success(result);
        }

        public async Task<GatewayResult> RequestRefundAsync(RefundRequest refundRequest)
        {
            var refundJson = RefundToJsonObject(refundRequest);
            // A refund is a PUT against the invoice's refund path with a fixed AUD amount; success
            // carries no data, only the absence of an error.
            var request = await BuildPutJsonRequestAsync(FormatApiUrl($"/v2/billing/invoices/{refundRequest.PaymentId}/refund"), refundJson);
            var response = await _httpClient.SendAsync(request);

            if (!response.IsSuccessStatusCode) {
                return await ParseResponseErrorAsync(response);
            }

            return GatewayResult.Success();
        }

        public async Task<GatewayResult<CustomerGateway>> UpdateOrCreateCustomerAsync(CustomerGateway entity)
        {
            var payload = CustomerToJsonObject(entity);
            // An empty GatewayCustomerId means the customer does not exist at the gateway yet, so
            // it is created with POST; otherwise the existing record at its id is replaced with
            // PUT. Either way the returned JSON is parsed back, so new customers come back with
            // their gateway id filled.
            var request = string.IsNullOrEmpty(entity.GatewayCustomerId)
                ? await BuildPostJsonRequestAsync(FormatApiUrl(CustomersPath), payload)
                : await BuildPutJsonRequestAsync(FormatApiUrl($"{CustomersPath}/{entity.GatewayCustomerId}"), payload);

            var response = await _httpClient.SendAsync(request);

            if (!response.IsSuccessStatusCode) {
                return await ParseResponseErrorAsync<CustomerGateway>(response);
            }

            var json = await response.ReadAsJObjectAsync();
            return GatewayResult.Success(CustomerFromJsonObject(json));
        }

        public async Task<GatewayResult<Payment>> GetPaymentAsync(GetPaymentFilter filter)
        {
            var request = await BuildGetRequestAsync(FormatApiUrl($"{InvoicesPath}/{filter.PaymentId}"));
            var response = await _httpClient.SendAsync(request);

            if (!response.IsSuccessStatusCode) {
                return await ParseResponseErrorAsync<Payment>(response);
            }

            var json = await response.ReadAsJObjectAsync();
            return GatewayResult.Success(PaymentFromJsonObject(json));
        }

        public Task<GatewayResult> CancelPaymentAsync(CancelPaymentRequest request)
        {
            // No request is made; cancellation always returns an error result for this gateway.
            return Task.FromResult(GatewayResult.Error("Cancel payment not supported by payment gateway."));
        }

        #region Http Extensions

        private bool IsTokenExpired()
        {
            // Compares local time on both sides; GetAccessToken also stores the expiry in local
            // time, so the two stay consistent.
            return _tokenExpireOn <= DateTime.Now;
        }

        private async Task SetAuthenticationToken(HttpRequestMessage request)
        {
            var token = await GetAccessToken();
            request.Headers.Authorization = new AuthenticationHeaderValue("Bearer", token);
        }

        /// <summary>
        /// Every request built for the API gets the current bearer token and a "merchant" header
        /// taken from the "merchant-id" setting. TryAddWithoutValidation adds the header without
        /// the framework's header-format checks.
        /// </summary>
        protected override async Task PrepareRequestAsync(HttpRequestMessage request)
        {
            await SetAuthenticationToken(request);
            request.Headers.TryAddWithoutValidation("merchant", _paymentSettings.Get<string>("merchant-id"));
        }

        /// <summary>
        /// Returns the cached token while it is still valid; otherwise it posts a form-encoded
        /// password grant built from the username, password, client id and client secret settings,
        /// and stores the new token and its expiry.
        /// </summary>
        private async Task<string> GetAccessToken()
        {
            if (!IsTokenExpired()) {
                return _accessToken;
            }

            var claims = new Dictionary<string, string> {
                {"grant_type", "password"},
                {"username", _paymentSettings.Get<string>("username")},
                {"password", _paymentSettings.Get<string>("password")},
                {"client_id", _paymentSettings.Get<string>("client-id")},
                {"client_secret", _paymentSettings.Get<string>("client-secret")},
                {"scope", AuthScope},
            };

            var response = await _httpClient.PostAsync(FormatTokenUrl(), new FormUrlEncodedContent(claims));

            // A failed token call throws HttpRequestException here; public methods without their
            // own try/catch let it propagate to the caller.
            response.EnsureSuccessStatusCode();

            var json = await response.ReadAsJObjectAsync();
            _accessToken = json.GetValue("access_token")?.ToString();

            // The expiry is shortened by 180 seconds so a token is renewed before the gateway
            // rejects it. For example, expires_in 3600 marks the token stale after 3420 seconds.
            // If expires_in is missing or unparsable, expiryIn stays 0 and the expiry lands 180
            // seconds in the past, so the next call fetches again.
            int.TryParse(json.GetValue("expires_in")?.ToString(), out var expiryIn);
            _tokenExpireOn = DateTime.Now.Add(TimeSpan.FromSeconds(expiryIn - 180));

            return _accessToken;
        }

        /// <summary>
        /// Swaps the customer's existing payment method token for a new one with a PUT, marking the
        /// new one primary by default. A failure throws a validation exception with the gateway's
        /// message, or the status code and reason phrase when no message is present.
        /// </summary>
        private async Task ReplacePaymentMethodAsync(string customerId, string currentPaymentMethod, string newPaymentMethod, bool isPrimary = true)
        {
            var json = new JObject {
                {"newPaymentMethodToken", newPaymentMethod},
                {"primary", isPrimary}
            };

            var relativeUrl = FormatApiUrl($"/v2/billing/customers/{customerId}/paymentmethods/{currentPaymentMethod}/new");
            var request = await BuildPutJsonRequestAsync(relativeUrl, json);
            var response = await _httpClient.SendAsync(request);

            if (!response.IsSuccessStatusCode) {
                var responseJson = await response.ReadAsJObjectAsync();
                GatewayValidationException.ThrowFromMessage(responseJson.GetValue("message")?.ToString() ??
                                                            $"{response.StatusCode} {response.ReasonPhrase}");
            }
        }

        private async Task<CreatePaymentMethodResult> CreateBankPaymentMethod(BankPaymentMethod paymentMethod)
        {
            // Account holder names go through RemoveSpecialCharacters before sending, and the
            // country is fixed to AU for every bank account.
            var paymentMethodJson = new JObject {
                {"accountHolderName", Utils.RemoveSpecialCharacters(paymentMethod.AccountName, true)},
                {"accountNumber", paymentMethod.AccountNumber},
                {"bankNumber", paymentMethod.BankNumber},
                {"countryCode", "AU"},
                {"termAndConditionAgreed", paymentMethod.IsTermAndConditionAgreed}
            };

            var relativePath = FormatVaultUrl("/v2/vault/paymentmethodtokens/bank");

            // Then call our payment method creation
            var request = await BuildPostJsonRequestAsync(relativePath, paymentMethodJson);
            var response = await _httpClient.SendAsync(request);

            // The body is read before checking the status because both outcomes need it: the token
            // on success, the validation errors on failure.
            var responseJson = await response.ReadAsJObjectAsync();
            if (!response.IsSuccessStatusCode) {
                ThrowPaymentMethodFailException(responseJson);
            }

            var result = PaymentMethodFromJson(responseJson);
            // The type from PaymentMethodFromJson is overwritten with the fixed value "bank", and
            // the customer id is copied from the input because the vault response is not read for
            // it.
            result.PaymentType = "bank";
            result.GatewayCustomerId = paymentMethod.GatewayCustomerId;

            return result;
        }

        private async Task<CreatePaymentMethodResult> CreateCreditCardPaymentMethod(
            CreditCardPaymentMethod paymentMethod)
        {
            // The card number is reduced to digits, and the expiry is split into a two-digit month
            // and a two-digit year; a March expiry, for example, sends expiryMonth "03" and the
            // year's last two digits.
            var paymentMethodJson = new JObject {
                {"accountHolderName", Utils.RemoveSpecialCharacters(paymentMethod.AccountName, true)},
                {"accountNumber", Utils.OnlyNumbers(paymentMethod.AccountNumber)},
                {"expiryMonth", paymentMethod.ExpiryDate.ToString("MM")},
                {"expiryYear", paymentMethod.ExpiryDate.ToString("yy")},
                {"countryCode", "AU"},
                {"termAndConditionAgreed", paymentMethod.IsTermAndConditionAgreed}
            };

            const string url = "/v2/vault/paymentmethodtokens/card";

            // Then call our payment method creation
            var request = await BuildPostJsonRequestAsync(FormatVaultUrl(url), paymentMethodJson);
            var response = await _httpClient.SendAsync(request);

            var responseJson = await response.ReadAsJObjectAsync();
            if (!response.IsSuccessStatusCode) {
                ThrowPaymentMethodFailException(responseJson);
            }

            var result = PaymentMethodFromJson(responseJson);
            result.PaymentType = "credit-card";
            result.GatewayCustomerId = paymentMethod.GatewayCustomerId;

            return result;
        }

        /// <summary>
        /// A customer with no current token gets the new one linked directly. A customer with one
        /// gets it replaced, and if that replacement throws for any reason, the code falls back to
        /// linking the new token as primary instead. Exceptions from linking are not caught here
        /// and reach CreatePaymentMethodAsync.
        /// </summary>
        private async Task UpdateCustomerPaymentMethodAsync(PaymentMethod paymentMethod, CreatePaymentMethodResult newPaymentMethod)
        {
            var linkPaymentMethod = string.IsNullOrWhiteSpace(paymentMethod.CurrentPaymentMethodToken);

            try {
                if (!linkPaymentMethod) {
                    await ReplacePaymentMethodAsync(paymentMethod.GatewayCustomerId, paymentMethod.CurrentPaymentMethodToken,
                        newPaymentMethod.PaymentToken);
                }
            }
            catch (Exception) {
                linkPaymentMethod = true;
            }

            if (linkPaymentMethod) {
                await LinkPaymentMethodToCustomer(newPaymentMethod);
            }
        }

        /// <summary>
        /// Attaches the vault token to the customer named in the result as the primary payment
        /// method, throwing a validation exception with the gateway message, or the status and
        /// reason, on failure.
        /// </summary>
        private async Task LinkPaymentMethodToCustomer(CreatePaymentMethodResult paymentMethod)
        {
            var claims = new JObject {
                {"primary", true},
                {"paymentMethodToken", paymentMethod.PaymentToken}
            };

            var request = await BuildPostJsonRequestAsync(FormatApiUrl($"/v2/billing/customers/{paymentMethod.GatewayCustomerId}/paymentmethods"), claims);
            var response = await _httpClient.SendAsync(request);

            if (!response.IsSuccessStatusCode) {
                var responseJson = await response.ReadAsJObjectAsync();
                GatewayValidationException.ThrowFromMessage(responseJson.GetValue("message")?.ToString() ??
                                                            $"{response.StatusCode} {response.ReasonPhrase}");
            }
        }

        /// <summary>
        /// Turns a failed vault response into an exception. When there is no validationErrors
        /// array, a single message is built from the top-level code and message; otherwise each
        /// entry's code becomes a key and its message the value. ToDictionary throws
        /// ArgumentException if two entries share a code.
        /// </summary>
        private void ThrowPaymentMethodFailException(JObject responseJson)
        {
            var errorsJson = responseJson.GetValue("validationErrors") as JArray;
            if (errorsJson == null) {
                GatewayValidationException.ThrowFromMessage($"Error on process the operation: ${responseJson.GetValue("code")} ${responseJson.GetValue("message")}");
                return;
            }

            var validationErrors = errorsJson
                .Cast<JObject>()
                .ToDictionary(json => $"{json.GetValue("code")}",
                    json => $"{json.GetValue("message")}");

            GatewayValidationException.ThrowFromErrorList(validationErrors);
        }

        /// <summary>
        /// Invoice item types that count as charged items; PaymentFromJsonObject treats every other
        /// type as a fee.
        /// </summary>
        private bool IsChildCarePayment(string type) => type == "on_demand_payment" || type == "addon_payment";

        #endregion

        #region Json helpers

        private JObject CustomerToJsonObject(CustomerGateway customer)
        {
            // The customer's Suburb is sent in the gateway's "city" field.
            var addressJson = new JObject {
                { "address1", customer.Address.StreetLine1 },
                { "address2", customer.Address.StreetLine2 },
                { "postalCode", customer.Address.PostCode },
                { "city", customer.Address.Suburb },
                { "state", customer.Address.State },
            };

            // CustomerId is written twice, as referenceCode and as metadata family-id, so
            // CustomerFromJsonObject can recover it from either.
            return new JObject {
                { "firstName", customer.FirstName },
                { "lastName", customer.LastName },
                { "email", customer.Email },
                { "mobilePhone", customer.MobileNumber },
                { "referenceCode", customer.CustomerId },
                { "address", addressJson },
                { "metadata",  new JObject { {"family-id", customer.CustomerId } } }
            };
        }

        private CustomerGateway CustomerFromJsonObject(JObject json)
        {
            var result = new CustomerGateway {
                FirstName = json.GetValue("firstName")?.ToString(),
                LastName = json.GetValue("lastName")?.ToString(),
                Email = json.GetValue("email")?.ToString(),
                MobileNumber = json.GetValue("mobilePhone")?.ToString(),

                GatewayCustomerId = json.GetValue("id")?.ToString(),
                CustomerId = json.GetValue("referenceCode")?.ToString()
            };

            // Address fields are filled only when the reply has an address object; otherwise the
            // customer's address keeps whatever values it had at construction.
            if (json.GetValue("address") is JObject addressJson) {
                result.Address.StreetLine1 = addressJson.GetValue("address1")?.ToString();
                result.Address.StreetLine2 = addressJson.GetValue("address2")?.ToString();
                result.Address.PostCode = addressJson.GetValue("postalCode")?.ToString();
                result.Address.City = addressJson.GetValue("city")?.ToString();
                result.Address.State = addressJson.GetValue("state")?.ToString();
            }

            var metadata = json.GetValue("metadata") as JObject;
            // Falls back to the metadata family-id only when referenceCode is missing or empty, so
            // a customer created with either field still maps back to the program's id.
            if (string.IsNullOrEmpty(result.CustomerId)) {
                result.CustomerId = metadata?.GetValue("family-id")?.ToString();
            }

            return result;
        }

        public CreatePaymentMethodResult PaymentMethodFromJson(JObject json)
        {
            var result = new CreatePaymentMethodResult {
                PaymentToken = json.GetValue("paymentMethodToken")?.ToString(),
                PaymentType = StatusCodeMapper.PaymentTypeFromGateway(json.GetValue("type")?.ToString())
            };

            return result;
        }

        /// <summary>
        /// Maps an invoice to a Payment. The memo becomes ReferenceCode, matching what
        /// PaymentRequestToJson sends, and the mapped status drives the settlement date.
        /// </summary>
        public Payment PaymentFromJsonObject(JObject json)
        {
            var payment = new Payment {
                Id = json.GetValue("id")?.ToString(),
                InvoiceId = json.GetValue("documentNumber")?.ToString(),
                Date = Utils.ParseDate(json.GetValue("date")?.ToString(), "yyyy-MM-dd"),
                GatewayStatus = json.GetValue("status")?.ToString(),
                ReferenceCode = json.GetValue("memo")?.ToString(),
                GatewayCustomerId = json.GetValue("customerId")?.ToString(),
                PaymentMethod = json.GetValue("paymentMethodToken")?.ToString()
            };
            payment.Status = StatusCodeMapper.PaymentStatusFromGateway(payment.GatewayStatus);

            // Only a mapped status of "paid" copies the invoice date into SettlementDate; every
            // other status leaves it unset.
            if (payment.Status == "paid") {
                payment.SettlementDate = payment.Date;
            }

            if (json.GetValue("failedPaymentReason") is JObject failedReasonJson) {
                payment.FailedPaymentCode = failedReasonJson.GetValue("code")?.ToString();
                payment.FailedPaymentReason = failedReasonJson.GetValue("description")?.ToString();
            }

            // Items are split by type: "on_demand_payment" and "addon_payment" lines become Items,
            // and all other lines become Fees with their raw type kept. Without an items array,
            // both lists keep their initial values.
            if (json.GetValue("items") is JArray itemsJson) {
                var items = itemsJson.Cast<JObject>().ToList();
                payment.Items = items
                    .Where(j => IsChildCarePayment($"{j.GetValue("type")}"))
                    .Select(PaymentItemFromJson)
                    .ToList();

                payment.Fees = items
                    .Where(j => !IsChildCarePayment($"{j.GetValue("type")}"))
                    .Select(PaymentTransactionFeeFromJson)
                    .ToList();
            }

            // The full response is also kept as a dictionary, so fields not mapped above remain
            // available to callers.
            payment.AdditionalData = json.ToObject<Dictionary<string, Object>>();

            return payment;
        }

        private PaymentItem PaymentItemFromJson(JObject json)
        {
            var result = new PaymentItem();

            var amountJson = json.GetValue("amount") as JObject;
            // The amount is read from the nested amount.value, with 0 passed to TryConvert as the
            // fallback for a missing or unparsable value.
            result.Amount = Utils.TryConvert(amountJson?.GetValue("value")?.ToString(), 0M);
            result.Description = json.GetValue("description")?.ToString();
            result.ReferenceCode = json.GetValue("accountingCode")?.ToString();

            return result;
        }

        private PaymentTransactionFee PaymentTransactionFeeFromJson(JObject json)
        {
            var result = new PaymentTransactionFee();

            var amountJson = json.GetValue("amount") as JObject;
            result.Amount = Utils.TryConvert(amountJson?.GetValue("value")?.ToString(), 0M);
            result.Description = json.GetValue("description")?.ToString();
            result.GatewayType = json.GetValue("type")?.ToString();

            return result;
        }

        public JObject PaymentRequestToJson(PaymentRequest payment)
        {
            // Every item is sent in AUD with a tax rate of 0, and the item's ReferenceCode goes
            // out as accountingCode, which PaymentItemFromJson reads back.
            var items = new JArray();
            foreach (var paymentRequestItem in payment.Items) {
                items.Add(new JObject {
                    {"amount", new JObject {
                        {"value", paymentRequestItem.Amount },
                        {"currency", "AUD"}
                    }},
                    {"tax", new JObject {
                        {"rate", 0}
                    }},
                    {"description", paymentRequestItem.Description},
                    {"accountingCode", paymentRequestItem.ReferenceCode }
                });
            }

            var result = new JObject {
                {"customerId", payment.GatewayCustomerId},
                {"memo", payment.ReferenceCode},
                {"items", items}
            };

            return result;
        }

        #endregion

        /// <summary>
        /// With a JSON content type, the error message and code come from the body's message and
        /// code fields. Otherwise the reason phrase becomes the message and the status code's enum
        /// name, such as "NotFound", becomes the code.
        /// </summary>
        protected override async Task<GatewayResult<T>> ParseResponseErrorAsync<T>(HttpResponseMessage response)
        {
            if (response.Content.Headers.ContentType?.MediaType?.Contains("application/json") == true) {
                var json = await response.ReadAsJObjectAsync();
                var code = json.GetValue("code")?.ToString();
                return GatewayResult.Error<T>(json.GetValue("message")?.ToString(), code);
            }

            return GatewayResult.Error<T>(response.ReasonPhrase, response.StatusCode.ToString());
        }

        /// <summary>
        /// Same logic as the generic overload, for operations whose result carries no data.
        /// </summary>
        protected override async Task<GatewayResult> ParseResponseErrorAsync(HttpResponseMessage response)
        {
            if (response.Content.Headers.ContentType?.MediaType?.Contains("application/json") == true) {
                var json = await response.ReadAsJObjectAsync();
                var code = json.GetValue("code")?.ToString();
                return GatewayResult.Error(json.GetValue("message")?.ToString(), code);
            }

            return GatewayResult.Error(response.ReasonPhrase, response.StatusCode.ToString());
        }

        /// <summary>
        /// Builds a query string from the set fields, in a fixed order, with the status translated
        /// to the gateway's wording. For example, customer "c1" plus a start date gives
        /// "?customerId=c1&amp;from=" followed by the date in yyyy-MM-dd form. With no fields set
        /// it returns null, not an empty string.
        /// </summary>
        public string ParseFilter(ListPaymentsFilter filter)
        {
            var filters = new List<string>();
            if (!string.IsNullOrEmpty(filter.GatewayCustomerId)) {
                filters.Add("customerId=" + filter.GatewayCustomerId);
            }

            if (!string.IsNullOrEmpty(filter.PaymentStatus)) {
                filters.Add("status=" + StatusCodeMapper.PaymentStatusToGateway(filter.PaymentStatus));
            }

            if (filter.StartDate != null) {
                filters.Add("from=" + filter.StartDate.Value.ToString("yyyy-MM-dd"));
            }

            if (filters.Count > 0) {
                return "?" + string.Join("&", filters);
            }

            return null;
        }

        private JObject RefundToJsonObject(RefundRequest refundRequest)
        {
            return new JObject {
                {
                    "amount", new JObject {
                        {"currency", "AUD"},
                        {"value", refundRequest.TotalAmount},
                        {"type", "FIXED_AMOUNT"}
                    }
                }
            };
        }

        private static string FormatTokenUrl(string relativePath = null)
        {
            // Token and vault hosts take "-sandbox" or nothing, while FormatApiUrl uses "-global"
            // for the non-sandbox API host; the relative path is appended unformatted.
            return string.Format(TokenUrl, PaymentConstants.Flags.UseSandbox ? "-sandbox" : "") + relativePath;
        }

        private static string FormatApiUrl(string relativePath = null, params object[] relativePathArgs)
        {
            // The relative path is itself a format string, filled with relativePathArgs; a null
            // path becomes "" so the bare host is returned. A path containing literal braces would
            // be read as placeholders by string.Format.
            return
                string.Format(ApiUrl, PaymentConstants.Flags.UseSandbox ? "-sandbox" : "-global") +
                string.Format(relativePath ?? "", relativePathArgs);
        }

        private static string FormatVaultUrl(string relativePath = null)
        {
            return string.Format(VaultUrl, PaymentConstants.Flags.UseSandbox ? "-sandbox" : "") + relativePath;
        }

        /// <summary>
        /// Hands the first page's response to a PaginationReader, giving it the per-item parser and
        /// BuildGetRequestAsync as its request builder, so any requests it makes go through the
        /// same request preparation as the calls above.
        /// </summary>
        private async Task<IEnumerable<T>> ReadResponseListAsync<T>(HttpResponseMessage response, Func<JObject, T> parser)
        {
            var paginationReader = new PaginationReader<T>(_httpClient) {
                EntityFactory = parser,
                RequestBuilder = BuildGetRequestAsync
            };

            return await paginationReader.ReadResponse(response);
        }
    }
}
