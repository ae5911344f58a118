Option Strict Off
Option Explicit On

Namespace DevelopmentDataSetTableAdapters
    
    Partial Public Class AccountTransactionsTableAdapter
        Private _adapter As Global.MySql.Data.MySqlClient.MySqlDataAdapter

        Private _transaction As Global.MySql.Data.MySqlClient.MySqlTransaction

        Private _clearBeforeFill As Boolean

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub New()
            MyBase.New
            Me.ClearBeforeFill = true
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Friend ReadOnly Property Adapter() As Global.MySql.Data.MySqlClient.MySqlDataAdapter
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
        Friend Property Transaction() As Global.MySql.Data.MySqlClient.MySqlTransaction
            Get
                Return Me._transaction
            End Get
            Set
                Me._transaction = value
                Dim i As Integer = 0
                Do While (i < Me.CommandCollection.Length)
                    Me.CommandCollection(i).Transaction = Me._transaction
                    i = (i + 1)
                Loop
                If ((Not (Me.Adapter) Is Nothing)  _
                            AndAlso (Not (Me.Adapter.DeleteCommand) Is Nothing)) Then
                    Me.Adapter.DeleteCommand.Transaction = Me._transaction
                End If
                If ((Not (Me.Adapter) Is Nothing)  _
                            AndAlso (Not (Me.Adapter.InsertCommand) Is Nothing)) Then
                    Me.Adapter.InsertCommand.Transaction = Me._transaction
                End If
                If ((Not (Me.Adapter) Is Nothing)  _
                            AndAlso (Not (Me.Adapter.UpdateCommand) Is Nothing)) Then
                    Me.Adapter.UpdateCommand.Transaction = Me._transaction
                End If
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
            TableAdapterBase.InitCommands(Me._adapter, New DevelopmentDataSet.AccountTransactionsDataTable(), Me.Connection)
        End Sub
    End Class

    Partial Public Class AllTransactionsTableAdapter
        Private _adapter As Global.MySql.Data.MySqlClient.MySqlDataAdapter

        Private _transaction As Global.MySql.Data.MySqlClient.MySqlTransaction

        Private _clearBeforeFill As Boolean

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub New()
            MyBase.New
            Me.ClearBeforeFill = true
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Friend ReadOnly Property Adapter() As Global.MySql.Data.MySqlClient.MySqlDataAdapter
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
        Friend Property Transaction() As Global.MySql.Data.MySqlClient.MySqlTransaction
            Get
                Return Me._transaction
            End Get
            Set
                Me._transaction = value
                Dim i As Integer = 0
                Do While (i < Me.CommandCollection.Length)
                    Me.CommandCollection(i).Transaction = Me._transaction
                    i = (i + 1)
                Loop
                If ((Not (Me.Adapter) Is Nothing)  _
                            AndAlso (Not (Me.Adapter.DeleteCommand) Is Nothing)) Then
                    Me.Adapter.DeleteCommand.Transaction = Me._transaction
                End If
                If ((Not (Me.Adapter) Is Nothing)  _
                            AndAlso (Not (Me.Adapter.InsertCommand) Is Nothing)) Then
                    Me.Adapter.InsertCommand.Transaction = Me._transaction
                End If
                If ((Not (Me.Adapter) Is Nothing)  _
                            AndAlso (Not (Me.Adapter.UpdateCommand) Is Nothing)) Then
                    Me.Adapter.UpdateCommand.Transaction = Me._transaction
                End If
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
            TableAdapterBase.InitCommands(Me._adapter, New DevelopmentDataSet.AllTransactionsDataTable(), Me.Connection)
        End Sub
    End Class

    Partial Public Class CCBSummaryTableAdapter
        Private _adapter As Global.MySql.Data.MySqlClient.MySqlDataAdapter

        Private _transaction As Global.MySql.Data.MySqlClient.MySqlTransaction

        Private _clearBeforeFill As Boolean

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub New()
            MyBase.New
            Me.ClearBeforeFill = true
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Friend ReadOnly Property Adapter() As Global.MySql.Data.MySqlClient.MySqlDataAdapter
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
        Friend Property Transaction() As Global.MySql.Data.MySqlClient.MySqlTransaction
            Get
                Return Me._transaction
            End Get
            Set
                Me._transaction = value
                Dim i As Integer = 0
                Do While (i < Me.CommandCollection.Length)
                    Me.CommandCollection(i).Transaction = Me._transaction
                    i = (i + 1)
                Loop
                If ((Not (Me.Adapter) Is Nothing)  _
                            AndAlso (Not (Me.Adapter.DeleteCommand) Is Nothing)) Then
                    Me.Adapter.DeleteCommand.Transaction = Me._transaction
                End If
                If ((Not (Me.Adapter) Is Nothing)  _
                            AndAlso (Not (Me.Adapter.InsertCommand) Is Nothing)) Then
                    Me.Adapter.InsertCommand.Transaction = Me._transaction
                End If
                If ((Not (Me.Adapter) Is Nothing)  _
                            AndAlso (Not (Me.Adapter.UpdateCommand) Is Nothing)) Then
                    Me.Adapter.UpdateCommand.Transaction = Me._transaction
                End If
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
            TableAdapterBase.InitCommands(Me._adapter, New DevelopmentDataSet.CCBSummaryDataTable(), Me.Connection)
        End Sub
    End Class

    Partial Public Class CCMSAttendanceTableAdapter
        Private _adapter As Global.MySql.Data.MySqlClient.MySqlDataAdapter

        Private _transaction As Global.MySql.Data.MySqlClient.MySqlTransaction

        Private _clearBeforeFill As Boolean

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub New()
            MyBase.New
            Me.ClearBeforeFill = true
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Friend ReadOnly Property Adapter() As Global.MySql.Data.MySqlClient.MySqlDataAdapter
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
        Friend Property Transaction() As Global.MySql.Data.MySqlClient.MySqlTransaction
            Get
                Return Me._transaction
            End Get
            Set
                Me._transaction = value
                Dim i As Integer = 0
                Do While (i < Me.CommandCollection.Length)
                    Me.CommandCollection(i).Transaction = Me._transaction
                    i = (i + 1)
                Loop
                If ((Not (Me.Adapter) Is Nothing)  _
                            AndAlso (Not (Me.Adapter.DeleteCommand) Is Nothing)) Then
                    Me.Adapter.DeleteCommand.Transaction = Me._transaction
                End If
                If ((Not (Me.Adapter) Is Nothing)  _
                            AndAlso (Not (Me.Adapter.InsertCommand) Is Nothing)) Then
                    Me.Adapter.InsertCommand.Transaction = Me._transaction
                End If
                If ((Not (Me.Adapter) Is Nothing)  _
                            AndAlso (Not (Me.Adapter.UpdateCommand) Is Nothing)) Then
                    Me.Adapter.UpdateCommand.Transaction = Me._transaction
                End If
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
            TableAdapterBase.InitCommands(Me._adapter, New DevelopmentDataSet.CCMSAttendanceDataTable(), Me.Connection)
        End Sub
    End Class

    Partial Public Class CCMSEnrolmentsTableAdapter
        Private _adapter As Global.MySql.Data.MySqlClient.MySqlDataAdapter

        Private _transaction As Global.MySql.Data.MySqlClient.MySqlTransaction

        Private _clearBeforeFill As Boolean

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub New()
            MyBase.New
            Me.ClearBeforeFill = true
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Friend ReadOnly Property Adapter() As Global.MySql.Data.MySqlClient.MySqlDataAdapter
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
        Friend Property Transaction() As Global.MySql.Data.MySqlClient.MySqlTransaction
            Get
                Return Me._transaction
            End Get
            Set
                Me._transaction = value
                Dim i As Integer = 0
                Do While (i < Me.CommandCollection.Length)
                    Me.CommandCollection(i).Transaction = Me._transaction
                    i = (i + 1)
                Loop
                If ((Not (Me.Adapter) Is Nothing)  _
                            AndAlso (Not (Me.Adapter.DeleteCommand) Is Nothing)) Then
                    Me.Adapter.DeleteCommand.Transaction = Me._transaction
                End If
                If ((Not (Me.Adapter) Is Nothing)  _
                            AndAlso (Not (Me.Adapter.InsertCommand) Is Nothing)) Then
                    Me.Adapter.InsertCommand.Transaction = Me._transaction
                End If
                If ((Not (Me.Adapter) Is Nothing)  _
                            AndAlso (Not (Me.Adapter.UpdateCommand) Is Nothing)) Then
                    Me.Adapter.UpdateCommand.Transaction = Me._transaction
                End If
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
            TableAdapterBase.InitCommands(Me._adapter, New DevelopmentDataSet.CCMSEnrolmentsDataTable(), Me.Connection)
        End Sub
    End Class

    Partial Public Class CentreDetailsTableAdapter
        Private _adapter As Global.MySql.Data.MySqlClient.MySqlDataAdapter

        Private _transaction As Global.MySql.Data.MySqlClient.MySqlTransaction

        Private _clearBeforeFill As Boolean

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub New()
            MyBase.New
            Me.ClearBeforeFill = true
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Friend ReadOnly Property Adapter() As Global.MySql.Data.MySqlClient.MySqlDataAdapter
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
        Friend Property Transaction() As Global.MySql.Data.MySqlClient.MySqlTransaction
            Get
                Return Me._transaction
            End Get
            Set
                Me._transaction = value
                Dim i As Integer = 0
                Do While (i < Me.CommandCollection.Length)
                    Me.CommandCollection(i).Transaction = Me._transaction
                    i = (i + 1)
                Loop
                If ((Not (Me.Adapter) Is Nothing)  _
                            AndAlso (Not (Me.Adapter.DeleteCommand) Is Nothing)) Then
                    Me.Adapter.DeleteCommand.Transaction = Me._transaction
                End If
                If ((Not (Me.Adapter) Is Nothing)  _
                            AndAlso (Not (Me.Adapter.InsertCommand) Is Nothing)) Then
                    Me.Adapter.InsertCommand.Transaction = Me._transaction
                End If
                If ((Not (Me.Adapter) Is Nothing)  _
                            AndAlso (Not (Me.Adapter.UpdateCommand) Is Nothing)) Then
                    Me.Adapter.UpdateCommand.Transaction = Me._transaction
                End If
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
            TableAdapterBase.InitCommands(Me._adapter, New DevelopmentDataSet.CentreDetailsDataTable(), Me.Connection)
        End Sub
    End Class

    Partial Public Class FamiliesTableAdapter
        Private _adapter As Global.MySql.Data.MySqlClient.MySqlDataAdapter

        Private _transaction As Global.MySql.Data.MySqlClient.MySqlTransaction

        Private _clearBeforeFill As Boolean

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub New()
            MyBase.New
            Me.ClearBeforeFill = true
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Friend ReadOnly Property Adapter() As Global.MySql.Data.MySqlClient.MySqlDataAdapter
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
        Friend Property Transaction() As Global.MySql.Data.MySqlClient.MySqlTransaction
            Get
                Return Me._transaction
            End Get
            Set
                Me._transaction = value
                Dim i As Integer = 0
                Do While (i < Me.CommandCollection.Length)
                    Me.CommandCollection(i).Transaction = Me._transaction
                    i = (i + 1)
                Loop
                If ((Not (Me.Adapter) Is Nothing)  _
                            AndAlso (Not (Me.Adapter.DeleteCommand) Is Nothing)) Then
                    Me.Adapter.DeleteCommand.Transaction = Me._transaction
                End If
                If ((Not (Me.Adapter) Is Nothing)  _
                            AndAlso (Not (Me.Adapter.InsertCommand) Is Nothing)) Then
                    Me.Adapter.InsertCommand.Transaction = Me._transaction
                End If
                If ((Not (Me.Adapter) Is Nothing)  _
                            AndAlso (Not (Me.Adapter.UpdateCommand) Is Nothing)) Then
                    Me.Adapter.UpdateCommand.Transaction = Me._transaction
                End If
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
            TableAdapterBase.InitCommands(Me._adapter, New DevelopmentDataSet.FamiliesDataTable(), Me.Connection)
        End Sub
    End Class

    Partial Public Class TransactionsTableAdapter
        Private _adapter As Global.MySql.Data.MySqlClient.MySqlDataAdapter

        Private _transaction As Global.MySql.Data.MySqlClient.MySqlTransaction

        Private _clearBeforeFill As Boolean

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub New()
            MyBase.New
            Me.ClearBeforeFill = true
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Friend ReadOnly Property Adapter() As Global.MySql.Data.MySqlClient.MySqlDataAdapter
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
        Friend Property Transaction() As Global.MySql.Data.MySqlClient.MySqlTransaction
            Get
                Return Me._transaction
            End Get
            Set
                Me._transaction = value
                Dim i As Integer = 0
                Do While (i < Me.CommandCollection.Length)
                    Me.CommandCollection(i).Transaction = Me._transaction
                    i = (i + 1)
                Loop
                If ((Not (Me.Adapter) Is Nothing)  _
                            AndAlso (Not (Me.Adapter.DeleteCommand) Is Nothing)) Then
                    Me.Adapter.DeleteCommand.Transaction = Me._transaction
                End If
                If ((Not (Me.Adapter) Is Nothing)  _
                            AndAlso (Not (Me.Adapter.InsertCommand) Is Nothing)) Then
                    Me.Adapter.InsertCommand.Transaction = Me._transaction
                End If
                If ((Not (Me.Adapter) Is Nothing)  _
                            AndAlso (Not (Me.Adapter.UpdateCommand) Is Nothing)) Then
                    Me.Adapter.UpdateCommand.Transaction = Me._transaction
                End If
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
            TableAdapterBase.InitCommands(Me._adapter, New DevelopmentDataSet.TransactionsDataTable(), Me.Connection)
        End Sub
    End Class

    Partial Public Class AbsencePeriodsTableAdapter
        Inherits TableAdapterBase

        Public Sub New()
            MyBase.New(New DevelopmentDataSet.AbsencePeriodsDataTable())
        End Sub
    End Class

    Partial Public Class AccountSummaryTableAdapter
        Inherits TableAdapterBase

        Public Sub New()
            MyBase.New(New DevelopmentDataSet.AccountSummaryDataTable())
        End Sub
    End Class

    Partial Public Class Approvals_CentreTableAdapter
        Inherits TableAdapterBase

        Public Sub New()
            MyBase.New(New DevelopmentDataSet.Approvals_CentreDataTable())
        End Sub
    End Class

    Partial Public Class Approvals_FeesDetailsTableAdapter
        Inherits TableAdapterBase

        Public Sub New()
            MyBase.New(New DevelopmentDataSet.Approvals_FeesDetailsDataTable())
        End Sub
    End Class

    Partial Public Class Approvals_FeesHeaderTableAdapter
        Inherits TableAdapterBase

        Public Sub New()
            MyBase.New(New DevelopmentDataSet.Approvals_FeesHeaderDataTable())
        End Sub
    End Class

    Partial Public Class Approvals_UsersTableAdapter
        Inherits TableAdapterBase

        Public Sub New()
            MyBase.New(New DevelopmentDataSet.Approvals_UsersDataTable())
        End Sub
    End Class

    Partial Public Class BondsTableAdapter
        Inherits TableAdapterBase

        Public Sub New()
            MyBase.New(New DevelopmentDataSet.BondsDataTable())
        End Sub
    End Class

    Partial Public Class BondsDeletedTableAdapter
        Inherits TableAdapterBase

        Public Sub New()
            MyBase.New(New DevelopmentDataSet.BondsDeletedDataTable())
        End Sub
    End Class

    Partial Public Class BookingsTableAdapter
        Inherits TableAdapterBase

        Public Sub New()
            MyBase.New(New DevelopmentDataSet.BookingsDataTable())
        End Sub
    End Class

    Partial Public Class BookingsTemplateTableAdapter
        Inherits TableAdapterBase

        Public Sub New()
            MyBase.New(New DevelopmentDataSet.BookingsTemplateDataTable())
        End Sub
    End Class

    Partial Public Class CCMSErrorsTableAdapter
        Inherits TableAdapterBase

        Public Sub New()
            MyBase.New(New DevelopmentDataSet.CCMSErrorsDataTable())
        End Sub
    End Class

    Partial Public Class CCMSJFATableAdapter
        Inherits TableAdapterBase

        Public Sub New()
            MyBase.New(New DevelopmentDataSet.CCMSJFADataTable())
        End Sub
    End Class

    Partial Public Class CCMSMessagesTableAdapter
        Inherits TableAdapterBase

        Public Sub New()
            MyBase.New(New DevelopmentDataSet.CCMSMessagesDataTable())
        End Sub
    End Class

    Partial Public Class CCMSPaymentsTableAdapter
        Inherits TableAdapterBase

        Public Sub New()
            MyBase.New(New DevelopmentDataSet.CCMSPaymentsDataTable())
        End Sub
    End Class

    Partial Public Class CCMSSessionsTableAdapter
        Inherits TableAdapterBase

        Public Sub New()
            MyBase.New(New DevelopmentDataSet.CCMSSessionsDataTable())
        End Sub
    End Class

    Partial Public Class CCSEnrolmentAdvancesTableAdapter
        Inherits TableAdapterBase

        Public Sub New()
            MyBase.New(New DevelopmentDataSet.CCSEnrolmentAdvancesDataTable())
        End Sub
    End Class

    Partial Public Class CCSEnrolmentsTableAdapter
        Inherits TableAdapterBase

        Public Sub New()
            MyBase.New(New DevelopmentDataSet.CCSEnrolmentsDataTable())
        End Sub
    End Class

    Partial Public Class CCSEnrolmentSessionsTableAdapter
        Inherits TableAdapterBase

        Public Sub New()
            MyBase.New(New DevelopmentDataSet.CCSEnrolmentSessionsDataTable())
        End Sub
    End Class

    Partial Public Class CCSEnrolmentStatusTableAdapter
        Inherits TableAdapterBase

        Public Sub New()
            MyBase.New(New DevelopmentDataSet.CCSEnrolmentStatusDataTable())
        End Sub
    End Class

    Partial Public Class CCSPersonalTableAdapter
        Inherits TableAdapterBase

        Public Sub New()
            MyBase.New(New DevelopmentDataSet.CCSPersonalDataTable())
        End Sub
    End Class

    Partial Public Class CCSPersonalRoleTableAdapter
        Inherits TableAdapterBase

        Public Sub New()
            MyBase.New(New DevelopmentDataSet.CCSPersonalRoleDataTable())
        End Sub
    End Class

    Partial Public Class CCSPersonalWWCCTableAdapter
        Inherits TableAdapterBase

        Public Sub New()
            MyBase.New(New DevelopmentDataSet.CCSPersonalWWCCDataTable())
        End Sub
    End Class

    Partial Public Class CCSSessionOfCareAttendanceTableAdapter
        Inherits TableAdapterBase

        Public Sub New()
            MyBase.New(New DevelopmentDataSet.CCSSessionOfCareAttendanceDataTable())
        End Sub
    End Class

    Partial Public Class CCSSessionOfCareOtherSubsidyTableAdapter
        Inherits TableAdapterBase

        Public Sub New()
            MyBase.New(New DevelopmentDataSet.CCSSessionOfCareOtherSubsidyDataTable())
        End Sub
    End Class

    Partial Public Class CCSSessionReportChangeReasonTableAdapter
        Inherits TableAdapterBase

        Public Sub New()
            MyBase.New(New DevelopmentDataSet.CCSSessionReportChangeReasonDataTable())
        End Sub
    End Class

    Partial Public Class CCSSessionReportHeaderTableAdapter
        Inherits TableAdapterBase

        Public Sub New()
            MyBase.New(New DevelopmentDataSet.CCSSessionReportHeaderDataTable())
        End Sub
    End Class

    Partial Public Class CCSSessionReportSessionOfCareTableAdapter
        Inherits TableAdapterBase

        Public Sub New()
            MyBase.New(New DevelopmentDataSet.CCSSessionReportSessionOfCareDataTable())
        End Sub
    End Class

    Partial Public Class CCSSessionReportStatusTableAdapter
        Inherits TableAdapterBase

        Public Sub New()
            MyBase.New(New DevelopmentDataSet.CCSSessionReportStatusDataTable())
        End Sub
    End Class

    Partial Public Class CCSSessionsTableAdapter
        Inherits TableAdapterBase

        Public Sub New()
            MyBase.New(New DevelopmentDataSet.CCSSessionsDataTable())
        End Sub
    End Class

    Partial Public Class Child_ImmunisationsTableAdapter
        Inherits TableAdapterBase

        Public Sub New()
            MyBase.New(New DevelopmentDataSet.Child_ImmunisationsDataTable())
        End Sub
    End Class

    Partial Public Class ChildrenTableAdapter
        Inherits TableAdapterBase

        Public Sub New()
            MyBase.New(New DevelopmentDataSet.ChildrenDataTable())
        End Sub
    End Class

    Partial Public Class ClassificationsTableAdapter
        Inherits TableAdapterBase

        Public Sub New()
            MyBase.New(New DevelopmentDataSet.ClassificationsDataTable())
        End Sub
    End Class

    Partial Public Class CustomReportsTableAdapter
        Inherits TableAdapterBase

        Public Sub New()
            MyBase.New(New DevelopmentDataSet.CustomReportsDataTable())
        End Sub
    End Class

    Partial Public Class DeletedReceiptsTableAdapter
        Inherits TableAdapterBase

        Public Sub New()
            MyBase.New(New DevelopmentDataSet.DeletedReceiptsDataTable())
        End Sub
    End Class

    Partial Public Class DeletedRefundsTableAdapter
        Inherits TableAdapterBase

        Public Sub New()
            MyBase.New(New DevelopmentDataSet.DeletedRefundsDataTable())
        End Sub
    End Class

    Partial Public Class DepositsTableAdapter
        Inherits TableAdapterBase

        Public Sub New()
            MyBase.New(New DevelopmentDataSet.DepositsDataTable())
        End Sub
    End Class

    Partial Public Class EntitlementAdjustmentsTableAdapter
        Inherits TableAdapterBase

        Public Sub New()
            MyBase.New(New DevelopmentDataSet.EntitlementAdjustmentsDataTable())
        End Sub
    End Class

    Partial Public Class EziPaymentTableAdapter
        Inherits TableAdapterBase

        Public Sub New()
            MyBase.New(New DevelopmentDataSet.EziPaymentDataTable())
        End Sub
    End Class

    Partial Public Class ISCarersTableAdapter
        Inherits TableAdapterBase

        Public Sub New()
            MyBase.New(New DevelopmentDataSet.ISCarersDataTable())
        End Sub
    End Class

    Partial Public Class ISCaseTableAdapter
        Inherits TableAdapterBase

        Public Sub New()
            MyBase.New(New DevelopmentDataSet.ISCaseDataTable())
        End Sub
    End Class

    Partial Public Class ISCaseClaimTableAdapter
        Inherits TableAdapterBase

        Public Sub New()
            MyBase.New(New DevelopmentDataSet.ISCaseClaimDataTable())
        End Sub
    End Class

    Partial Public Class ISCaseHoursTableAdapter
        Inherits TableAdapterBase

        Public Sub New()
            MyBase.New(New DevelopmentDataSet.ISCaseHoursDataTable())
        End Sub
    End Class

    Partial Public Class ISCasePaymentTypeTableAdapter
        Inherits TableAdapterBase

        Public Sub New()
            MyBase.New(New DevelopmentDataSet.ISCasePaymentTypeDataTable())
        End Sub
    End Class

    Partial Public Class KMMessagesTableAdapter
        Inherits TableAdapterBase

        Public Sub New()
            MyBase.New(New DevelopmentDataSet.KMMessagesDataTable())
        End Sub
    End Class

    Partial Public Class KMOasisAttendancesTableAdapter
        Inherits TableAdapterBase

        Public Sub New()
            MyBase.New(New DevelopmentDataSet.KMOasisAttendancesDataTable())
        End Sub
    End Class

    Partial Public Class KMOasisChildrensDetailsTableAdapter
        Inherits TableAdapterBase

        Public Sub New()
            MyBase.New(New DevelopmentDataSet.KMOasisChildrensDetailsDataTable())
        End Sub
    End Class

    Partial Public Class KMOasisImportedTableAdapter
        Inherits TableAdapterBase

        Public Sub New()
            MyBase.New(New DevelopmentDataSet.KMOasisImportedDataTable())
        End Sub
    End Class

    Partial Public Class KMOasisKioskBookingTableAdapter
        Inherits TableAdapterBase

        Public Sub New()
            MyBase.New(New DevelopmentDataSet.KMOasisKioskBookingDataTable())
        End Sub
    End Class

    Partial Public Class ListTableAdapter
        Inherits TableAdapterBase

        Public Sub New()
            MyBase.New(New DevelopmentDataSet.ListDataTable())
        End Sub
    End Class

    Partial Public Class ListFamilyTableAdapter
        Inherits TableAdapterBase

        Public Sub New()
            MyBase.New(New DevelopmentDataSet.ListFamilyDataTable())
        End Sub
    End Class

    Partial Public Class LogFileTableAdapter
        Inherits TableAdapterBase

        Public Sub New()
            MyBase.New(New DevelopmentDataSet.LogFileDataTable())
        End Sub
    End Class

    Partial Public Class LogosTableAdapter
        Inherits TableAdapterBase

        Public Sub New()
            MyBase.New(New DevelopmentDataSet.LogosDataTable())
        End Sub
    End Class

    Partial Public Class ReceiptTableAdapter
        Inherits TableAdapterBase

        Public Sub New()
            MyBase.New(New DevelopmentDataSet.ReceiptDataTable())
        End Sub
    End Class

    Partial Public Class ReceiptAllocationsTableAdapter
        Inherits TableAdapterBase

        Public Sub New()
            MyBase.New(New DevelopmentDataSet.ReceiptAllocationsDataTable())
        End Sub
    End Class

    Partial Public Class RefundsTableAdapter
        Inherits TableAdapterBase

        Public Sub New()
            MyBase.New(New DevelopmentDataSet.RefundsDataTable())
        End Sub
    End Class

    Partial Public Class RemindersTableAdapter
        Inherits TableAdapterBase

        Public Sub New()
            MyBase.New(New DevelopmentDataSet.RemindersDataTable())
        End Sub
    End Class

    Partial Public Class ReportSelectionTableAdapter
        Inherits TableAdapterBase

        Public Sub New()
            MyBase.New(New DevelopmentDataSet.ReportSelectionDataTable())
        End Sub
    End Class

    Partial Public Class SchoolTransportTableAdapter
        Inherits TableAdapterBase

        Public Sub New()
            MyBase.New(New DevelopmentDataSet.SchoolTransportDataTable())
        End Sub
    End Class

    Partial Public Class SessionsTableAdapter
        Inherits TableAdapterBase

        Public Sub New()
            MyBase.New(New DevelopmentDataSet.SessionsDataTable())
        End Sub
    End Class

    Partial Public Class SignOnHeadingsTableAdapter
        Inherits TableAdapterBase

        Public Sub New()
            MyBase.New(New DevelopmentDataSet.SignOnHeadingsDataTable())
        End Sub
    End Class

    Partial Public Class SustainabilityTableAdapter
        Inherits TableAdapterBase

        Public Sub New()
            MyBase.New(New DevelopmentDataSet.SustainabilityDataTable())
        End Sub
    End Class

    Partial Public Class TermsTableAdapter
        Inherits TableAdapterBase

        Public Sub New()
            MyBase.New(New DevelopmentDataSet.TermsDataTable())
        End Sub
    End Class

    Partial Public Class ThirdPartiesTableAdapter
        Inherits TableAdapterBase

        Public Sub New()
            MyBase.New(New DevelopmentDataSet.ThirdPartiesDataTable())
        End Sub
    End Class

    Partial Public Class TransportBookingsTableAdapter
        Inherits TableAdapterBase

        Public Sub New()
            MyBase.New(New DevelopmentDataSet.TransportBookingsDataTable())
        End Sub
    End Class

    Partial Public Class UserDefaultsTableAdapter
        Inherits TableAdapterBase

        Public Sub New()
            MyBase.New(New DevelopmentDataSet.UserDefaultsDataTable())
        End Sub
    End Class

    Partial Public Class UserDetailsTableAdapter
        Inherits TableAdapterBase

        Public Sub New()
            MyBase.New(New DevelopmentDataSet.UserDetailsDataTable())
        End Sub
    End Class

    Partial Public Class VacancyTableAdapter
        Inherits TableAdapterBase

        Public Sub New()
            MyBase.New(New DevelopmentDataSet.VacancyDataTable())
        End Sub
    End Class

    Partial Public Class VacancyHeaderTableAdapter
        Inherits TableAdapterBase

        Public Sub New()
            MyBase.New(New DevelopmentDataSet.VacancyHeaderDataTable())
        End Sub
    End Class

    Partial Public Class WaitingListDaysTableAdapter
        Inherits TableAdapterBase

        Public Sub New()
            MyBase.New(New DevelopmentDataSet.WaitingListDaysDataTable())
        End Sub
    End Class

    Partial Public Class WaitingListPendingChildrenTableAdapter
        Inherits TableAdapterBase

        Public Sub New()
            MyBase.New(New DevelopmentDataSet.WaitingListPendingChildrenDataTable())
        End Sub
    End Class

    Partial Public Class WaitingListPendingFamiliesTableAdapter
        Inherits TableAdapterBase

        Public Sub New()
            MyBase.New(New DevelopmentDataSet.WaitingListPendingFamiliesDataTable())
        End Sub
    End Class

End Namespace
