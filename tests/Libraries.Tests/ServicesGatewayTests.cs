using System;
using System.Collections.Generic;
using System.Linq;
using System.Net;
using System.Net.Http;
using System.Threading.Tasks;
using DordaNia.Services.PaymentGateways;
using DordaNia.Services.PaymentGateways.Gateways.ChildcareEasyPay;
using DordaNia.Services.PaymentGateways.Primitives;
using Xunit;

namespace Libraries.Tests
{
    public class ServicesGatewayTests
    {
        private static IPaymentSettings Settings()
        {
            return new GenericPaymentSettings(new Dictionary<string, string>
            {
                { "username", "user" }, { "password", "secret" }, { "api-key", "key-1" },
                { "client-id", "client" }, { "client-secret", "client-secret" }, { "merchant-id", "merchant-1" }
            });
        }

        /// <summary>
        /// EzyPay answers the token request first, then the invoice request with the given answer.
        /// </summary>
        private static ServicesHttpHandler EzyPayHandler(HttpResponseMessage invoiceAnswer)
        {
            return new ServicesHttpHandler(r => r.RequestUri.AbsolutePath == "/token"
                ? ServicesHttpHandler.Json(HttpStatusCode.OK, "{\"access_token\":\"tok-1\",\"expires_in\":3600}")
                : invoiceAnswer);
        }

        [Fact]
        public async Task EzyPayInvoiceBecomesAPaymentWithItemsAndFees()
        {
            var handler = EzyPayHandler(ServicesHttpHandler.Json(HttpStatusCode.OK, @"{
                ""id"": ""inv-1"", ""documentNumber"": ""IN0001"", ""date"": ""2024-03-05"", ""status"": ""paid"",
                ""memo"": ""REF-1"", ""customerId"": ""cust-1"", ""paymentMethodToken"": ""pm-1"",
                ""items"": [
                    { ""type"": ""on_demand_payment"", ""amount"": { ""value"": 120.5 }, ""description"": ""Smith, Jane"", ""accountingCode"": ""child-1"" },
                    { ""type"": ""transaction_fee"", ""amount"": { ""value"": 1.1 }, ""description"": ""Card fee"" }
                ] }"));
            var gateway = new EzyPayPaymentGatewayService(new HttpClient(handler), Settings());

            var result = await gateway.GetPaymentAsync(GetPaymentFilter.FromPaymentId("inv-1"));

            Assert.True(result.WasSuccessful, result.ErrorReason);
            var payment = result.Result;
            Assert.Equal("inv-1", payment.Id);
            Assert.Equal("IN0001", payment.InvoiceId);
            Assert.Equal("REF-1", payment.ReferenceCode);
            Assert.Equal(PaymentStatus.TRANSACTION_STATUS_PAID, payment.Status);
            Assert.Equal(new DateTime(2024, 3, 5), payment.SettlementDate);
            Assert.Equal(120.5M, payment.Items.Single().Amount);
            Assert.Equal("child-1", payment.Items.Single().ReferenceCode);
            Assert.Equal(1.1M, payment.Fees.Single().Amount);

            var invoiceRequest = handler.Requests.Last();
            Assert.EndsWith("/v2/billing/invoices/inv-1", invoiceRequest.Uri.AbsolutePath);
            Assert.Equal("Bearer tok-1", invoiceRequest.Authorization);
            Assert.Equal("merchant-1", invoiceRequest.Headers["merchant"]);
        }

        [Fact]
        public async Task EzyPayErrorAnswerBecomesAnErrorResult()
        {
            var handler = EzyPayHandler(ServicesHttpHandler.Json(HttpStatusCode.NotFound, "{\"code\":\"NOT_FOUND\",\"message\":\"Invoice not found\"}"));
            var gateway = new EzyPayPaymentGatewayService(new HttpClient(handler), Settings());

            var result = await gateway.GetPaymentAsync(GetPaymentFilter.FromPaymentId("inv-9"));

            Assert.False(result.WasSuccessful);
            Assert.Equal("NOT_FOUND", result.ErrorCode);
            Assert.Equal("Invoice not found", result.ErrorReason);
            Assert.Null(result.Result);
        }

        [Fact]
        public async Task ChildcareEasyPayPaymentBecomesAPayment()
        {
            var handler = new ServicesHttpHandler(r => ServicesHttpHandler.Json(HttpStatusCode.OK, @"{
                ""paymentReference"": ""pay-1"", ""merchantUniquePaymentId"": ""REF-2"", ""customerReference"": ""fam-1"",
                ""paymentStatus"": ""Approved"", ""isPaymentSettledToMerchant"": true, ""baseAmount"": ""80.00"",
                ""processingDate"": ""2024-03-05T10:00:00"", ""settlementDate"": ""2024-03-07T00:00:00"" }"));
            var gateway = new ChildcareEasyPayPaymentGateway(new HttpClient(handler), Settings());

            var result = await gateway.GetPaymentAsync(GetPaymentFilter.FromPaymentId("pay-1"));

            Assert.True(result.WasSuccessful, result.ErrorReason);
            Assert.Equal("pay-1", result.Result.Id);
            Assert.Equal("REF-2", result.Result.ReferenceCode);
            Assert.Equal(PaymentStatus.TRANSACTION_STATUS_PAID, result.Result.Status);
            Assert.Equal(80M, result.Result.TotalAmount);
            Assert.Equal(new DateTime(2024, 3, 7), result.Result.SettlementDate);

            var request = handler.Requests.Single();
            Assert.EndsWith("/v2/payments/pay-1", request.Uri.AbsolutePath);
            Assert.Equal("Basic " + Convert.ToBase64String(System.Text.Encoding.UTF8.GetBytes("user:secret")), request.Authorization);
            Assert.Equal("key-1", request.Headers["api-key"]);
        }

        [Fact]
        public async Task ChildcareEasyPayPaidButUnsettledPaymentIsPending()
        {
            var handler = new ServicesHttpHandler(r => ServicesHttpHandler.Json(HttpStatusCode.OK,
                "{\"paymentReference\":\"pay-2\",\"paymentStatus\":\"Approved\",\"isPaymentSettledToMerchant\":false,\"baseAmount\":\"10\"}"));
            var gateway = new ChildcareEasyPayPaymentGateway(new HttpClient(handler), Settings());

            var result = await gateway.GetPaymentAsync(GetPaymentFilter.FromPaymentId("pay-2"));

            Assert.Equal(PaymentStatus.TRANSACTION_STATUS_PENDING, result.Result.Status);
        }

        [Fact]
        public async Task ChildcareEasyPayErrorAnswerBecomesAnErrorResultWithTheModelStateMessages()
        {
            var handler = new ServicesHttpHandler(r => ServicesHttpHandler.Json(HttpStatusCode.BadRequest,
                "{\"message\":\"The request is invalid.\",\"modelState\":{\"payment.amount\":[\"Amount must be positive.\"]}}"));
            var gateway = new ChildcareEasyPayPaymentGateway(new HttpClient(handler), Settings());

            var result = await gateway.GetPaymentAsync(GetPaymentFilter.FromPaymentReference("REF-3"));

            Assert.False(result.WasSuccessful);
            Assert.Equal("invalid request", result.ErrorCode);
            Assert.Equal("Amount must be positive.", result.ErrorReason);
            Assert.EndsWith("/v2/payments/uniqueId/REF-3", handler.Requests.Single().Uri.AbsolutePath);
        }

        [Fact]
        public void ValidatorRefusesACustomerWithoutARequiredField()
        {
            var customer = new CustomerGateway
            {
                FirstName = "Ann",
                LastName = "Smith",
                MobileNumber = "0412345678",
                ContractStartDate = new DateTime(2024, 1, 1),
                Address = { StreetLine1 = "1 Main St", Suburb = "Brisbane", State = "QLD", PostCode = "4000" }
            };

            var result = ChildcareEasyPayValidator.Instance.Validate(customer);

            Assert.False(result.IsValid);
            Assert.Contains(result.ValidationErrors, e => e.Contains("Email"));

            customer.Email = "ann@example.com";
            Assert.True(ChildcareEasyPayValidator.Instance.Validate(customer).IsValid);
        }
    }
}
