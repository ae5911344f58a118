Namespace DevelopmentDataSetTableAdapters
    
    Partial Public Class CCMSEnrolmentsTableAdapter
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
            Me._commandCollection(0).CommandText = "SELECT ID, ChgDate, ChgUser, TransactionId, ReturnCode, ReturnError, ReturnMessa"& _ 
                "ge, CCBApprovalID, FaCSIAEnrolmentID, ServiceProviderEnrolmentReference, Type, S"& _ 
                "tartDate, EndDate, FormalisedDate, DeemedExitDate, Status, ChildCRN, ChildFirstN"& _ 
                "ame, ChildMiddleName, ChildLastName, ChildDateOfBirth, ChildGender, ParentGuardi"& _ 
                "anCRN, ParentGuardianFirstName, ParentGuardianMiddleName, ParentGuardianLastName"& _ 
                ", ParentGuardianDateOfBirth, ParentGuardianGender, CCBEligibleHours, CCBMethod, "& _ 
                "CCRMethod, CCBType, CCBPercentage, CCBParentChildStatus, CCBParentChildStartDate,"& _ 
                " CCBDetailsUpdated, YTDAbsences, RequestEnrolmentAdvance, ServiceType, Enrolment"& _ 
                "AdvanceAmount, EnrolmentAdvanceStatus, IndigenousStatus, ChildServiceClientID, P"& _ 
                "arentGuardianServiceClientID, AuthorisedPersonFirstName, AuthorisedPersonLastNam"& _ 
                "e, AuthorisedPersonId, ChildID, FamilyID, DisabledByUser, Disability, DisablityE"& _ 
                "ffectiveDate, SpecialNeeds, SpecialNeedsEffectiveDate, JetDetailsExist, JFAEligi"& _ 
                "bilityDetailsRequest, NannyEligibilityId, NannyApplicationReferenceNumber, NannyE"& _ 
                "ligibilityStatus, NannyEligibilityEffectiveDate, NannyHouseholdIncome, NannyAppr"& _ 
                "ovedHours, NannyCurrentSubsidyPercentage, NannyEligibilityUpdated, ModifiedOn, M"& _ 
                "odifiedBy FROM CCMSEnrolments"
            Me._commandCollection(0).CommandType = Global.System.Data.CommandType.Text
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
         Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter"),  _
         Global.System.ComponentModel.DataObjectMethodAttribute(Global.System.ComponentModel.DataObjectMethodType.Fill, true)>  _
        Public Overloads Overridable Function Fill(ByVal dataTable As DevelopmentDataSet.CCMSEnrolmentsDataTable) As Integer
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
        Public Overloads Overridable Function GetData() As DevelopmentDataSet.CCMSEnrolmentsDataTable
            Me.Adapter.SelectCommand = Me.CommandCollection(0)
            Dim dataTable As DevelopmentDataSet.CCMSEnrolmentsDataTable = New DevelopmentDataSet.CCMSEnrolmentsDataTable()
            Me.Adapter.Fill(dataTable)
            Return dataTable
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
         Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter")>  _
        Public Overloads Overridable Function Update(ByVal dataTable As DevelopmentDataSet.CCMSEnrolmentsDataTable) As Integer
            Return Me.Adapter.Update(dataTable)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
         Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter")>  _
        Public Overloads Overridable Function Update(ByVal dataSet As DevelopmentDataSet) As Integer
            Return Me.Adapter.Update(dataSet, "CCMSEnrolments")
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
