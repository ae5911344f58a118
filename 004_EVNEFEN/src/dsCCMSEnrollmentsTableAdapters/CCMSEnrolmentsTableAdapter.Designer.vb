Namespace dsCCMSEnrollmentsTableAdapters
    
    '''<summary>
    '''Represents the connection and commands used to retrieve and save data.
    '''</summary>
    <Global.System.ComponentModel.DesignerCategoryAttribute("code"),  _
     Global.System.ComponentModel.ToolboxItem(true),  _
     Global.System.ComponentModel.DataObjectAttribute(true),  _
     Global.System.ComponentModel.DesignerAttribute("Microsoft.VSDesigner.DataSource.Design.TableAdapterDesigner, Microsoft.VSDesigner" & _
        ", Version=10.0.0.0, Culture=neutral, PublicKeyToken=b03f5f7f11d50a3a"),  _
     Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter")>  _
    Public Class CCMSEnrolmentsTableAdapter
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
            Me._adapter = New Global.MySql.Data.MySqlClient.MySqlDataAdapter
            Dim tableMapping As Global.System.Data.Common.DataTableMapping = New Global.System.Data.Common.DataTableMapping
            tableMapping.SourceTable = "Table"
            tableMapping.DataSetTable = "CCMSEnrolments"
            tableMapping.ColumnMappings.Add("ID", "ID")
            tableMapping.ColumnMappings.Add("ChgDate", "ChgDate")
            tableMapping.ColumnMappings.Add("ChgUser", "ChgUser")
            tableMapping.ColumnMappings.Add("TransactionId", "TransactionId")
            tableMapping.ColumnMappings.Add("ReturnCode", "ReturnCode")
            tableMapping.ColumnMappings.Add("ReturnError", "ReturnError")
            tableMapping.ColumnMappings.Add("ReturnMessage", "ReturnMessage")
            tableMapping.ColumnMappings.Add("CCBApprovalID", "CCBApprovalID")
            tableMapping.ColumnMappings.Add("FaCSIAEnrolmentID", "FaCSIAEnrolmentID")
            tableMapping.ColumnMappings.Add("ServiceProviderEnrolmentReference", "ServiceProviderEnrolmentReference")
            tableMapping.ColumnMappings.Add("Type", "Type")
            tableMapping.ColumnMappings.Add("StartDate", "StartDate")
            tableMapping.ColumnMappings.Add("EndDate", "EndDate")
            tableMapping.ColumnMappings.Add("DeemedExitDate", "DeemedExitDate")
            tableMapping.ColumnMappings.Add("Status", "Status")
            tableMapping.ColumnMappings.Add("ChildCRN", "ChildCRN")
            tableMapping.ColumnMappings.Add("ChildFirstName", "ChildFirstName")
            tableMapping.ColumnMappings.Add("ChildMiddleName", "ChildMiddleName")
            tableMapping.ColumnMappings.Add("ChildLastName", "ChildLastName")
            tableMapping.ColumnMappings.Add("ChildDateOfBirth", "ChildDateOfBirth")
            tableMapping.ColumnMappings.Add("ChildGender", "ChildGender")
            tableMapping.ColumnMappings.Add("ParentGuardianCRN", "ParentGuardianCRN")
            tableMapping.ColumnMappings.Add("ParentGuardianFirstName", "ParentGuardianFirstName")
            tableMapping.ColumnMappings.Add("ParentGuardianMiddleName", "ParentGuardianMiddleName")
            tableMapping.ColumnMappings.Add("ParentGuardianLastName", "ParentGuardianLastName")
            tableMapping.ColumnMappings.Add("ParentGuardianDateOfBirth", "ParentGuardianDateOfBirth")
            tableMapping.ColumnMappings.Add("ParentGuardianGender", "ParentGuardianGender")
            tableMapping.ColumnMappings.Add("CCBEligibleHours", "CCBEligibleHours")
            tableMapping.ColumnMappings.Add("CCBMethod", "CCBMethod")
            tableMapping.ColumnMappings.Add("CCBType", "CCBType")
            tableMapping.ColumnMappings.Add("CCBPercentage", "CCBPercentage")
            tableMapping.ColumnMappings.Add("CCBParentChildStatus", "CCBParentChildStatus")
            tableMapping.ColumnMappings.Add("CCBParentChildStartDate", "CCBParentChildStartDate")
            tableMapping.ColumnMappings.Add("CCBDetailsUpdated", "CCBDetailsUpdated")
            tableMapping.ColumnMappings.Add("YTDAbsences", "YTDAbsences")
            tableMapping.ColumnMappings.Add("RequestEnrolmentAdvance", "RequestEnrolmentAdvance")
            tableMapping.ColumnMappings.Add("ServiceType", "ServiceType")
            tableMapping.ColumnMappings.Add("EnrolmentAdvanceAmount", "EnrolmentAdvanceAmount")
            tableMapping.ColumnMappings.Add("EnrolmentAdvanceStatus", "EnrolmentAdvanceStatus")
            tableMapping.ColumnMappings.Add("ChildID", "ChildID")
            tableMapping.ColumnMappings.Add("FamilyID", "FamilyID")
            tableMapping.ColumnMappings.Add("DisabledByUser", "DisabledByUser")
            tableMapping.ColumnMappings.Add("Child_Firstname", "Child_Firstname")
            tableMapping.ColumnMappings.Add("Child_Surname", "Child_Surname")
            tableMapping.ColumnMappings.Add("Families_GuardiansFirstname", "Families_GuardiansFirstname")
            tableMapping.ColumnMappings.Add("Families_GuardiansSurname", "Families_GuardiansSurname")
            tableMapping.ColumnMappings.Add("Families_GuardiansHomePhone", "Families_GuardiansHomePhone")
            tableMapping.ColumnMappings.Add("Families_GuardiansMobilePhone", "Families_GuardiansMobilePhone")
            tableMapping.ColumnMappings.Add("Child_DOB", "Child_DOB")
            tableMapping.ColumnMappings.Add("Families_GuardiansDOB", "Families_GuardiansDOB")
            tableMapping.ColumnMappings.Add("ExtendedHoursReasonLDC", "ExtendedHoursReasonLDC")
            tableMapping.ColumnMappings.Add("CCBSpecialReasonLDC", "CCBSpecialReasonLDC")
            tableMapping.ColumnMappings.Add("ExtendedHoursReasonBSC", "ExtendedHoursReasonBSC")
            tableMapping.ColumnMappings.Add("CCBSpecialReasonBSC", "CCBSpecialReasonBSC")
            tableMapping.ColumnMappings.Add("ExtendedHoursReasonASC", "ExtendedHoursReasonASC")
            tableMapping.ColumnMappings.Add("CCBSpecialReasonASC", "CCBSpecialReasonASC")
            tableMapping.ColumnMappings.Add("ExtendedHoursReasonVAC", "ExtendedHoursReasonVAC")
            tableMapping.ColumnMappings.Add("CCBSpecialReasonVAC", "CCBSpecialReasonVAC")
            tableMapping.ColumnMappings.Add("ExtendedHoursReasonOCC", "ExtendedHoursReasonOCC")
            tableMapping.ColumnMappings.Add("CCBSpecialReasonOCC", "CCBSpecialReasonOCC")
            Me._adapter.TableMappings.Add(tableMapping)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Private Sub InitConnection()
            Me._connection = New Global.MySql.Data.MySqlClient.MySqlConnection
            Me._connection.ConnectionString = Global.EVNEFEN.My.MySettings.Default.KMConnection
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Private Sub InitCommandCollection()
            Me._commandCollection = New Global.MySql.Data.MySqlClient.MySqlCommand(8) {}
            Me._commandCollection(0) = New Global.MySql.Data.MySqlClient.MySqlCommand
            Me._commandCollection(0).Connection = Me.Connection
            Me._commandCollection(0).CommandText = "SELECT        CCMSEnrolments.ID, CCMSEnrolments.ChgDate, CCMSEnrolments.ChgUser, CCM"& _ 
                "SEnrolments.TransactionId, CCMSEnrolments.ReturnCode, "&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"                         CCMSEnrolments.ReturnError, CCMSEnrolments.ReturnMessa"& _ 
                "ge, CCMSEnrolments.CCBApprovalID, CCMSEnrolments.FaCSIAEnrolmentID, "&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"                         CCMSEnrolments.S"& _ 
                "erviceProviderEnrolmentReference, CCMSEnrolments.Type, CCMSEnrolments.StartDate,"& _ 
                " CCMSEnrolments.EndDate, "&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"                         CCMSEnrolments.DeemedExitDate, CCMSEnrolments.Status, "& _ 
                "Children.CRN AS ChildCRN, CCMSEnrolments.ChildFirstName, "&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"                         CCMSEnrolments.ChildMiddleName, CCMSEnro"& _ 
                "lments.ChildLastName, CCMSEnrolments.ChildDateOfBirth, CCMSEnrolments.ChildGender"& _ 
                ", "&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"                         Families.CRN AS ParentGuardianCRN, CCMSEnrolments.ParentGuardia"& _ 
                "nFirstName, CCMSEnrolments.ParentGuardianMiddleName, "&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"                         CCMSEnrolment"& _ 
                "s.ParentGuardianLastName, CCMSEnrolments.ParentGuardianDateOfBirth, CCMSEnrolment"& _ 
                "s.ParentGuardianGender, "&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"                         CCMSEnrolments.CCBEligibleHours, CCMSEnrolments.C"& _ 
                "CBMethod, CCMSEnrolments.CCBType, CCMSEnrolments.CCBPercentage, "&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"                         CCMSEnrolme"& _ 
                "nts.CCBParentChildStatus, CCMSEnrolments.CCBParentChildStartDate, CCMSEnrolments.C"& _ 
                "CBDetailsUpdated, CCMSEnrolments.YTDAbsences,"&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"                          CCMSEnrolments.RequestEnrolmentAdva"& _ 
                "nce, CCMSEnrolments.ServiceType, CCMSEnrolments.EnrolmentAdvanceAmount, "&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"                         C"& _ 
                "CMSEnrolments.EnrolmentAdvanceStatus, CCMSEnrolments.ChildID, CCMSEnrolments.Fami"& _ 
                "lyID, CCMSEnrolments.DisabledByUser, "&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"                         Children.FirstName AS Child_Firstname,"& _ 
                " Children.Surname AS Child_Surname, Children.DOB AS Child_DOB, "&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"                         Families.Gu"& _ 
                "ardiansFirstName AS Families_GuardiansFirstname, Families.GuardiansSurname AS Fam"& _ 
                "ilies_GuardiansSurname, "&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"                         Families.GuardiansHomePhone AS Families_Guardia"& _ 
                "nsHomePhone, Families.GuardiansMobilePhone AS Families_GuardiansMobilePhone, "&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"                      "& _ 
                "   Families.GuardiansDOB AS Families_GuardiansDOB,"&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"Children.Extende"& _ 
                "dHoursReasonLDC,"&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"Children.CCBSpecialReasonLDC,"&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"Chil"& _ 
                "dren.ExtendedHoursReasonBSC,"&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"Children.CCBSpecialReasonBSC,"&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"Chi"& _ 
                "ldren.ExtendedHoursReasonASC,"&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"Children.CCBSpecialReasonASC,"&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"Chi"& _ 
                "ldren.ExtendedHoursReasonVAC,"&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"Children.CCBSpecialReasonVAC,"&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"Chi"& _ 
                "ldren.ExtendedHoursReasonOCC,"&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"Children.CCBSpecialReasonOCC"&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"FROM        "& _ 
                "    ((Children LEFT OUTER JOIN"&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"                         CCMSEnrolments ON CCMSEnrolments.ChildID = Child"& _ 
                "ren.ID) LEFT OUTER JOIN"&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"                         Families ON Children.FamilyID = Families.ID)"&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"WHE"& _ 
                "RE        (Children.Visible = True) AND (Children.Active = True)"&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"ORDER BY Children.Surname, C"& _ 
                "hildren.FirstName"
            Me._commandCollection(0).CommandType = Global.System.Data.CommandType.Text
            Me._commandCollection(1) = New Global.MySql.Data.MySqlClient.MySqlCommand
            Me._commandCollection(1).Connection = Me.Connection
            Me._commandCollection(1).CommandText = "SELECT        CCMSEnrolments.ID, CCMSEnrolments.ChgDate, CCMSEnrolments.ChgUser, CCM"& _ 
                "SEnrolments.TransactionId, CCMSEnrolments.ReturnCode, "&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"                         CCMSEnrolments.ReturnError, CCMSEnrolments.ReturnMessa"& _ 
                "ge, CCMSEnrolments.CCBApprovalID, CCMSEnrolments.FaCSIAEnrolmentID, "&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"                         CCMSEnrolments.S"& _ 
                "erviceProviderEnrolmentReference, CCMSEnrolments.Type, CCMSEnrolments.StartDate,"& _ 
                " CCMSEnrolments.EndDate, "&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"                         CCMSEnrolments.DeemedExitDate, CCMSEnrolments.Status, "& _ 
                "Children.CRN AS ChildCRN, CCMSEnrolments.ChildFirstName, "&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"                         CCMSEnrolments.ChildMiddleName, CCMSEnro"& _ 
                "lments.ChildLastName, CCMSEnrolments.ChildDateOfBirth, CCMSEnrolments.ChildGender"& _ 
                ", "&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"                         Families.CRN AS ParentGuardianCRN, CCMSEnrolments.ParentGuardia"& _ 
                "nFirstName, CCMSEnrolments.ParentGuardianMiddleName, "&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"                         CCMSEnrolment"& _ 
                "s.ParentGuardianLastName, CCMSEnrolments.ParentGuardianDateOfBirth, CCMSEnrolment"& _ 
                "s.ParentGuardianGender, "&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"                         CCMSEnrolments.CCBEligibleHours, CCMSEnrolments.C"& _ 
                "CBMethod, CCMSEnrolments.CCBType, CCMSEnrolments.CCBPercentage, "&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"                         CCMSEnrolme"& _ 
                "nts.CCBParentChildStatus, CCMSEnrolments.CCBParentChildStartDate, CCMSEnrolments.C"& _ 
                "CBDetailsUpdated, CCMSEnrolments.YTDAbsences,"&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"                          CCMSEnrolments.RequestEnrolmentAdva"& _ 
                "nce, CCMSEnrolments.ServiceType, CCMSEnrolments.EnrolmentAdvanceAmount, "&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"                         C"& _ 
                "CMSEnrolments.EnrolmentAdvanceStatus, CCMSEnrolments.ChildID, CCMSEnrolments.Fami"& _ 
                "lyID, CCMSEnrolments.DisabledByUser, "&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"                         Children.FirstName AS Child_Firstname,"& _ 
                " Children.Surname AS Child_Surname, Children.DOB AS Child_DOB, "&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"                         Families.Gu"& _ 
                "ardiansFirstName AS Families_GuardiansFirstname, Families.GuardiansSurname AS Fam"& _ 
                "ilies_GuardiansSurname, "&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"                         Families.GuardiansHomePhone AS Families_Guardia"& _ 
                "nsHomePhone, Families.GuardiansMobilePhone AS Families_GuardiansMobilePhone, "&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"                      "& _ 
                "   Families.GuardiansDOB AS Families_GuardiansDOB,"&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"Children.Extende"& _ 
                "dHoursReasonLDC,"&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"Children.CCBSpecialReasonLDC,"&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"Chil"& _ 
                "dren.ExtendedHoursReasonBSC,"&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"Children.CCBSpecialReasonBSC,"&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"Chi"& _ 
                "ldren.ExtendedHoursReasonASC,"&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"Children.CCBSpecialReasonASC,"&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"Chi"& _ 
                "ldren.ExtendedHoursReasonVAC,"&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"Children.CCBSpecialReasonVAC,"&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"Chi"& _ 
                "ldren.ExtendedHoursReasonOCC,"&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"Children.CCBSpecialReasonOCC"&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"FROM        "& _ 
                "    (CCMSEnrolments LEFT OUTER JOIN"&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"                         (Children LEFT OUTER JOIN"&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"         "& _ 
                "                Families ON Children.FamilyID = Families.ID) ON Children"& _ 
                ".ID = CCMSEnrolments.ChildID)"&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"WHERE        (CCMSEnrolments.CCBApprovalID = ?) AND (Children.Visible "& _ 
                "= True) AND (Children.Active = True)"&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"ORDER BY Children.Surname, Children.FirstName"
            Me._commandCollection(1).CommandType = Global.System.Data.CommandType.Text
            Me._commandCollection(1).Parameters.Add(New Global.MySql.Data.MySqlClient.MySqlParameter("CCBApprovalID", Global.MySql.Data.MySqlClient.MySqlDbType.VarChar, 15, "CCBApprovalID"))
            Me._commandCollection(2) = New Global.MySql.Data.MySqlClient.MySqlCommand
            Me._commandCollection(2).Connection = Me.Connection
            Me._commandCollection(2).CommandText = "SELECT        CCMSEnrolments.ID, CCMSEnrolments.ChgDate, CCMSEnrolments.ChgUser, CCM"& _ 
                "SEnrolments.TransactionId, CCMSEnrolments.ReturnCode, "&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"                         CCMSEnrolments.ReturnError, CCMSEnrolments.ReturnMessa"& _ 
                "ge, CCMSEnrolments.CCBApprovalID, CCMSEnrolments.FaCSIAEnrolmentID, "&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"                         CCMSEnrolments.S"& _ 
                "erviceProviderEnrolmentReference, CCMSEnrolments.Type, CCMSEnrolments.StartDate,"& _ 
                " CCMSEnrolments.EndDate, "&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"                         CCMSEnrolments.DeemedExitDate, CCMSEnrolments.Status, "& _ 
                "Children.CRN AS ChildCRN, CCMSEnrolments.ChildFirstName, "&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"                         CCMSEnrolments.ChildMiddleName, CCMSEnro"& _ 
                "lments.ChildLastName, CCMSEnrolments.ChildDateOfBirth, CCMSEnrolments.ChildGender"& _ 
                ", "&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"                         Families.CRN AS ParentGuardianCRN, CCMSEnrolments.ParentGuardia"& _ 
                "nFirstName, CCMSEnrolments.ParentGuardianMiddleName, "&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"                         CCMSEnrolment"& _ 
                "s.ParentGuardianLastName, CCMSEnrolments.ParentGuardianDateOfBirth, CCMSEnrolment"& _ 
                "s.ParentGuardianGender, "&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"                         CCMSEnrolments.CCBEligibleHours, CCMSEnrolments.C"& _ 
                "CBMethod, CCMSEnrolments.CCBType, CCMSEnrolments.CCBPercentage, "&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"                         CCMSEnrolme"& _ 
                "nts.CCBParentChildStatus, CCMSEnrolments.CCBParentChildStartDate, CCMSEnrolments.C"& _ 
                "CBDetailsUpdated, CCMSEnrolments.YTDAbsences,"&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"                          CCMSEnrolments.RequestEnrolmentAdva"& _ 
                "nce, CCMSEnrolments.ServiceType, CCMSEnrolments.EnrolmentAdvanceAmount, "&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"                         C"& _ 
                "CMSEnrolments.EnrolmentAdvanceStatus, CCMSEnrolments.ChildID, CCMSEnrolments.Fami"& _ 
                "lyID, CCMSEnrolments.DisabledByUser, "&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"                         Children.FirstName AS Child_Firstname,"& _ 
                " Children.Surname AS Child_Surname, Children.DOB AS Child_DOB, "&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"                         Families.Gu"& _ 
                "ardiansFirstName AS Families_GuardiansFirstname, Families.GuardiansSurname AS Fam"& _ 
                "ilies_GuardiansSurname, "&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"                         Families.GuardiansHomePhone AS Families_Guardia"& _ 
                "nsHomePhone, Families.GuardiansMobilePhone AS Families_GuardiansMobilePhone, "&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"                      "& _ 
                "   Families.GuardiansDOB AS Families_GuardiansDOB,"&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"Children.Extende"& _ 
                "dHoursReasonLDC,"&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"Children.CCBSpecialReasonLDC,"&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"Chil"& _ 
                "dren.ExtendedHoursReasonBSC,"&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"Children.CCBSpecialReasonBSC,"&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"Chi"& _ 
                "ldren.ExtendedHoursReasonASC,"&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"Children.CCBSpecialReasonASC,"&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"Chi"& _ 
                "ldren.ExtendedHoursReasonVAC,"&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"Children.CCBSpecialReasonVAC,"&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"Chi"& _ 
                "ldren.ExtendedHoursReasonOCC,"&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"Children.CCBSpecialReasonOCC"&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"FROM        "& _ 
                "    ((Children LEFT OUTER JOIN"&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"                         CCMSEnrolments ON CCMSEnrolments.ChildID = Child"& _ 
                "ren.ID) LEFT OUTER JOIN"&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"                         Families ON Children.FamilyID = Families.ID)"&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"WHE"& _ 
                "RE        (CCMSEnrolments.ID IS NULL) AND (Children.Visible = True) AND (Children.Act"& _ 
                "ive = True)"&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"ORDER BY Children.Surname, Children.FirstName"
            Me._commandCollection(2).CommandType = Global.System.Data.CommandType.Text
            Me._commandCollection(3) = New Global.MySql.Data.MySqlClient.MySqlCommand
            Me._commandCollection(3).Connection = Me.Connection
            Me._commandCollection(3).CommandText = "SELECT        CCMSEnrolments.ID, CCMSEnrolments.ChgDate, CCMSEnrolments.ChgUser, CCM"& _ 
                "SEnrolments.TransactionId, CCMSEnrolments.ReturnCode, "&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"                         CCMSEnrolments.ReturnError, CCMSEnrolments.ReturnMessa"& _ 
                "ge, CCMSEnrolments.CCBApprovalID, CCMSEnrolments.FaCSIAEnrolmentID, "&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"                         CCMSEnrolments.S"& _ 
                "erviceProviderEnrolmentReference, CCMSEnrolments.Type, CCMSEnrolments.StartDate,"& _ 
                " CCMSEnrolments.EndDate, "&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"                         CCMSEnrolments.DeemedExitDate, CCMSEnrolments.Status, "& _ 
                "Children.CRN AS ChildCRN, CCMSEnrolments.ChildFirstName, "&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"                         CCMSEnrolments.ChildMiddleName, CCMSEnro"& _ 
                "lments.ChildLastName, CCMSEnrolments.ChildDateOfBirth, CCMSEnrolments.ChildGender"& _ 
                ", "&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"                         Families.CRN AS ParentGuardianCRN, CCMSEnrolments.ParentGuardia"& _ 
                "nFirstName, CCMSEnrolments.ParentGuardianMiddleName, "&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"                         CCMSEnrolment"& _ 
                "s.ParentGuardianLastName, CCMSEnrolments.ParentGuardianDateOfBirth, CCMSEnrolment"& _ 
                "s.ParentGuardianGender, "&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"                         CCMSEnrolments.CCBEligibleHours, CCMSEnrolments.C"& _ 
                "CBMethod, CCMSEnrolments.CCBType, CCMSEnrolments.CCBPercentage, "&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"                         CCMSEnrolme"& _ 
                "nts.CCBParentChildStatus, CCMSEnrolments.CCBParentChildStartDate, CCMSEnrolments.C"& _ 
                "CBDetailsUpdated, CCMSEnrolments.YTDAbsences,"&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"                          CCMSEnrolments.RequestEnrolmentAdva"& _ 
                "nce, CCMSEnrolments.ServiceType, CCMSEnrolments.EnrolmentAdvanceAmount, "&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"                         C"& _ 
                "CMSEnrolments.EnrolmentAdvanceStatus, CCMSEnrolments.ChildID, CCMSEnrolments.Fami"& _ 
                "lyID, CCMSEnrolments.DisabledByUser, "&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"                         Children.FirstName AS Child_Firstname,"& _ 
                " Children.Surname AS Child_Surname, Children.DOB AS Child_DOB, "&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"                         Families.Gu"& _ 
                "ardiansFirstName AS Families_GuardiansFirstname, Families.GuardiansSurname AS Fam"& _ 
                "ilies_GuardiansSurname, "&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"                         Families.GuardiansHomePhone AS Families_Guardia"& _ 
                "nsHomePhone, Families.GuardiansMobilePhone AS Families_GuardiansMobilePhone, "&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"                      "& _ 
                "   Families.GuardiansDOB AS Families_GuardiansDOB,"&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"Children.Extende"& _ 
                "dHoursReasonLDC,"&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"Children.CCBSpecialReasonLDC,"&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"Chil"& _ 
                "dren.ExtendedHoursReasonBSC,"&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"Children.CCBSpecialReasonBSC,"&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"Chi"& _ 
                "ldren.ExtendedHoursReasonASC,"&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"Children.CCBSpecialReasonASC,"&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"Chi"& _ 
                "ldren.ExtendedHoursReasonVAC,"&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"Children.CCBSpecialReasonVAC,"&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"Chi"& _ 
                "ldren.ExtendedHoursReasonOCC,"&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"Children.CCBSpecialReasonOCC"&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"FROM        "& _ 
                "    (CCMSEnrolments LEFT OUTER JOIN"&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"                         (Children LEFT OUTER JOIN"&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"         "& _ 
                "                Families ON Children.FamilyID = Families.ID) ON Children"& _ 
                ".ID = CCMSEnrolments.ChildID)"&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"WHERE        (CCMSEnrolments.Status = ?) AND (Children.Visible = "& _ 
                "True) AND (Children.Active = True)"&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"ORDER BY Children.Surname, Children.FirstName"
            Me._commandCollection(3).CommandType = Global.System.Data.CommandType.Text
            Me._commandCollection(3).Parameters.Add(New Global.MySql.Data.MySqlClient.MySqlParameter("Status", Global.MySql.Data.MySqlClient.MySqlDbType.VarChar, 30, "Status"))
            Me._commandCollection(4) = New Global.MySql.Data.MySqlClient.MySqlCommand
            Me._commandCollection(4).Connection = Me.Connection
            Me._commandCollection(4).CommandText = "SELECT        CCMSEnrolments.ID, CCMSEnrolments.ChgDate, CCMSEnrolments.ChgUser, CCM"& _ 
                "SEnrolments.TransactionId, CCMSEnrolments.ReturnCode, "&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"                         CCMSEnrolments.ReturnError, CCMSEnrolments.ReturnMessa"& _ 
                "ge, CCMSEnrolments.CCBApprovalID, CCMSEnrolments.FaCSIAEnrolmentID, "&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"                         CCMSEnrolments.S"& _ 
                "erviceProviderEnrolmentReference, CCMSEnrolments.Type, CCMSEnrolments.StartDate,"& _ 
                " CCMSEnrolments.EndDate, "&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"                         CCMSEnrolments.DeemedExitDate, CCMSEnrolments.Status, "& _ 
                "Children.CRN AS ChildCRN, CCMSEnrolments.ChildFirstName, "&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"                         CCMSEnrolments.ChildMiddleName, CCMSEnro"& _ 
                "lments.ChildLastName, CCMSEnrolments.ChildDateOfBirth, CCMSEnrolments.ChildGender"& _ 
                ", "&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"                         Families.CRN AS ParentGuardianCRN, CCMSEnrolments.ParentGuardia"& _ 
                "nFirstName, CCMSEnrolments.ParentGuardianMiddleName, "&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"                         CCMSEnrolment"& _ 
                "s.ParentGuardianLastName, CCMSEnrolments.ParentGuardianDateOfBirth, CCMSEnrolment"& _ 
                "s.ParentGuardianGender, "&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"                         CCMSEnrolments.CCBEligibleHours, CCMSEnrolments.C"& _ 
                "CBMethod, CCMSEnrolments.CCBType, CCMSEnrolments.CCBPercentage, "&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"                         CCMSEnrolme"& _ 
                "nts.CCBParentChildStatus, CCMSEnrolments.CCBParentChildStartDate, CCMSEnrolments.C"& _ 
                "CBDetailsUpdated, CCMSEnrolments.YTDAbsences,"&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"                          CCMSEnrolments.RequestEnrolmentAdva"& _ 
                "nce, CCMSEnrolments.ServiceType, CCMSEnrolments.EnrolmentAdvanceAmount, "&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"                         C"& _ 
                "CMSEnrolments.EnrolmentAdvanceStatus, CCMSEnrolments.ChildID, CCMSEnrolments.Fami"& _ 
                "lyID, CCMSEnrolments.DisabledByUser, "&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"                         Children.FirstName AS Child_Firstname,"& _ 
                " Children.Surname AS Child_Surname, Children.DOB AS Child_DOB, "&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"                         Families.Gu"& _ 
                "ardiansFirstName AS Families_GuardiansFirstname, Families.GuardiansSurname AS Fam"& _ 
                "ilies_GuardiansSurname, "&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"                         Families.GuardiansHomePhone AS Families_Guardia"& _ 
                "nsHomePhone, Families.GuardiansMobilePhone AS Families_GuardiansMobilePhone, "&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"                      "& _ 
                "   Families.GuardiansDOB AS Families_GuardiansDOB,"&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"Children.Extende"& _ 
                "dHoursReasonLDC,"&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"Children.CCBSpecialReasonLDC,"&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"Chil"& _ 
                "dren.ExtendedHoursReasonBSC,"&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"Children.CCBSpecialReasonBSC,"&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"Chi"& _ 
                "ldren.ExtendedHoursReasonASC,"&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"Children.CCBSpecialReasonASC,"&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"Chi"& _ 
                "ldren.ExtendedHoursReasonVAC,"&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"Children.CCBSpecialReasonVAC,"&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"Chi"& _ 
                "ldren.ExtendedHoursReasonOCC,"&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"Children.CCBSpecialReasonOCC"&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"FROM        "& _ 
                "    (CCMSEnrolments LEFT OUTER JOIN"&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"                         (Children LEFT OUTER JOIN"&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"         "& _ 
                "                Families ON Children.FamilyID = Families.ID) ON Children"& _ 
                ".ID = CCMSEnrolments.ChildID)"&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"WHERE        (CCMSEnrolments.Status = ?) AND (CCMSEnrolments.CCBAppr"& _ 
                "ovalID = ?) AND (Children.Visible = True) AND (Children.Active = True)"&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"ORDER BY Children.Surna"& _ 
                "me, Children.FirstName"
            Me._commandCollection(4).CommandType = Global.System.Data.CommandType.Text
            Me._commandCollection(4).Parameters.Add(New Global.MySql.Data.MySqlClient.MySqlParameter("Status", Global.MySql.Data.MySqlClient.MySqlDbType.VarChar, 30, "Status"))
            Me._commandCollection(4).Parameters.Add(New Global.MySql.Data.MySqlClient.MySqlParameter("CCBApprovalID", Global.MySql.Data.MySqlClient.MySqlDbType.VarChar, 15, "CCBApprovalID"))
            Me._commandCollection(5) = New Global.MySql.Data.MySqlClient.MySqlCommand
            Me._commandCollection(5).Connection = Me.Connection
            Me._commandCollection(5).CommandText = "SELECT        CCMSEnrolments.ID, CCMSEnrolments.ChgDate, CCMSEnrolments.ChgUser, CCM"& _ 
                "SEnrolments.TransactionId, CCMSEnrolments.ReturnCode, "&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"                         CCMSEnrolments.ReturnError, CCMSEnrolments.ReturnMessa"& _ 
                "ge, CCMSEnrolments.CCBApprovalID, CCMSEnrolments.FaCSIAEnrolmentID, "&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"                         CCMSEnrolments.S"& _ 
                "erviceProviderEnrolmentReference, CCMSEnrolments.Type, CCMSEnrolments.StartDate,"& _ 
                " CCMSEnrolments.EndDate, "&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"                         CCMSEnrolments.DeemedExitDate, CCMSEnrolments.Status, "& _ 
                "Children.CRN AS ChildCRN, CCMSEnrolments.ChildFirstName, "&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"                         CCMSEnrolments.ChildMiddleName, CCMSEnro"& _ 
                "lments.ChildLastName, CCMSEnrolments.ChildDateOfBirth, CCMSEnrolments.ChildGender"& _ 
                ", "&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"                         Families.CRN AS ParentGuardianCRN, CCMSEnrolments.ParentGuardia"& _ 
                "nFirstName, CCMSEnrolments.ParentGuardianMiddleName, "&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"                         CCMSEnrolment"& _ 
                "s.ParentGuardianLastName, CCMSEnrolments.ParentGuardianDateOfBirth, CCMSEnrolment"& _ 
                "s.ParentGuardianGender, "&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"                         CCMSEnrolments.CCBEligibleHours, CCMSEnrolments.C"& _ 
                "CBMethod, CCMSEnrolments.CCBType, CCMSEnrolments.CCBPercentage, "&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"                         CCMSEnrolme"& _ 
                "nts.CCBParentChildStatus, CCMSEnrolments.CCBParentChildStartDate, CCMSEnrolments.C"& _ 
                "CBDetailsUpdated, CCMSEnrolments.YTDAbsences,"&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"                          CCMSEnrolments.RequestEnrolmentAdva"& _ 
                "nce, CCMSEnrolments.ServiceType, CCMSEnrolments.EnrolmentAdvanceAmount, "&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"                         C"& _ 
                "CMSEnrolments.EnrolmentAdvanceStatus, CCMSEnrolments.ChildID, CCMSEnrolments.Fami"& _ 
                "lyID, CCMSEnrolments.DisabledByUser, "&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"                         Children.FirstName AS Child_Firstname,"& _ 
                " Children.Surname AS Child_Surname, Children.DOB AS Child_DOB, "&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"                         Families.Gu"& _ 
                "ardiansFirstName AS Families_GuardiansFirstname, Families.GuardiansSurname AS Fam"& _ 
                "ilies_GuardiansSurname, "&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"                         Families.GuardiansHomePhone AS Families_Guardia"& _ 
                "nsHomePhone, Families.GuardiansMobilePhone AS Families_GuardiansMobilePhone, "&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"                      "& _ 
                "   Families.GuardiansDOB AS Families_GuardiansDOB,"&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"Children.Extende"& _ 
                "dHoursReasonLDC,"&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"Children.CCBSpecialReasonLDC,"&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"Chil"& _ 
                "dren.ExtendedHoursReasonBSC,"&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"Children.CCBSpecialReasonBSC,"&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"Chi"& _ 
                "ldren.ExtendedHoursReasonASC,"&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"Children.CCBSpecialReasonASC,"&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"Chi"& _ 
                "ldren.ExtendedHoursReasonVAC,"&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"Children.CCBSpecialReasonVAC,"&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"Chi"& _ 
                "ldren.ExtendedHoursReasonOCC,"&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"Children.CCBSpecialReasonOCC"&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"FROM        "& _ 
                "    (CCMSEnrolments LEFT OUTER JOIN"&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"                         (Children LEFT OUTER JOIN"&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"         "& _ 
                "                Families ON Children.FamilyID = Families.ID) ON Children"& _ 
                ".ID = CCMSEnrolments.ChildID)"&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"WHERE        (CCMSEnrolments.Type = ?) AND (Children.Visible = True"& _ 
                ") AND (Children.Active = True)"&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"ORDER BY Children.Surname, Children.FirstName"
            Me._commandCollection(5).CommandType = Global.System.Data.CommandType.Text
            Me._commandCollection(5).Parameters.Add(New Global.MySql.Data.MySqlClient.MySqlParameter("Type", Global.MySql.Data.MySqlClient.MySqlDbType.VarChar, 15, "Type"))
            Me._commandCollection(6) = New Global.MySql.Data.MySqlClient.MySqlCommand
            Me._commandCollection(6).Connection = Me.Connection
            Me._commandCollection(6).CommandText = "SELECT        CCMSEnrolments.ID, CCMSEnrolments.ChgDate, CCMSEnrolments.ChgUser, CCM"& _ 
                "SEnrolments.TransactionId, CCMSEnrolments.ReturnCode, "&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"                         CCMSEnrolments.ReturnError, CCMSEnrolments.ReturnMessa"& _ 
                "ge, CCMSEnrolments.CCBApprovalID, CCMSEnrolments.FaCSIAEnrolmentID, "&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"                         CCMSEnrolments.S"& _ 
                "erviceProviderEnrolmentReference, CCMSEnrolments.Type, CCMSEnrolments.StartDate,"& _ 
                " CCMSEnrolments.EndDate, "&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"                         CCMSEnrolments.DeemedExitDate, CCMSEnrolments.Status, "& _ 
                "Children.CRN AS ChildCRN, CCMSEnrolments.ChildFirstName, "&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"                         CCMSEnrolments.ChildMiddleName, CCMSEnro"& _ 
                "lments.ChildLastName, CCMSEnrolments.ChildDateOfBirth, CCMSEnrolments.ChildGender"& _ 
                ", "&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"                         Families.CRN AS ParentGuardianCRN, CCMSEnrolments.ParentGuardia"& _ 
                "nFirstName, CCMSEnrolments.ParentGuardianMiddleName, "&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"                         CCMSEnrolment"& _ 
                "s.ParentGuardianLastName, CCMSEnrolments.ParentGuardianDateOfBirth, CCMSEnrolment"& _ 
                "s.ParentGuardianGender, "&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"                         CCMSEnrolments.CCBEligibleHours, CCMSEnrolments.C"& _ 
                "CBMethod, CCMSEnrolments.CCBType, CCMSEnrolments.CCBPercentage, "&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"                         CCMSEnrolme"& _ 
                "nts.CCBParentChildStatus, CCMSEnrolments.CCBParentChildStartDate, CCMSEnrolments.C"& _ 
                "CBDetailsUpdated, CCMSEnrolments.YTDAbsences,"&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"                          CCMSEnrolments.RequestEnrolmentAdva"& _ 
                "nce, CCMSEnrolments.ServiceType, CCMSEnrolments.EnrolmentAdvanceAmount, "&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"                         C"& _ 
                "CMSEnrolments.EnrolmentAdvanceStatus, CCMSEnrolments.ChildID, CCMSEnrolments.Fami"& _ 
                "lyID, CCMSEnrolments.DisabledByUser, "&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"                         Children.FirstName AS Child_Firstname,"& _ 
                " Children.Surname AS Child_Surname, Children.DOB AS Child_DOB, "&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"                         Families.Gu"& _ 
                "ardiansFirstName AS Families_GuardiansFirstname, Families.GuardiansSurname AS Fam"& _ 
                "ilies_GuardiansSurname, "&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"                         Families.GuardiansHomePhone AS Families_Guardia"& _ 
                "nsHomePhone, Families.GuardiansMobilePhone AS Families_GuardiansMobilePhone, "&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"                      "& _ 
                "   Families.GuardiansDOB AS Families_GuardiansDOB,"&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"Children.Extende"& _ 
                "dHoursReasonLDC,"&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"Children.CCBSpecialReasonLDC,"&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"Chil"& _ 
                "dren.ExtendedHoursReasonBSC,"&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"Children.CCBSpecialReasonBSC,"&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"Chi"& _ 
                "ldren.ExtendedHoursReasonASC,"&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"Children.CCBSpecialReasonASC,"&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"Chi"& _ 
                "ldren.ExtendedHoursReasonVAC,"&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"Children.CCBSpecialReasonVAC,"&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"Chi"& _ 
                "ldren.ExtendedHoursReasonOCC,"&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"Children.CCBSpecialReasonOCC"&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"FROM        "& _ 
                "    (CCMSEnrolments LEFT OUTER JOIN"&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"                         (Children LEFT OUTER JOIN"&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"         "& _ 
                "                Families ON Children.FamilyID = Families.ID) ON Children"& _ 
                ".ID = CCMSEnrolments.ChildID)"&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"WHERE        (CCMSEnrolments.Type = ?) AND (CCMSEnrolments.Status = "& _ 
                "?) AND (Children.Visible = True) AND (Children.Active = True)"&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"ORDER"& _ 
                " BY Children.Surname, Children.FirstName"
            Me._commandCollection(6).CommandType = Global.System.Data.CommandType.Text
            Me._commandCollection(6).Parameters.Add(New Global.MySql.Data.MySqlClient.MySqlParameter("Type", Global.MySql.Data.MySqlClient.MySqlDbType.VarChar, 15, "Type"))
            Me._commandCollection(6).Parameters.Add(New Global.MySql.Data.MySqlClient.MySqlParameter("Status", Global.MySql.Data.MySqlClient.MySqlDbType.VarChar, 30, "Status"))
            Me._commandCollection(7) = New Global.MySql.Data.MySqlClient.MySqlCommand
            Me._commandCollection(7).Connection = Me.Connection
            Me._commandCollection(7).CommandText = "SELECT        CCMSEnrolments.ID, CCMSEnrolments.ChgDate, CCMSEnrolments.ChgUser, CCM"& _ 
                "SEnrolments.TransactionId, CCMSEnrolments.ReturnCode, "&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"                         CCMSEnrolments.ReturnError, CCMSEnrolments.ReturnMessa"& _ 
                "ge, CCMSEnrolments.CCBApprovalID, CCMSEnrolments.FaCSIAEnrolmentID, "&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"                         CCMSEnrolments.S"& _ 
                "erviceProviderEnrolmentReference, CCMSEnrolments.Type, CCMSEnrolments.StartDate,"& _ 
                " CCMSEnrolments.EndDate, "&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"                         CCMSEnrolments.DeemedExitDate, CCMSEnrolments.Status, "& _ 
                "Children.CRN AS ChildCRN, CCMSEnrolments.ChildFirstName, "&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"                         CCMSEnrolments.ChildMiddleName, CCMSEnro"& _ 
                "lments.ChildLastName, CCMSEnrolments.ChildDateOfBirth, CCMSEnrolments.ChildGender"& _ 
                ", "&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"                         Families.CRN AS ParentGuardianCRN, CCMSEnrolments.ParentGuardia"& _ 
                "nFirstName, CCMSEnrolments.ParentGuardianMiddleName, "&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"                         CCMSEnrolment"& _ 
                "s.ParentGuardianLastName, CCMSEnrolments.ParentGuardianDateOfBirth, CCMSEnrolment"& _ 
                "s.ParentGuardianGender, "&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"                         CCMSEnrolments.CCBEligibleHours, CCMSEnrolments.C"& _ 
                "CBMethod, CCMSEnrolments.CCBType, CCMSEnrolments.CCBPercentage, "&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"                         CCMSEnrolme"& _ 
                "nts.CCBParentChildStatus, CCMSEnrolments.CCBParentChildStartDate, CCMSEnrolments.C"& _ 
                "CBDetailsUpdated, CCMSEnrolments.YTDAbsences,"&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"                          CCMSEnrolments.RequestEnrolmentAdva"& _ 
                "nce, CCMSEnrolments.ServiceType, CCMSEnrolments.EnrolmentAdvanceAmount, "&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"                         C"& _ 
                "CMSEnrolments.EnrolmentAdvanceStatus, CCMSEnrolments.ChildID, CCMSEnrolments.Fami"& _ 
                "lyID, CCMSEnrolments.DisabledByUser, "&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"                         Children.FirstName AS Child_Firstname,"& _ 
                " Children.Surname AS Child_Surname, Children.DOB AS Child_DOB, "&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"                         Families.Gu"& _ 
                "ardiansFirstName AS Families_GuardiansFirstname, Families.GuardiansSurname AS Fam"& _ 
                "ilies_GuardiansSurname, "&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"                         Families.GuardiansHomePhone AS Families_Guardia"& _ 
                "nsHomePhone, Families.GuardiansMobilePhone AS Families_GuardiansMobilePhone, "&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"                      "& _ 
                "   Families.GuardiansDOB AS Families_GuardiansDOB,"&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"Children.Extende"& _ 
                "dHoursReasonLDC,"&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"Children.CCBSpecialReasonLDC,"&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"Chil"& _ 
                "dren.ExtendedHoursReasonBSC,"&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"Children.CCBSpecialReasonBSC,"&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"Chi"& _ 
                "ldren.ExtendedHoursReasonASC,"&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"Children.CCBSpecialReasonASC,"&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"Chi"& _ 
                "ldren.ExtendedHoursReasonVAC,"&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"Children.CCBSpecialReasonVAC,"&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"Chi"& _ 
                "ldren.ExtendedHoursReasonOCC,"&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"Children.CCBSpecialReasonOCC"&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"FROM        "& _ 
                "    (CCMSEnrolments LEFT OUTER JOIN"&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"                         (Children LEFT OUTER JOIN"&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"         "& _ 
                "                Families ON Children.FamilyID = Families.ID) ON Children"& _ 
                ".ID = CCMSEnrolments.ChildID)"&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"WHERE        (CCMSEnrolments.Type = ?) AND (CCMSEnrolments.Status = "& _ 
                "?) AND (CCMSEnrolments.CCBApprovalID = ?) AND (Children.Visible = True) AND "&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"                         (Childre"& _ 
                "n.Active = True)"&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"ORDER BY Children.Surname, Children.FirstName"
            Me._commandCollection(7).CommandType = Global.System.Data.CommandType.Text
            Me._commandCollection(7).Parameters.Add(New Global.MySql.Data.MySqlClient.MySqlParameter("Type", Global.MySql.Data.MySqlClient.MySqlDbType.VarChar, 15, "Type"))
            Me._commandCollection(7).Parameters.Add(New Global.MySql.Data.MySqlClient.MySqlParameter("Status", Global.MySql.Data.MySqlClient.MySqlDbType.VarChar, 30, "Status"))
            Me._commandCollection(7).Parameters.Add(New Global.MySql.Data.MySqlClient.MySqlParameter("CCBApprovalID", Global.MySql.Data.MySqlClient.MySqlDbType.VarChar, 15, "CCBApprovalID"))
            Me._commandCollection(8) = New Global.MySql.Data.MySqlClient.MySqlCommand
            Me._commandCollection(8).Connection = Me.Connection
            Me._commandCollection(8).CommandText = "SELECT        CCMSEnrolments.ID, CCMSEnrolments.ChgDate, CCMSEnrolments.ChgUser, CCM"& _ 
                "SEnrolments.TransactionId, CCMSEnrolments.ReturnCode, "&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"                         CCMSEnrolments.ReturnError, CCMSEnrolments.ReturnMessa"& _ 
                "ge, CCMSEnrolments.CCBApprovalID, CCMSEnrolments.FaCSIAEnrolmentID, "&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"                         CCMSEnrolments.S"& _ 
                "erviceProviderEnrolmentReference, CCMSEnrolments.Type, CCMSEnrolments.StartDate,"& _ 
                " CCMSEnrolments.EndDate, "&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"                         CCMSEnrolments.DeemedExitDate, CCMSEnrolments.Status, "& _ 
                "Children.CRN AS ChildCRN, CCMSEnrolments.ChildFirstName, "&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"                         CCMSEnrolments.ChildMiddleName, CCMSEnro"& _ 
                "lments.ChildLastName, CCMSEnrolments.ChildDateOfBirth, CCMSEnrolments.ChildGender"& _ 
                ", "&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"                         Families.CRN AS ParentGuardianCRN, CCMSEnrolments.ParentGuardia"& _ 
                "nFirstName, CCMSEnrolments.ParentGuardianMiddleName, "&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"                         CCMSEnrolment"& _ 
                "s.ParentGuardianLastName, CCMSEnrolments.ParentGuardianDateOfBirth, CCMSEnrolment"& _ 
                "s.ParentGuardianGender, "&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"                         CCMSEnrolments.CCBEligibleHours, CCMSEnrolments.C"& _ 
                "CBMethod, CCMSEnrolments.CCBType, CCMSEnrolments.CCBPercentage, "&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"                         CCMSEnrolme"& _ 
                "nts.CCBParentChildStatus, CCMSEnrolments.CCBParentChildStartDate, CCMSEnrolments.C"& _ 
                "CBDetailsUpdated, CCMSEnrolments.YTDAbsences,"&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"                          CCMSEnrolments.RequestEnrolmentAdva"& _ 
                "nce, CCMSEnrolments.ServiceType, CCMSEnrolments.EnrolmentAdvanceAmount, "&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"                         C"& _ 
                "CMSEnrolments.EnrolmentAdvanceStatus, CCMSEnrolments.ChildID, CCMSEnrolments.Fami"& _ 
                "lyID, CCMSEnrolments.DisabledByUser, "&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"                         Children.FirstName AS Child_Firstname,"& _ 
                " Children.Surname AS Child_Surname, Children.DOB AS Child_DOB, "&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"                         Families.Gu"& _ 
                "ardiansFirstName AS Families_GuardiansFirstname, Families.GuardiansSurname AS Fam"& _ 
                "ilies_GuardiansSurname, "&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"                         Families.GuardiansHomePhone AS Families_Guardia"& _ 
                "nsHomePhone, Families.GuardiansMobilePhone AS Families_GuardiansMobilePhone, "&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"                      "& _ 
                "   Families.GuardiansDOB AS Families_GuardiansDOB,"&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"Children.Extende"& _ 
                "dHoursReasonLDC,"&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"Children.CCBSpecialReasonLDC,"&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"Chil"& _ 
                "dren.ExtendedHoursReasonBSC,"&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"Children.CCBSpecialReasonBSC,"&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"Chi"& _ 
                "ldren.ExtendedHoursReasonASC,"&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"Children.CCBSpecialReasonASC,"&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"Chi"& _ 
                "ldren.ExtendedHoursReasonVAC,"&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"Children.CCBSpecialReasonVAC,"&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"Chi"& _ 
                "ldren.ExtendedHoursReasonOCC,"&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"Children.CCBSpecialReasonOCC"&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"FROM        "& _ 
                "    (CCMSEnrolments LEFT OUTER JOIN"&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"                         (Children LEFT OUTER JOIN"&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"         "& _ 
                "                Families ON Children.FamilyID = Families.ID) ON Children"& _ 
                ".ID = CCMSEnrolments.ChildID)"&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"WHERE        (CCMSEnrolments.Type = ?) AND (CCMSEnrolments.CCBAppro"& _ 
                "valID = ?) AND (Children.Visible = True) AND (Children.Active = True)"&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"ORDER BY Children.Surname, "& _ 
                "Children.FirstName"
            Me._commandCollection(8).CommandType = Global.System.Data.CommandType.Text
            Me._commandCollection(8).Parameters.Add(New Global.MySql.Data.MySqlClient.MySqlParameter("Type", Global.MySql.Data.MySqlClient.MySqlDbType.VarChar, 15, "Type"))
            Me._commandCollection(8).Parameters.Add(New Global.MySql.Data.MySqlClient.MySqlParameter("CCBApprovalID", Global.MySql.Data.MySqlClient.MySqlDbType.VarChar, 15, "CCBApprovalID"))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
         Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter"),  _
         Global.System.ComponentModel.DataObjectMethodAttribute(Global.System.ComponentModel.DataObjectMethodType.Fill, true)>  _
        Public Overloads Overridable Function Fill(ByVal dataTable As dsCCMSEnrollments.CCMSEnrolmentsDataTable) As Integer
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
        Public Overloads Overridable Function GetData() As dsCCMSEnrollments.CCMSEnrolmentsDataTable
            Me.Adapter.SelectCommand = Me.CommandCollection(0)
            Dim dataTable As dsCCMSEnrollments.CCMSEnrolmentsDataTable = New dsCCMSEnrollments.CCMSEnrolmentsDataTable
            Me.Adapter.Fill(dataTable)
            Return dataTable
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
         Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter"),  _
         Global.System.ComponentModel.DataObjectMethodAttribute(Global.System.ComponentModel.DataObjectMethodType.Fill, false)>  _
        Public Overloads Overridable Function FillByApprovalID(ByVal dataTable As dsCCMSEnrollments.CCMSEnrolmentsDataTable, ByVal CCBApprovalID As String) As Integer
            Me.Adapter.SelectCommand = Me.CommandCollection(1)
            If (CCBApprovalID Is Nothing) Then
                Me.Adapter.SelectCommand.Parameters(0).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.SelectCommand.Parameters(0).Value = CType(CCBApprovalID,String)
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
         Global.System.ComponentModel.DataObjectMethodAttribute(Global.System.ComponentModel.DataObjectMethodType.[Select], false)>  _
        Public Overloads Overridable Function GetDataByApprovalID(ByVal CCBApprovalID As String) As dsCCMSEnrollments.CCMSEnrolmentsDataTable
            Me.Adapter.SelectCommand = Me.CommandCollection(1)
            If (CCBApprovalID Is Nothing) Then
                Me.Adapter.SelectCommand.Parameters(0).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.SelectCommand.Parameters(0).Value = CType(CCBApprovalID,String)
            End If
            Dim dataTable As dsCCMSEnrollments.CCMSEnrolmentsDataTable = New dsCCMSEnrollments.CCMSEnrolmentsDataTable
            Me.Adapter.Fill(dataTable)
            Return dataTable
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
         Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter"),  _
         Global.System.ComponentModel.DataObjectMethodAttribute(Global.System.ComponentModel.DataObjectMethodType.Fill, false)>  _
        Public Overloads Overridable Function FillByNotEnroled(ByVal dataTable As dsCCMSEnrollments.CCMSEnrolmentsDataTable) As Integer
            Me.Adapter.SelectCommand = Me.CommandCollection(2)
            If (Me.ClearBeforeFill = true) Then
                dataTable.Clear
            End If
            Dim returnValue As Integer = Me.Adapter.Fill(dataTable)
            Return returnValue
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
         Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter"),  _
         Global.System.ComponentModel.DataObjectMethodAttribute(Global.System.ComponentModel.DataObjectMethodType.[Select], false)>  _
        Public Overloads Overridable Function GetDataByNotEnroled() As dsCCMSEnrollments.CCMSEnrolmentsDataTable
            Me.Adapter.SelectCommand = Me.CommandCollection(2)
            Dim dataTable As dsCCMSEnrollments.CCMSEnrolmentsDataTable = New dsCCMSEnrollments.CCMSEnrolmentsDataTable
            Me.Adapter.Fill(dataTable)
            Return dataTable
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
         Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter"),  _
         Global.System.ComponentModel.DataObjectMethodAttribute(Global.System.ComponentModel.DataObjectMethodType.Fill, false)>  _
        Public Overloads Overridable Function FillByStatus(ByVal dataTable As dsCCMSEnrollments.CCMSEnrolmentsDataTable, ByVal Status As String) As Integer
            Me.Adapter.SelectCommand = Me.CommandCollection(3)
            If (Status Is Nothing) Then
                Me.Adapter.SelectCommand.Parameters(0).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.SelectCommand.Parameters(0).Value = CType(Status,String)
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
         Global.System.ComponentModel.DataObjectMethodAttribute(Global.System.ComponentModel.DataObjectMethodType.[Select], false)>  _
        Public Overloads Overridable Function GetDataByStatus(ByVal Status As String) As dsCCMSEnrollments.CCMSEnrolmentsDataTable
            Me.Adapter.SelectCommand = Me.CommandCollection(3)
            If (Status Is Nothing) Then
                Me.Adapter.SelectCommand.Parameters(0).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.SelectCommand.Parameters(0).Value = CType(Status,String)
            End If
            Dim dataTable As dsCCMSEnrollments.CCMSEnrolmentsDataTable = New dsCCMSEnrollments.CCMSEnrolmentsDataTable
            Me.Adapter.Fill(dataTable)
            Return dataTable
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
         Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter"),  _
         Global.System.ComponentModel.DataObjectMethodAttribute(Global.System.ComponentModel.DataObjectMethodType.Fill, false)>  _
        Public Overloads Overridable Function FillByStatusByApproval(ByVal dataTable As dsCCMSEnrollments.CCMSEnrolmentsDataTable, ByVal Status As String, ByVal CCBApprovalID As String) As Integer
            Me.Adapter.SelectCommand = Me.CommandCollection(4)
            If (Status Is Nothing) Then
                Me.Adapter.SelectCommand.Parameters(0).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.SelectCommand.Parameters(0).Value = CType(Status,String)
            End If
            If (CCBApprovalID Is Nothing) Then
                Me.Adapter.SelectCommand.Parameters(1).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.SelectCommand.Parameters(1).Value = CType(CCBApprovalID,String)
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
         Global.System.ComponentModel.DataObjectMethodAttribute(Global.System.ComponentModel.DataObjectMethodType.[Select], false)>  _
        Public Overloads Overridable Function GetDataByStatusByApproval(ByVal Status As String, ByVal CCBApprovalID As String) As dsCCMSEnrollments.CCMSEnrolmentsDataTable
            Me.Adapter.SelectCommand = Me.CommandCollection(4)
            If (Status Is Nothing) Then
                Me.Adapter.SelectCommand.Parameters(0).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.SelectCommand.Parameters(0).Value = CType(Status,String)
            End If
            If (CCBApprovalID Is Nothing) Then
                Me.Adapter.SelectCommand.Parameters(1).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.SelectCommand.Parameters(1).Value = CType(CCBApprovalID,String)
            End If
            Dim dataTable As dsCCMSEnrollments.CCMSEnrolmentsDataTable = New dsCCMSEnrollments.CCMSEnrolmentsDataTable
            Me.Adapter.Fill(dataTable)
            Return dataTable
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
         Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter"),  _
         Global.System.ComponentModel.DataObjectMethodAttribute(Global.System.ComponentModel.DataObjectMethodType.Fill, false)>  _
        Public Overloads Overridable Function FillByType(ByVal dataTable As dsCCMSEnrollments.CCMSEnrolmentsDataTable, ByVal Type As String) As Integer
            Me.Adapter.SelectCommand = Me.CommandCollection(5)
            If (Type Is Nothing) Then
                Me.Adapter.SelectCommand.Parameters(0).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.SelectCommand.Parameters(0).Value = CType(Type,String)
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
         Global.System.ComponentModel.DataObjectMethodAttribute(Global.System.ComponentModel.DataObjectMethodType.[Select], false)>  _
        Public Overloads Overridable Function GetDataByType(ByVal Type As String) As dsCCMSEnrollments.CCMSEnrolmentsDataTable
            Me.Adapter.SelectCommand = Me.CommandCollection(5)
            If (Type Is Nothing) Then
                Me.Adapter.SelectCommand.Parameters(0).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.SelectCommand.Parameters(0).Value = CType(Type,String)
            End If
            Dim dataTable As dsCCMSEnrollments.CCMSEnrolmentsDataTable = New dsCCMSEnrollments.CCMSEnrolmentsDataTable
            Me.Adapter.Fill(dataTable)
            Return dataTable
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
         Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter"),  _
         Global.System.ComponentModel.DataObjectMethodAttribute(Global.System.ComponentModel.DataObjectMethodType.Fill, false)>  _
        Public Overloads Overridable Function FillByTypeAndStatus(ByVal dataTable As dsCCMSEnrollments.CCMSEnrolmentsDataTable, ByVal Type As String, ByVal Status As String) As Integer
            Me.Adapter.SelectCommand = Me.CommandCollection(6)
            If (Type Is Nothing) Then
                Me.Adapter.SelectCommand.Parameters(0).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.SelectCommand.Parameters(0).Value = CType(Type,String)
            End If
            If (Status Is Nothing) Then
                Me.Adapter.SelectCommand.Parameters(1).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.SelectCommand.Parameters(1).Value = CType(Status,String)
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
         Global.System.ComponentModel.DataObjectMethodAttribute(Global.System.ComponentModel.DataObjectMethodType.[Select], false)>  _
        Public Overloads Overridable Function GetDataByTypeAndStatus(ByVal Type As String, ByVal Status As String) As dsCCMSEnrollments.CCMSEnrolmentsDataTable
            Me.Adapter.SelectCommand = Me.CommandCollection(6)
            If (Type Is Nothing) Then
                Me.Adapter.SelectCommand.Parameters(0).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.SelectCommand.Parameters(0).Value = CType(Type,String)
            End If
            If (Status Is Nothing) Then
                Me.Adapter.SelectCommand.Parameters(1).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.SelectCommand.Parameters(1).Value = CType(Status,String)
            End If
            Dim dataTable As dsCCMSEnrollments.CCMSEnrolmentsDataTable = New dsCCMSEnrollments.CCMSEnrolmentsDataTable
            Me.Adapter.Fill(dataTable)
            Return dataTable
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
         Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter"),  _
         Global.System.ComponentModel.DataObjectMethodAttribute(Global.System.ComponentModel.DataObjectMethodType.Fill, false)>  _
        Public Overloads Overridable Function FillByTypeAndStatusAndApproval(ByVal dataTable As dsCCMSEnrollments.CCMSEnrolmentsDataTable, ByVal Type As String, ByVal Status As String, ByVal CCBApprovalID As String) As Integer
            Me.Adapter.SelectCommand = Me.CommandCollection(7)
            If (Type Is Nothing) Then
                Me.Adapter.SelectCommand.Parameters(0).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.SelectCommand.Parameters(0).Value = CType(Type,String)
            End If
            If (Status Is Nothing) Then
                Me.Adapter.SelectCommand.Parameters(1).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.SelectCommand.Parameters(1).Value = CType(Status,String)
            End If
            If (CCBApprovalID Is Nothing) Then
                Me.Adapter.SelectCommand.Parameters(2).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.SelectCommand.Parameters(2).Value = CType(CCBApprovalID,String)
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
         Global.System.ComponentModel.DataObjectMethodAttribute(Global.System.ComponentModel.DataObjectMethodType.[Select], false)>  _
        Public Overloads Overridable Function GetDataByTypeAndStatusAndApproval(ByVal Type As String, ByVal Status As String, ByVal CCBApprovalID As String) As dsCCMSEnrollments.CCMSEnrolmentsDataTable
            Me.Adapter.SelectCommand = Me.CommandCollection(7)
            If (Type Is Nothing) Then
                Me.Adapter.SelectCommand.Parameters(0).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.SelectCommand.Parameters(0).Value = CType(Type,String)
            End If
            If (Status Is Nothing) Then
                Me.Adapter.SelectCommand.Parameters(1).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.SelectCommand.Parameters(1).Value = CType(Status,String)
            End If
            If (CCBApprovalID Is Nothing) Then
                Me.Adapter.SelectCommand.Parameters(2).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.SelectCommand.Parameters(2).Value = CType(CCBApprovalID,String)
            End If
            Dim dataTable As dsCCMSEnrollments.CCMSEnrolmentsDataTable = New dsCCMSEnrollments.CCMSEnrolmentsDataTable
            Me.Adapter.Fill(dataTable)
            Return dataTable
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
         Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter"),  _
         Global.System.ComponentModel.DataObjectMethodAttribute(Global.System.ComponentModel.DataObjectMethodType.Fill, false)>  _
        Public Overloads Overridable Function FillByTypeByApproval(ByVal dataTable As dsCCMSEnrollments.CCMSEnrolmentsDataTable, ByVal Type As String, ByVal CCBApprovalID As String) As Integer
            Me.Adapter.SelectCommand = Me.CommandCollection(8)
            If (Type Is Nothing) Then
                Me.Adapter.SelectCommand.Parameters(0).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.SelectCommand.Parameters(0).Value = CType(Type,String)
            End If
            If (CCBApprovalID Is Nothing) Then
                Me.Adapter.SelectCommand.Parameters(1).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.SelectCommand.Parameters(1).Value = CType(CCBApprovalID,String)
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
         Global.System.ComponentModel.DataObjectMethodAttribute(Global.System.ComponentModel.DataObjectMethodType.[Select], false)>  _
        Public Overloads Overridable Function GetDataByTypeByApproval(ByVal Type As String, ByVal CCBApprovalID As String) As dsCCMSEnrollments.CCMSEnrolmentsDataTable
            Me.Adapter.SelectCommand = Me.CommandCollection(8)
            If (Type Is Nothing) Then
                Me.Adapter.SelectCommand.Parameters(0).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.SelectCommand.Parameters(0).Value = CType(Type,String)
            End If
            If (CCBApprovalID Is Nothing) Then
                Me.Adapter.SelectCommand.Parameters(1).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.SelectCommand.Parameters(1).Value = CType(CCBApprovalID,String)
            End If
            Dim dataTable As dsCCMSEnrollments.CCMSEnrolmentsDataTable = New dsCCMSEnrollments.CCMSEnrolmentsDataTable
            Me.Adapter.Fill(dataTable)
            Return dataTable
        End Function
    End Class
    
End Namespace
