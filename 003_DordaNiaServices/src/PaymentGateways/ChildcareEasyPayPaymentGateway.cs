/*
 * Adapts the ChildcareEasyPay REST API to the shared payment-gateway interface. It covers customer
 * profiles, bank and card payment methods, payment requests and payment lookups. Every call builds
 * a URL with ApiUrl, builds a request with the base class helpers, sends it through the injected
 * HttpClient, and maps the JSON reply into the shared models. Non-success replies go through one
 * error parser that turns them into a message and code pair. Credit-card setup takes two calls in
 * order: first create a card proxy, then attach that proxy to the customer's account. Payment
 * status is derived from the gateway status code plus a settlement flag.
 */
namespace DordaNia.Services.PaymentGateways
{
    using DordaNia.Services.PaymentGateways.Gateways;
    using DordaNia.Services.PaymentGateways.Gateways.ChildcareEasyPay;
    using DordaNia.Services.PaymentGateways.Primitives;
    using Newtonsoft.Json;
    using Newtonsoft.Json.Linq;
    using System;
    using System.Collections.Generic;
    using System.Linq;
    using System.Net.Http;
    using System.Net.Http.Headers;
    using System.Text;
    using System.Threading.Tasks;

    /// <summary>
    /// Gateway for ChildcareEasyPay. It supports only payment listing as an advertised feature, and
    /// it rejects cancel and refund outright.
    /// </summary>
    public class ChildcareEasyPayPaymentGateway : PaymentGatewayBase, IPaymentGatewayService
    {
        /// <summary>
        /// Placeholder bank account used by CustomerToJson only when includeDummyBankAccount is
        /// true, and only CreateCustomerAsync asks for it. As a static, one instance is shared by
        /// all gateway objects.
        /// </summary>
        private static readonly JObject DummyBankAccount = new JObject
        {
            { "bsb", "064001" },
            { "accountNumber", "000000" },
            { "accountName", "DO NOT USE" }
        };

        /// <summary>
        /// Base address mask whose {0} slot ApiUrl fills with "uat" for sandbox or with nothing for
        /// live.
        /// </summary>
        const string ApiUri = "https://api{0}.childcareeasypay.com.au";

        private readonly HttpClient _httpClient;

        private readonly IPaymentSettings _paymentSettings;

        /// <summary>
        /// Lazily created by GetPaymentsReaderInstance and then reused for the lifetime of this
        /// gateway instance.
        /// </summary>
        private ChildcareEasyPayPaymentReader _paymentsReader;

        public int ReferenceCodeMaxLength { get; } = 50;

        public ChildcareEasyPayPaymentGateway(HttpClient client, IPaymentSettings paymentSettings)
        {
            // Both dependencies are required, so the constructor throws ArgumentNullException at
            // once rather than failing later on the first request.
            _httpClient = client ?? throw new ArgumentNullException(nameof(client));

            _paymentSettings = paymentSettings ?? throw new ArgumentNullException(nameof(paymentSettings));
        }

        /// <summary>
        /// Creates the payments reader on first use and caches it. The reader pages against the
        /// /v2/payments URL. It gets its requests from BuildGetRequestAsync, so they carry the same
        /// preparation as this class's other GETs, and it converts each item with PaymentFromJson.
        /// </summary>
        private ChildcareEasyPayPaymentReader GetPaymentsReaderInstance()
        {
            return _paymentsReader ?? (_paymentsReader = new ChildcareEasyPayPaymentReader(_httpClient, new Uri(ApiUrl("/v2/payments")))
            {
                PaymentFactory = PaymentFromJson,
                RequestBuilder = BuildGetRequestAsync
            });
        }

        public PaymentConstants.FeatureFlags[] Features
        {
            get
            {
                return new[] { PaymentConstants.FeatureFlags.ListPayments };
            }
        }

        public string GatewayCode
        {
            get
            {
                return "childcare-easypay";
            }
        }

        /// <summary>
        /// Asks the factory for a new mapper on each access. ResolvePaymentStatus reads this
        /// property once for every payment it converts.
        /// </summary>
        public IStatusCodeMapper StatusCodeMapper
        {
            get
            {
                return StatusCodeMapperFactory.CreateMapper("childcare-easypay");
            }
        }

        public Task<GatewayResult> CancelPaymentAsync(CancelPaymentRequest request)
        {
            return Task.FromResult(GatewayResult.Error("Cancel payment not supported by payment gateway."));
        }

        /// <summary>
        /// Credit cards are sent to the proxy flow. Any other method is cast to BankPaymentMethod,
        /// so a non-card method of another type throws InvalidCastException here.
        /// </summary>
        public async Task<GatewayResult<CreatePaymentMethodResult>> CreatePaymentMethodAsync(PaymentMethod paymentMethod)
        {
            if (paymentMethod.IsCreditCard)
            {
                return await UpdateCreditCardAsync((CreditCardPaymentMethod) paymentMethod);
            }

            var result = await UpdateBankDetails((BankPaymentMethod) paymentMethod);

            // The bank path reports PaymentType "bank" with no PaymentToken. Unlike the card path,
            // the account is updated directly and no token comes back.
            return result.WasSuccessful ?
                GatewayResult.Success(new CreatePaymentMethodResult
                {
                    GatewayCustomerId = paymentMethod.GatewayCustomerId,
                    PaymentType = "bank"
                }) :
                GatewayResult.Error<CreatePaymentMethodResult>(result.ErrorReason, result.ErrorCode);
        }

        /// <summary>
        /// Reads the customer profile. Success returns the mapped customer, 400 and 404 get fixed
        /// messages, and any other failure goes to the shared error parser.
        /// </summary>
        public async Task<GatewayResult<CustomerGateway>> GetCustomerByIdAsync(string customerGatewayId)
        {
            var path = ApiUrl($"/v2/customers/{customerGatewayId}/profile");

            var request = await BuildGetRequestAsync(path);

            var response = await _httpClient.SendAsync(request);

            if (response.IsSuccessStatusCode)
            {
                var json = await response.ReadAsJObjectAsync();

                var result = CustomerFromJson(json);

                // The requested id overrides whatever CustomerFromJson took from
                // customerReference, so callers get back the id they asked for.
                result.GatewayCustomerId = customerGatewayId;

                return GatewayResult.Success(result);
            }

            if (response.StatusCode == System.Net.HttpStatusCode.BadRequest)
            {
                return GatewayResult.Error<CustomerGateway>("Invalid customer reference.");
            }

            if (response.StatusCode == System.Net.HttpStatusCode.NotFound)
            {
                return GatewayResult.Error<CustomerGateway>("Unable to find the customer by the reference provided.");
            }

            return await ParseResponseErrorAsync<CustomerGateway>(response);
        }

        /// <summary>
        /// The gateway keys customers by their reference, so a lookup by reference is the same call
        /// as a lookup by id.
        /// </summary>
        public Task<GatewayResult<CustomerGateway>> GetCustomerByReferenceAsync(string reference)
        {
            return GetCustomerByIdAsync(reference);
        }

        /// <summary>
        /// Returns the raw payment JSON without converting it. Callers that need fields which
        /// Payment does not model can use this instead of GetPaymentAsync.
        /// </summary>
        public async Task<GatewayResult<JObject>> GetPaymentObjectByIdAsync(string paymentId)
        {
            var path = ApiUrl($"/v2/payments/{paymentId}");

            var request = await BuildGetRequestAsync(path);

            var response = await _httpClient.SendAsync(request);

            if (response.IsSuccessStatusCode)
            {
                var jsonObject = await response.ReadAsJObjectAsync();

                return GatewayResult.Success(jsonObject);
            }

            return await ParseResponseErrorAsync<JObject>(response);
        }

        /// <summary>
        /// Lists the entries of a batch payment. The reply body is parsed as a JSON array, so a
        /// non-array body throws from JArray.Parse.
        /// </summary>
        public async Task<GatewayResult<JArray>> GetBatchPaymentsAsync(string batchPaymentId)
        {
            var path = ApiUrl($"/v2/batchpayments/{batchPaymentId}/entries");

            var request = await BuildGetRequestAsync(path);

            var response = await _httpClient.SendAsync(request);

            if (response.IsSuccessStatusCode)
            {
                var content = await response.Content.ReadAsStringAsync();

                return GatewayResult.Success(JArray.Parse(content));
            }

            return await ParseResponseErrorAsync<JArray>(response);
        }

        /// <summary>
        /// A non-blank PaymentReference takes priority over PaymentId and is looked up under the
        /// uniqueId route. It is escaped first, so a reference "A B" becomes "uniqueId/A%20B".
        /// </summary>
        public async Task<GatewayResult<Payment>> GetPaymentAsync(GetPaymentFilter filter)
        {
            var identifier = string.IsNullOrWhiteSpace(filter.PaymentReference)
                ? filter.PaymentId
                : "uniqueId/" + Uri.EscapeDataString(filter.PaymentReference);

            var path = ApiUrl($"/v2/payments/{identifier}");

            var request = await BuildGetRequestAsync(path);

            var response = await _httpClient.SendAsync(request);

            if (response.IsSuccessStatusCode)
            {
                var paymentJson = await response.ReadAsJObjectAsync();

                return GatewayResult.Success(PaymentFromJson(paymentJson));
            }

            return await ParseResponseErrorAsync<Payment>(response);
        }

        /// <summary>
        /// Builds the query from the filter and hands it to the cached reader. The reader's result
        /// is wrapped as success without further checks here.
        /// </summary>
        public async Task<GatewayResult<IEnumerable<Payment>>> GetPaymentsAsync(ListPaymentsFilter filter)
        {
            var queryString = ListPaymentsFilterToQueryString(filter);

            return GatewayResult.Success(await GetPaymentsReaderInstance().GetPaymentsAsync(queryString));
        }

        public IEntityValidator GetValidator()
        {
            return ChildcareEasyPayValidator.Instance;
        }

        /// <summary>
        /// Only the exact string "credit-card" takes the single-payment route. Every other method
        /// type, including a null one, is sent as a one-entry batch payment.
        /// </summary>
        public async Task<GatewayResult<RequestPaymentResult>> RequestPaymentAsync(PaymentRequest paymentRequest)
        {
            if (paymentRequest.PaymentMethodType == "credit-card")
            {
                return await RequestOneOffPaymentAsync(paymentRequest);
            }

            return await RequestSingleBatchPaymentAsync(paymentRequest);
        }

        public Task<GatewayResult> RequestRefundAsync(RefundRequest request)
        {
            return Task.FromResult(GatewayResult.Error("Refund payments are not supported by ChildCare EasyPay"));
        }

        /// <summary>
        /// A non-empty GatewayCustomerId means the customer already exists at the gateway and is
        /// updated in place. A null or empty id creates a new customer.
        /// </summary>
        public Task<GatewayResult<CustomerGateway>> UpdateOrCreateCustomerAsync(CustomerGateway entity)
        {
            if (!string.IsNullOrEmpty(entity.GatewayCustomerId))
            {
                return UpdateCustomerAsync(entity);
            }

            return CreateCustomerAsync(entity);
        }

        /// <summary>
        /// Two calls in order: the card details are exchanged for a proxy token, then that token is
        /// attached to the customer's account. If either call fails, its error is returned and
        /// nothing further is sent.
        /// </summary>
        public async Task<GatewayResult<CreatePaymentMethodResult>> UpdateCreditCardAsync(CreditCardPaymentMethod creditCardPaymentMethod)
        {
            var result = await CreateCardProxyAsync(creditCardPaymentMethod);

            if (!result.WasSuccessful)
            {
                return GatewayResult.Error<CreatePaymentMethodResult>(result.ErrorReason, result.ErrorCode);
            }

            var cardProxy = result.Result;

            var updateResult = await UpdateCreditCardDetails(creditCardPaymentMethod.GatewayCustomerId, cardProxy);

            if (!updateResult.WasSuccessful)
            {
                return GatewayResult.Error<CreatePaymentMethodResult>(updateResult.ErrorReason, updateResult.ErrorCode);
            }

            // The proxy token is returned as PaymentToken so callers can store the card without
            // keeping the raw card number.
            return GatewayResult.Success(
                new CreatePaymentMethodResult
                {
                    GatewayCustomerId = creditCardPaymentMethod.GatewayCustomerId,
                    PaymentToken = cardProxy,
                    PaymentType = "credit-card"
                }
            );
        }

        /// <summary>
        /// Replaces the customer's account with the given bank details through PUT. The label
        /// stamps the local time of the update in dd/MM/yy HH:mm form.
        /// </summary>
        private async Task<GatewayResult> UpdateBankDetails(BankPaymentMethod paymentMethod)
        {
            var bankAccountJson = new JObject
            {
                {"bankAccount", new JObject
                {
                    { "bsb", paymentMethod.BankNumber },
                    { "accountNumber", paymentMethod.AccountNumber },
                    { "accountName", paymentMethod.AccountName },
                    {"label", string.Format("Updated on {0:dd/MM/yy HH:mm}", DateTime.Now) }
                } }
            };

            var apiUrl = ApiUrl($"/v2/customers/{paymentMethod.GatewayCustomerId}/account");

            var request = await BuildPutJsonRequestAsync(apiUrl, bankAccountJson);

            var response = await _httpClient.SendAsync(request);

            if (!response.IsSuccessStatusCode)
            {
                return await ParseResponseErrorAsync(response);
            }

            return GatewayResult.Success();
        }

        /// <summary>
        /// Builds HTTP Basic credentials from the username and password settings, encoded as base64
        /// of "username:password" in UTF-8.
        /// </summary>
        void SetAuthenticationToken(HttpRequestMessage request)
        {
            var userName = _paymentSettings.Get<string>("username");
            var password = _paymentSettings.Get<string>("password");

            var encodedToken = Convert.ToBase64String(Encoding.UTF8.GetBytes($"{userName}:{password}"));

            request.Headers.Authorization = new AuthenticationHeaderValue("Basic", encodedToken);
        }

        /// <summary>
        /// Overrides the base request hook. It adds Basic authentication and an api-key header
        /// taken from settings. TryAddWithoutValidation is used so the header value is not checked
        /// against HTTP header format rules.
        /// </summary>
        protected override Task PrepareRequestAsync(HttpRequestMessage request)
        {
            SetAuthenticationToken(request);

            request.Headers.TryAddWithoutValidation("api-key", _paymentSettings.Get<string>("api-key"));

            return Task.CompletedTask;
        }

        /// <summary>
        /// Creates the customer with the placeholder bank account in the payload. The reply may
        /// wrap the customer in a "profile" object; if "profile" is missing or is not an object,
        /// the whole reply is mapped.
        /// </summary>
        private async Task<GatewayResult<CustomerGateway>> CreateCustomerAsync(CustomerGateway customer)
        {
            var json = CustomerToJson(customer, true);

            var path = ApiUrl("/v2/customers");

            var request = await BuildPostJsonRequestAsync(path, json);

            var response = await _httpClient.SendAsync(request);

            if (!response.IsSuccessStatusCode)
            {
                return await ParseResponseErrorAsync<CustomerGateway>(response);
            }

            var jsonObject = await response.ReadAsJObjectAsync();

            var profile = jsonObject.GetValue("profile") as JObject;

            return GatewayResult.Success(CustomerFromJson(profile ?? jsonObject));
        }

        /// <summary>
        /// Sends the profile through PUT without a bank account, so an existing account on file is
        /// not touched.
        /// </summary>
        private async Task<GatewayResult<CustomerGateway>> UpdateCustomerAsync(CustomerGateway customer)
        {
            var json = CustomerToJson(customer);

            var path = ApiUrl($"/v2/customers/{customer.GatewayCustomerId}/profile");

            var request = await BuildPutJsonRequestAsync(path, json);

            var response = await _httpClient.SendAsync(request);

            if (!response.IsSuccessStatusCode)
            {
                return await ParseResponseErrorAsync<CustomerGateway>(response);
            }

            // A 204 reply has no body to parse, so the input customer is returned unchanged as the
            // result.
            if (response.StatusCode == System.Net.HttpStatusCode.NoContent)
            {
                return GatewayResult.Success(customer);
            }

            var jsonObject = await response.ReadAsJObjectAsync();

            var result = CustomerFromJson(jsonObject);
           
            return GatewayResult.Success(result);
        }

        /// <summary>
        /// Registers the card with the gateway and gets back a proxy token. Each call sends a new
        /// random customerUniqueId. The card number is reduced to its digits and the expiry is
        /// written as MM/yy.
        /// </summary>
        private async Task<GatewayResult<string>> CreateCardProxyAsync(CreditCardPaymentMethod paymentMethod)
        {
            var json = new JObject
            {
                { "customerUniqueId", Guid.NewGuid().ToString() },
                { "cardNumber", Utils.OnlyNumbers(paymentMethod.AccountNumber) },
                { "expiry", paymentMethod.ExpiryDate.ToString("MM/yy") },
                { "cardHolderName", Utils.RemoveSpecialCharacters(paymentMethod.AccountName, true) }
            };

            var path = ApiUrl("/v2/cardproxies");

            var request = await BuildPostJsonRequestAsync(path, json);

            var response = await _httpClient.SendAsync(request);

            if (!response.IsSuccessStatusCode)
            {
                return await ParseResponseErrorAsync<string>(response);
            }

            var content = await response.ReadAsJObjectAsync();

            // If the reply has no cardProxy field, the result is still a success but holds a null
            // token.
            return GatewayResult.Success(content.GetValue("cardProxy")?.ToString());
        }

        /// <summary>
        /// Attaches a card proxy to the customer's account through the same account endpoint
        /// UpdateBankDetails uses, with a local-time label.
        /// </summary>
        private async Task<GatewayResult> UpdateCreditCardDetails(string customerId, string cardProxy)
        {
            var json = new JObject
            {
                { "creditCardProxy", new JObject
                    {
                        { "cardProxy", cardProxy },
                        { "label", string.Format("Updated on {0:dd/MM/yy HH:mm}", DateTime.Now) }
                    }
                }
            };

            var path = ApiUrl($"/v2/customers/{customerId}/account");

            var request = await BuildPutJsonRequestAsync(path, json);

            var response = await _httpClient.SendAsync(request);

            if (!response.IsSuccessStatusCode)
            {
                return await ParseResponseErrorAsync(response);
            }

            return GatewayResult.Success();
        }

        /// <summary>
        /// Parses a reply body that is a JSON array of payments. Entries with a non-blank
        /// retryPaymentReference are skipped, so a payment that has such a reference is not listed.
        /// </summary>
        private async Task<GatewayResult<IEnumerable<Payment>>> ReadPaymentsAsync(HttpResponseMessage response)
        {
            using (var stream = await response.Content.ReadAsStreamAsync())
            using (var textReader = new System.IO.StreamReader(stream))
            using (var jsonReader = new JsonTextReader(textReader))
            {
                // The cast requires the body to be a JSON array. An object body throws
                // InvalidCastException.
                var jsonPayments = (JArray)await JToken.ReadFromAsync(jsonReader);

                var payments = from json in jsonPayments.Cast<JObject>()
                               where !json.TryGetValue("retryPaymentReference", StringComparison.CurrentCultureIgnoreCase, out JToken reference) ||
                                        string.IsNullOrWhiteSpace(reference.ToString())
                               select PaymentFromJson(json);

                // ToList runs the filter and PaymentFromJson once, inside the using block, so
                // enumerating the result again does not repeat the conversion.
                return GatewayResult.Success(payments.ToList().AsEnumerable());
            }
        }

        /// <summary>
        /// Sends one payment as a one-entry batch, using the request's TransactionId as batchId.
        /// The payment itself has not run yet, so the result is reported as pending with the batch
        /// id.
        /// </summary>
        private async Task<GatewayResult<RequestPaymentResult>> RequestSingleBatchPaymentAsync(PaymentRequest paymentRequest)
        {
            var apiUrl = ApiUrl($"/v2/batchpayments");

            var paymentRequestJson = PaymentRequestToJson(paymentRequest);

            var requestJsonPayload = JObject.FromObject(new { payments = new[] { paymentRequestJson }, batchId = paymentRequest.TransactionId });

            var request = await BuildPostJsonRequestAsync(apiUrl, requestJsonPayload);

            var response = await _httpClient.SendAsync(request);
            
            if (!response.IsSuccessStatusCode)
            {
                return await ParseResponseErrorAsync<RequestPaymentResult>(response);
            }

            var jsonResponseMessage = await response.ReadAsJObjectAsync();

            // The batch id fills both Id and AdditionalReference. Later lookups of this payment
            // therefore go by batch, for example through GetBatchPaymentsAsync.
            var batchId = jsonResponseMessage.GetValue("batchPaymentId").ToString();

            return GatewayResult.Success(new RequestPaymentResult
            {
                GatewayCustomerId = paymentRequest.GatewayCustomerId,
                Status = "pending",
                Id = batchId,
                PaymentMethod = paymentRequest.PaymentMethod,
                PaymentMethodType = paymentRequest.PaymentMethodType,
                GatewayStatus = "pending",
                InvoiceId = null,
                ReferenceCode = paymentRequest.ReferenceCode,
                TotalAmount = paymentRequest.TotalAmount,
                AdditionalReference = batchId
            });
        }

        /// <summary>
        /// Posts a single card payment. The reply is converted with PaymentFromJson, so Id,
        /// GatewayStatus and InvoiceId come from the gateway's answer.
        /// </summary>
        private async Task<GatewayResult<RequestPaymentResult>> RequestOneOffPaymentAsync(PaymentRequest paymentRequest)
        {
            var apiUrl = ApiUrl($"/v2/payments");

            var paymentRequestJson = PaymentRequestToJson(paymentRequest);
            
            var request = await BuildPostJsonRequestAsync(apiUrl, paymentRequestJson);

            var response = await _httpClient.SendAsync(request);

            if (!response.IsSuccessStatusCode)
            {
                return await ParseResponseErrorAsync<RequestPaymentResult>(response);
            }

            var jsonResponseMessage = await response.ReadAsJObjectAsync();

            var createdPayment = PaymentFromJson(jsonResponseMessage);

            // Status is set to "pending" whatever the reply says. The gateway's own status is kept
            // only in GatewayStatus.
            return GatewayResult.Success(new RequestPaymentResult
            {
                GatewayCustomerId = paymentRequest.GatewayCustomerId,
                Status = "pending",
                Id = createdPayment.Id,
                PaymentMethod = paymentRequest.PaymentMethod,
                PaymentMethodType = paymentRequest.PaymentMethodType,
                GatewayStatus = createdPayment.GatewayStatus,
                InvoiceId = createdPayment.InvoiceId,
                ReferenceCode = paymentRequest.ReferenceCode,
                TotalAmount = paymentRequest.TotalAmount
            });
        }

        /// <summary>
        /// Joins the sandbox or live base address with the path. A null path yields just the base
        /// address, because string concatenation treats null as empty.
        /// </summary>
        private string ApiUrl(string relativePath = null)
        {
            var useSandbox = PaymentConstants.Flags.UseSandbox;

            var urlMask = string.Format(ApiUri, useSandbox ? "uat" : string.Empty);

            return urlMask + relativePath;
        }

        /// <summary>
        /// Turns an error reply into a message and code pair. JSON bodies give the code "invalid
        /// request". Any other body gives the reason phrase and the status code name, for example
        /// "NotFound".
        /// </summary>
        private async Task<Tuple<string, string>> ParseResponseErrorToTuple(HttpResponseMessage response)
        {
            var isJson = response.Content?.Headers?.ContentType?.MediaType?.Contains("application/json");

            if (isJson == true)
            {
                var responseObj = await response.ReadAsJObjectAsync();

                // Missing message or exceptionMessage fields give null, so the message may be null
                // or may hold only the exception part.
                var message = responseObj.GetValue("message")?.ToString();

                var exceptionMessage = responseObj.GetValue("exceptionMessage")?.ToString();

                if (!string.IsNullOrWhiteSpace(exceptionMessage))
                {
                    message += " Exception: " + exceptionMessage;
                }

                // modelState maps each field to an array of error strings. When any exist they
                // replace the message entirely. For example, {"email": ["a"], "mobile": ["b"]}
                // gives "a" and "b" on separate lines.
                if (responseObj.GetValue("modelState") is JObject paymentEntityError)
                {
                    var modelStateErrorMessages = new List<string>();

                    foreach (var modelStateError in paymentEntityError)
                    {
                        if (modelStateError.Value is JArray errors)
                        {
                            modelStateErrorMessages.AddRange(
                                 errors.Select(token => token.ToString())
                            );
                        }
                    }

                    if (modelStateErrorMessages.Count > 0)
                    {
                        message = string.Join(Environment.NewLine, modelStateErrorMessages);
                    }
                }

                return Tuple.Create(message, "invalid request");
            }

            return Tuple.Create(response.ReasonPhrase, response.StatusCode.ToString());
        }

        /// <summary>
        /// Generic version of the error parser for typed results. It shares one parsing routine
        /// with the untyped version, so both report errors the same way.
        /// </summary>
        protected override async Task<GatewayResult<T>> ParseResponseErrorAsync<T>(HttpResponseMessage response)
        {
            var result = await ParseResponseErrorToTuple(response);

            return GatewayResult.Error<T>(result.Item1, result.Item2);
        }

        protected override async Task<GatewayResult> ParseResponseErrorAsync(HttpResponseMessage response)
        {
            var result = await ParseResponseErrorToTuple(response);

            return GatewayResult.Error(result.Item1, result.Item2);
        }

        /// <summary>
        /// Maps a customer to the gateway's profile JSON. A null Address gives null address fields
        /// while country stays "AU". The contract start date is sent as yyyy-MM-dd, and
        /// paymentOption is sent as 26.
        /// </summary>
        private JObject CustomerToJson(CustomerGateway customer, bool includeDummyBankAccount = false)
        {
            var addressJson = new JObject
            {
                { "address1", customer.Address?.StreetLine1 },
                { "address2", customer.Address?.StreetLine2 },
                { "suburb", customer.Address?.Suburb },
                { "state", customer.Address?.State },
                { "postcode", customer.Address?.PostCode },
                { "country", "AU" }
            };

            var result = new JObject
            {
                { "customerReference", customer.CustomerId},
                { "firstName", customer.FirstName },
                { "lastName", customer.LastName },
                { "address", addressJson },
                { "email", customer.Email },
                { "mobile", customer.MobileNumber },
                { "paymentStartDate", customer.ContractStartDate?.ToString("yyyy-MM-dd") },
                { "dateOfBirth", customer.BirthDate },
                { "paymentOption", 26 }
            };

            // Only customer creation passes true here, so profile updates never send a bank
            // account.
            if (includeDummyBankAccount)
            {
                result.Add("bankAccount", DummyBankAccount);
            }

            return result;
        }

        /// <summary>
        /// Maps profile JSON back to a customer. customerReference fills both CustomerId and
        /// GatewayCustomerId, because the gateway keys customers by that reference.
        /// </summary>
        private CustomerGateway CustomerFromJson(JObject json)
        {
            var result = new CustomerGateway
            {
                CustomerId = json.GetValue("customerReference")?.ToString(),
                GatewayCustomerId = json.GetValue("customerReference")?.ToString(),
                FirstName = json.GetValue("firstName")?.ToString(),
                LastName = json.GetValue("lastName")?.ToString(),
                Email = json.GetValue("email")?.ToString(),
                MobileNumber = json.GetValue("mobile")?.ToString()
            };

            // Address fields are written into the Address object already on the new
            // CustomerGateway. They are only set when the reply has an address object.
            if (json.GetValue("address") is JObject address)
            {
                result.Address.StreetLine1 = address.GetValue("address1")?.ToString();
                result.Address.StreetLine2 = address.GetValue("address2")?.ToString();
                result.Address.Suburb = address.GetValue("suburb")?.ToString();
                result.Address.State = address.GetValue("state")?.ToString();
                result.Address.PostCode = address.GetValue("postcode")?.ToString();
            }

            return result;
        }

        /// <summary>
        /// Converts gateway payment JSON to a Payment with a single item holding baseAmount. The
        /// raw fields are all copied into AdditionalData, so fields this method does not map remain
        /// reachable.
        /// </summary>
        private Payment PaymentFromJson(JObject json)
        {
            var payment = new Payment
            {
                Date = json.GetValue("processingDate")?.ToObject<DateTime?>(),
                FailedPaymentCode = json.GetValue("failureCode")?.ToString(),
                FailedPaymentReason = json.GetValue("failureReason")?.ToString(),
                GatewayCustomerId = json.GetValue("customerReference")?.ToString(),
                Id = json.GetValue("paymentReference")?.ToString(), // This is the unique id of a payment
                GatewayStatus = json.GetValue("paymentStatus")?.ToString(),
                SettlementDate = json.GetValue("settlementDate")?.ToObject<DateTime?>(),
                ReferenceCode = json.GetValue("merchantUniquePaymentId")?.ToString() // This is the unique id of a payment provided by the merchant
            };
            
            payment.Status = ResolvePaymentStatus(json);

            var items = new List<PaymentItem>
            {
                new PaymentItem
                {
                    // A missing baseAmount is treated as 0, so the item amount is 0 instead of the
                    // parse failing.
                    Amount = decimal.Parse(json.GetValue("baseAmount")?.ToString() ?? "0"),
                    Description = payment.ReferenceCode
                }
            };

            payment.Items = items;
            payment.AdditionalData = json.ToObject<Dictionary<string, object>>();

            return payment;
        }

        /// <summary>
        /// Maps paymentStatus through the status mapper, then downgrades "paid" to "pending" until
        /// isPaymentSettledToMerchant is true. A missing or null flag counts as not settled, so
        /// "paid" with no flag also yields "pending".
        /// </summary>
        private string ResolvePaymentStatus(JObject paymentObject)
        {
            paymentObject.TryGetValue("isPaymentSettledToMerchant", out JToken isPaymentSettledToMerchant);

            var paySettled = isPaymentSettledToMerchant?.ToObject<bool?>() ?? false;
            var gatewayStatus = paymentObject.GetValue("paymentStatus")?.ToString();
            var status = StatusCodeMapper.PaymentStatusFromGateway(gatewayStatus);

            // Weirdness: If the payment is actually returned as paid, but settlement has not happened
            //            yet, then overwrite the status with 'pending'. It's misleading to have a payment
            //            with a status of 'paid' and 'pending settlement'
            if (status == "paid" && !paySettled)
            {
                return "pending";
            }

            return status;
        }

        /// <summary>
        /// Builds the minimal payment body: the customer, the amount and the merchant reference
        /// that PaymentFromJson later reads back as ReferenceCode.
        /// </summary>
        private JObject PaymentRequestToJson(PaymentRequest payment)
        {
            var jsonRequest = new JObject
            {
                { "customerReference", payment.GatewayCustomerId },
                { "paymentAmount", payment.TotalAmount },
                { "merchantUniquePaymentId", payment.ReferenceCode },
            };

            return jsonRequest;
        }

        /// <summary>
        /// Joins the set filters with "&amp;" in a fixed order: from date, to date, then customer.
        /// With only GatewayCustomerId "C1" set the result is "customerReference=C1", and with
        /// nothing set it is an empty string.
        /// </summary>
        private string ListPaymentsFilterToQueryString(ListPaymentsFilter filter)
        {
            var queryStringParams = new List<string>();

            if (filter.StartDate != null)
            {
                // Dates are formatted as yyyy-MM-dd, the same format CustomerToJson uses for
                // paymentStartDate.
                queryStringParams.Add(string.Format("fromProcessedDate={0:yyyy-MM-dd}", filter.StartDate));
            }

            if (filter.EndDate != null)
            {
                queryStringParams.Add(string.Format("toProcessedDate={0:yyyy-MM-dd}", filter.EndDate));
            }

            if (!string.IsNullOrWhiteSpace(filter.GatewayCustomerId))
            {
                queryStringParams.Add("customerReference=" + filter.GatewayCustomerId);
            }

            return string.Join("&", queryStringParams);
        }
    }
}
