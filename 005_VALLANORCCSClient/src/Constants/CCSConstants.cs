/*
 * Holds code tables used to turn short codes into display text, grouped by area in nested static
 * classes, each keyed by its code string and built when its class is first initialized. Helpers
 * cover weekday numbering that puts Monday at 1 and Sunday at 7, payment code checks, and a
 * description lookup that joins main and sub transaction codes. The session report rules compare
 * start dates with DateTime.Today against 28-day windows, take the latest status by TimeStamp, and
 * turn codes into text through the Statuses and ReasonsForChange tables.
 */
using System;
using System.Collections.Generic;
using System.Linq;
using VALLANOR.CCS.Client.Entities.SessionReports;
using VALLANOR.CCS.Client.Extensions;

namespace VALLANOR.CCS.Client.Constants
{
    /// <summary>
    /// Static root whose only direct members are a few shared values and ToWeekDay; callers reach
    /// each table through its nesting path, such as CCSConstants.AccountManagement.ApprovalStatus,
    /// so moving a nested class changes every reference to it.
    /// </summary>
    public static class CCSConstants
    {
        /// <summary>
        /// Built from a date alone, so its time is midnight and its Kind is Unspecified; DateTime
        /// comparison operators look only at ticks, so comparing it with DateTime.Today or a parsed
        /// date is unaffected by Kind.
        /// </summary>
        public static readonly DateTime CCSStartDate = new DateTime(2018, 7, 2);
        /// <summary>
        /// Custom format pattern: MM is the month, while mm would be minutes. Formatting with it
        /// uses the calendar of the culture passed, or of the current culture if none is, so
        /// passing CultureInfo.InvariantCulture keeps the year Gregorian on any machine.
        /// </summary>
        public const string ServiceDateFormat = "yyyy-MM-dd";
        public const string FlagYes = "Y";
        public const string FlagNo = "N";
        public const string FlagNoPopulated = "";

        /// <summary>
        /// Fee unit codes; the two constants are also the keys of All, so a code read from data can
        /// be compared with a constant or looked up for its label.
        /// </summary>
        public static class FeeUnitOfMeasures
        {
            public const string PerHour    = "HOUR";

            public const string PerSession = "SESSIO";

            public static readonly IReadOnlyDictionary<string, string> All = new Dictionary<string, string>
            {
                {PerHour, "Per Hour"},
                {PerSession, "Per Session"}
            }.AsReadOnly();
        }

        /// <summary>
        /// Maps .NET day numbering, where Sunday is 0 and Saturday 6, onto 1 to 7 with Monday
        /// first: Monday gives 1, Saturday gives 6, and Sunday, the only remapped value, gives 7.
        /// DaysOfWeek.ParseDay applies the same mapping but returns a string, which is the key form
        /// of DaysOfWeek.All.
        /// </summary>
        public static int ToWeekDay(DayOfWeek dayOfWeek) => dayOfWeek == DayOfWeek.Sunday ? 7 : (int) dayOfWeek;

        /// <summary>
        /// Code tables and fixed codes for provider, service and personnel account data; most
        /// tables map a code to its display text, and a few nested classes add constants and small
        /// checks on raw codes.
        /// </summary>
        public static class AccountManagement
        {
            /// <summary>
            /// Keys are two-digit strings with a leading zero, so a numeric code must be formatted
            /// with two digits before lookup: entity type 3 must become "03", while "3" is not a
            /// key.
            /// </summary>
            public static readonly IReadOnlyDictionary<string, string> ProviderEntityTypes = new Dictionary<string, string>
            {
                {"01", "Incorporated Body/Association"},
                {"02", "Indigenous Corporation"},
                {"03", "Sole Trader/Individual"},
                {"04", "Partnership"},
                {"05", "Private Company"},
                {"06", "Public Company"},
                {"07", "Registered Co-operative"},
                {"08", "Australian Government"},
                {"09", "State/Territory Government"},
                {"10", "Local Government"},
                {"11", "Unincorporated Body"},
            }.AsReadOnly();
            
            /// <summary>
            /// Four-letter approval codes; the default Dictionary comparer for strings is ordinal
            /// and case-sensitive, so "curr" is not found.
            /// </summary>
            public static readonly IReadOnlyDictionary<string, string> ApprovalStatus = new Dictionary<string, string>
            {
                {"CURR", "Current"},
                {"SUSP", "Suspended"},
                {"CANC", "Cancelled"},
                {"REFU", "Refused"}
            }.AsReadOnly();

            /// <summary>
            /// Keys are the full codes including the leading Z, so ZCDC maps to Centre-based Day
            /// Care while CDC alone is not found.
            /// </summary>
            public static readonly IReadOnlyDictionary<string, string> ServicesType = new Dictionary<string, string>
            {
                {"ZCDC", "Centre-based Day Care"},
                {"ZFDC", "Family Day Care"},
                {"ZOSH", "Outside School Hours Care"},
                {"ZIHC", "In Home Care"}
            }.AsReadOnly();

            /// <summary>
            /// Provider-level and service-level reasons share one table, and three pairs differ
            /// only in the last letter, such as FRBBFP and FRBBFS; the table itself does not record
            /// which kind of entity a code applies to. UVDT is the only four-letter key.
            /// </summary>
            public static readonly IReadOnlyDictionary<string, string> ACECQAExceptionReasons
                = new Dictionary<string, string>
                {
                    {"FRBBFP", "Former BBF Provider"},
                    {"FROCCP", "Former Occasional Care Provider"},
                    {"FRNFFP", "Former Non-Formula Occasional Care Provider"},
                    {"NAPPRV", "Provider has not applied for Provider Approval under the National Law"},
                    {"PRVOOS", "Provider that is considered to be out of scope with the Education and Care Services National Law"},
                    {"PRVTLD", "Provider with (a) service(s) on Federation Trust Land"},
                    {"INHPRV", "Child Care in My Home Provider"},
                    {"NFIPRV", "Norfolk Island Provider"},
                    {"FRBBFS", "Former BBF Service"},
                    {"FROCCS", "Former Occasional Care Service"},
                    {"FRNFFS", "Former Non-Formula Occasional Care Service"},
                    {"NAPSRV", "Service of a Provider that has not applied for Service Approval under the National Law"},
                    {"SRVOOS", "Service that is considered to be out of scope with the Education and Care Services National Law"},
                    {"SRVTLD", "Service on Federation Trust Land"},
                    {"INHSRV", "Child Care in My Home Service"},
                    {"NFISRV", "Norfolk Island Service"},
                    {"UVDT", "Unable to verify during transition"},
                }.AsReadOnly();

            /// <summary>
            /// Keys run AM0001 to AM0030 plus ACC001, whose text is the same as ACC001 in
            /// ACCS.DocumentTypes.All; the two entries are separate literals, so editing one
            /// description leaves the other unchanged.
            /// </summary>
            public static readonly IReadOnlyDictionary<string, string> DocumentTypes = new Dictionary<string, string>
            {
                {"AM0001", "Partnership agreement/deed between all members of the Partnership"},
                {"AM0002", "Rules/Constitution of Association"},
                {"AM0003", "Financial statement for previous financial year"},
                {"AM0004", "Annual General Meeting Minutes"},
                {"AM0005", "List of elected office bearers"},
                {"AM0006", "Letters Patent (Provider)"},
                {"AM0007", "Letters Patent (Personnel)"},
                {"AM0008", "Evidence from your state or territory regulatory authority which states the Service is ‘out of scope with the national law’"},
                {"AM0009", "Service Approval issued by the State/Territory Regulatory Authority"},
                {"AM0010", "Evidence of place of business"},
                {"AM0011", "Historical and Current Company Extract Report from ASIC"},
                {"AM0012", "List of Directors"},
                {"AM0013", "Certified copy of the rules as registered"},
                {"AM0014", "Board appointed person"},
                {"AM0015", "Evidence that the person has authority to apply"},
                {"AM0016", "Extract of relevant legislation"},
                {"AM0017", "Governing documents outlining the relevant rules and how the governing body will be run"},
                {"AM0018", "Certified copy of an Australian National Police Criminal History Check"},
                {"AM0019", "Extract from the National Personal Insolvency Index Bankruptcy search"},
                {"AM0020", "Current and historical personal name extract search of the Australian Securities and Investments Commission"},
                {"AM0021", "Copy of the Trust Deed"},
                {"AM0022", "Evidence of a signed agreement with the ‘External Management’ or attach any additional information"},
                {"AM0023", "Details of governance arrangements"},
                {"AM0024", "Evidence External Administrator appointed"},
                {"AM0025", "Copy of notice to parents/guardians regarding service closure"},
                {"AM0026", "Evidence of Service name change"},
                {"AM0027", "Evidence of Provider name change"},
                {"AM0028", "CCS related document – for Provider (A generic document upload or when further information is requested)"},
                {"AM0029", "CCS related document – for Service (A generic document upload or when further information is requested)"},
                {"AM0030", "CCS related document – for Personnel (A generic document upload or when further information is requested)"},
                {"ACC001", "Supporting evidence for change to ACCS Child Wellbeing cap (non-mandatory)"}
            }.AsReadOnly();

            /// <summary>
            /// Single-letter keys R and O; any other letter, or a lowercase r or o, is not found.
            /// </summary>
            public static readonly IReadOnlyDictionary<string, string> PersonnelBusinessTypes = new Dictionary<string, string>
            {
                {"R", "RTO (Registered Training Organisation)"},
                {"O", "Other Business"}
            }.AsReadOnly();

            /// <summary>
            /// Values are full sentences meant for display as they stand; the keys are the
            /// four-letter codes, looked up exactly.
            /// </summary>
            public static readonly IReadOnlyDictionary<string, string> NotificationOfSuitabilityReasons = new Dictionary<string, string>
            {
                {"OFPR", "Charging, convictions or findings of guilt for an offence punishable by up to 2 years imprisonment or 40 penalty units."},
                {"OFVI", "Charging, conviction of finding of guilt for an offence involving violence."},
                {"OFSE", "Charging, conviction or finding of guilt for a sexual offence."},
                {"OFFR", "Charging, conviction or finding of guilt for an offence involving fraud, stealing or dishonesty."},
                {"CUBA", "Current bankruptcy."},
                {"DIBA", "The person was a Director or Secretary of a corporation when it went into administration, receivership or liquidation."},
                {"WWST", "Change in status of working with children card."},
                {"OTMA", "Other matter potentially affecting the person’s suitability"},
            }.AsReadOnly();
            
            /// <summary>
            /// Role codes, each also a key of Names, so a role code can be checked against a
            /// constant and shown through the same table.
            /// </summary>
            public static class PersonnelRoles
            {
                public const string ManagementOrControl = "MANCON";
                public const string Operational = "OPERAT";
                public const string Contact = "CONTAC";
                public const string Educator = "FDCEDU";

                public static readonly IReadOnlyDictionary<string, string> Names = new Dictionary<string, string>
                {
                    {ManagementOrControl, "Management or Control"},
                    {Operational, "Operational"},
                    {Contact, "Contact"},
                    {Educator, "Educator"},
                }.AsReadOnly();

                /// <summary>
                /// True only for MANCON. Equals is called on the constant, so a null type gives
                /// false rather than throwing, and the comparison is ordinal and case-sensitive:
                /// "mancon" gives false, as do the other three role codes.
                /// </summary>
                public static bool IsProviderRole(string type) => ManagementOrControl.Equals(type);
            }

            /// <summary>
            /// Keys Z7 to Z23 are strings, so sorting them as text puts Z10 through Z23 before Z7,
            /// Z8 and Z9; order by the number after Z if positions must appear in numeric order.
            /// </summary>
            public static class PersonnelPositions
            {
                public static readonly IReadOnlyDictionary<string, string> Names = new Dictionary<string, string>
                {
                    {"Z7", "Chairperson"},
                    {"Z8", "Chief Executive Officer"},
                    {"Z9", "Child Care Service Director"},
                    {"Z10", "Company Director"},
                    {"Z11", "Company Financial Officer"},
                    {"Z12", "Company Secretary"},
                    {"Z13", "Coordinator"},
                    {"Z14", "Executive Officer"},
                    {"Z15", "General Manager"},
                    {"Z16", "Manager"},
                    {"Z17", "Nominated Supervisor"},
                    {"Z18", "Operator"},
                    {"Z19", "President"},
                    {"Z20", "Principal"},
                    {"Z21", "Program Manager"},
                    {"Z22", "Treasurer"},
                    {"Z23", "Other"}
                }.AsReadOnly();
            }

            /// <summary>
            /// Removal reason codes, each also a key of Names, so constants and labels come from
            /// one place.
            /// </summary>
            public static class PersonnelRemovalReasons
            {
                public const string NotFitAndProper = "NOFP";
                public const string PersonDeceased = "DCSD";
                public const string TerminatedEmployment = "TERM";
                public const string Resigned = "RSGN";
                public const string Other = "OTHR";

                public static readonly IReadOnlyDictionary<string, string> Names = new Dictionary<string, string>
                {
                    {NotFitAndProper, "Not fit and proper"},
                    {PersonDeceased, "Person deceased"},
                    {TerminatedEmployment, "Terminated employment"},
                    {Resigned, "Resigned"},
                    {Other, "Other"}
                }.AsReadOnly();
            }

            /// <summary>
            /// Only the two other reasons have constants; every other code exists solely as a key
            /// of All, so any reason can be shown through All but only FOTH and UOTH can be tested
            /// by name.
            /// </summary>
            public static class TemporarilyCeasingReasons
            {
                public const string OtherForeseeable = "FOTH";
                public const string OtherUnforeseeable = "UOTH";
                
                /// <summary>
                /// Uses string ==, which is ordinal and case-sensitive and gives false for null:
                /// FOTH and UOTH give true, while FIRE or foth give false.
                /// </summary>
                public static bool IsOtherReason(string reason) => reason == OtherForeseeable || reason == OtherUnforeseeable;
                
                /// <summary>
                /// Both "other" reasons that IsOtherReason accepts, FOTH and UOTH, are keys in this
                /// table.
                /// </summary>
                public static IReadOnlyDictionary<string, string> All { get; } = new Dictionary<string, string>
                {
                    { "ASRE", "Asbestos removal"},
                    { "CLHO", "Closure over Christmas or other holiday period(s)"},
                    { "CYCL", "Cyclones"},
                    { "FIRE", "Fire"},
                    { "FLOO", "Flooding"},
                    { "INFE", "Infectious disease outbreak"},
                    { "LACH", "Lack of children"},
                    { "LAST", "Lack of available staff"},
                    { "QUAK", "Earthquake"},
                    { "PTDY", "Planning/training days"},
                    { "RCDY", "Religious/cultural days"},
                    { "RENO", "Building/facility renovations"},
                    { "STDA", "Storm damage"},
                    { "TOFU", "Toxic fumes"},
                    { "UTIN", "Utility interruption"},
                    { "FOTH", "Other - Foreseeable"},
                    { "UOTH", "Other - Unforeseeable"},
                }.AsReadOnly();
            }

            /// <summary>
            /// Cap percentage reasons SERVIC and OTHER, both keys of All through their constants.
            /// </summary>
            public static class ACCSCapPercentagesReasons
            {
                public const string Service = "SERVIC";
                public const string Other = "OTHER";
                
                /// <summary>
                /// Only SERVIC gives true; OTHER, null and any other string give false. The same
                /// text SERVIC is also SessionSubsidy.RecipientIndicator.Service, so a raw value
                /// alone does not tell which field it came from.
                /// </summary>
                public static bool ShouldIncludeListOfAgencies(string reason) => reason == Service;
                
                public static IReadOnlyDictionary<string, string> All { get; } = new Dictionary<string, string>
                {
                    { Service, "Service"},
                    { Other, "Other"},
                }.AsReadOnly();
            }

            /// <summary>
            /// Action codes are two-digit strings with a leading zero; an int action of 1 must be
            /// formatted as "01" to match Add.
            /// </summary>
            public static class Actions
            {
                public const string Add = "01";
                public const string Update = "02";
                public const string Remove = "03";
            }

            /// <summary>
            /// Physical and postal address type codes; no table here gives them labels.
            /// </summary>
            public static class AddressTypes
            {
                public const string Physical = "ZPHYSICAL";
                public const string Postal = "ZPOSTAL";
            }
            
            /// <summary>
            /// Type codes and their display names are separate constants: "1" goes with Individual
            /// and "2" with Organisation, and no dictionary here pairs them, so code that maps one
            /// to the other must keep the two pairs in step.
            /// </summary>
            public static class ManagementTypes
            {
                public const string Individual = "1";
                public const string Organisation = "2";
                public const string IndividualName = "Individual";
                public const string OrganisationName = "Organisation";
            }

            /// <summary>
            /// Provider name kinds: LGL with the legal name and BUS with a business name.
            /// </summary>
            public static class ProviderNameTypes
            {
                public const string LegalName = "LGL";
                public const string BusinessName = "BUS";
            }

            /// <summary>
            /// Transaction outcome strings in full uppercase; compare with these constants rather
            /// than with mixed-case text.
            /// </summary>
            public static class TransactionStatus
            {
                public const string Success = "SUCCESS";
                public const string Error = "ERROR";
            }
        }
        
        /// <summary>
        /// Tables for ACCS data: risk reasons, body types, certificate and determination states,
        /// week counts, agencies, record states, and the nested reason and document code classes.
        /// </summary>
        public static class ACCS
        {
            /// <summary>
            /// Risk reason codes mapped to sentences for display; current and past forms of a harm
            /// have separate keys, such as ABUSED and ABPAST.
            /// </summary>
            public static readonly IReadOnlyDictionary<string, string> RiskReasons = new Dictionary<string, string>
            {
                { "COSTB", "Under care and protection of a State/Territory child protection legislation." },
                { "ABUSED", "Suffered harm due to experiencing physical, emotional or psychological abuse." },
                { "SABUSE", "Is being subjected to sexual abuse." },
                { "DOMVIO", "Suffering as a result of exposure to domestic of family violence." },
                { "NEGLEC", "Suffering, or is at risk of suffering harm caused by neglect." },
                { "ABPAST", "Suffered harm due to experiencing physical, emotional or psychologial abuse." },
                { "SAPAST", "Suffered harm in the past due to being subjected to sexual abuse." },
                { "VIPAST", "Suffered harm in the past due to exposure to domestic or family violence." },
                { "NEGPST", "Suffered harm in the past due to experiencing neglect." },
            }.AsReadOnly();
            
            /// <summary>
            /// Keys CODE01 to CODE12 keep the two-digit suffix, so body type 5 must be looked up as
            /// CODE05.
            /// </summary>
            public static readonly IReadOnlyDictionary<string, string> BodyTypes = new Dictionary<string, string>
            {
                {"CODE01", "Parenting Assist, Family Support Program"},
                {"CODE02", "Conflict/Separation/Mediation services"},
                {"CODE03", "Child and Maternal Health Services"},
                {"CODE04", "Drug/Substance Abuse Services"},
                {"CODE05", "Community Health Services"},
                {"CODE06", "Domestic Violence/Rape Victim Support"},
                {"CODE07", "Homelessness, Crisis or Public Housing"},
                {"CODE08", "Financial/Gambling Counselling Services"},
                {"CODE09", "Aboriginal Torres Strait Services"},
                {"CODE10", "School Education Related Services"},
                {"CODE11", "Other Early Intervention Services"},
                {"CODE12", "Child Protection Agency"},
            }.AsReadOnly();

            /// <summary>
            /// Three choices, CERT, APPL and NOACTN, for what is to be submitted.
            /// </summary>
            public static readonly IReadOnlyDictionary<string, string> CertificateOrApplicationToBeSubmitted
                = new Dictionary<string, string>
                {
                    {"CERT", "Certificate"},
                    {"APPL", "Application"},
                    {"NOACTN", "No action required."},
                }.AsReadOnly();

            /// <summary>
            /// Shares the APPROV and REJECT keys with DeterminationStatuses, with the same labels;
            /// CANCEL and INEFF exist only here, so a determination status must be looked up in its
            /// own table.
            /// </summary>
            public static readonly IReadOnlyDictionary<string, string> CertificateStatuses = new Dictionary<string, string>
            {
                {"APPROV", "Approved"},
                {"CANCEL", "Cancelled"},
                {"INEFF", "Ineffective"},
                {"REJECT", "Rejected"}
            }.AsReadOnly();

            /// <summary>
            /// REVOKE exists only in this table, so looking it up in CertificateStatuses finds
            /// nothing.
            /// </summary>
            public static readonly IReadOnlyDictionary<string, string> DeterminationStatuses = new Dictionary<string, string>
            {
                {"REJECT", "Rejected"},
                {"APPROV", "Approved"},
                {"REVOKE", "Revocation"}
            }.AsReadOnly();

            /// <summary>
            /// Keys 1 to 6 are unpadded strings, so int.ToString() of the week count matches a key;
            /// 0, 7 and above are not found here, while the determination table below goes up to
            /// 13.
            /// </summary>
            public static readonly IReadOnlyDictionary<string, string> NumberOfWeeksAtRiskForCertificate
                = new Dictionary<string, string>
                {
                    {"1", "1 Week"},
                    {"2", "2 Weeks"},
                    {"3", "3 Weeks"},
                    {"4", "4 Weeks"},
                    {"5", "5 Weeks"},
                    {"6", "6 Weeks"}
                }.AsReadOnly();

            /// <summary>
            /// Same key form as the certificate table but covering 1 to 13 weeks; the first six
            /// entries have identical keys and labels in both tables.
            /// </summary>
            public static readonly IReadOnlyDictionary<string, string> NumberOfWeeksAtRiskForDetermination =
                new Dictionary<string, string>
                {
                    {"1", "1 Week"},
                    {"2", "2 Weeks"},
                    {"3", "3 Weeks"},
                    {"4", "4 Weeks"},
                    {"5", "5 Weeks"},
                    {"6", "6 Weeks"},
                    {"7", "7 Weeks"},
                    {"8", "8 Weeks"},
                    {"9", "9 Weeks"},
                    {"10", "10 Weeks"},
                    {"11", "11 Weeks"},
                    {"12", "12 Weeks"},
                    {"13", "13 Weeks"},
                }.AsReadOnly();

            /// <summary>
            /// Decision-making agency codes SA and DESE mapped to agency names.
            /// </summary>
            public static readonly IReadOnlyDictionary<string, string> DecisionMakingAgency = new Dictionary<string, string>
            {
                {"SA", "Services Australia"},
                {"DESE", "Department of Education, Skills and Employment"}
            }.AsReadOnly();

            /// <summary>
            /// Single-letter record status codes C and P.
            /// </summary>
            public static readonly IReadOnlyDictionary<string, string> RecordStatus = new Dictionary<string, string>
            {
                {"C", "Confirmed"},
                {"P", "Provisional"}
            }.AsReadOnly();

            /// <summary>
            /// FOSKIN here is the same code string as
            /// Enrolments.ReasonsForPEA.InFosterOrKinshipCare, so the two constants compare equal
            /// although they belong to different tables.
            /// </summary>
            public static class ExtensionReasons
            {
                public const string LongTermProtection = "LONGPO";
                public const string FosterOrKinshipCare = "FOSKIN";

                public static readonly IReadOnlyDictionary<string, string> All =
                    new Dictionary<string, string>
                    {
                        { LongTermProtection, "The child is on long term protection order"},
                        { FosterOrKinshipCare, "The child is in formal foster care/kinship care"},
                    }.AsReadOnly();
            }

            /// <summary>
            /// OTHER here is the same string as AccountManagement.ACCSCapPercentagesReasons.Other,
            /// so the code value alone does not say which reason list it belongs to.
            /// </summary>
            public static class ExceptionalCircumstanceReasons
            {
                public const string DelayBeyondProviderControl = "BEYOND";
                public const string Other = "OTHER";

                public static readonly IReadOnlyDictionary<string, string> All =
                    new Dictionary<string, string>
                    {
                        { DelayBeyondProviderControl, "Delay in evidence beyond Provider’s control"},
                        { Other, "Other"},
                    }.AsReadOnly();
            }

            /// <summary>
            /// ChildNoLongerAtRisk holds ACC005, which appears in All only as a separate literal
            /// key, while EvidenceExceptionalCircumstance is used as its key directly; changing the
            /// ACC005 constant would not change the table.
            /// </summary>
            public static class DocumentTypes
            {
                public const string ChildNoLongerAtRisk = "ACC005";
                public const string EvidenceExceptionalCircumstance = "ACC008";

                /// <summary>
                /// The ACC006 and ACC007 texts end with a space, which Trim removes if labels are
                /// compared.
                /// </summary>
                public static readonly IReadOnlyDictionary<string, string> All = new Dictionary<string, string>
                {
                    {"ACC001", "Supporting evidence for change to ACCS Child Wellbeing cap (non-mandatory)"},
                    {"ACC002", "ACCS ChildWellBeing Evidence"},
                    {"ACC003", "State/Territory notice (204K notice)"},
                    {"ACC004", "ACCS ChildWellBeing other supporting documents"},
                    {"ACC005", "Advise child no longer at risk (67FC)"},
                    {"ACC006", "CCS related document (A generic document upload or when further information is requested – for Provider) "},
                    {"ACC007", "CCS related document (A generic document upload or when further information is requested – for Service) "},
                    {EvidenceExceptionalCircumstance, "Evidence of exceptional circumstance"},
                }.AsReadOnly();
            }
        }

        /// <summary>
        /// Notification type and source tables used to label messages.
        /// </summary>
        public static class Messages
        {
            /// <summary>
            /// The IReadOnlyDictionary indexer throws KeyNotFoundException for an unknown code, so
            /// GetValueOrDefault, the form used elsewhere in this class, is the way to look up a
            /// code that may not be listed.
            /// </summary>
            public static readonly IReadOnlyDictionary<string, string> NotificationTypes = new Dictionary<string, string>
            {
                { "IMMED", "Immediate action required" },
                { "ERROR", "An error has occurred" },
                { "WARNIG", "Warning only" },
                { "INFO", "Information only" },
            }.AsReadOnly();

            /// <summary>
            /// Notification source codes of six letters each, naming the business area a message
            /// came from.
            /// </summary>
            public static readonly IReadOnlyDictionary<string, string> NotificationSources = new Dictionary<string, string>
            {
                { "ENRCRT", "Enrolment - Create" },
                { "ENRUPD", "Enrolment - Update" },
                { "SSRCRT", "Session Report - Create" },
                { "SSRUPD", "Session Report - Update" },
                { "FDXEXM", "FDC Exception" },
                { "ACCTMG", "Account Management" },
                { "ACCSCW", "ACCS Child Wellbeing" },
                { "PAYMNT", "Payment" },
                { "RTNFEE", "Return Fee Reduction" },
                { "ENTTLM", "Entitlement" },
                { "CAREPV", "Care Provided and Vacancy" },
                { "DEBTMG", "Debt Management" },
            }.AsReadOnly();
        }

        /// <summary>
        /// Payment tables: GST codes, main and sub transaction codes, payment statuses and clearing
        /// reasons.
        /// </summary>
        public static class Payments
        {
            /// <summary>
            /// Keys are P0, P1, P2, P3, P5, P6 and P8; P4 and P7 are not keys, so lookups for them
            /// miss.
            /// </summary>
            public static readonly IReadOnlyDictionary<string, string> GSTCodes = new Dictionary<string, string>
            {
                { "P0", "Zero Percent" },
                { "P1", "BUY Paid 10%" },
                { "P2", "BUY GST Free" },
                { "P3", "BUY Input Taxed Supplies" },
                { "P5", "BUY Out of Scope or No GST" },
                { "P6", "BUY Not paid in price" },
                { "P8", "BUY Imported Supplies" },
            }.AsReadOnly();

            /// <summary>
            /// Main transaction codes are strings even where they look numeric: Reversal is 4030
            /// and PaymentOnAccount is 0060, whose leading zero would be lost if parsed to an int,
            /// giving 60, which matches no key.
            /// </summary>
            public static class MainTransactionCodes
            {
                public const string ChildCareSubsidy = "Z401";
                public const string ACCSChildCareSubsidy = "Z402";
                public const string Reversal = "4030";
                public const string PaymentOnAccount = "0060";
                public const string DebtRepayment = "ZRPY";
                public const string CCSDataMigration = "ZMIG";

                /// <summary>
                /// A null code is replaced by an empty string before StringIn is called, so
                /// StringIn never receives null from here; the two codes passed are Z401 and Z402,
                /// the first two main codes above.
                /// </summary>
                public static bool IsSubsidyPayment(string code)
                {
                    return (code ?? "").StringIn(ChildCareSubsidy, ACCSChildCareSubsidy);
                }

                /// <summary>
                /// Keyed by the constants above, so All[ChildCareSubsidy] gives the Z401 label.
                /// </summary>
                public static readonly IReadOnlyDictionary<string, string> All = new Dictionary<string, string>
                {
                    { ChildCareSubsidy, "CCS Child Care Subsidy" },
                    { ACCSChildCareSubsidy, "ACCS Additional Child Care Subsidy" },
                    { Reversal, "Reversal" },
                    { PaymentOnAccount, "Payment on Account" },
                    { DebtRepayment, "Debt Repayment" },
                    { CCSDataMigration, "CCS Data Migration" },
                }.AsReadOnly();
            }

            /// <summary>
            /// Sub transaction descriptions keyed by main and sub code joined with a hyphen.
            /// </summary>
            public static class SubTransactionCodes
            {
                /// <summary>
                /// P060 is a sub code, not a full key: it appears in All only joined to a main
                /// code, as Z401-P060 and Z402-P060.
                /// </summary>
                public const string OneOffPayment = "P060";

                /// <summary>
                /// Builds the key from both codes and returns its description, or the key itself
                /// when the table has no entry. Example: Z401 with P010 gives key Z401-P010 and the
                /// text CCS Payt.Centre-Based Day Care, while Z401 with Q999 gives back Z401-Q999.
                /// Null parts become empty text in the interpolation, so the key is never null.
                /// </summary>
                public static string GetDescription(string mainCode, string subCode)
                {
                    // Debt repayment rows are keyed by the main code alone, so the sub code is
                    // ignored for ZRPY: ZRPY with any sub code gives key ZRPY and the text Debt
                    // Repayment. String == handles a null mainCode, which falls to the joined form
                    // and yields a key starting with the hyphen.
                    var code = MainTransactionCodes.DebtRepayment == mainCode ? mainCode : $"{mainCode}-{subCode}";
                    // All is declared below, but static field initializers run before a static
                    // method of the class can read them, so the table is filled by the time this
                    // line runs.
                    return All.GetValueOrDefault(code, code);
                }

                public static readonly IReadOnlyDictionary<string, string> All = new Dictionary<string, string>
                {
                    { "Z401-D010", "CCS Debt Centre-Based DayCare" },
                    { "Z401-D020", "CCS Debt Outside School Hours" },
                    { "Z401-D030", "CCS Debt Family Day Care" },
                    { "Z401-D040", "CCS Debt In Home Child Care" },
                    { "Z401-D050", "CCS Debt Business Continuity" },
                    { "Z401-D060", "CCS Debt One Off Manual" },
                    { "Z401-D070", "CCS Returned Fee Reduction" },
                    { "Z401-P010", "CCS Payt.Centre-Based Day Care" },
                    { "Z401-P020", "CCS Payt. Outside School Hours" },
                    { "Z401-P030", "CCS Payt. Family Day Care" },
                    { "Z401-P040", "CCS Payt. In Home Child Care" },
                    { "Z401-P050", "CCS Payt. Business Continuity" },
                    { "Z401-P060", "CCS Payt. One Off Payment" },
                    { "Z401-P070", "CCS Payt Returned from Service" },
                    { "Z401-T010", "CCS Debt Centre Based Rev Dist" },
                    { "Z401-T020", "CCS Debt Out Sch Hrs Rev Dist" },
                    { "Z401-T030", "CCS Debt Family Day Care RD" },
                    { "Z401-T040", "CCS Debt In Home Child Care RD" },
                    { "Z401-T050", "CCS Debt Business Cont RD" },
                    { "Z401-T060", "CCS Debt Adhoc Manual RD" },
                    { "Z401-W010", "CCS Withholding" },
                    { "Z401-X010", "CCS Dedn for Withholding" },
                    { "Z401-X100", "CCS PRVDR Debt Withholding Deduction" },
                    { "Z401-X200", "CCS CUST Debt Withholding Deduction" },
                    { "Z401-Y010", "CCS Rev Distr. Withholding" },
                    { "Z401-Y030", "CCS Rev Distr. Enrol. Advances" },
                    { "Z401-Y040", "CCS Rev Distr. Formal Debts" },
                    { "Z401-Y050", "Returned Fee Reduction" },
                    { "Z401-Y100", "CCS PRVDR Debt Withholding Applied" },
                    { "Z401-Y200", "CCS CUST Debt Withholding Applied" },
                    { "Z402-D010", "ACCS Debt Child wellbeing\u00A0 CDC" },
                    { "Z402-D011", "ACCS Debt GrandParent CDC" },
                    { "Z402-D012", "ACCS Debt Temp Hardship CDC" },
                    { "Z402-D013", "ACCS Debt Trans to work CDC" },
                    { "Z402-D020", "ACCS Debt Child wellbeing OSH" },
                    { "Z402-D021", "ACCS Debt GrandParent OSH" },
                    { "Z402-D022", "ACCS Debt Temp Hardship OSH" },
                    { "Z402-D023", "ACCS Debt Trans to work OSH" },
                    { "Z402-D030", "ACCS Debt Child wellbeing\u00A0 FDC" },
                    { "Z402-D031", "ACCS Debt Grandparent\u00A0\u00A0 FDC" },
                    { "Z402-D032", "ACCS Debt Temp Hardship FDC" },
                    { "Z402-D033", "ACCS Debt Trans to work FDC" },
                    { "Z402-D040", "ACCS Debt Child wellbeing IHC" },
                    { "Z402-D041", "ACCS Debt Grandparent\u00A0 IHC" },
                    { "Z402-D042", "ACCS Debt Temp Hardship IHC" },
                    { "Z402-D043", "ACCS Debt Trans to work IHC" },
                    { "Z402-D060", "ACCS Debt One Off Manual" },
                    { "Z402-P010", "ACCS Payt Child Wellbeing CDC" },
                    { "Z402-P011", "ACCS Payt. Grandparent(CDC)" },
                    { "Z402-P012", "ACCS Payt. TempHardship(CDC)" },
                    { "Z402-P013", "ACCS Payt. Trans.ToWork(CDC)" },
                    { "Z402-P020", "ACCS Payt Child Wellbeing OSH" },
                    { "Z402-P021", "ACCS Payt. Grandparent(OSH)" },
                    { "Z402-P022", "ACCS Payt. TempHardship(OSH)" },
                    { "Z402-P023", "ACCS Payt. Trans.ToWork(OSH)" },
                    { "Z402-P030", "ACCS Payt Child Wellbeing FDC" },
                    { "Z402-P031", "ACCS Payt. Grandparent(FDC)" },
                    { "Z402-P032", "ACCS Payt. TempHardship(FDC)" },
                    { "Z402-P033", "ACCS Payt. Trans.ToWork(FDC)" },
                    { "Z402-P040", "ACCS Payt Child Wellbeing IHC" },
                    { "Z402-P041", "ACCS Payt. Grandparent(IHC)" },
                    { "Z402-P042", "ACCS Payt. TempHardship(IHC)" },
                    { "Z402-P043", "ACCS Payt. Trans.ToWork(IHC)" },
                    { "Z402-P060", "ACCS Payt. One Off Payment" },
                    { "Z402-T010", "ACCS Trans Child at Risk\u00A0 CDC" },
                    { "Z402-T011", "ACCS Debt GrandParent CDC RD" },
                    { "Z402-T012", "ACCS Debt Temp Hardsp CDC RD" },
                    { "Z402-T013", "ACCS Debt Trans work CDC RD" },
                    { "Z402-T020", "ACCS Debt Child at Ris OSH RD" },
                    { "Z402-T021", "ACCS Debt GrandParent OSH RD" },
                    { "Z402-T022", "ACCS Debt Temp Hard OSH RD" },
                    { "Z402-T023", "ACCS Debt Trans work OSH RD" },
                    { "Z402-T030", "ACCS Debt Child Risk FDC RDist" },
                    { "Z402-T031", "ACCS Debt Child atRisk FDC RD" },
                    { "Z402-T032", "ACCS Debt Temp Hard FDC RD" },
                    { "Z402-T033", "ACCS Debt Trans work FDC\u00A0 RD" },
                    { "Z402-T040", "ACCS Debt ChildatRisk IHC RD" },
                    { "Z402-T041", "ACCS Debt Child atRisk IHC RD" },
                    { "Z402-T042", "ACCS Debt Temp Hard IHC RD" },
                    { "Z402-T043", "ACCS Debt Trans work IHC RD" },
                    { "Z402-T050", "ACCS Debt Business Cont RD" },
                    { "Z402-T060", "ACCS Debt Adhoc Manual\u00A0 RD" },
                    { "Z402-X050", "Reduced Fee Reduction" },
                    { "4030-4030", "Reversal" },
                    { "0060-0100", "PmtOnAcct" },
                    { "ZRPY", "Debt Repayment" },
                    { "ZMIG-DM60", "Enrolment Advance Debt" },
                }.AsReadOnly();
            }

            /// <summary>
            /// Clear and Open hold the same text as the literal keys of All rather than being used
            /// as the keys, so changing one value means editing both places.
            /// </summary>
            public static class Statuses
            {
                public const string Clear = "CLEAR";
                public const string Open = "OPEN";

                public static readonly IReadOnlyDictionary<string, string> All = new Dictionary<string, string>
                {
                    { "CLEAR", "Cleared" },
                    { "OPEN", "Open" },
                }.AsReadOnly();
            }

            /// <summary>
            /// Clearing reason keys are two-character strings such as 01 and Z3; a numeric reason
            /// must keep its leading zero to match.
            /// </summary>
            public static class ClearingReasons
            {
                public static readonly IReadOnlyDictionary<string, string> All = new Dictionary<string, string>
                {
                    { "01", "Incoming Payment (to clear against formal debt)"},
                    { "02", "Outgoing Payment (cleared/paid against service/provider)"},
                    { "08", "Account Maintenance (offset payment against informal/undetermined debt)"},
                    { "10", "Returns (Bank Returns posted against payment for service/provider)"},
                    { "15", "Automatic Clearing (offset payment against informal/undetermined debt)"},
                    { "Z3", "Withholding (debt withholding to clear formal debt against provider)"},
                }.AsReadOnly();
            }
        }

        /// <summary>
        /// Tables for care provided and vacancy data: age groups, session types, weekdays, offered
        /// services, inclusions and vacancy types.
        /// </summary>
        public static class CareProvidedVacancy
        {
            /// <summary>
            /// Age group codes, each also used as a key of All.
            /// </summary>
            public static class AgeGroups
            {
                public const string Age0To12Months = "0012MN";
                public const string Age13To24Months = "1324MN";
                public const string Age25To35Months = "2535MN";
                public const string Age36ToPreSchool = "36MNPR";
                public const string OverPreSchool = "OVPRAG";

                public static IReadOnlyDictionary<string, string> All = new Dictionary<string, string>
                {
                    {Age0To12Months, "0-12 Months"},
                    {Age13To24Months, "13-24 Months"},
                    {Age25To35Months, "25-35 Months"},
                    {Age36ToPreSchool, "36 months to PS"},
                    {OverPreSchool, "Over PS Age"},
                }.AsReadOnly();
            }

            /// <summary>
            /// Session type codes, each also used as a key of All.
            /// </summary>
            public static class SessionTypes
            {
                public const string AfterSchool = "AFTSCH";
                public const string BeforeSchool = "BEFSCH";
                public const string FullDay = "FULLDY";
                public const string HalfDay = "HALFDY";
                public const string Hourly = "HOURLY";

                public static IReadOnlyDictionary<string, string> All = new Dictionary<string, string>
                {
                    {AfterSchool, "After school"},
                    {BeforeSchool, "Before school"},
                    {FullDay, "Full Day"},
                    {HalfDay, "Half Day"},
                    {Hourly, "Hourly"},
                }.AsReadOnly();
            }

            /// <summary>
            /// Weekday codes as strings 1 to 7, with Monday at 1.
            /// </summary>
            public static class DaysOfWeek
            {
                /// <summary>
                /// Same mapping as CCSConstants.ToWeekDay but as text: Sunday, 0 in DayOfWeek,
                /// gives "7" and Wednesday, 3, gives "3". For each defined DayOfWeek value the
                /// result is a key of All, so All[ParseDay(day)] gives the weekday name.
                /// </summary>
                public static string ParseDay(DayOfWeek dayOfWeek) => dayOfWeek == DayOfWeek.Sunday ? "7" : Convert.ToInt32(dayOfWeek).ToString();

                /// <summary>
                /// Keys start at 1 for Monday, not at 0 for Sunday as DayOfWeek does, so a raw
                /// (int)DayOfWeek must pass through ParseDay before lookup.
                /// </summary>
                public static readonly IReadOnlyDictionary<string, string> All = new Dictionary<string, string>
                {
                    {"1", "Monday"},
                    {"2", "Tuesday"},
                    {"3", "Wednesday"},
                    {"4", "Thursday"},
                    {"5", "Friday"},
                    {"6", "Saturday"},
                    {"7", "Sunday"},
                }.AsReadOnly();
            }

            /// <summary>
            /// Declared as a non-static class unlike its siblings, so it can be instantiated, but
            /// all its members are const or static and are reached through the type name.
            /// </summary>
            public class ServicesBeingOffered
            {
                public const string NonOSHC = "NONOSH";
                public const string BeforeSchoolCare = "OSHBSC";
                public const string AfterSchoolCare = "OSHASC";
                public const string VacationCare = "OSHVAC";

                public static readonly IReadOnlyDictionary<string, string> All = new Dictionary<string, string>
                {
                    {NonOSHC, "Non OSHC"},
                    {BeforeSchoolCare, "OSHC - Before school care"},
                    {AfterSchoolCare, "OSHC - After school care"},
                    {VacationCare, "OSHC - Vacation care"},
                }.AsReadOnly();
            }

            public static class AgeGroupInclusions
            {
                /// <summary>
                /// Unlike most tables in this class this one is assigned without AsReadOnly, so the
                /// object behind the interface is the Dictionary instance itself.
                /// </summary>
                public static readonly IReadOnlyDictionary<string, string> All = new Dictionary<string, string>
                {
                    {"AFTTEA", "Afternoon Tea"},
                    {"BRKFST", "Breakfast"},
                    {"EDUPRO", "Education Programs"},
                    {"EXCINC", "Excursions Incursions"},
                    {"LUNCH", "Lunch"},
                    {"MORTEA", "Morning Tea"},
                    {"NAPPIE", "Nappies"},
                    {"OTHMEA", "Other Meals"},
                    {"TRANSP", "Transport"},
                };
            }

            /// <summary>
            /// CASUAL here is the same string as Enrolments.SessionTypes.Casual.
            /// </summary>
            public static class VacancyTypes
            {
                public const string Permanent = "PRMNT";
                public const string Casual = "CASUAL";
            }
        }

        /// <summary>
        /// Debt tables: alternative arrangement types and states, payment periods, debt statuses
        /// and debt document types.
        /// </summary>
        public static class Debts
        {
            /// <summary>
            /// Arrangement type codes P2P and WHS, also the keys of All.
            /// </summary>
            public static class AlternativeArrangementTypes
            {
                public const string Instalments = "P2P";
                public const string Withholding = "WHS";

                public static readonly IReadOnlyDictionary<string, string> All = new Dictionary<string, string>
                {
                    { Instalments, "Instalments" },
                    { Withholding, "Withholding" },
                }.AsReadOnly();
            }

            /// <summary>
            /// Arrangement status codes PND and CUR, with no matching constants.
            /// </summary>
            public static class AlternativeArrangementStatus
            {
                public static readonly IReadOnlyDictionary<string, string> All = new Dictionary<string, string>
                {
                    { "PND", "Pending Approval" },
                    { "CUR", "Current" },
                }.AsReadOnly();
            }

            /// <summary>
            /// Keys are month counts 2 to 6 as strings; 1 and values above 6 are not keys.
            /// </summary>
            public static class PaymentPeriods
            {
                public static readonly IReadOnlyDictionary<string, string> All = new Dictionary<string, string>
                {
                    { "2", "2 months" },
                    { "3", "3 months" },
                    { "4", "4 months" },
                    { "5", "5 months" },
                    { "6", "6 months" },
                }.AsReadOnly();
            }

            /// <summary>
            /// Three-letter debt status codes mapped to labels; none has a constant, so checks
            /// against a status must use the literal text.
            /// </summary>
            public static class Statuses
            {
                public static readonly IReadOnlyDictionary<string, string> All = new Dictionary<string, string>
                {
                    { "DET", "Determined" },
                    { "PAJ", "Pending Adjustment" },
                    { "PFD", "Pending Finalised No Debt" },
                    { "DWO", "Determined Written-off" },
                    { "DMC", "Referred to Collection Agent" },
                    { "PWO", "Pending Write-off" },
                    { "PWV", "Pending Waiver" },
                    { "MRG", "Merged" },
                    { "XFR", "Transferred" },
                }.AsReadOnly();
            }

            /// <summary>
            /// A single debt document type, DBT001.
            /// </summary>
            public static class DocumentTypes
            {
                public static readonly IReadOnlyDictionary<string, string> All = new Dictionary<string, string>
                {
                    { "DBT001", "Debt evidence of alternative payment arrangement" },
                }.AsReadOnly();
            }
        }

        /// <summary>
        /// Enrolment tables: statuses and their reasons, arrangement types, PEA reasons, notice
        /// types, session types and session indicators.
        /// </summary>
        public static class Enrolments
        {
            /// <summary>
            /// Several codes here, such as APPROV, MANUAL, NOTAPP, RECEIV, REJECT and WITHDR, also
            /// appear in other status lists of this class, such as SessionReport.Statuses, so a raw
            /// status has to be read against the table for its own record type.
            /// </summary>
            public static class Statuses
            {
                public const string Approved = "APPROV";
                public const string Ceased = "CEASED";
                public const string Confirmed = "CONFIR";
                public const string Disputed = "DISPUT";
                public const string ManualReview = "MANUAL";
                public const string NotApproved = "NOTAPP";
                public const string PendingEligibility = "PENDEL";
                public const string PendingConfirmation = "PENDIN";
                public const string Received = "RECEIV";
                public const string Rejected = "REJECT";
                public const string Withdrawn = "WITHDR";

                /// <summary>
                /// Keys are literals equal to the constants above rather than the constants
                /// themselves, so a changed constant would no longer match its key.
                /// </summary>
                public static readonly IReadOnlyDictionary<string, string> All = new Dictionary<string, string>
                {
                    { "APPROV", "Approved" },
                    { "CEASED", "Ceased" },
                    { "CONFIR", "Confirmed" },
                    { "DISPUT", "Disputed" },
                    { "MANUAL", "Manual Review" },
                    { "NOTAPP", "Not Approved" },
                    { "PENDEL", "Pending Eligibility" },
                    { "PENDIN", "Pending Confirmation" },
                    { "RECEIV", "Received" },
                    { "REJECT", "Rejected" },
                    { "WITHDR", "Withdrawn" },
                }.AsReadOnly();
            }

            /// <summary>
            /// Same pattern as Statuses: the constants and the literal keys of All carry the same
            /// text separately.
            /// </summary>
            public static class StatusReasons
            {
                public const string ArrangementEnded = "ARRAEN";
                public const string NoAttendance8Weeks = "NOATTE";
                public const string CertificateEnded = "CERTEN";
                public const string DeterminationEnded = "DETEEN";
                public const string ServiceCancelled = "SERCAN";

                public static readonly IReadOnlyDictionary<string, string> All = new Dictionary<string, string>
                {
                    { "ARRAEN", "Arrangement Ended" },
                    { "NOATTE", "No Attendance for 8 weeks" },
                    { "CERTEN", "Certificate Ended" },
                    { "DETEEN", "Determination Ended" },
                    { "SERCAN", "Service Cancelled" },
                }.AsReadOnly();
            }

            /// <summary>
            /// Arrangement type codes, used directly as keys of All.
            /// </summary>
            public static class ArrangementTypes
            {
                public const string ComplyingWrittenArrangement = "CWA";
                public const string RelevantArrangement = "RA";
                public const string ArrangementWithOrganisation = "OA";
                public const string ProviderEligibleArrangement = "PEA";

                public static IReadOnlyDictionary<string, string> All { get; } = new Dictionary<string, string>
                {
                    { ComplyingWrittenArrangement, "Complying Written Arrangement" },
                    { RelevantArrangement, "Relevant Arrangement" },
                    { ArrangementWithOrganisation, "Arrangement with an Organisation" },
                    { ProviderEligibleArrangement, "Provider Eligible Arrangement" },
                }.AsReadOnly();
            }

            /// <summary>
            /// PEA reason codes; FOSKIN here equals ACCS.ExtensionReasons.FosterOrKinshipCare, and
            /// NOCARE equals SessionReport.Actions.NoCareProvided.
            /// </summary>
            public static class ReasonsForPEA
            {
                public const string NoEligibleCarer = "NOCARE";
                public const string InFosterOrKinshipCare = "FOSKIN";

                public static readonly IReadOnlyDictionary<string, string> All = new Dictionary<string, string>
                {
                    { NoEligibleCarer, "Service not able to identify a CCS eligible carer" },
                    { InFosterOrKinshipCare, "Child is in formal foster/kinship care" },
                }.AsReadOnly();
            }

            /// <summary>
            /// Notice type codes 200A and 200D.
            /// </summary>
            public static class NoticeTypes
            {
                public const string InitialNotice = "200A";
                public const string SubsequentUpdate = "200D";

                /// <summary>
                /// Values come from nameof, so they are the constant names InitialNotice and
                /// SubsequentUpdate with no spaces; renaming a constant changes its displayed text.
                /// This table is not wrapped by AsReadOnly.
                /// </summary>
                public static readonly IReadOnlyDictionary<string, string> All = new Dictionary<string, string>
                {
                    { InitialNotice, nameof(InitialNotice) },
                    { SubsequentUpdate, nameof(SubsequentUpdate) },
                };
            }

            /// <summary>
            /// Enrolment session type codes CASUAL and ROUTIN, also keys of All.
            /// </summary>
            public static class SessionTypes
            {
                public const string Casual = "CASUAL";
                public const string Routine = "ROUTIN";

                public static readonly IReadOnlyDictionary<string, string> All = new Dictionary<string, string>
                {
                    { Casual, "Casual" },
                    { Routine, "Routine" },
                };
            }

            /// <summary>
            /// Single-letter session indicators R, C and B, also keys of All; B is labelled Both.
            /// </summary>
            public static class SessionIndicators
            {
                public const string Regular = "R";
                public const string Casual = "C";
                public const string Both = "B";

                public static readonly IReadOnlyDictionary<string, string> All = new Dictionary<string, string>
                {
                    { Regular, "Regular" },
                    { Casual, "Casual" },
                    { Both, "Both" },
                };
            }
        }

        /// <summary>
        /// Event management tables: event types, their subtypes, recipients and condition types.
        /// </summary>
        public static class EventManagement
        {
            /// <summary>
            /// Two event type codes, LE and MR, also keys of All.
            /// </summary>
            public static class EventTypes
            {
                public const string LocalEmergency = "LE";
                public const string MinisterRules = "MR";
                
                public static IReadOnlyDictionary<string, string> All = new Dictionary<string, string>
                {
                    { LocalEmergency, "Local Emergency" },
                    { MinisterRules, "Minister's Rules" },
                };
            }

            public static class EventSubTypes
            {
              /// <summary>
              /// Every key shown begins with the two-letter EventTypes code of its group, LE01 to
              /// LE07 under LE and MR01 under MR, so the subtypes of one event type can be picked
              /// by that prefix.
              /// </summary>
              public static IReadOnlyDictionary<string, string> All = new Dictionary<string, string>
                {
                    { "LE01", "Cyclone" },
                    { "LE02", "Earthquake" },
                    { "LE03", "Fire" },
                    { "LE04", "Flood" },
                    { "LE05", "Other" },
                    { "LE06", "Storm" },
                    { "LE07", "Disease Outbreak" },
                    { "MR01", "Special Purpose Absences" },
                };
            }
            
            /// <summary>
            /// Recipient codes SERV and CHILD, also keys of All.
            /// </summary>
            public static class EventRecipients
            {
                public const string Service = "SERV";
                public const string Child = "CHILD";
              
                public static IReadOnlyDictionary<string, string> All = new Dictionary<string, string>
                {
                    { Service, "Service" },
                    { Child, "Child" },
                };
            }

            public static class ConditionTypes
            {
                /// <summary>
                /// A single condition type, SC0001.
                /// </summary>
                public static IReadOnlyDictionary<string, string> All = new Dictionary<string, string>
                {
                    { "SC0001", "Special Purpose Absences" },
                };
            }
        }

        /// <summary>
        /// Device tables: activation error texts, authentication error codes and registration
        /// states.
        /// </summary>
        public static class Proda
        {
            public static class DeviceActivationErrors
            {
                /// <summary>
                /// Keys are error codes such as DE.2, JWK.1 and RNF.0, plus the all-digit 1111; a
                /// code not listed has no text, so GetValueOrDefault with a fallback avoids the
                /// KeyNotFoundException the indexer throws.
                /// </summary>
                public static readonly IReadOnlyDictionary<string, string> All = new Dictionary<string, string>
                {
                    {
                        "DE.2",
                        "The organisation's identifier (PRODA Org ID) provided in the request is not associated with an active organisation."
                    },
                    {
                        "DE.4",
                        "The device name provided in the service request is not associated with the identified organisation."
                    },
                    {
                        "DE.5",
                        "Only devices that are in the 'Inactive' state and are associated with an active 'activation code' can be activated."
                    },
                    {"DE.7", "The activation code provided in the request\u00A0does not match the device's activation code."},
                    {"DE.9", "The device must be associated with an active organisation."},
                    {"JWK.1", "The public key provided is not in the valid format."},
                    {"JWK.2", "The key provided must be an RSA public key with the following properties."},
                    {"JWK.8", "The key 'use' value must be provided and set to 'sig'."},
                    {
                        "JWK.9",
                        "The key provided in the request\u00A0is a historical key that was already assigned to the device."
                    },
                    {
                        "RNF.0",
                        "Resource not found response, indicating that the requested device was not found by the system. The device must be in the 'Active' state."
                    },
                    {
                        "RNF.1",
                        "Resource not found response, indicating that the requested organisation was not available by the system."
                    },
                    {"1111", "Identifies an input validation error."}
                }.AsReadOnly();
            }

            /// <summary>
            /// Authentication error codes in lowercase with underscores; an ordinal comparison will
            /// not match MAPPING_ERROR.
            /// </summary>
            public static class DeviceAuthenticationErrors
            {
                public const string MappingErrorCode = "mapping_error";
                public const string DeviceErrorCode = "device_error";
            }

            /// <summary>
            /// Registration states in lowercase; comparison with these constants is case-sensitive
            /// unless the caller chooses a case-insensitive comparer.
            /// </summary>
            public static class DeviceRegistrationStatus
            {
                public const string Active = "active";
                public const string Inactive = "inactive";
                public const string Unregistered = "unregistered";
            }
        }
        
        /// <summary>
        /// Session report rules, reasons for change, statuses and action codes; the Rules methods
        /// read the other nested classes here.
        /// </summary>
        public static class SessionReport
        {
            /// <summary>
            /// Both windows are 28 days but are separate constants, so either rule can change
            /// without the other.
            /// </summary>
            public const int WithdrawalTimeFrameDays = 28;
            public const int ReasonForLateChangeTimeframeDays = 28;
            
            public static class Rules
            {
                /// <summary>
                /// Takes whole days between today's midnight and the start date: TimeSpan.Days
                /// drops the remainder, so a start 29 days ago at 10:00 is 28 days and 14 hours
                /// back and gives false, while one at midnight 29 days ago gives true. A start date
                /// after today gives a negative count and false.
                /// </summary>
                public static bool ShouldRequestReasonForLateWithdrawal(DateTime sessionReportStartDate) => (DateTime.Today - sessionReportStartDate).Days > WithdrawalTimeFrameDays;

                /// <summary>
                /// Compares instants instead of whole days: true when the start is before midnight
                /// 28 days ago. A start 29 days ago at 10:00 gives true here but false in the
                /// withdrawal rule above, so the two checks differ for starts with a time of day.
                /// </summary>
                public static bool ShouldRequestReasonForLateChange(DateTime sessionReportStartDate) => sessionReportStartDate < DateTime.Today.AddDays(-ReasonForLateChangeTimeframeDays);

                /// <summary>
                /// True when the latest status is Processed and a Withdrawn status appears anywhere
                /// in the history. An empty list gives false, since FirstOrDefault is null and the
                /// ?. makes the comparison null against PROCES; a null sequence makes
                /// OrderByDescending throw ArgumentNullException.
                /// </summary>
                public static bool WasSessionReportWithdrawn(IEnumerable<SessionReportStatus> statuses)
                {
                    // The sort is stable, so statuses with the same TimeStamp keep their input
                    // order and the first of them in the input counts as latest. ToList keeps the
                    // sorted result, so the two checks below do not each sort again.
                    var orderedStatuses = statuses.OrderByDescending(s => s.TimeStamp).ToList();

                    // Example: statuses RECEIV, WITHDR, PROCES in time order give true; PROCES
                    // then WITHDR, with WITHDR latest, gives false because the latest is not
                    // Processed.
                    return orderedStatuses.FirstOrDefault()?.Status == Statuses.Processed &&
                           orderedStatuses.Any(s => s.Status == Statuses.Withdrawn);
                }

                /// <summary>
                /// Looks at every status, not only the latest, so a report disputed before or after
                /// payment stays in dispute state even after later statuses are added.
                /// </summary>
                public static bool IsReportInDisputeState(IEnumerable<SessionReportStatus> statuses)
                {
                    return statuses.Any(s => s.Status.StringIn(Statuses.DisputedAfterPayment, Statuses.DisputedBeforePayment));
                }

                /// <summary>
                /// As with the dispute check, any Withdrawn entry in the history counts, whatever
                /// its position; WasSessionReportWithdrawn differs by also requiring the latest
                /// status to be Processed.
                /// </summary>
                public static bool IsReportInWithdrawState(IList<SessionReportStatus> statuses)
                {
                    return statuses.Any(s => s.Status.StringIn(Statuses.Withdrawn));
                }

                /// <summary>
                /// Builds display text for the newest status. A withdrawn-then-processed history
                /// returns the fixed text Withdrawn - Processed; otherwise the newest code is shown
                /// through Statuses.All, falling back to the raw code, and a non-empty Reason adds
                /// a hyphen and its text. Example: latest PROCES with Reason ADMIN gives Processed
                /// - Administrative error; an empty list gives null.
                /// </summary>
                public static string GetLatestStatusDescription(IList<SessionReportStatus> statuses)
                {
                    // Checked first because the plain lookup below would show only Processed for
                    // that history and hide the earlier withdrawal.
                    if (WasSessionReportWithdrawn(statuses)) return "Withdrawn - Processed";
                    
                    // Sorts again by TimeStamp, newest first; ties keep input order as in
                    // WasSessionReportWithdrawn.
                    var status = statuses.OrderByDescending(s => s.TimeStamp).FirstOrDefault();
                    // Covers an empty list and a null, empty or whitespace status code; past this
                    // line status.Status is non-null, so the dictionary lookup below never gets a
                    // null key.
                    if (string.IsNullOrWhiteSpace(status?.Status)) return null;
                    
                    // Reason text comes from ReasonsForChange.All rather than AllSelectable, so
                    // SECCOR and SECOTH still display by name. A Reason of only spaces passes
                    // IsNullOrEmpty and is shown raw after the hyphen.
                    return Statuses.All.GetValueOrDefault(status.Status, status.Status) +
                        (string.IsNullOrEmpty(status.Reason) ? "" : " - " + ReasonsForChange.All.GetValueOrDefault(status.Reason, status.Reason));
                }
            }
            
            /// <summary>
            /// Reason-for-change codes; All covers every code for display and AllSelectable a
            /// subset.
            /// </summary>
            public static class ReasonsForChange
            {
                public const string AdministrativeError = "ADMIN";
                public const string RespondingParentDispute = "PARDIS";
                public const string GeneralAmendment = "GENAMD";
                public const string SecretaryCorrections = "SECCOR";
                public const string SecretaryOtherCalculation = "SECOTH";
                public const string RespondingTo204C = "RE204C";

                public static readonly IReadOnlyDictionary<string, string> All = new Dictionary<string, string>
                {
                    {AdministrativeError, "Administrative error"},
                    {RespondingParentDispute, "Responding to parent dispute"},
                    {GeneralAmendment, "General Amendment"},
                    {SecretaryCorrections, "Secretary corrections (204C(5))"},
                    {SecretaryOtherCalculation, "Secretary calculation purposes (67CD(2))"},
                    {RespondingTo204C, "Responding to 204C"},
                }.AsReadOnly();

                /// <summary>
                /// Leaves out SecretaryCorrections and SecretaryOtherCalculation, so four of the
                /// six codes are offered here; its labels are repeated literals, so a label edit
                /// must be made in both tables.
                /// </summary>
                public static readonly IReadOnlyDictionary<string, string> AllSelectable = new Dictionary<string, string>
                {
                    {AdministrativeError, "Administrative error"},
                    {RespondingParentDispute, "Responding to parent dispute"},
                    {GeneralAmendment, "General Amendment"},
                    {RespondingTo204C, "Responding to 204C"},
                }.AsReadOnly();
            }

            /// <summary>
            /// Session report status codes; Rules reaches this class as plain Statuses because name
            /// lookup from Rules finds this member of SessionReport, not Payments.Statuses or
            /// Enrolments.Statuses.
            /// </summary>
            public static class Statuses
            {
                public const string Approved = "APPROV";
                public const string DisputedAfterPayment = "DISPTA";
                public const string DisputedBeforePayment = "DISPTB";
                public const string ManualReview = "MANUAL";
                public const string NotToBeProcessed = "NOPROC";
                public const string NotApproved = "NOTAPP";
                public const string Processed = "PROCES";
                public const string Received = "RECEIV";
                public const string Replaced = "REPLAC";
                public const string Withdrawn = "WITHDR";
                public const string WithdrawNotApproved = "WITNAP";
                public const string NoChangedByProvider = "NOCHAN";

                /// <summary>
                /// Keys use the constants, so every constant has a label; WithdrawNotApproved is
                /// shown as its name without spaces.
                /// </summary>
                public static readonly IReadOnlyDictionary<string, string> All = new Dictionary<string, string>
                {
                    { Approved, "Approved" },
                    { DisputedAfterPayment, "Disputed after payment" },
                    { DisputedBeforePayment, "Disputed before payment" },
                    { ManualReview, "Manual review" },
                    { NotToBeProcessed, "Not to be processed" },
                    { NotApproved, "Not approved" },
                    { Processed, "Processed" },
                    { Received, "Received" },
                    { Replaced, "Replaced" },
                    { Withdrawn, "Withdrawn" },
                    { WithdrawNotApproved, "WithdrawNotApproved" },
                    { NoChangedByProvider, "No change by provider" },
                }.AsReadOnly();
            }

            /// <summary>
            /// Action codes INIT, VARY, NOCHG and NOCARE, with no label table.
            /// </summary>
            public static class Actions
            {
                public const string Initial = "INIT";
                public const string VarySubstitute = "VARY";
                public const string NoChange = "NOCHG";
                public const string NoCareProvided = "NOCARE";
            }
        }

        /// <summary>
        /// Session subsidy tables: entitlement reasons, recipient indicators and entitlement types.
        /// </summary>
        public static class SessionSubsidy
        {
            public static class EntitlementReasons
            {
                /// <summary>
                /// Keys include characters such as % and $, as in CUST%0 and SESS0$; they are
                /// ordinary string keys matched exactly. Some codes, such as WITHDR, REPLAC, SERCAN
                /// and NOCARE, also appear in other tables of this class.
                /// </summary>
                public static IReadOnlyDictionary<string, string> All { get; } = new Dictionary<string, string>
                {
                    { "ABREAS", "Absence Reason" },
                    { "ABSENC", "Absence Over 42 Days" },
                    { "ABSEND", "Absence Prior To Enrolment Cease Date" },
                    { "ABSFIR", "Absence Prior To 1st Physical Attendance" },
                    { "ACEXHT", "Annual Cap Exhausted" },
                    { "APTEXH", "Apportioned Hours Exhausted" },
                    { "ATREXH", "Activity Test Results Exhausted" },
                    { "CESENR", "Enrolment Ceased" },
                    { "CUST%0", "Customer's CCS Subsidy % is 0" },
                    { "DISENR", "Disputed Enrolment" },
                    { "FDCCHS", "FDC Child Swapping" },
                    { "IHCFEE", "More Than One Session Fee" },
                    { "INVSER", "Service Is Invalid" },
                    { "INVWWC", "Invalid WWC card" },
                    { "LCLEMR", "Local Emergency" },
                    { "MANENR", "Manual Enrolment" },
                    { "NOATR", "No Activity Test Result" },
                    { "NOCARE", "No Care Indicator in Session Report" },
                    { "NOCWB", "No CWB Certificate or Application" },
                    { "NOENR", "No Active Enrolment" },
                    { "NOENT", "No Entitlement Exists" },
                    { "PAYREV", "Payment Reversal" },
                    { "PELENR", "Enrolment Pending Eligibility (Claim)" },
                    { "PENENR", "Enrolment Pending Confirmation" },
                    { "PRELIG", "Provider Not Eligible" },
                    { "PROSUS", "Provider Suspended" },
                    { "RECENR", "Enrolment Received (CRN Pending)" },
                    { "REPLAC", "Session Report Replaced" },
                    { "SERCAN", "Service Is Cancelled" },
                    { "SERSUS", "Service Suspended" },
                    { "SESS0$", "Session Of Care Amt is $0" },
                    { "SVELIG", "Service Not Eligible" },
                    { "TRANSP", "Transport only checked in Session Of care" },
                    { "WITHDR", "Session Report Withdrawn" },
                    { "WTHAPP", "Withholding Applied" },
                }.AsReadOnly();
            }
            /// <summary>
            /// Recipient codes SERVIC and INDIVI, also keys of All; SERVIC is also
            /// AccountManagement.ACCSCapPercentagesReasons.Service.
            /// </summary>
            public static class RecipientIndicator
            {
                public const string Service = "SERVIC";
                public const string Individual = "INDIVI";

                public static IReadOnlyDictionary<string, string> All { get; } = new Dictionary<string, string>
                {
                    { Service, "Service" },
                    { Individual, "Individual" },
                }.AsReadOnly();
            }
            /// <summary>
            /// Entitlement type codes CCS and ACCS, with no label table.
            /// </summary>
            public static class EntitlementTypes
            {
                public const string ChildCareSubsidy = "CCS";
                public const string AdditionalChildCareSubsidy = "ACCS";
            }
        }
    }
}
