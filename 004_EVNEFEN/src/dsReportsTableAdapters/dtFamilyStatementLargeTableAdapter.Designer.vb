Namespace dsReportsTableAdapters
    
    '''<summary>
    '''Represents the connection and commands used to retrieve and save data.
    '''</summary>
    <Global.System.ComponentModel.DesignerCategoryAttribute("code"),  _
     Global.System.ComponentModel.ToolboxItem(true),  _
     Global.System.ComponentModel.DataObjectAttribute(true),  _
     Global.System.ComponentModel.DesignerAttribute("Microsoft.VSDesigner.DataSource.Design.TableAdapterDesigner, Microsoft.VSDesigner"& _ 
        ", Version=10.0.0.0, Culture=neutral, PublicKeyToken=b03f5f7f11d50a3a"),  _
     Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter")>  _
    Public Class dtFamilyStatementLargeTableAdapter
        Inherits Global.System.ComponentModel.Component
        
        Private WithEvents _adapter As Global.System.Data.OleDb.OleDbDataAdapter
        
        Private _connection As Global.System.Data.OleDb.OleDbConnection
        
        Private _commandCollection() As Global.System.Data.OleDb.OleDbCommand
        
        Private _clearBeforeFill As Boolean
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Sub New()
            MyBase.New
            Me.ClearBeforeFill = true
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Private ReadOnly Property Adapter() As Global.System.Data.OleDb.OleDbDataAdapter
            Get
                If (Me._adapter Is Nothing) Then
                    Me.InitAdapter
                End If
                Return Me._adapter
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Friend Property Connection() As Global.System.Data.OleDb.OleDbConnection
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
                        CType(Me.CommandCollection(i),Global.System.Data.OleDb.OleDbCommand).Connection = value
                    End If
                    i = (i + 1)
                Loop
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Protected ReadOnly Property CommandCollection() As Global.System.Data.OleDb.OleDbCommand()
            Get
                If (Me._commandCollection Is Nothing) Then
                    Me.InitCommandCollection
                End If
                Return Me._commandCollection
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property ClearBeforeFill() As Boolean
            Get
                Return Me._clearBeforeFill
            End Get
            Set
                Me._clearBeforeFill = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Private Sub InitAdapter()
            Me._adapter = New Global.System.Data.OleDb.OleDbDataAdapter()
            Dim tableMapping As Global.System.Data.Common.DataTableMapping = New Global.System.Data.Common.DataTableMapping()
            tableMapping.SourceTable = "Table"
            tableMapping.DataSetTable = "dtFamilyStatementLarge"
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
            tableMapping.ColumnMappings.Add("Email", "Email")
            tableMapping.ColumnMappings.Add("SessionType", "SessionType")
            Me._adapter.TableMappings.Add(tableMapping)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Private Sub InitConnection()
            Me._connection = New Global.System.Data.OleDb.OleDbConnection()
            Me._connection.ConnectionString = My.MySettings.Default.KMConnection
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Private Sub InitCommandCollection()
            Me._commandCollection = New Global.System.Data.OleDb.OleDbCommand(4) {}
            Me._commandCollection(0) = New Global.System.Data.OleDb.OleDbCommand()
            Me._commandCollection(0).Connection = Me.Connection
            Me._commandCollection(0).CommandText = "SELECT        Families.ID, Families.GuardiansTitle, Families.GuardiansFirstName, Fa"& _ 
                "milies.GuardiansSurname, Families.GuardiansStreet, "&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"                         Families.Guardian"& _ 
                "sTitle & ' ' & Families.GuardiansFirstName & ' ' & Families.GuardiansSurname A"& _ 
                "S InvoiceTo, "&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"                         Suburbs.Suburb & ' ' & Suburbs.State & ' ' & Suburbs.PostCode AS Address2, S"& _ 
                "uburbs.Suburb, Suburbs.State, Suburbs.PostCode, "&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"                         Transaction"& _ 
                "s.SessionName, Children.Surname & ' ' & Children.FirstName AS ChildsName, Transa"& _ 
                "ctions.YearWeek, Transactions.TransDate, "&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"                         Transactions.H"& _ 
                "ours, Transactions.HoursBefore, Transactions.HoursAfter, Transactions.HoursVac, "& _ 
                "Transactions.Amount , Transactions.AmountBefore, "&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"                         Transacti"& _ 
                "ons.AmountVac, Transactions.AmountAfter, Transactions.CCBAmount, Transactions.CC"& _ 
                "BAmountBefore, Transactions.CCBAmountAfter, "&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"                         Transactions"& _ 
                ".CCBAmountVac, Transactions.Surcharge, Children.ID AS CHILDID, Children.FamilyID"& _ 
                ", Transactions.EntryType, Transactions.EntryID, "&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"                         Tra"& _ 
                "nsactions.Description, Transactions.EnrolmentID, Transactions.Absent, Children.Y"& _ 
                "TDAbsences AS YTD, Transactions.ExcursionCost, Families.BPayReferenceNumber, Tra"& _ 
                "nsactions.SessionType, Families.Email"&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"FROM            ((((Families LEFT OUTER JOIN"&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"                         Suburbs ON Families.Guardi"& _ 
                "ansSuburbID = Suburbs.ID) INNER JOIN"&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"                         ReportSelection ON Famil"& _ 
                "ies.ID = ReportSelection.SelectedID) INNER JOIN"&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"                         Children ON Ch"& _ 
                "ildren.FamilyID = Families.ID) INNER JOIN"&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"                         Transactions ON C"& _ 
                "hildren.ID = Transactions.ChildID)"&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"WHERE        (Transactions.TransDate BETWEEN "& _ 
                "? AND ?)"&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"ORDER BY Families"& _ 
                ".GuardiansTitle & ' ' & Families.GuardiansFirstName & ' ' & Families.GuardiansSu"& _ 
                "rname, Children.Surname & ' ' & Children.FirstName, "&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"                      "& _ 
                "   Transactions.TransDate"
            Me._commandCollection(0).CommandType = Global.System.Data.CommandType.Text
            Me._commandCollection(0).Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("TransDate", Global.System.Data.OleDb.OleDbType.[Date], 0, Global.System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "TransDate", Global.System.Data.DataRowVersion.Current, false, Nothing))
            Me._commandCollection(0).Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("TransDate1", Global.System.Data.OleDb.OleDbType.[Date], 0, Global.System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "TransDate", Global.System.Data.DataRowVersion.Current, false, Nothing))
            Me._commandCollection(1) = New Global.System.Data.OleDb.OleDbCommand()
            Me._commandCollection(1).Connection = Me.Connection
            Me._commandCollection(1).CommandText = "SELECT SelectedID FROM ReportSelection"
            Me._commandCollection(1).CommandType = Global.System.Data.CommandType.Text
            Me._commandCollection(2) = New Global.System.Data.OleDb.OleDbCommand()
            Me._commandCollection(2).Connection = Me.Connection
            Me._commandCollection(2).CommandText = "SELECT        Families.ID, Families.GuardiansTitle, Families.GuardiansFirstName, Fa"& _ 
                "milies.GuardiansSurname, Families.GuardiansStreet, "&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"                         Families.Guardian"& _ 
                "sTitle & ' ' & Families.GuardiansFirstName & ' ' & Families.GuardiansSurname AS"& _ 
                " InvoiceTo, Suburbs.Suburb & ' ' & Suburbs.State & ' ' & Suburbs.PostCode AS Add"& _ 
                "ress2, Suburbs.Suburb, "&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"                         Suburbs."& _ 
                "State, Suburbs.PostCode, Transactions.SessionName, Children.Surname & ' ' & Chil"& _ 
                "dren.FirstName AS ChildsName, Transactions.YearWeek, Transactions.TransDate, Tra"& _ 
                "nsactions.Hours, "&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"                         Transactions.HoursBefore, Transactions.HoursAfter,"& _ 
                " Transactions.HoursVac, Transactions.Amount, Transactions.AmountBefore, Transact"& _ 
                "ions.AmountVac, Transactions.AmountAfter, Transactions.CCBAmount, "&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"                         Tra"& _ 
                "nsactions.CCBAmountBefore, Transactions.CCBAmountAfter, Transactions.CCBAmountVa"& _ 
                "c, Transactions.Surcharge, Children.ID AS CHILDID, Children.FamilyID, Transactio"& _ 
                "ns.EntryType, Transactions.EntryID, "&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"                         Transactions.Descripti"& _ 
                "on, Transactions.EnrolmentID, Transactions.Absent, Children.YTDAbsences AS YTD, "& _ 
                "Transactions.ExcursionCost, Families.BPayReferenceNumber, Transactions.SessionTy"& _ 
                "pe, "&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"                         Families.EMail, Families.Email2, Families.IncludeEmail1, Families.Inc"& _ 
                "ludeEmail2"&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"FROM            ((((Families LEFT OUTER JOIN"&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"                         Suburbs ON Famil"& _ 
                "ies.GuardiansSuburbID = Suburbs.ID) INNER JOIN"&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"                         ReportSelect"& _ 
                "ion ON Families.ID = ReportSelection.SelectedID) INNER JOIN"&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"                         Ch"& _ 
                "ildren ON Children.FamilyID = Families.ID) INNER JOIN"&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"                         Transac"& _ 
                "tions ON Children.ID = Transactions.ChildID)"&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"WHERE        (Families.ID = ?) A"& _ 
                "ND (Transactions.TransDate BETWEEN ? AND ?)"&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"ORDER BY Families.GuardiansTit"& _ 
                "le & ' ' & Families.GuardiansFirstName & ' ' & Families.GuardiansSurname, Childr"& _ 
                "en.Surname & ' ' & Children.FirstName, Transactions.TransDate"
            Me._commandCollection(2).CommandType = Global.System.Data.CommandType.Text
            Me._commandCollection(2).Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("ID", Global.System.Data.OleDb.OleDbType.[Integer], 0, Global.System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "ID", Global.System.Data.DataRowVersion.Current, false, Nothing))
            Me._commandCollection(2).Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("TransDate", Global.System.Data.OleDb.OleDbType.[Date], 0, Global.System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "TransDate", Global.System.Data.DataRowVersion.Current, false, Nothing))
            Me._commandCollection(2).Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("TransDate1", Global.System.Data.OleDb.OleDbType.[Date], 0, Global.System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "TransDate", Global.System.Data.DataRowVersion.Current, false, Nothing))
            Me._commandCollection(3) = New Global.System.Data.OleDb.OleDbCommand()
            Me._commandCollection(3).Connection = Me.Connection
            Me._commandCollection(3).CommandText = "SELECT        Families.ID, Families.GuardiansTitle, Families.GuardiansFirstName, Fa"& _ 
                "milies.GuardiansSurname, Families.GuardiansStreet, "&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"                         Families.Guardian"& _ 
                "sTitle & ' ' & Families.GuardiansFirstName & ' ' & Families.GuardiansSurname AS"& _ 
                " InvoiceTo, Suburbs.Suburb & ' ' & Suburbs.State & ' ' & Suburbs.PostCode AS Add"& _ 
                "ress2, Suburbs.Suburb, "&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"                         Suburbs."& _ 
                "State, Suburbs.PostCode, Transactions.SessionName, Children.Surname & ' ' & Chil"& _ 
                "dren.FirstName AS ChildsName, Transactions.YearWeek, Transactions.TransDate, Tra"& _ 
                "nsactions.Hours, "&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"                         Transactions.HoursBefore, Transactions.HoursAfter,"& _ 
                " Transactions.HoursVac, Transactions.Amount, Transactions.AmountBefore, Transact"& _ 
                "ions.AmountVac, Transactions.AmountAfter, Transactions.CCBAmount, "&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"                         Tra"& _ 
                "nsactions.CCBAmountBefore, Transactions.CCBAmountAfter, Transactions.CCBAmountVa"& _ 
                "c, Transactions.Surcharge, Children.ID AS CHILDID, Children.FamilyID, Transactio"& _ 
                "ns.EntryType, Transactions.EntryID, "&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"                         Transactions.Descripti"& _ 
                "on, Transactions.EnrolmentID, Transactions.Absent, Children.YTDAbsences AS YTD, "& _ 
                "Transactions.ExcursionCost, Families.BPayReferenceNumber, Transactions.SessionTy"& _ 
                "pe, "&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"                         Families.EMail, Families.IncludeEmail2, Families.IncludeEmail1, Famil"& _ 
                "ies.Email2"&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"FROM            ((((Families LEFT OUTER JOIN"&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"                         Suburbs ON Famil"& _ 
                "ies.GuardiansSuburbID = Suburbs.ID) INNER JOIN"&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"                         ReportSelect"& _ 
                "ion ON Families.ID = ReportSelection.SelectedID) INNER JOIN"&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"                      "& _ 
                "   Children ON Children.FamilyID = Families.ID) INNER JOIN"&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"               "& _ 
                "          Transactions ON Children.ID = Transactions.ChildID)"&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"WHERE        ("& _ 
                "Families.ID = ?) AND (Transactions.TransDate BETWEEN ? AND ?) AND (Transactions"& _ 
                ".EntryType <> 1)"&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"ORDER BY Families.GuardiansTitle & ' ' & Families.Guardians"& _ 
                "FirstName & ' ' & Families.GuardiansSurname, Children.Surname & ' ' & Children.F"& _ 
                "irstName, Transactions.TransDate"
            Me._commandCollection(3).CommandType = Global.System.Data.CommandType.Text
            Me._commandCollection(3).Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("ID", Global.System.Data.OleDb.OleDbType.[Integer], 0, Global.System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "ID", Global.System.Data.DataRowVersion.Current, false, Nothing))
            Me._commandCollection(3).Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("TransDate", Global.System.Data.OleDb.OleDbType.[Date], 0, Global.System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "TransDate", Global.System.Data.DataRowVersion.Current, false, Nothing))
            Me._commandCollection(3).Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("TransDate1", Global.System.Data.OleDb.OleDbType.[Date], 0, Global.System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "TransDate", Global.System.Data.DataRowVersion.Current, false, Nothing))
            Me._commandCollection(4) = New Global.System.Data.OleDb.OleDbCommand()
            Me._commandCollection(4).Connection = Me.Connection
            Me._commandCollection(4).CommandText = "SELECT        Families.ID, Families.GuardiansTitle, Families.GuardiansFirstName, Fa"& _ 
                "milies.GuardiansSurname, Families.GuardiansStreet, "&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"                         Families.Guardian"& _ 
                "sTitle & ' ' & Families.GuardiansFirstName & ' ' & Families.GuardiansSurname AS"& _ 
                " InvoiceTo, Suburbs.Suburb & ' ' & Suburbs.State & ' ' & Suburbs.PostCode AS Add"& _ 
                "ress2, Suburbs.Suburb, "&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"                         Suburbs."& _ 
                "State, Suburbs.PostCode, Transactions.SessionName, Children.Surname & ' ' & Chil"& _ 
                "dren.FirstName AS ChildsName, Transactions.YearWeek, Transactions.TransDate, Tra"& _ 
                "nsactions.Hours, "&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"                         Transactions.HoursBefore, Transactions.HoursAfter,"& _ 
                " Transactions.HoursVac, Transactions.Amount, Transactions.AmountBefore, Transact"& _ 
                "ions.AmountVac, Transactions.AmountAfter, Transactions.CCBAmount, "&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"                         Tra"& _ 
                "nsactions.CCBAmountBefore, Transactions.CCBAmountAfter, Transactions.CCBAmountVa"& _ 
                "c, Transactions.Surcharge, Children.ID AS CHILDID, Children.FamilyID, Transactio"& _ 
                "ns.EntryType, Transactions.EntryID, "&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"                         Transactions.Descripti"& _ 
                "on, Transactions.EnrolmentID, Transactions.Absent, Children.YTDAbsences AS YTD, "& _ 
                "Transactions.ExcursionCost, Families.BPayReferenceNumber, Transactions.SessionTy"& _ 
                "pe, "&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"                         Families.EMail, Families.IncludeEmail2, Families.IncludeEmail1, Famil"& _ 
                "ies.Email2"&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"FROM            ((((Families LEFT OUTER JOIN"&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"                         Suburbs ON Famil"& _ 
                "ies.GuardiansSuburbID = Suburbs.ID) INNER JOIN"&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"                         ReportSelect"& _ 
                "ion ON Families.ID = ReportSelection.SelectedID) INNER JOIN"&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"                      "& _ 
                "   Children ON Children.FamilyID = Families.ID) INNER JOIN"&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"          "& _ 
                "               Transactions ON Children.ID = Transactions.ChildID)"&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"WHERE        ("& _ 
                "Transactions.TransDate BETWEEN ? AND ?) AND (Transactions.EntryType <> 1)"&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"ORDER B"& _ 
                "Y Families.GuardiansTitle & ' ' & Families.GuardiansFirstName & ' ' & Families.G"& _ 
                "uardiansSurname, Children.Surname & ' ' & Children.FirstName, Transactions.Trans"& _ 
                "Date"
            Me._commandCollection(4).CommandType = Global.System.Data.CommandType.Text
            Me._commandCollection(4).Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("TransDate", Global.System.Data.OleDb.OleDbType.[Date], 0, Global.System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "TransDate", Global.System.Data.DataRowVersion.Current, false, Nothing))
            Me._commandCollection(4).Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("TransDate1", Global.System.Data.OleDb.OleDbType.[Date], 0, Global.System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "TransDate", Global.System.Data.DataRowVersion.Current, false, Nothing))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0"),  _
         Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter"),  _
         Global.System.ComponentModel.DataObjectMethodAttribute(Global.System.ComponentModel.DataObjectMethodType.Fill, true)>  _
        Public Overloads Overridable Function Fill(ByVal dataTable As dsReports.dtFamilyStatementLargeDataTable, ByVal TransDate As Global.System.Nullable(Of Date), ByVal TransDate1 As Global.System.Nullable(Of Date)) As Integer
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
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0"),  _
         Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter"),  _
         Global.System.ComponentModel.DataObjectMethodAttribute(Global.System.ComponentModel.DataObjectMethodType.[Select], true)>  _
        Public Overloads Overridable Function GetData(ByVal TransDate As Global.System.Nullable(Of Date), ByVal TransDate1 As Global.System.Nullable(Of Date)) As dsReports.dtFamilyStatementLargeDataTable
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
            Dim dataTable As dsReports.dtFamilyStatementLargeDataTable = New dsReports.dtFamilyStatementLargeDataTable()
            Me.Adapter.Fill(dataTable)
            Return dataTable
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0"),  _
         Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter"),  _
         Global.System.ComponentModel.DataObjectMethodAttribute(Global.System.ComponentModel.DataObjectMethodType.Fill, false)>  _
        Public Overloads Overridable Function FillBy(ByVal dataTable As dsReports.dtFamilyStatementLargeDataTable) As Integer
            Me.Adapter.SelectCommand = Me.CommandCollection(1)
            If (Me.ClearBeforeFill = true) Then
                dataTable.Clear
            End If
            Dim returnValue As Integer = Me.Adapter.Fill(dataTable)
            Return returnValue
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0"),  _
         Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter"),  _
         Global.System.ComponentModel.DataObjectMethodAttribute(Global.System.ComponentModel.DataObjectMethodType.[Select], false)>  _
        Public Overloads Overridable Function GetDataBySelectedID() As dsReports.dtFamilyStatementLargeDataTable
            Me.Adapter.SelectCommand = Me.CommandCollection(1)
            Dim dataTable As dsReports.dtFamilyStatementLargeDataTable = New dsReports.dtFamilyStatementLargeDataTable()
            Me.Adapter.Fill(dataTable)
            Return dataTable
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0"),  _
         Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter"),  _
         Global.System.ComponentModel.DataObjectMethodAttribute(Global.System.ComponentModel.DataObjectMethodType.Fill, false)>  _
        Public Overloads Overridable Function FillByFamilyID(ByVal dataTable As dsReports.dtFamilyStatementLargeDataTable, ByVal ID As Integer, ByVal TransDate As Global.System.Nullable(Of Date), ByVal TransDate1 As Global.System.Nullable(Of Date)) As Integer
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
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0"),  _
         Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter"),  _
         Global.System.ComponentModel.DataObjectMethodAttribute(Global.System.ComponentModel.DataObjectMethodType.[Select], false)>  _
        Public Overloads Overridable Function GetDataBy(ByVal ID As Integer, ByVal TransDate As Global.System.Nullable(Of Date), ByVal TransDate1 As Global.System.Nullable(Of Date)) As dsReports.dtFamilyStatementLargeDataTable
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
            Dim dataTable As dsReports.dtFamilyStatementLargeDataTable = New dsReports.dtFamilyStatementLargeDataTable()
            Me.Adapter.Fill(dataTable)
            Return dataTable
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0"),  _
         Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter"),  _
         Global.System.ComponentModel.DataObjectMethodAttribute(Global.System.ComponentModel.DataObjectMethodType.Fill, false)>  _
        Public Overloads Overridable Function FillByFamilyIDWOPayment(ByVal dataTable As dsReports.dtFamilyStatementLargeDataTable, ByVal ID As Integer, ByVal TransDate As Global.System.Nullable(Of Date), ByVal TransDate1 As Global.System.Nullable(Of Date)) As Integer
            Me.Adapter.SelectCommand = Me.CommandCollection(3)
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
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0"),  _
         Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter"),  _
         Global.System.ComponentModel.DataObjectMethodAttribute(Global.System.ComponentModel.DataObjectMethodType.[Select], false)>  _
        Public Overloads Overridable Function GetDataBy1(ByVal ID As Integer, ByVal TransDate As Global.System.Nullable(Of Date), ByVal TransDate1 As Global.System.Nullable(Of Date)) As dsReports.dtFamilyStatementLargeDataTable
            Me.Adapter.SelectCommand = Me.CommandCollection(3)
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
            Dim dataTable As dsReports.dtFamilyStatementLargeDataTable = New dsReports.dtFamilyStatementLargeDataTable()
            Me.Adapter.Fill(dataTable)
            Return dataTable
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0"),  _
         Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter"),  _
         Global.System.ComponentModel.DataObjectMethodAttribute(Global.System.ComponentModel.DataObjectMethodType.Fill, false)>  _
        Public Overloads Overridable Function FillByWOPayment(ByVal dataTable As dsReports.dtFamilyStatementLargeDataTable, ByVal TransDate As Global.System.Nullable(Of Date), ByVal TransDate1 As Global.System.Nullable(Of Date)) As Integer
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
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0"),  _
         Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter"),  _
         Global.System.ComponentModel.DataObjectMethodAttribute(Global.System.ComponentModel.DataObjectMethodType.[Select], false)>  _
        Public Overloads Overridable Function GetDataBy2(ByVal TransDate As Global.System.Nullable(Of Date), ByVal TransDate1 As Global.System.Nullable(Of Date)) As dsReports.dtFamilyStatementLargeDataTable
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
            Dim dataTable As dsReports.dtFamilyStatementLargeDataTable = New dsReports.dtFamilyStatementLargeDataTable()
            Me.Adapter.Fill(dataTable)
            Return dataTable
        End Function
    End Class
    
End Namespace
