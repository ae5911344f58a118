Option Strict Off
Option Explicit On

Namespace FamilyStatementSummaryTableAdapters
    
    '''<summary>
    '''Represents the connection and commands used to retrieve and save data.
    '''</summary>
    <Global.System.ComponentModel.DesignerCategoryAttribute("code"),  _
     Global.System.ComponentModel.ToolboxItem(true),  _
     Global.System.ComponentModel.DataObjectAttribute(true),  _
     Global.System.ComponentModel.DesignerAttribute("Microsoft.VSDesigner.DataSource.Design.TableAdapterDesigner, Microsoft.VSDesigner"& _ 
        ", Version=10.0.0.0, Culture=neutral, PublicKeyToken=b03f5f7f11d50a3a"),  _
     Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter")>  _
    Public Class dtFamilyStatementTransTableAdapter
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
            tableMapping.DataSetTable = "dtFamilyStatementTrans"
            tableMapping.ColumnMappings.Add("SessionName", "SessionName")
            tableMapping.ColumnMappings.Add("YearWeek", "YearWeek")
            tableMapping.ColumnMappings.Add("TransDate", "TransDate")
            tableMapping.ColumnMappings.Add("Hours", "Hours")
            tableMapping.ColumnMappings.Add("HoursBefore", "HoursBefore")
            tableMapping.ColumnMappings.Add("HoursAfter", "HoursAfter")
            tableMapping.ColumnMappings.Add("HoursVac", "HoursVac")
            tableMapping.ColumnMappings.Add("Amount", "Amount")
            tableMapping.ColumnMappings.Add("AmountBefore", "AmountBefore")
            tableMapping.ColumnMappings.Add("AmountVac", "AmountVac")
            tableMapping.ColumnMappings.Add("AmountAfter", "AmountAfter")
            tableMapping.ColumnMappings.Add("CCBAmount", "CCBAmount")
            tableMapping.ColumnMappings.Add("CCBAmountBefore", "CCBAmountBefore")
            tableMapping.ColumnMappings.Add("CCBAmountAfter", "CCBAmountAfter")
            tableMapping.ColumnMappings.Add("CCBAmountVac", "CCBAmountVac")
            tableMapping.ColumnMappings.Add("Surcharge", "Surcharge")
            tableMapping.ColumnMappings.Add("ID", "ID")
            tableMapping.ColumnMappings.Add("FamilyID", "FamilyID")
            tableMapping.ColumnMappings.Add("EntryType", "EntryType")
            tableMapping.ColumnMappings.Add("EntryID", "EntryID")
            tableMapping.ColumnMappings.Add("GuardiansTitle", "GuardiansTitle")
            tableMapping.ColumnMappings.Add("GuardiansFirstName", "GuardiansFirstName")
            tableMapping.ColumnMappings.Add("GuardiansSurname", "GuardiansSurname")
            tableMapping.ColumnMappings.Add("GuardiansStreet", "GuardiansStreet")
            tableMapping.ColumnMappings.Add("Suburb", "Suburb")
            tableMapping.ColumnMappings.Add("State", "State")
            tableMapping.ColumnMappings.Add("PostCode", "PostCode")
            tableMapping.ColumnMappings.Add("CHILDID", "CHILDID")
            tableMapping.ColumnMappings.Add("Description", "Description")
            tableMapping.ColumnMappings.Add("ChildsName", "ChildsName")
            tableMapping.ColumnMappings.Add("InvoiceTo", "InvoiceTo")
            tableMapping.ColumnMappings.Add("Address2", "Address2")
            tableMapping.ColumnMappings.Add("EnrolmentID", "EnrolmentID")
            tableMapping.ColumnMappings.Add("Absent", "Absent")
            tableMapping.ColumnMappings.Add("YTD", "YTD1")
            tableMapping.ColumnMappings.Add("ExcursionCost", "ExcursionCost")
            tableMapping.ColumnMappings.Add("BPayReferenceNumber", "BPayReferenceNumber")
            tableMapping.ColumnMappings.Add("SessionType", "SessionType")
            tableMapping.ColumnMappings.Add("Name", "Name")
            tableMapping.ColumnMappings.Add("Text1", "Text1")
            tableMapping.ColumnMappings.Add("Text2", "Text2")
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
            Me._commandCollection(0).CommandText = "SELECT        Families.ID, Families.GuardiansTitle, Families.GuardiansFirstName, Families"& _ 
                ".GuardiansSurname, Families.GuardiansStreet, " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                         Families.GuardiansTitle & ' ' & Families.Guardia"& _ 
                "nsFirstName & ' ' & Families.GuardiansSurname AS InvoiceTo, Classifications.Name &"& _ 
                " ' ' & Classifications.Text1 & ' ' & Classifications.Text2 AS Address2, " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                         Class"& _ 
                "ifications.Name, Classifications.Text1, Classifications.Text2, Transactions.Sessio"& _ 
                "nName, Children.Surname & ' ' & Children.FirstName AS ChildsName, Transactions.Yea"& _ 
                "rWeek, Transactions.TransDate, " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                         Transactions.Hours, Transactions.HoursBe"& _ 
                "fore, Transactions.HoursAfter, Transactions.HoursVac, Transactions.Amount, Transac"& _ 
                "tions.AmountBefore, Transactions.AmountVac, Transactions.AmountAfter, " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "        "& _ 
                "                 Transactions.CCBAmount, Transactions.CCBAmountBefore, Transactions.CCBA"& _ 
                "mountAfter, Transactions.CCBAmountVac, Transactions.Surcharge, Children.ID AS CHI"& _ 
                "LDID, Children.FamilyID, " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                         Transactions.EntryType, Transactions.EntryID, "& _ 
                "Transactions.Description, Transactions.EnrolmentID, Transactions.Absent, Children."& _ 
                "YTDAbsences AS YTD, Transactions.ExcursionCost, " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                         Families.BPayReferen"& _ 
                "ceNumber, Transactions.SessionType"&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"FROM            ((((Families LEFT OUTER JOIN"&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"                         Classifications ON Families"& _ 
                ".GuardiansSuburbID = Classifications.ID) INNER JOIN"&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"                         ReportSelection ON Families."& _ 
                "ID = ReportSelection.SelectedID) INNER JOIN"&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"                         Children ON Children.FamilyID ="& _ 
                " Families.ID) INNER JOIN"&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"                         Transactions ON Children.ID = Transactions.C"& _ 
                "hildID)"&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"WHERE        (Transactions.TransDate BETWEEN ? AND ?)"&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"ORDER BY Fami"& _ 
                "lies.GuardiansTitle & ' ' & Families.GuardiansFirstName & ' ' & Families.Guardian"& _ 
                "sSurname, Children.Surname & ' ' & Children.FirstName, Transactions.TransDate"
            Me._commandCollection(0).CommandType = Global.System.Data.CommandType.Text
            Me._commandCollection(0).Parameters.Add(New Global.MySql.Data.MySqlClient.MySqlParameter("TransDate", Global.MySql.Data.MySqlClient.MySqlDbType.DateTime, 0, "TransDate"))
            Me._commandCollection(0).Parameters.Add(New Global.MySql.Data.MySqlClient.MySqlParameter("TransDate1", Global.MySql.Data.MySqlClient.MySqlDbType.DateTime, 0, "TransDate"))
            Me._commandCollection(1) = New Global.MySql.Data.MySqlClient.MySqlCommand()
            Me._commandCollection(1).Connection = Me.Connection
            Me._commandCollection(1).CommandText = "SELECT SelectedID FROM ReportSelection"
            Me._commandCollection(1).CommandType = Global.System.Data.CommandType.Text
            Me._commandCollection(2) = New Global.MySql.Data.MySqlClient.MySqlCommand()
            Me._commandCollection(2).Connection = Me.Connection
            Me._commandCollection(2).CommandText = "SELECT        Families.ID, Families.GuardiansTitle, Families.GuardiansFirstName, Famili"& _ 
                "es.GuardiansSurname, Families.GuardiansStreet, " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                         Families."& _ 
                "GuardiansTitle & ' ' & Families.GuardiansFirstName & ' ' & Families.GuardiansSurn"& _ 
                "ame AS InvoiceTo, Classifications.Name & ' ' & Classifications.Text1 & ' ' & Clas"& _ 
                "sifications.Text2 AS Address2, " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                         Classifications.Name AS Suburb, "& _ 
                "Classifications.Text1 AS State, Classifications.Text2 AS PostCode, Transactions.Se"& _ 
                "ssionName, Children.Surname & ' ' & Children.FirstName AS ChildsName, Transaction"& _ 
                "s.YearWeek, " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                         Transactions.TransDate, Transactions.Hours, T"& _ 
                "ransactions.HoursBefore, Transactions.HoursAfter, Transactions.HoursVac, Transacti"& _ 
                "ons.Amount, Transactions.AmountBefore, Transactions.AmountVac, Transactions.Amoun"& _ 
                "tAfter, " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                         Transactions.CCBAmount, Transactions.CCBAmountBe"& _ 
                "fore, Transactions.CCBAmountAfter, Transactions.CCBAmountVac, Transactions.Surchar"& _ 
                "ge, Children.ID AS CHILDID, Children.FamilyID, Transactions.EntryType, " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "  "& _ 
                "                       Transactions.EntryID, Transactions.Description, Transactions.Enrol"& _ 
                "mentID, Transactions.Absent, Children.YTDAbsences AS YTD, Transactions.ExcursionC"& _ 
                "ost, Families.BPayReferenceNumber, Transactions.SessionType"&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"FROM            ((((Families LEF"& _ 
                "T OUTER JOIN"&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"                         Classifications ON Families.GuardiansSuburbID = Cl"& _ 
                "assifications.ID) INNER JOIN"&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"                         ReportSelection ON Families.ID = ReportSelection"& _ 
                ".SelectedID) INNER JOIN"&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"                         Children ON Children.FamilyID = Families.ID) INNER"& _ 
                " JOIN"&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"                         Transactions ON Children.ID = Transactions.ChildID)"&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"WHE"& _ 
                "RE        (Families.ID = ?) AND (Transactions.TransDate BETWEEN ? AND ?)"&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"ORDER BY Families.GuardiansTitle &"& _ 
                " ' ' & Families.GuardiansFirstName & ' ' & Families.GuardiansSurname, Children.Su"& _ 
                "rname & ' ' & Children.FirstName, Transactions.TransDate"
            Me._commandCollection(2).CommandType = Global.System.Data.CommandType.Text
            Me._commandCollection(2).Parameters.Add(New Global.MySql.Data.MySqlClient.MySqlParameter("ID", Global.MySql.Data.MySqlClient.MySqlDbType.Int32, 0, "ID"))
            Me._commandCollection(2).Parameters.Add(New Global.MySql.Data.MySqlClient.MySqlParameter("TransDate", Global.MySql.Data.MySqlClient.MySqlDbType.DateTime, 0, "TransDate"))
            Me._commandCollection(2).Parameters.Add(New Global.MySql.Data.MySqlClient.MySqlParameter("TransDate1", Global.MySql.Data.MySqlClient.MySqlDbType.DateTime, 0, "TransDate"))
            Me._commandCollection(3) = New Global.MySql.Data.MySqlClient.MySqlCommand()
            Me._commandCollection(3).Connection = Me.Connection
            Me._commandCollection(3).CommandText = "SELECT        Families.ID, Families.GuardiansTitle, Families.GuardiansFirstName, Famili"& _ 
                "es.GuardiansSurname, Families.GuardiansStreet, " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                         Families."& _ 
                "GuardiansTitle & ' ' & Families.GuardiansFirstName & ' ' & Families.GuardiansSurn"& _ 
                "ame AS InvoiceTo, " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                         Suburbs.Suburb & ' ' & Suburbs.State & "& _ 
                "' ' & Suburbs.PostCode AS Address2, Suburbs.Suburb, Suburbs.State, Suburbs.PostCo"& _ 
                "de, " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                         Transactions.SessionName, Children.Surname & "& _ 
                "' ' & Children.FirstName AS ChildsName, Transactions.YearWeek, Transactions.TransD"& _ 
                "ate, " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                         Transactions.Hours, Transactions.HoursBefore"& _ 
                ", Transactions.HoursAfter, Transactions.HoursVac, Transactions.Amount, Transaction"& _ 
                "s.AmountBefore, " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                         Transactions.AmountVac, Transactions.Amoun"& _ 
                "tAfter, Transactions.CCBAmount, Transactions.CCBAmountBefore, Transactions.CCBAmou"& _ 
                "ntAfter, " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                         Transactions.CCBAmountVac, Transactions.Surc"& _ 
                "harge, Children.ID AS CHILDID, Children.FamilyID, Transactions.EntryType, Transac"& _ 
                "tions.EntryID, " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                         Transactions.Description, Transactions.Enro"& _ 
                "lmentID, Transactions.Absent, Children.YTDAbsences AS YTD, Transactions.ExcursionC"& _ 
                "ost, Families.BPayReferenceNumber, Transactions.SessionType"&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"FROM            ((((Fami"& _ 
                "lies LEFT OUTER JOIN"&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"                         Suburbs ON Families.GuardiansSuburbID = Suburbs.ID)"& _ 
                " INNER JOIN"&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"                         ReportSelection ON Families.ID = ReportSelection.Sel"& _ 
                "ectedID) INNER JOIN"&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"                         Children ON Children.FamilyID = Families.ID) INNER J"& _ 
                "OIN"&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"                         Transactions ON Children.ID = Transactions.ChildID) "&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"WHERE        (Families.ID = ?"& _ 
                ") AND (Transactions.TransDate BETWEEN ? AND ?) and (Transactions.EntryType <> 1)"& _ 
                Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"ORDER BY Families.GuardiansTitle & ' ' & Families.GuardiansFirstName & ' ' & Famil"& _ 
                "ies.GuardiansSurname, Children.Surname & ' ' & Children.FirstName, " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "          "& _ 
                "               Transactions.TransDate"
            Me._commandCollection(3).CommandType = Global.System.Data.CommandType.Text
            Me._commandCollection(3).Parameters.Add(New Global.MySql.Data.MySqlClient.MySqlParameter("ID", Global.MySql.Data.MySqlClient.MySqlDbType.Int32, 0, "ID"))
            Me._commandCollection(3).Parameters.Add(New Global.MySql.Data.MySqlClient.MySqlParameter("TransDate", Global.MySql.Data.MySqlClient.MySqlDbType.DateTime, 0, "TransDate"))
            Me._commandCollection(3).Parameters.Add(New Global.MySql.Data.MySqlClient.MySqlParameter("TransDate1", Global.MySql.Data.MySqlClient.MySqlDbType.DateTime, 0, "TransDate"))
            Me._commandCollection(4) = New Global.MySql.Data.MySqlClient.MySqlCommand()
            Me._commandCollection(4).Connection = Me.Connection
            Me._commandCollection(4).CommandText = "SELECT        Families.ID, Families.GuardiansTitle, Families.GuardiansFirstName, Famili"& _ 
                "es.GuardiansSurname, Families.GuardiansStreet, " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                         Families."& _ 
                "GuardiansTitle & ' ' & Families.GuardiansFirstName & ' ' & Families.GuardiansSurn"& _ 
                "ame AS InvoiceTo, " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                         Suburbs.Suburb & ' ' & Suburbs.State & "& _ 
                "' ' & Suburbs.PostCode AS Address2, Suburbs.Suburb, Suburbs.State, Suburbs.PostCo"& _ 
                "de, " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                         Transactions.SessionName, Children.Surname & "& _ 
                "' ' & Children.FirstName AS ChildsName, Transactions.YearWeek, Transactions.TransD"& _ 
                "ate, " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                         Transactions.Hours, Transactions.HoursBefore"& _ 
                ", Transactions.HoursAfter, Transactions.HoursVac, Transactions.Amount , Transactio"& _ 
                "ns.AmountBefore, " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                         Transactions.AmountVac, Transactions.Amoun"& _ 
                "tAfter, Transactions.CCBAmount, Transactions.CCBAmountBefore, Transactions.CCBAmou"& _ 
                "ntAfter, " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                         Transactions.CCBAmountVac, Transactions.Surc"& _ 
                "harge, Children.ID AS CHILDID, Children.FamilyID, Transactions.EntryType, Transac"& _ 
                "tions.EntryID, " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                         Transactions.Description, Transactions.Enro"& _ 
                "lmentID, Transactions.Absent, Children.YTDAbsences AS YTD, Transactions.ExcursionC"& _ 
                "ost, Families.BPayReferenceNumber, Transactions.SessionType"&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"FROM            ((((Fami"& _ 
                "lies LEFT OUTER JOIN"&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"                         Suburbs ON Families.GuardiansSuburbID = Suburbs.ID)"& _ 
                " INNER JOIN"&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"                         ReportSelection ON Families.ID = ReportSelection.Sel"& _ 
                "ectedID) INNER JOIN"&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"                         Children ON Children.FamilyID = Families.ID) INNER J"& _ 
                "OIN"&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"                         Transactions ON Children.ID = Transactions.ChildID)"&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"WHER"& _ 
                "E        (Transactions.TransDate BETWEEN ? AND ?) and (Transactions.EntryType <>"& _ 
                " 1)"&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"ORDER BY Families.GuardiansTitle & ' ' & Families.GuardiansFirstName & ' ' & Famil"& _ 
                "ies.GuardiansSurname, Children.Surname & ' ' & Children.FirstName, " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "          "& _ 
                "               Transactions.TransDate"
            Me._commandCollection(4).CommandType = Global.System.Data.CommandType.Text
            Me._commandCollection(4).Parameters.Add(New Global.MySql.Data.MySqlClient.MySqlParameter("TransDate", Global.MySql.Data.MySqlClient.MySqlDbType.DateTime, 0, "TransDate"))
            Me._commandCollection(4).Parameters.Add(New Global.MySql.Data.MySqlClient.MySqlParameter("TransDate1", Global.MySql.Data.MySqlClient.MySqlDbType.DateTime, 0, "TransDate"))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
         Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter"),  _
         Global.System.ComponentModel.DataObjectMethodAttribute(Global.System.ComponentModel.DataObjectMethodType.Fill, true)>  _
        Public Overloads Overridable Function Fill(ByVal dataTable As FamilyStatementSummary.dtFamilyStatementTransDataTable, ByVal TransDate As Global.System.Nullable(Of Date), ByVal TransDate1 As Global.System.Nullable(Of Date)) As Integer
            Me.Adapter.SelectCommand = Me.CommandCollection(0)
            If (TransDate.HasValue = true) Then
                Me.Adapter.SelectCommand.Parameters(0).Value = CType(TransDate.Value,Date)
            Else
                Me.Adapter.SelectCommand.Parameters(0).Value = Global.System.DBNull.Value
            End If
            If (TransDate1.HasValue = true) Then
                Me.Adapter.SelectCommand.Parameters(1).Value = CType(TransDate1.Value,Date)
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
         Global.System.ComponentModel.DataObjectMethodAttribute(Global.System.ComponentModel.DataObjectMethodType.[Select], true)>  _
        Public Overloads Overridable Function GetData(ByVal TransDate As Global.System.Nullable(Of Date), ByVal TransDate1 As Global.System.Nullable(Of Date)) As FamilyStatementSummary.dtFamilyStatementTransDataTable
            Me.Adapter.SelectCommand = Me.CommandCollection(0)
            If (TransDate.HasValue = true) Then
                Me.Adapter.SelectCommand.Parameters(0).Value = CType(TransDate.Value,Date)
            Else
                Me.Adapter.SelectCommand.Parameters(0).Value = Global.System.DBNull.Value
            End If
            If (TransDate1.HasValue = true) Then
                Me.Adapter.SelectCommand.Parameters(1).Value = CType(TransDate1.Value,Date)
            Else
                Me.Adapter.SelectCommand.Parameters(1).Value = Global.System.DBNull.Value
            End If
            Dim dataTable As FamilyStatementSummary.dtFamilyStatementTransDataTable = New FamilyStatementSummary.dtFamilyStatementTransDataTable()
            Me.Adapter.Fill(dataTable)
            Return dataTable
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
         Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter"),  _
         Global.System.ComponentModel.DataObjectMethodAttribute(Global.System.ComponentModel.DataObjectMethodType.Fill, false)>  _
        Public Overloads Overridable Function FillBy(ByVal dataTable As FamilyStatementSummary.dtFamilyStatementTransDataTable) As Integer
            Me.Adapter.SelectCommand = Me.CommandCollection(1)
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
        Public Overloads Overridable Function GetDataBySelectedID() As FamilyStatementSummary.dtFamilyStatementTransDataTable
            Me.Adapter.SelectCommand = Me.CommandCollection(1)
            Dim dataTable As FamilyStatementSummary.dtFamilyStatementTransDataTable = New FamilyStatementSummary.dtFamilyStatementTransDataTable()
            Me.Adapter.Fill(dataTable)
            Return dataTable
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
         Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter"),  _
         Global.System.ComponentModel.DataObjectMethodAttribute(Global.System.ComponentModel.DataObjectMethodType.Fill, false)>  _
        Public Overloads Overridable Function FillByFamilyID(ByVal dataTable As FamilyStatementSummary.dtFamilyStatementTransDataTable, ByVal ID As Integer, ByVal TransDate As Global.System.Nullable(Of Date), ByVal TransDate1 As Global.System.Nullable(Of Date)) As Integer
            Me.Adapter.SelectCommand = Me.CommandCollection(2)
            Me.Adapter.SelectCommand.Parameters(0).Value = CType(ID,Integer)
            If (TransDate.HasValue = true) Then
                Me.Adapter.SelectCommand.Parameters(1).Value = CType(TransDate.Value,Date)
            Else
                Me.Adapter.SelectCommand.Parameters(1).Value = Global.System.DBNull.Value
            End If
            If (TransDate1.HasValue = true) Then
                Me.Adapter.SelectCommand.Parameters(2).Value = CType(TransDate1.Value,Date)
            Else
                Me.Adapter.SelectCommand.Parameters(2).Value = Global.System.DBNull.Value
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
        Public Overloads Overridable Function GetDataBy(ByVal ID As Integer, ByVal TransDate As Global.System.Nullable(Of Date), ByVal TransDate1 As Global.System.Nullable(Of Date)) As FamilyStatementSummary.dtFamilyStatementTransDataTable
            Me.Adapter.SelectCommand = Me.CommandCollection(2)
            Me.Adapter.SelectCommand.Parameters(0).Value = CType(ID,Integer)
            If (TransDate.HasValue = true) Then
                Me.Adapter.SelectCommand.Parameters(1).Value = CType(TransDate.Value,Date)
            Else
                Me.Adapter.SelectCommand.Parameters(1).Value = Global.System.DBNull.Value
            End If
            If (TransDate1.HasValue = true) Then
                Me.Adapter.SelectCommand.Parameters(2).Value = CType(TransDate1.Value,Date)
            Else
                Me.Adapter.SelectCommand.Parameters(2).Value = Global.System.DBNull.Value
            End If
            Dim dataTable As FamilyStatementSummary.dtFamilyStatementTransDataTable = New FamilyStatementSummary.dtFamilyStatementTransDataTable()
            Me.Adapter.Fill(dataTable)
            Return dataTable
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
         Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter"),  _
         Global.System.ComponentModel.DataObjectMethodAttribute(Global.System.ComponentModel.DataObjectMethodType.Fill, false)>  _
        Public Overloads Overridable Function FillByFamilyIDWOPayment(ByVal dataTable As FamilyStatementSummary.dtFamilyStatementTransDataTable, ByVal ID As Global.System.Nullable(Of Integer), ByVal TransDate As Global.System.Nullable(Of Date), ByVal TransDate1 As Global.System.Nullable(Of Date)) As Integer
            Me.Adapter.SelectCommand = Me.CommandCollection(3)
            If (ID.HasValue = true) Then
                Me.Adapter.SelectCommand.Parameters(0).Value = CType(ID.Value,Integer)
            Else
                Me.Adapter.SelectCommand.Parameters(0).Value = Global.System.DBNull.Value
            End If
            If (TransDate.HasValue = true) Then
                Me.Adapter.SelectCommand.Parameters(1).Value = CType(TransDate.Value,Date)
            Else
                Me.Adapter.SelectCommand.Parameters(1).Value = Global.System.DBNull.Value
            End If
            If (TransDate1.HasValue = true) Then
                Me.Adapter.SelectCommand.Parameters(2).Value = CType(TransDate1.Value,Date)
            Else
                Me.Adapter.SelectCommand.Parameters(2).Value = Global.System.DBNull.Value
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
        Public Overloads Overridable Function GetDataBy1(ByVal ID As Global.System.Nullable(Of Integer), ByVal TransDate As Global.System.Nullable(Of Date), ByVal TransDate1 As Global.System.Nullable(Of Date)) As FamilyStatementSummary.dtFamilyStatementTransDataTable
            Me.Adapter.SelectCommand = Me.CommandCollection(3)
            If (ID.HasValue = true) Then
                Me.Adapter.SelectCommand.Parameters(0).Value = CType(ID.Value,Integer)
            Else
                Me.Adapter.SelectCommand.Parameters(0).Value = Global.System.DBNull.Value
            End If
            If (TransDate.HasValue = true) Then
                Me.Adapter.SelectCommand.Parameters(1).Value = CType(TransDate.Value,Date)
            Else
                Me.Adapter.SelectCommand.Parameters(1).Value = Global.System.DBNull.Value
            End If
            If (TransDate1.HasValue = true) Then
                Me.Adapter.SelectCommand.Parameters(2).Value = CType(TransDate1.Value,Date)
            Else
                Me.Adapter.SelectCommand.Parameters(2).Value = Global.System.DBNull.Value
            End If
            Dim dataTable As FamilyStatementSummary.dtFamilyStatementTransDataTable = New FamilyStatementSummary.dtFamilyStatementTransDataTable()
            Me.Adapter.Fill(dataTable)
            Return dataTable
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
         Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter"),  _
         Global.System.ComponentModel.DataObjectMethodAttribute(Global.System.ComponentModel.DataObjectMethodType.Fill, false)>  _
        Public Overloads Overridable Function FillByWOPayment(ByVal dataTable As FamilyStatementSummary.dtFamilyStatementTransDataTable, ByVal TransDate As Global.System.Nullable(Of Date), ByVal TransDate1 As Global.System.Nullable(Of Date)) As Integer
            Me.Adapter.SelectCommand = Me.CommandCollection(4)
            If (TransDate.HasValue = true) Then
                Me.Adapter.SelectCommand.Parameters(0).Value = CType(TransDate.Value,Date)
            Else
                Me.Adapter.SelectCommand.Parameters(0).Value = Global.System.DBNull.Value
            End If
            If (TransDate1.HasValue = true) Then
                Me.Adapter.SelectCommand.Parameters(1).Value = CType(TransDate1.Value,Date)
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
         Global.System.ComponentModel.DataObjectMethodAttribute(Global.System.ComponentModel.DataObjectMethodType.[Select], false)>  _
        Public Overloads Overridable Function GetDataBy2(ByVal TransDate As Global.System.Nullable(Of Date), ByVal TransDate1 As Global.System.Nullable(Of Date)) As FamilyStatementSummary.dtFamilyStatementTransDataTable
            Me.Adapter.SelectCommand = Me.CommandCollection(4)
            If (TransDate.HasValue = true) Then
                Me.Adapter.SelectCommand.Parameters(0).Value = CType(TransDate.Value,Date)
            Else
                Me.Adapter.SelectCommand.Parameters(0).Value = Global.System.DBNull.Value
            End If
            If (TransDate1.HasValue = true) Then
                Me.Adapter.SelectCommand.Parameters(1).Value = CType(TransDate1.Value,Date)
            Else
                Me.Adapter.SelectCommand.Parameters(1).Value = Global.System.DBNull.Value
            End If
            Dim dataTable As FamilyStatementSummary.dtFamilyStatementTransDataTable = New FamilyStatementSummary.dtFamilyStatementTransDataTable()
            Me.Adapter.Fill(dataTable)
            Return dataTable
        End Function
    End Class
    
End Namespace
