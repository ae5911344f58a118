Option Strict Off
Option Explicit On

Namespace DevelopmentDataSetTableAdapters
    
    Partial Public Class FamiliesTableAdapter
        Inherits Global.System.ComponentModel.Component
        
        Private _connection As Global.MySql.Data.MySqlClient.MySqlConnection
        
        Private _commandCollection() As Global.MySql.Data.MySqlClient.MySqlCommand
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Private Sub InitConnection()
            Me._connection = New Global.MySql.Data.MySqlClient.MySqlConnection()
            Me._connection.ConnectionString = My.MySettings.Default.DevelopmentConnectionString
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Private Sub InitCommandCollection()
            Me._commandCollection = New Global.MySql.Data.MySqlClient.MySqlCommand(0) {}
            Me._commandCollection(0) = New Global.MySql.Data.MySqlClient.MySqlCommand()
            Me._commandCollection(0).Connection = Me.Connection
            Me._commandCollection(0).CommandText = "SELECT ID, ChgDate, ChgUser, FamilyGUID, OldRefCode, CentreID, GuardiansTitle, Gua"& _ 
                "rdiansFirstName, GuardiansSurname, GuardiansStreet, GuardiansSuburbID, Guardians"& _ 
                "DOB, GuardiansHomePhone, GuardiansMobilePhone, GuardiansEmployerName, GuardiansEm"& _ 
                "ployerPhone, ParentGuardianServiceClientID, EMail, Email2, IncludeEmail1, Include"& _ 
                "Email2, GovNotes, EmergenceyContact1, EmergenceyPhone1, EmergenceyMobile1, Emerg"& _ 
                "enceyContact2, EmergenceyPhone2, EmergenceyMobile2, EmergenceyContact3, Emergenc"& _ 
                "eyPhone3, EmergenceyMobile3, PartnersTitle, PartnersFirstName, PartnersSurname, "& _ 
                "PartnersStreet, PartnersSuburbID, PartnersHomePhone, PartnersMobilePhone, Ambulan"& _ 
                "ceSubscriber, AmbulanceSubscriptionNo, PartnersEmployerName, PartnersEmployerPhon"& _ 
                "e, DoctorsName, DoctorsStreet, DoctorsSuburbID, DoctorsPhone, DentistName, Dentis"& _ 
                "tPhone, Comments, Drawer, BankID, Branch, AcceptArrangements, PrintMedicareRecei"& _ 
                "pts, PrintStatement, EziReference, EziYourSystemReference, EziYourGeneralReferenc"& _ 
                "e, EziStatusCode, EziStatusDescription, EziDebit, EziDebitMaxAmount, EziContractS"& _ 
                "tartDate, EziSmsPaymentReminder, EziSmsFailedNotification, EziSmsExpiredCard, Ezi"& _ 
                "PaymentMethod, CCExpiry, MedicareNo, HealthCareNo, LicenceNo, EziPhone, CRN, Chil"& _ 
                "drenInOtherCare, CCBPercentage, CCBPercentageLock, BPayReferenceNumber, AllowCred"& _ 
                "itCheck, Visible, CentreGuid, IsPartnerContactKioskVisible, IsEmergencyContact1Ki"& _ 
                "oskVisible, IsEmergencyContact2KioskVisible, IsEmergencyContact3KioskVisible, Gua"& _ 
                "rdiansSuburbGuid, PartnersSuburbGuid, ModifiedOn, ModifiedBy FROM Families"
            Me._commandCollection(0).CommandType = Global.System.Data.CommandType.Text
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
         Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter"),  _
         Global.System.ComponentModel.DataObjectMethodAttribute(Global.System.ComponentModel.DataObjectMethodType.Fill, true)>  _
        Public Overloads Overridable Function Fill(ByVal dataTable As DevelopmentDataSet.FamiliesDataTable) As Integer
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
        Public Overloads Overridable Function GetData() As DevelopmentDataSet.FamiliesDataTable
            Me.Adapter.SelectCommand = Me.CommandCollection(0)
            Dim dataTable As DevelopmentDataSet.FamiliesDataTable = New DevelopmentDataSet.FamiliesDataTable()
            Me.Adapter.Fill(dataTable)
            Return dataTable
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
         Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter")>  _
        Public Overloads Overridable Function Update(ByVal dataTable As DevelopmentDataSet.FamiliesDataTable) As Integer
            Return Me.Adapter.Update(dataTable)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
         Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter")>  _
        Public Overloads Overridable Function Update(ByVal dataSet As DevelopmentDataSet) As Integer
            Return Me.Adapter.Update(dataSet, "Families")
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
         Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter")>  _
        Public Overloads Overridable Function Update(ByVal dataRow As Global.System.Data.DataRow) As Integer
            Return Me.Adapter.Update(New Global.System.Data.DataRow() {dataRow})
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
         Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter")>  _
        Public Overloads Overridable Function Update(ByVal dataRows() As Global.System.Data.DataRow) As Integer
            Return Me.Adapter.Update(dataRows)
        End Function
    End Class
    
End Namespace
