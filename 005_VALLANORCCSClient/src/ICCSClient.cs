/*
 * Gathers the domain clients behind one entry point with one read-only property per area, so
 * callers reach enrolments through Enrolment and certificates through ChildWellbeing.
 */
using VALLANOR.CCS.Client.CustomClients;

namespace VALLANOR.CCS.Client;

public interface ICCSClient
{
	IEnrolmentsClient Enrolment { get; }
	IACCSClient ChildWellbeing { get; }
	IDebtClient Debt { get; }
	IEntitlementClient Entitlement { get; }
	IPaymentsClient Payment { get; }
	IReturnFeeReductionClient ReturnFeeReduction { get; }
	ISessionReportsClient SessionReport { get; }
	ISessionSubsidiesClient SessionSubsidy { get; }
	IAccountManagementClient AccountManagement { get; }
	IEventManagementClient EventManagement { get; }
	IMessagesClient Messages { get; }
	ICareVacancyClient CareVacancy { get; }
}
