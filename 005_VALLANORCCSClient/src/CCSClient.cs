/*
 * Groups the CCS API area clients behind one object and builds each of the twelve in the
 * constructor from the same HttpClient, configuration accessor, auth client and logger factory.
 * Every sub-client receives those same instances, so they share one HttpClient, one configuration
 * source and one token source. The facade holds no other state.
 */
using System.Net.Http;
using VALLANOR.CCS.Client.CustomClients;
using Microsoft.Extensions.Logging;

namespace VALLANOR.CCS.Client
{
    /// <summary>
    /// The CCS creche payment providers client 
    /// </summary>
    public class CCSClient : ICCSClient
    {
        /// <summary>Enrolment client</summary>
        public IEnrolmentsClient Enrolment { get; }
        /// <summary>ChildWellbeing client</summary>
        public IACCSClient ChildWellbeing { get; }
        /// <summary>Debt client</summary>
        public IDebtClient Debt { get; }
        /// <summary>Entitlement client</summary>
        public IEntitlementClient Entitlement { get; }
        /// <summary>Preload Payment client</summary>
        public IPaymentsClient Payment { get; }
        /// <summary>ReturnFeeReduction client</summary>
        public IReturnFeeReductionClient ReturnFeeReduction { get; }
        /// <summary>Session report client</summary>
        public ISessionReportsClient SessionReport { get; }
        /// <summary>SubsidySession client</summary>
        public ISessionSubsidiesClient SessionSubsidy { get; }
        /// <summary>Account Management client</summary>
        public IAccountManagementClient AccountManagement { get; }
        /// <summary>Event Management client</summary>
        public IEventManagementClient EventManagement { get; }

        /// <summary>Messages</summary>
        public IMessagesClient Messages { get; }

        /// <summary>Care Vacancy</summary>
        public ICareVacancyClient CareVacancy { get; }
        
        /// <summary>
        /// Creates an instance of the <see cref="CCSClient"/>
        /// </summary>
        /// <param name="httpClient"></param>
        /// <param name="serviceConfigurationAccessor">Configuration</param>
        /// <param name="authClient">The auth client</param>
        /// <param name="loggerFactory">The logger factory</param>
        public CCSClient(HttpClient httpClient,
            ICCSServiceConfigurationAccessor serviceConfigurationAccessor,
            ICCSAuthClient authClient,
            ILoggerFactory loggerFactory)
        {
            // All sub-clients are created eagerly here, so constructing a CCSClient builds all
            // twelve even if only one area is used. A change to the shared constructor arguments
            // must be applied to every line below.
            Enrolment = new EnrolmentsClient(httpClient, serviceConfigurationAccessor, authClient, loggerFactory);
            // The ChildWellbeing property is backed by the ACCSClient type.
            ChildWellbeing = new ACCSClient(httpClient, serviceConfigurationAccessor, authClient, loggerFactory);
            Debt = new DebtClient(httpClient, serviceConfigurationAccessor, authClient, loggerFactory);
            Entitlement = new EntitlementClient(httpClient, serviceConfigurationAccessor, authClient, loggerFactory);
            Payment = new PaymentsClient(httpClient, serviceConfigurationAccessor, authClient, loggerFactory);
            ReturnFeeReduction = new ReturnFeeReductionClient(httpClient, serviceConfigurationAccessor, authClient, loggerFactory);
            SessionReport = new SessionReportsClient(httpClient, serviceConfigurationAccessor, authClient, loggerFactory);
            SessionSubsidy = new SessionSubsidiesClient(httpClient, serviceConfigurationAccessor, authClient, loggerFactory);
            // The properties are get-only and set only here, so the set of area clients cannot
            // change after construction.
            AccountManagement = new AccountManagementClient(httpClient, serviceConfigurationAccessor, authClient, loggerFactory);
            EventManagement = new EventManagementClient(httpClient, serviceConfigurationAccessor, authClient, loggerFactory);

            // Adding a new area means a get-only property plus one construction line here that
            // takes the same four arguments in the same order.
            Messages = new MessagesClient(httpClient, serviceConfigurationAccessor, authClient, loggerFactory);
            CareVacancy = new CareVacancyClient(httpClient, serviceConfigurationAccessor, authClient, loggerFactory);
        }
    }
}
