Namespace dsEziPaymentsTableAdapters
    
    '''<summary>
    '''Represents the connection and commands used to retrieve and save data.
    '''</summary>
    <Global.System.ComponentModel.DesignerCategoryAttribute("code"),  _
     Global.System.ComponentModel.ToolboxItem(true),  _
     Global.System.ComponentModel.DataObjectAttribute(true),  _
     Global.System.ComponentModel.DesignerAttribute("Microsoft.VSDesigner.DataSource.Design.TableAdapterDesigner, Microsoft.VSDesigner"& _ 
        ", Version=10.0.0.0, Culture=neutral, PublicKeyToken=b03f5f7f11d50a3a"),  _
     Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter")>  _
    Public Class EziReportTableAdapter
        Inherits Global.System.ComponentModel.Component
        
        Private WithEvents _adapter As Global.MySql.Data.MySqlClient.MySqlDataAdapter
        
        Private _connection As Global.MySql.Data.MySqlClient.MySqlConnection
        
        Private _commandCollection() As Global.MySql.Data.MySqlClient.MySqlCommand
        
        Private _clearBeforeFill As Boolean
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub New()
            MyBase.New
            Me.ClearBeforeFill = true
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Private ReadOnly Property Adapter() As Global.MySql.Data.MySqlClient.MySqlDataAdapter
            Get
                If (Me._adapter Is Nothing) Then
                    Me.InitAdapter
                End If
                Return Me._adapter
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Friend Property Connection() As Global.MySql.Data.MySqlClient.MySqlConnection
            Get
                If (Me._connection Is Nothing) Then
                    Me.InitConnection
                End If
                Return Me._connection
            End Get
            Set
                Me._connection = value
                If (Not (Me.Adapter.InsertCommand) Is Nothing) Then
                    Me.Adapter.InsertCommand.Connection = value
                End If
                If (Not (Me.Adapter.DeleteCommand) Is Nothing) Then
                    Me.Adapter.DeleteCommand.Connection = value
                End If
                If (Not (Me.Adapter.UpdateCommand) Is Nothing) Then
                    Me.Adapter.UpdateCommand.Connection = value
                End If
                Dim i As Integer = 0
                Do While (i < Me.CommandCollection.Length)
                    If (Not (Me.CommandCollection(i)) Is Nothing) Then
                        CType(Me.CommandCollection(i),Global.MySql.Data.MySqlClient.MySqlCommand).Connection = value
                    End If
                    i = (i + 1)
                Loop
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected ReadOnly Property CommandCollection() As Global.MySql.Data.MySqlClient.MySqlCommand()
            Get
                If (Me._commandCollection Is Nothing) Then
                    Me.InitCommandCollection
                End If
                Return Me._commandCollection
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property ClearBeforeFill() As Boolean
            Get
                Return Me._clearBeforeFill
            End Get
            Set
                Me._clearBeforeFill = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Private Sub InitAdapter()
            Me._adapter = New Global.MySql.Data.MySqlClient.MySqlDataAdapter()
            Dim tableMapping As Global.System.Data.Common.DataTableMapping = New Global.System.Data.Common.DataTableMapping()
            tableMapping.SourceTable = "Table"
            tableMapping.DataSetTable = "EziReport"
            tableMapping.ColumnMappings.Add("EziPayment.ID", "EziPayment_ID")
            tableMapping.ColumnMappings.Add("EziPayment.ChgDate", "EziPayment_ChgDate")
            tableMapping.ColumnMappings.Add("EziPayment.ChgUser", "EziPayment_ChgUser")
            tableMapping.ColumnMappings.Add("EziPaymentReference", "EziPaymentReference")
            tableMapping.ColumnMappings.Add("EziUploadDate", "EziUploadDate")
            tableMapping.ColumnMappings.Add("EziPaymentAmount", "EziPaymentAmount")
            tableMapping.ColumnMappings.Add("EziStatus", "EziStatus")
            tableMapping.ColumnMappings.Add("EziKMStatus", "EziKMStatus")
            tableMapping.ColumnMappings.Add("FamilyReference", "FamilyReference")
            tableMapping.ColumnMappings.Add("EziPayment.FamilyID", "EziPayment_FamilyID")
            tableMapping.ColumnMappings.Add("ChildID", "ChildID")
            tableMapping.ColumnMappings.Add("EziDebitDate", "EziDebitDate")
            tableMapping.ColumnMappings.Add("EziPaymentID", "EziPaymentID")
            tableMapping.ColumnMappings.Add("EziPayment.EziPaymentMethod", "EziPayment_EziPaymentMethod")
            tableMapping.ColumnMappings.Add("EziCustomerAmount", "EziCustomerAmount")
            tableMapping.ColumnMappings.Add("EziSetupFee", "EziSetupFee")
            tableMapping.ColumnMappings.Add("EziTranFeeClient", "EziTranFeeClient")
            tableMapping.ColumnMappings.Add("EziTranFeeCust", "EziTranFeeCust")
            tableMapping.ColumnMappings.Add("EziSettlementDate", "EziSettlementDate")
            tableMapping.ColumnMappings.Add("EziInvoiceID", "EziInvoiceID")
            tableMapping.ColumnMappings.Add("EziPaymentStatus", "EziPaymentStatus")
            tableMapping.ColumnMappings.Add("EziBankReturnCode", "EziBankReturnCode")
            tableMapping.ColumnMappings.Add("EziBankFailedReason", "EziBankFailedReason")
            tableMapping.ColumnMappings.Add("TransactionID", "TransactionID")
            tableMapping.ColumnMappings.Add("Families.ID", "Families_ID")
            tableMapping.ColumnMappings.Add("Families.ChgDate", "Families_ChgDate")
            tableMapping.ColumnMappings.Add("Families.ChgUser", "Families_ChgUser")
            tableMapping.ColumnMappings.Add("OldRefCode", "OldRefCode")
            tableMapping.ColumnMappings.Add("Families.CentreID", "Families_CentreID")
            tableMapping.ColumnMappings.Add("GuardiansTitle", "GuardiansTitle")
            tableMapping.ColumnMappings.Add("GuardiansFirstName", "GuardiansFirstName")
            tableMapping.ColumnMappings.Add("GuardiansSurname", "GuardiansSurname")
            tableMapping.ColumnMappings.Add("GuardiansStreet", "GuardiansStreet")
            tableMapping.ColumnMappings.Add("GuardiansSuburbID", "GuardiansSuburbID")
            tableMapping.ColumnMappings.Add("GuardiansDOB", "GuardiansDOB")
            tableMapping.ColumnMappings.Add("GuardiansHomePhone", "GuardiansHomePhone")
            tableMapping.ColumnMappings.Add("GuardiansMobilePhone", "GuardiansMobilePhone")
            tableMapping.ColumnMappings.Add("GuardiansEmployerName", "GuardiansEmployerName")
            tableMapping.ColumnMappings.Add("GuardiansEmployerPhone", "GuardiansEmployerPhone")
            tableMapping.ColumnMappings.Add("EMail", "EMail")
            tableMapping.ColumnMappings.Add("GovNotes", "GovNotes")
            tableMapping.ColumnMappings.Add("EmergenceyContact1", "EmergenceyContact1")
            tableMapping.ColumnMappings.Add("EmergenceyPhone1", "EmergenceyPhone1")
            tableMapping.ColumnMappings.Add("EmergenceyMobile1", "EmergenceyMobile1")
            tableMapping.ColumnMappings.Add("EmergenceyContact2", "EmergenceyContact2")
            tableMapping.ColumnMappings.Add("EmergenceyPhone2", "EmergenceyPhone2")
            tableMapping.ColumnMappings.Add("EmergenceyMobile2", "EmergenceyMobile2")
            tableMapping.ColumnMappings.Add("EmergenceyContact3", "EmergenceyContact3")
            tableMapping.ColumnMappings.Add("EmergenceyPhone3", "EmergenceyPhone3")
            tableMapping.ColumnMappings.Add("EmergenceyMobile3", "EmergenceyMobile3")
            tableMapping.ColumnMappings.Add("PartnersTitle", "PartnersTitle")
            tableMapping.ColumnMappings.Add("PartnersFirstName", "PartnersFirstName")
            tableMapping.ColumnMappings.Add("PartnersSurname", "PartnersSurname")
            tableMapping.ColumnMappings.Add("PartnersStreet", "PartnersStreet")
            tableMapping.ColumnMappings.Add("PartnersSuburbID", "PartnersSuburbID")
            tableMapping.ColumnMappings.Add("PartnersHomePhone", "PartnersHomePhone")
            tableMapping.ColumnMappings.Add("PartnersMobilePhone", "PartnersMobilePhone")
            tableMapping.ColumnMappings.Add("AmbulanceSubscriber", "AmbulanceSubscriber")
            tableMapping.ColumnMappings.Add("AmbulanceSubscriptionNo", "AmbulanceSubscriptionNo")
            tableMapping.ColumnMappings.Add("PartnersEmployerName", "PartnersEmployerName")
            tableMapping.ColumnMappings.Add("PartnersEmployerPhone", "PartnersEmployerPhone")
            tableMapping.ColumnMappings.Add("DoctorsName", "DoctorsName")
            tableMapping.ColumnMappings.Add("DoctorsStreet", "DoctorsStreet")
            tableMapping.ColumnMappings.Add("DoctorsSuburbID", "DoctorsSuburbID")
            tableMapping.ColumnMappings.Add("DoctorsPhone", "DoctorsPhone")
            tableMapping.ColumnMappings.Add("Comments", "Comments")
            tableMapping.ColumnMappings.Add("Drawer", "Drawer")
            tableMapping.ColumnMappings.Add("BankID", "BankID")
            tableMapping.ColumnMappings.Add("Branch", "Branch")
            tableMapping.ColumnMappings.Add("AcceptArrangements", "AcceptArrangements")
            tableMapping.ColumnMappings.Add("PrintMedicareReceipts", "PrintMedicareReceipts")
            tableMapping.ColumnMappings.Add("EziDebit", "EziDebit")
            tableMapping.ColumnMappings.Add("EziDebitMaxAmount", "EziDebitMaxAmount")
            tableMapping.ColumnMappings.Add("EziDebitReferenceCode", "EziDebitReferenceCode")
            tableMapping.ColumnMappings.Add("PrintStatement", "PrintStatement")
            tableMapping.ColumnMappings.Add("EziYourSystemReference", "EziYourSystemReference")
            tableMapping.ColumnMappings.Add("EziContractStartDate", "EziContractStartDate")
            tableMapping.ColumnMappings.Add("EziSmsPaymentReminder", "EziSmsPaymentReminder")
            tableMapping.ColumnMappings.Add("EziSmsFailedNotification", "EziSmsFailedNotification")
            tableMapping.ColumnMappings.Add("EziSmsExpiredCard", "EziSmsExpiredCard")
            tableMapping.ColumnMappings.Add("EziUserName", "EziUserName")
            tableMapping.ColumnMappings.Add("EziYourGeneralReference", "EziYourGeneralReference")
            tableMapping.ColumnMappings.Add("Families.EziPaymentMethod", "Families_EziPaymentMethod")
            tableMapping.ColumnMappings.Add("EziReference", "EziReference")
            tableMapping.ColumnMappings.Add("FamilyGUID", "FamilyGUID")
            tableMapping.ColumnMappings.Add("MedicareNo", "MedicareNo")
            tableMapping.ColumnMappings.Add("HealthCareNo", "HealthCareNo")
            tableMapping.ColumnMappings.Add("LicenceNo", "LicenceNo")
            tableMapping.ColumnMappings.Add("Families.CRN", "Families_CRN")
            tableMapping.ColumnMappings.Add("ChildrenInOtherCare", "ChildrenInOtherCare")
            tableMapping.ColumnMappings.Add("CCBPercentage", "CCBPercentage")
            tableMapping.ColumnMappings.Add("CCBPercentageLock", "CCBPercentageLock")
            tableMapping.ColumnMappings.Add("BPayReferenceNumber", "BPayReferenceNumber")
            tableMapping.ColumnMappings.Add("AllowCreditCheck", "AllowCreditCheck")
            tableMapping.ColumnMappings.Add("Families.Visible", "Families_Visible")
            tableMapping.ColumnMappings.Add("Children.ID", "Children_ID")
            tableMapping.ColumnMappings.Add("Children.ChgDate", "Children_ChgDate")
            tableMapping.ColumnMappings.Add("Children.ChgUser", "Children_ChgUser")
            tableMapping.ColumnMappings.Add("Children.FamilyID", "Children_FamilyID")
            tableMapping.ColumnMappings.Add("Children.CRN", "Children_CRN")
            tableMapping.ColumnMappings.Add("FirstName", "FirstName")
            tableMapping.ColumnMappings.Add("Surname", "Surname")
            tableMapping.ColumnMappings.Add("DOB", "DOB")
            tableMapping.ColumnMappings.Add("Gender", "Gender")
            tableMapping.ColumnMappings.Add("IncludeOnStatement", "IncludeOnStatement")
            tableMapping.ColumnMappings.Add("PrintLabel", "PrintLabel")
            tableMapping.ColumnMappings.Add("PrintReceipt", "PrintReceipt")
            tableMapping.ColumnMappings.Add("ReligionID", "ReligionID")
            tableMapping.ColumnMappings.Add("SchoolAge", "SchoolAge")
            tableMapping.ColumnMappings.Add("StartedSchool", "StartedSchool")
            tableMapping.ColumnMappings.Add("SchoolID", "SchoolID")
            tableMapping.ColumnMappings.Add("EmployeeSponsored", "EmployeeSponsored")
            tableMapping.ColumnMappings.Add("OnWaitingList", "OnWaitingList")
            tableMapping.ColumnMappings.Add("Applied", "Applied")
            tableMapping.ColumnMappings.Add("Active", "Active")
            tableMapping.ColumnMappings.Add("ActivateOn", "ActivateOn")
            tableMapping.ColumnMappings.Add("DeactivateOn", "DeactivateOn")
            tableMapping.ColumnMappings.Add("Children.Visible", "Children_Visible")
            tableMapping.ColumnMappings.Add("Priority", "Priority")
            tableMapping.ColumnMappings.Add("BondOpeningBalance", "BondOpeningBalance")
            tableMapping.ColumnMappings.Add("BondCurrentBalance", "BondCurrentBalance")
            tableMapping.ColumnMappings.Add("FirstDay", "FirstDay")
            tableMapping.ColumnMappings.Add("Sickdays", "Sickdays")
            tableMapping.ColumnMappings.Add("Children.CentreID", "Children_CentreID")
            tableMapping.ColumnMappings.Add("HoursInOtherCare", "HoursInOtherCare")
            tableMapping.ColumnMappings.Add("DefaultBookingType", "DefaultBookingType")
            tableMapping.ColumnMappings.Add("Notes", "Notes")
            tableMapping.ColumnMappings.Add("NotEligibleForCA", "NotEligibleForCA")
            tableMapping.ColumnMappings.Add("Medication", "Medication")
            tableMapping.ColumnMappings.Add("Allergies", "Allergies")
            tableMapping.ColumnMappings.Add("TransportAMID", "TransportAMID")
            tableMapping.ColumnMappings.Add("TransportPMID", "TransportPMID")
            tableMapping.ColumnMappings.Add("TransportAMComment", "TransportAMComment")
            tableMapping.ColumnMappings.Add("TransportPMComment", "TransportPMComment")
            tableMapping.ColumnMappings.Add("TransportLinkedToBookings", "TransportLinkedToBookings")
            tableMapping.ColumnMappings.Add("MonAM", "MonAM")
            tableMapping.ColumnMappings.Add("MonPM", "MonPM")
            tableMapping.ColumnMappings.Add("TueAM", "TueAM")
            tableMapping.ColumnMappings.Add("TuePM", "TuePM")
            tableMapping.ColumnMappings.Add("WedAM", "WedAM")
            tableMapping.ColumnMappings.Add("WedPM", "WedPM")
            tableMapping.ColumnMappings.Add("ThuAM", "ThuAM")
            tableMapping.ColumnMappings.Add("ThuPM", "ThuPM")
            tableMapping.ColumnMappings.Add("FriAM", "FriAM")
            tableMapping.ColumnMappings.Add("FriPM", "FriPM")
            tableMapping.ColumnMappings.Add("SatAM", "SatAM")
            tableMapping.ColumnMappings.Add("SatPM", "SatPM")
            tableMapping.ColumnMappings.Add("SunAM", "SunAM")
            tableMapping.ColumnMappings.Add("SunPM", "SunPM")
            tableMapping.ColumnMappings.Add("SupLodgement", "SupLodgement")
            tableMapping.ColumnMappings.Add("ExcludeFromLodgement", "ExcludeFromLodgement")
            tableMapping.ColumnMappings.Add("BSCApproved", "BSCApproved")
            tableMapping.ColumnMappings.Add("ASCApproved", "ASCApproved")
            tableMapping.ColumnMappings.Add("VACApproved", "VACApproved")
            tableMapping.ColumnMappings.Add("DEComments", "DEComments")
            tableMapping.ColumnMappings.Add("MaxJETHours", "MaxJETHours")
            tableMapping.ColumnMappings.Add("SiblingsInOtherCare", "SiblingsInOtherCare")
            tableMapping.ColumnMappings.Add("GCCB", "GCCB")
            tableMapping.ColumnMappings.Add("EnrolmentIDLDC", "EnrolmentIDLDC")
            tableMapping.ColumnMappings.Add("EstimatedCCBPercentageLDC", "EstimatedCCBPercentageLDC")
            tableMapping.ColumnMappings.Add("NominatedCCBHoursLDC", "NominatedCCBHoursLDC")
            tableMapping.ColumnMappings.Add("EstimatedJETHoursLDC", "EstimatedJETHoursLDC")
            tableMapping.ColumnMappings.Add("ExtendedHoursReasonLDC", "ExtendedHoursReasonLDC")
            tableMapping.ColumnMappings.Add("CCBSpecialReasonLDC", "CCBSpecialReasonLDC")
            tableMapping.ColumnMappings.Add("EnrolmentIDOCC", "EnrolmentIDOCC")
            tableMapping.ColumnMappings.Add("EstimatedCCBPercentageOCC", "EstimatedCCBPercentageOCC")
            tableMapping.ColumnMappings.Add("NominatedCCBHoursOCC", "NominatedCCBHoursOCC")
            tableMapping.ColumnMappings.Add("EstimatedJETHoursOCC", "EstimatedJETHoursOCC")
            tableMapping.ColumnMappings.Add("SiblingsInOtherCareOCC", "SiblingsInOtherCareOCC")
            tableMapping.ColumnMappings.Add("ExtendedHoursReasonOCC", "ExtendedHoursReasonOCC")
            tableMapping.ColumnMappings.Add("CCBSpecialReasonOCC", "CCBSpecialReasonOCC")
            tableMapping.ColumnMappings.Add("EnrolmentIDBSC", "EnrolmentIDBSC")
            tableMapping.ColumnMappings.Add("EstimatedCCBPercentageBSC", "EstimatedCCBPercentageBSC")
            tableMapping.ColumnMappings.Add("NominatedCCBHoursBSC", "NominatedCCBHoursBSC")
            tableMapping.ColumnMappings.Add("EstimatedJETHoursBSC", "EstimatedJETHoursBSC")
            tableMapping.ColumnMappings.Add("SiblingsInOtherCareBSC", "SiblingsInOtherCareBSC")
            tableMapping.ColumnMappings.Add("ExtendedHoursReasonBSC", "ExtendedHoursReasonBSC")
            tableMapping.ColumnMappings.Add("CCBSpecialReasonBSC", "CCBSpecialReasonBSC")
            tableMapping.ColumnMappings.Add("EnrolmentIDASC", "EnrolmentIDASC")
            tableMapping.ColumnMappings.Add("EstimatedCCBPercentageASC", "EstimatedCCBPercentageASC")
            tableMapping.ColumnMappings.Add("NominatedCCBHoursASC", "NominatedCCBHoursASC")
            tableMapping.ColumnMappings.Add("EstimatedJETHoursASC", "EstimatedJETHoursASC")
            tableMapping.ColumnMappings.Add("SiblingsInOtherCareASC", "SiblingsInOtherCareASC")
            tableMapping.ColumnMappings.Add("ExtendedHoursReasonASC", "ExtendedHoursReasonASC")
            tableMapping.ColumnMappings.Add("CCBSpecialReasonASC", "CCBSpecialReasonASC")
            tableMapping.ColumnMappings.Add("EnrolmentIDVAC", "EnrolmentIDVAC")
            tableMapping.ColumnMappings.Add("EstimatedCCBPercentageVAC", "EstimatedCCBPercentageVAC")
            tableMapping.ColumnMappings.Add("NominatedCCBHoursVAC", "NominatedCCBHoursVAC")
            tableMapping.ColumnMappings.Add("EstimatedJETHoursVAC", "EstimatedJETHoursVAC")
            tableMapping.ColumnMappings.Add("SiblingsInOtherCareVAC", "SiblingsInOtherCareVAC")
            tableMapping.ColumnMappings.Add("ExtendedHoursReasonVAC", "ExtendedHoursReasonVAC")
            tableMapping.ColumnMappings.Add("CCBSpecialReasonVAC", "CCBSpecialReasonVAC")
            tableMapping.ColumnMappings.Add("CCMSOB", "CCMSOB")
            tableMapping.ColumnMappings.Add("YTDAbsences", "YTDAbsences")
            Me._adapter.TableMappings.Add(tableMapping)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Private Sub InitConnection()
            Me._connection = New Global.MySql.Data.MySqlClient.MySqlConnection()
            Me._connection.ConnectionString = Global.EVNEFEN.My.MySettings.Default.KMConnection
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Private Sub InitCommandCollection()
            Me._commandCollection = New Global.MySql.Data.MySqlClient.MySqlCommand(4) {}
            Me._commandCollection(0) = New Global.MySql.Data.MySqlClient.MySqlCommand()
            Me._commandCollection(0).Connection = Me.Connection
            Me._commandCollection(0).CommandText = "SELECT * from (EziPayment left join Families on Families.ID = EziPayment.FamilyID"& _ 
                ") left join  Children on Children.ID = EziPayment.ChildID"&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"Order By EziUploadDate, GuardiansSurname, GuardiansFirstName"
            Me._commandCollection(0).CommandType = Global.System.Data.CommandType.Text
            Me._commandCollection(1) = New Global.MySql.Data.MySqlClient.MySqlCommand()
            Me._commandCollection(1).Connection = Me.Connection
            Me._commandCollection(1).CommandText = "SELECT        EziPayment.ID, EziPayment.ChgDate, EziPayment.ChgUser, EziPayment.EziPaymentGUID, EziPayment.EziPaymentReference, EziPayment.EziUploadDate, EziPayment.EziPaymentAmount, EziPayment.EziStatus, "&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)& _ 
                "                         EziPayment.EziKMStatus, EziPayment.FamilyReference, EziPayment.FamilyID, EziPayment.ChildID, EziPayment.EziDebitDate, EziPayment.EziPaymentID, EziPayment.EziPaymentMethod, EziPayment.EziCustomerAmount, "&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)& _ 
                "                         EziPayment.EziSetupFee, EziPayment.EziTranFeeClient, EziPayment.EziTranFeeCust, EziPayment.EziSettlementDate, EziPayment.EziInvoiceID, EziPayment.EziPaymentStatus, EziPayment.EziBankReturnCode, "&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)& _ 
                "                         EziPayment.EziBankFailedReason, EziPayment.TransactionID, EziPayment.PaymentStatusDescription, EziPayment.EziYourSystemReference, EziPayment.EziYourGeneralReference, EziPayment.UserName, "&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)& _ 
                "                         EziPayment.EziStatusDescription, EziPayment.EziPaymentSource, EziPayment.EziScheduledAmount, EziPayment.EziCustomerName, EziPayment.BankReceiptID, EziPayment.EzidebitCustomerID, Families.ID AS Expr1, "&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)& _ 
                "                         Families.ChgDate AS Expr2, Families.ChgUser AS Expr3, Families.FamilyGUID, Families.OldRefCode, Families.CentreID, Families.GuardiansTitle, Families.GuardiansFirstName, Families.GuardiansSurname, "&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)& _ 
                "                         Families.GuardiansStreet, Families.GuardiansSuburbID, Families.GuardiansDOB, Families.GuardiansHomePhone, Families.GuardiansMobilePhone, Families.GuardiansEmployerName, Families.GuardiansEmployerPhone, "&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)& _ 
                "                         Families.ParentGuardianServiceClientID, Families.EMail, Families.Email2, Families.GovNotes, Families.EmergenceyContact1, Families.EmergenceyPhone1, Families.EmergenceyMobile1, Families.EmergenceyContact2, "&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)& _ 
                "                         Families.EmergenceyPhone2, Families.EmergenceyMobile2, Families.EmergenceyContact3, Families.EmergenceyPhone3, Families.EmergenceyMobile3, Families.PartnersTitle, Families.PartnersFirstName, "&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)& _ 
                "                         Families.PartnersSurname, Families.PartnersStreet, Families.PartnersSuburbID, Families.PartnersHomePhone, Families.PartnersMobilePhone, Families.AmbulanceSubscriber, Families.AmbulanceSubscriptionNo, "&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)& _ 
                "                         Families.PartnersEmployerName, Families.PartnersEmployerPhone, Families.DoctorsName, Families.DoctorsStreet, Families.DoctorsSuburbID, Families.DoctorsPhone, Families.DentistName, Families.DentistPhone, "&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)& _ 
                "                         Families.Comments, Families.Drawer, Families.BankID, Families.Branch, Families.AcceptArrangements, Families.PrintMedicareReceipts, Families.PrintStatement, Families.EziReference, "&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)& _ 
                "                         Families.EziYourSystemReference AS Expr4, Families.EziYourGeneralReference AS Expr5, Families.EziStatusCode, Families.EziStatusDescription AS Expr6, Families.EziDebit, Families.EziDebitMaxAmount, "&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)& _ 
                "                         Families.EziContractStartDate, Families.EziSmsPaymentReminder, Families.EziSmsFailedNotification, Families.EziSmsExpiredCard, Families.EziPaymentMethod AS Expr7, Families.CCExpiry, Families.MedicareNo, "&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)& _ 
                "                         Families.Visible, Children.ID AS Expr8, Children.ChgDate AS Expr9, Children.ChgUser AS Expr10, Children.ChildrenGUID, Children.FamilyID AS Expr11, Children.CRN AS Expr12, Children.FirstName, Children.Surname, "&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)& _ 
                "                         Children.DOB, Children.Gender, Children.IncludeOnStatement, Children.PrintLabel, Children.ReligionID, Children.IndigenousStatus, Children.Disabilities, Children.NonEnglishBackground, Children.ChildServiceClientID, "&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)& _ 
                "                         Children.EnrolmentLastUpdated, Children.SchoolAge, Children.Active, Children.Visible AS Expr13, Children.FirstDay, Children.CentreID AS Expr14, Children.Notes, Children.SiblingsInOtherCare, Children.EstimateGCCB, "&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)& _ 
                "                         Children.EstimatedCCBPercentage, Children.NominatedCCBHours, Children.EstimatedJETHours"&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)& _ 
                "FROM            ((EziPayment LEFT OUTER JOIN"&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)& _ 
                "                         Families ON Families.ID = EziPayment.FamilyID) LEFT OUTER JOIN"&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)& _ 
                "                         Children ON Children.ID = EziPayment.ChildID)"&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)& _ 
                "WHERE        (EziPayment.EziUploadDate >= ?) AND (EziPayment.EziUploadDate < ?)"&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)& _ 
                "ORDER BY EziPayment.EziUploadDate, Families.GuardiansSurname, Families.GuardiansFirstName"
            Me._commandCollection(1).CommandType = Global.System.Data.CommandType.Text
            Me._commandCollection(1).Parameters.Add(New Global.MySql.Data.MySqlClient.MySqlParameter("EziUploadDate", Global.MySql.Data.MySqlClient.MySqlDbType.DateTime, 0, "EziUploadDate"))
            Me._commandCollection(1).Parameters.Add(New Global.MySql.Data.MySqlClient.MySqlParameter("EziUploadDate1", Global.MySql.Data.MySqlClient.MySqlDbType.DateTime, 0, "EziUploadDate"))
            Me._commandCollection(2) = New Global.MySql.Data.MySqlClient.MySqlCommand()
            Me._commandCollection(2).Connection = Me.Connection
            Me._commandCollection(2).CommandText = "SELECT        EziPayment.ID, EziPayment.ChgDate, EziPayment.ChgUser, EziPayment.EziPaymentGUID, EziPayment.EziPaymentReference, EziPayment.EziUploadDate, EziPayment.EziPaymentAmount, "&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)& _ 
                "                         EziPayment.EziStatus, EziPayment.EziKMStatus, EziPayment.FamilyReference, EziPayment.FamilyID, EziPayment.ChildID, EziPayment.EziDebitDate, EziPayment.EziPaymentID, "&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)& _ 
                "                         EziPayment.EziPaymentMethod, EziPayment.EziCustomerAmount, EziPayment.EziSetupFee, EziPayment.EziTranFeeClient, EziPayment.EziTranFeeCust, EziPayment.EziSettlementDate, "&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)& _ 
                "                         EziPayment.EziInvoiceID, EziPayment.EziPaymentStatus, EziPayment.EziBankReturnCode, EziPayment.EziBankFailedReason, EziPayment.TransactionID, EziPayment.PaymentStatusDescription, "&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)& _ 
                "                         EziPayment.EziYourSystemReference, EziPayment.EziYourGeneralReference, EziPayment.UserName, EziPayment.EziStatusDescription, EziPayment.EziPaymentSource, EziPayment.EziScheduledAmount, "&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)& _ 
                "                         EziPayment.EziCustomerName, EziPayment.BankReceiptID, EziPayment.EzidebitCustomerID, Families.ID AS Expr1, Families.ChgDate AS Expr2, Families.ChgUser AS Expr3, Families.FamilyGUID, "&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)& _ 
                "                         Families.OldRefCode, Families.CentreID, Families.GuardiansTitle, Families.GuardiansFirstName, Families.GuardiansSurname, Families.GuardiansStreet, Families.GuardiansSuburbID, Families.GuardiansDOB, "&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)& _ 
                "                         Families.GuardiansHomePhone, Families.GuardiansMobilePhone, Families.GuardiansEmployerName, Families.GuardiansEmployerPhone, Families.ParentGuardianServiceClientID, Families.EMail, "&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)& _ 
                "                         Families.Email2, Families.GovNotes, Families.EmergenceyContact1, Families.EmergenceyPhone1, Families.EmergenceyMobile1, Families.EmergenceyContact2, Families.EmergenceyPhone2, "&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)& _ 
                "                         Families.EmergenceyMobile2, Families.EmergenceyContact3, Families.EmergenceyPhone3, Families.EmergenceyMobile3, Families.PartnersTitle, Families.PartnersFirstName, Families.PartnersSurname, "&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)& _ 
                "                         Families.PartnersStreet, Families.PartnersSuburbID, Families.PartnersHomePhone, Families.PartnersMobilePhone, Families.AmbulanceSubscriber, Families.AmbulanceSubscriptionNo, "&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)& _ 
                "                         Families.PartnersEmployerName, Families.PartnersEmployerPhone, Families.DoctorsName, Families.DoctorsStreet, Families.DoctorsSuburbID, Families.DoctorsPhone, Families.DentistName, "&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)& _ 
                "                         Families.DentistPhone, Families.PrintStatement, Families.EziReference, Families.EziYourSystemReference AS Expr4, Families.EziYourGeneralReference AS Expr5, Families.EziStatusCode, "&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)& _ 
                "                         Families.EziStatusDescription AS Expr6, Families.EziDebit, Families.EziDebitMaxAmount, Families.EziContractStartDate, Families.EziSmsPaymentReminder, Families.EziSmsFailedNotification, "&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)& _ 
                "                         Families.EziSmsExpiredCard, Families.EziPaymentMethod AS Expr7, Families.Visible, Children.ID AS Expr8, Children.ChgDate AS Expr9, Children.ChgUser AS Expr10, Children.ChildrenGUID, "&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)& _ 
                "                         Children.FamilyID AS Expr11, Children.CRN AS Expr12, Children.FirstName, Children.Surname, Children.DOB, Children.Gender, Children.IncludeOnStatement, Children.PrintLabel, Children.ReligionID, "&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)& _ 
                "                         Children.IndigenousStatus, Children.Disabilities, Children.NonEnglishBackground, Children.ChildServiceClientID, Children.EnrolmentLastUpdated, Children.SchoolAge, Children.Active, Children.Visible AS Expr13, "&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)& _ 
                "                         Children.FirstDay, Children.CentreID AS Expr14"&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)& _ 
                "FROM            ((EziPayment LEFT OUTER JOIN"&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)& _ 
                "                         Families ON Families.ID = EziPayment.FamilyID) LEFT OUTER JOIN"&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)& _ 
                "                         Children ON Children.ID = EziPayment.ChildID)"&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)& _ 
                "WHERE        (EziPayment.EziPaymentStatus IS NOT NULL) AND (EziPayment.EziPaymentStatus <> '') AND (EziPayment.EziUploadDate >= ?) AND (EziPayment.EziUploadDate < ?)"&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)& _ 
                "ORDER BY EziPayment.EziUploadDate, Families.GuardiansSurname, Families.GuardiansFirstName"
            Me._commandCollection(2).CommandType = Global.System.Data.CommandType.Text
            Me._commandCollection(2).Parameters.Add(New Global.MySql.Data.MySqlClient.MySqlParameter("EziUploadDate", Global.MySql.Data.MySqlClient.MySqlDbType.DateTime, 0, "EziUploadDate"))
            Me._commandCollection(2).Parameters.Add(New Global.MySql.Data.MySqlClient.MySqlParameter("EziUploadDate1", Global.MySql.Data.MySqlClient.MySqlDbType.DateTime, 0, "EziUploadDate"))
            Me._commandCollection(3) = New Global.MySql.Data.MySqlClient.MySqlCommand()
            Me._commandCollection(3).Connection = Me.Connection
            Me._commandCollection(3).CommandText = "SELECT        EziPayment.ID, EziPayment.ChgDate, EziPayment.ChgUser, EziPayment.EziPaymentGUID, EziPayment.EziPaymentReference, EziPayment.EziUploadDate, EziPayment.EziPaymentAmount, "&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)& _ 
                "                         EziPayment.EziStatus, EziPayment.EziKMStatus, EziPayment.FamilyReference, EziPayment.FamilyID, EziPayment.ChildID, EziPayment.EziDebitDate, EziPayment.EziPaymentID, "&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)& _ 
                "                         EziPayment.EziPaymentMethod, EziPayment.EziCustomerAmount, EziPayment.EziSetupFee, EziPayment.EziTranFeeClient, EziPayment.EziTranFeeCust, EziPayment.EziSettlementDate, "&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)& _ 
                "                         EziPayment.EziInvoiceID, EziPayment.EziPaymentStatus, EziPayment.EziBankReturnCode, EziPayment.EziBankFailedReason, EziPayment.TransactionID, EziPayment.PaymentStatusDescription, "&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)& _ 
                "                         EziPayment.EziYourSystemReference, EziPayment.EziYourGeneralReference, EziPayment.UserName, EziPayment.EziStatusDescription, EziPayment.EziPaymentSource, EziPayment.EziScheduledAmount, "&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)& _ 
                "                         EziPayment.EziCustomerName, EziPayment.BankReceiptID, EziPayment.EzidebitCustomerID, Families.ID AS Expr1, Families.ChgDate AS Expr2, Families.ChgUser AS Expr3, Families.FamilyGUID, "&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)& _ 
                "                         Families.OldRefCode, Families.CentreID, Families.GuardiansTitle, Families.GuardiansFirstName, Families.GuardiansSurname, Families.GuardiansStreet, Families.GuardiansSuburbID, Families.GuardiansDOB, "&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)& _ 
                "                         Families.GuardiansHomePhone, Families.GuardiansMobilePhone, Families.GuardiansEmployerName, Families.GuardiansEmployerPhone, Families.ParentGuardianServiceClientID, Families.EMail, "&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)& _ 
                "                         Families.Email2, Families.GovNotes, Families.EmergenceyContact1, Families.EmergenceyPhone1, Families.EmergenceyMobile1, Families.EmergenceyContact2, Families.EmergenceyPhone2, "&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)& _ 
                "                         Families.EmergenceyMobile2, Families.EmergenceyContact3, Families.EmergenceyPhone3, Families.EmergenceyMobile3, Families.PartnersTitle, Families.PartnersFirstName, Families.PartnersSurname, "&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)& _ 
                "                         Families.PartnersStreet, Families.PartnersSuburbID, Families.PartnersHomePhone, Families.PartnersMobilePhone, Families.AmbulanceSubscriber, Families.AmbulanceSubscriptionNo, "&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)& _ 
                "                         Families.PartnersEmployerName, Families.PartnersEmployerPhone, Families.DoctorsName, Families.DoctorsStreet, Families.DoctorsSuburbID, Families.DoctorsPhone, Families.DentistName, "&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)& _ 
                "                         Families.DentistPhone, Families.Comments, Families.Drawer, Families.BankID, Families.Branch, Families.AcceptArrangements, Families.PrintMedicareReceipts, Families.TouchScreenPinNumber, "&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)& _ 
                "                         Families.PrintStatement, Families.EziReference, Families.EziYourSystemReference AS Expr4, Families.EziYourGeneralReference AS Expr5, Families.EziStatusCode, Families.EziStatusDescription AS Expr6, "&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)& _ 
                "                         Families.EziDebit, Families.EziDebitMaxAmount, Families.EziContractStartDate, Families.EziSmsPaymentReminder, Families.EziSmsFailedNotification, Families.EziSmsExpiredCard, "&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)& _ 
                "                         Families.EziPaymentMethod AS Expr7, Families.CCExpiry, Families.Visible, Children.ID AS Expr8, Children.ChgDate AS Expr9, Children.ChgUser AS Expr10, Children.ChildrenGUID, Children.FamilyID AS Expr11, "&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)& _ 
                "                         Children.CRN AS Expr12, Children.FirstName, Children.Surname, Children.DOB, Children.Gender, Children.IncludeOnStatement, Children.PrintLabel, Children.ReligionID, Children.IndigenousStatus, "&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)& _ 
                "                         Children.Disabilities, Children.NonEnglishBackground, Children.ChildServiceClientID, Children.EnrolmentLastUpdated, Children.SchoolAge, Children.Active, Children.Visible AS Expr13, Children.FirstDay, "&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)& _ 
                "                         Children.CentreID AS Expr14, Children.Notes, Children.SiblingsInOtherCare, Children.EstimateGCCB, Children.EstimatedCCBPercentage, Children.NominatedCCBHours, Children.EstimatedJETHours, "&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)& _ 
                "                         Children.HigherJetRate, Children.ExtendedHoursReason"&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)& _ 
                "FROM            ((EziPayment LEFT OUTER JOIN"&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)& _ 
                "                         Families ON Families.ID = EziPayment.FamilyID) LEFT OUTER JOIN"&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)& _ 
                "                         Children ON Children.ID = EziPayment.ChildID)"&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)& _ 
                "WHERE        ((EziPayment.EziPaymentStatus = 'S') OR"&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)& _ 
                "                         (EziPayment.EziBankReturnCode = 90) OR"&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)& _ 
                "                         (EziPayment.EziBankReturnCode = 92)) AND (EziPayment.EziUploadDate >= ?) AND (EziPayment.EziUploadDate < ?)"&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)& _ 
                "ORDER BY EziPayment.EziUploadDate, Families.GuardiansSurname, Families.GuardiansFirstName"
            Me._commandCollection(3).CommandType = Global.System.Data.CommandType.Text
            Me._commandCollection(3).Parameters.Add(New Global.MySql.Data.MySqlClient.MySqlParameter("EziUploadDate", Global.MySql.Data.MySqlClient.MySqlDbType.DateTime, 0, "EziUploadDate"))
            Me._commandCollection(3).Parameters.Add(New Global.MySql.Data.MySqlClient.MySqlParameter("EziUploadDate1", Global.MySql.Data.MySqlClient.MySqlDbType.DateTime, 0, "EziUploadDate"))
            Me._commandCollection(4) = New Global.MySql.Data.MySqlClient.MySqlCommand()
            Me._commandCollection(4).Connection = Me.Connection
            Me._commandCollection(4).CommandText = "SELECT        EziPayment.ID, EziPayment.ChgDate, EziPayment.ChgUser, EziPayment.EziPaymentGUID, EziPayment.EziPaymentReference, EziPayment.EziUploadDate, EziPayment.EziPaymentAmount, "&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)& _ 
                "                         EziPayment.EziStatus, EziPayment.EziKMStatus, EziPayment.FamilyReference, EziPayment.FamilyID, EziPayment.ChildID, EziPayment.EziDebitDate, EziPayment.EziPaymentID, "&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)& _ 
                "                         EziPayment.EziPaymentMethod, EziPayment.EziCustomerAmount, EziPayment.EziSetupFee, EziPayment.EziTranFeeClient, EziPayment.EziTranFeeCust, EziPayment.EziSettlementDate, "&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)& _ 
                "                         EziPayment.EziInvoiceID, EziPayment.EziPaymentStatus, EziPayment.EziBankReturnCode, EziPayment.EziBankFailedReason, EziPayment.TransactionID, EziPayment.PaymentStatusDescription, "&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)& _ 
                "                         EziPayment.EziYourSystemReference, EziPayment.EziYourGeneralReference, EziPayment.UserName, EziPayment.EziStatusDescription, EziPayment.EziPaymentSource, EziPayment.EziScheduledAmount, "&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)& _ 
                "                         EziPayment.EziCustomerName, EziPayment.BankReceiptID, EziPayment.EzidebitCustomerID, Families.ID AS Expr1, Families.ChgDate AS Expr2, Families.ChgUser AS Expr3, Families.FamilyGUID, "&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)& _ 
                "                         Families.OldRefCode, Families.CentreID, Families.GuardiansTitle, Families.GuardiansFirstName, Families.GuardiansSurname, Families.GuardiansStreet, Families.GuardiansSuburbID, Families.GuardiansDOB, "&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)& _ 
                "                         Families.GuardiansHomePhone, Families.GuardiansMobilePhone, Families.GuardiansEmployerName, Families.GuardiansEmployerPhone, Families.ParentGuardianServiceClientID, Families.EMail, "&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)& _ 
                "                         Families.Email2, Families.GovNotes, Families.EmergenceyContact1, Families.EmergenceyPhone1, Families.EmergenceyMobile1, Families.EmergenceyContact2, Families.EmergenceyPhone2, "&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)& _ 
                "                         Families.EmergenceyMobile2, Families.EmergenceyContact3, Families.EmergenceyPhone3, Families.EmergenceyMobile3, Families.PartnersTitle, Families.PartnersFirstName, Families.PartnersSurname, "&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)& _ 
                "                         Families.PartnersStreet, Families.PartnersSuburbID, Families.PartnersHomePhone, Families.PartnersMobilePhone, Families.AmbulanceSubscriber, Families.AmbulanceSubscriptionNo, "&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)& _ 
                "                         Families.PartnersEmployerName, Families.PartnersEmployerPhone, Families.DoctorsName, Families.DoctorsStreet, Families.DoctorsSuburbID, Families.DoctorsPhone, Families.DentistName, "&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)& _ 
                "                         Families.DentistPhone, Families.Comments, Families.Drawer, Families.BankID, Families.Branch, Families.AcceptArrangements, Families.PrintMedicareReceipts, Families.TouchScreenPinNumber, "&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)& _ 
                "                         Families.PrintStatement, Families.EziReference, Families.EziYourSystemReference AS Expr4, Families.EziYourGeneralReference AS Expr5, Families.EziStatusCode, Families.EziStatusDescription AS Expr6, "&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)& _ 
                "                         Families.EziDebit, Families.EziDebitMaxAmount, Families.EziContractStartDate, Families.EziSmsPaymentReminder, Families.EziSmsFailedNotification, Families.EziSmsExpiredCard, "&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)& _ 
                "                         Families.EziPaymentMethod AS Expr7, Families.Visible, Children.ID AS Expr8, Children.ChgDate AS Expr9, Children.ChgUser AS Expr10, Children.ChildrenGUID, Children.FamilyID AS Expr11, "&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)& _ 
                "                         Children.CRN AS Expr12, Children.FirstName, Children.Surname, Children.DOB, Children.Gender, Children.IncludeOnStatement, Children.PrintLabel, Children.ReligionID, Children.IndigenousStatus, "&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)& _ 
                "                         Children.Disabilities, Children.NonEnglishBackground, Children.ChildServiceClientID, Children.EnrolmentLastUpdated, Children.SchoolAge, Children.Active, Children.Visible AS Expr13, Children.FirstDay, "&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)& _ 
                "                         Children.CentreID AS Expr14"&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)& _ 
                "FROM            ((EziPayment LEFT OUTER JOIN"&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)& _ 
                "                         Families ON Families.ID = EziPayment.FamilyID) LEFT OUTER JOIN"&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)& _ 
                "                         Children ON Children.ID = EziPayment.ChildID)"&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)& _ 
                "WHERE        (EziPayment.EziPaymentStatus IS NOT NULL) AND (EziPayment.EziPaymentStatus <> 'S') AND (EziPayment.EziPaymentStatus <> '') AND (EziPayment.EziUploadDate >= ?) AND (EziPayment.EziUploadDate < ?)"&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)& _ 
                "                          AND (EziPayment.EziBankReturnCode <> 90) AND (EziPayment.EziBankReturnCode <> 92)"&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)& _ 
                "ORDER BY EziPayment.EziUploadDate, Families.GuardiansSurname, Families.GuardiansFirstName"
            Me._commandCollection(4).CommandType = Global.System.Data.CommandType.Text
            Me._commandCollection(4).Parameters.Add(New Global.MySql.Data.MySqlClient.MySqlParameter("EziUploadDate", Global.MySql.Data.MySqlClient.MySqlDbType.DateTime, 0, "EziUploadDate"))
            Me._commandCollection(4).Parameters.Add(New Global.MySql.Data.MySqlClient.MySqlParameter("EziUploadDate1", Global.MySql.Data.MySqlClient.MySqlDbType.DateTime, 0, "EziUploadDate"))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
         Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter"),  _
         Global.System.ComponentModel.DataObjectMethodAttribute(Global.System.ComponentModel.DataObjectMethodType.Fill, true)>  _
        Public Overloads Overridable Function Fill(ByVal dataTable As dsEziPayments.EziReportDataTable) As Integer
            Me.Adapter.SelectCommand = Me.CommandCollection(0)
            If (Me.ClearBeforeFill = true) Then
                dataTable.Clear
            End If
            Dim returnValue As Integer = Me.Adapter.Fill(dataTable)
            Return returnValue
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
         Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter"),  _
         Global.System.ComponentModel.DataObjectMethodAttribute(Global.System.ComponentModel.DataObjectMethodType.[Select], true)>  _
        Public Overloads Overridable Function GetData() As dsEziPayments.EziReportDataTable
            Me.Adapter.SelectCommand = Me.CommandCollection(0)
            Dim dataTable As dsEziPayments.EziReportDataTable = New dsEziPayments.EziReportDataTable()
            Me.Adapter.Fill(dataTable)
            Return dataTable
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
         Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter"),  _
         Global.System.ComponentModel.DataObjectMethodAttribute(Global.System.ComponentModel.DataObjectMethodType.Fill, false)>  _
        Public Overloads Overridable Function FillAll(ByVal dataTable As dsEziPayments.EziReportDataTable, ByVal EziUploadDate As Global.System.Nullable(Of Date), ByVal EziUploadDate1 As Global.System.Nullable(Of Date)) As Integer
            Me.Adapter.SelectCommand = Me.CommandCollection(1)
            If (EziUploadDate.HasValue = true) Then
                Me.Adapter.SelectCommand.Parameters(0).Value = CType(EziUploadDate.Value,Date)
            Else
                Me.Adapter.SelectCommand.Parameters(0).Value = Global.System.DBNull.Value
            End If
            If (EziUploadDate1.HasValue = true) Then
                Me.Adapter.SelectCommand.Parameters(1).Value = CType(EziUploadDate1.Value,Date)
            Else
                Me.Adapter.SelectCommand.Parameters(1).Value = Global.System.DBNull.Value
            End If
            If (Me.ClearBeforeFill = true) Then
                dataTable.Clear
            End If
            Dim returnValue As Integer = Me.Adapter.Fill(dataTable)
            Return returnValue
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
         Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter"),  _
         Global.System.ComponentModel.DataObjectMethodAttribute(Global.System.ComponentModel.DataObjectMethodType.Fill, false)>  _
        Public Overloads Overridable Function FillProcessed(ByVal dataTable As dsEziPayments.EziReportDataTable, ByVal EziUploadDate As Global.System.Nullable(Of Date), ByVal EziUploadDate1 As Global.System.Nullable(Of Date)) As Integer
            Me.Adapter.SelectCommand = Me.CommandCollection(2)
            If (EziUploadDate.HasValue = true) Then
                Me.Adapter.SelectCommand.Parameters(0).Value = CType(EziUploadDate.Value,Date)
            Else
                Me.Adapter.SelectCommand.Parameters(0).Value = Global.System.DBNull.Value
            End If
            If (EziUploadDate1.HasValue = true) Then
                Me.Adapter.SelectCommand.Parameters(1).Value = CType(EziUploadDate1.Value,Date)
            Else
                Me.Adapter.SelectCommand.Parameters(1).Value = Global.System.DBNull.Value
            End If
            If (Me.ClearBeforeFill = true) Then
                dataTable.Clear
            End If
            Dim returnValue As Integer = Me.Adapter.Fill(dataTable)
            Return returnValue
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
         Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter"),  _
         Global.System.ComponentModel.DataObjectMethodAttribute(Global.System.ComponentModel.DataObjectMethodType.Fill, false)>  _
        Public Overloads Overridable Function FillSuccessful(ByVal dataTable As dsEziPayments.EziReportDataTable, ByVal EziUploadDate As Global.System.Nullable(Of Date), ByVal EziUploadDate1 As Global.System.Nullable(Of Date)) As Integer
            Me.Adapter.SelectCommand = Me.CommandCollection(3)
            If (EziUploadDate.HasValue = true) Then
                Me.Adapter.SelectCommand.Parameters(0).Value = CType(EziUploadDate.Value,Date)
            Else
                Me.Adapter.SelectCommand.Parameters(0).Value = Global.System.DBNull.Value
            End If
            If (EziUploadDate1.HasValue = true) Then
                Me.Adapter.SelectCommand.Parameters(1).Value = CType(EziUploadDate1.Value,Date)
            Else
                Me.Adapter.SelectCommand.Parameters(1).Value = Global.System.DBNull.Value
            End If
            If (Me.ClearBeforeFill = true) Then
                dataTable.Clear
            End If
            Dim returnValue As Integer = Me.Adapter.Fill(dataTable)
            Return returnValue
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
         Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter"),  _
         Global.System.ComponentModel.DataObjectMethodAttribute(Global.System.ComponentModel.DataObjectMethodType.Fill, false)>  _
        Public Overloads Overridable Function FillUnSuccessful(ByVal dataTable As dsEziPayments.EziReportDataTable, ByVal EziUploadDate As Global.System.Nullable(Of Date), ByVal EziUploadDate1 As Global.System.Nullable(Of Date)) As Integer
            Me.Adapter.SelectCommand = Me.CommandCollection(4)
            If (EziUploadDate.HasValue = true) Then
                Me.Adapter.SelectCommand.Parameters(0).Value = CType(EziUploadDate.Value,Date)
            Else
                Me.Adapter.SelectCommand.Parameters(0).Value = Global.System.DBNull.Value
            End If
            If (EziUploadDate1.HasValue = true) Then
                Me.Adapter.SelectCommand.Parameters(1).Value = CType(EziUploadDate1.Value,Date)
            Else
                Me.Adapter.SelectCommand.Parameters(1).Value = Global.System.DBNull.Value
            End If
            If (Me.ClearBeforeFill = true) Then
                dataTable.Clear
            End If
            Dim returnValue As Integer = Me.Adapter.Fill(dataTable)
            Return returnValue
        End Function
    End Class
    
End Namespace
