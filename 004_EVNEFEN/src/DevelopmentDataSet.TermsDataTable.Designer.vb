Partial Public Class DevelopmentDataSet
    Inherits Global.System.Data.DataSet
    
    Partial Public Class TermsDataTable
        Inherits Global.System.Data.TypedTableBase(Of TermsRow)
        
        Private columnID As Global.System.Data.DataColumn
        
        Private columnChgDate As Global.System.Data.DataColumn
        
        Private columnChgUser As Global.System.Data.DataColumn
        
        Private columnTermsGUID As Global.System.Data.DataColumn
        
        Private columnCentreID As Global.System.Data.DataColumn
        
        Private columnYear As Global.System.Data.DataColumn
        
        Private columnYearStartDate As Global.System.Data.DataColumn
        
        Private columnTerm1StartDate As Global.System.Data.DataColumn
        
        Private columnTerm1NoOfWeeks As Global.System.Data.DataColumn
        
        Private columnTerm1From As Global.System.Data.DataColumn
        
        Private columnTerm1To As Global.System.Data.DataColumn
        
        Private columnBreak1StartDate As Global.System.Data.DataColumn
        
        Private columnBreak1NoOfWeeks As Global.System.Data.DataColumn
        
        Private columnBreak1From As Global.System.Data.DataColumn
        
        Private columnBreak1To As Global.System.Data.DataColumn
        
        Private columnTerm2StartDate As Global.System.Data.DataColumn
        
        Private columnTerm2NoOfWeeks As Global.System.Data.DataColumn
        
        Private columnTerm2From As Global.System.Data.DataColumn
        
        Private columnTerm2To As Global.System.Data.DataColumn
        
        Private columnBreak2StartDate As Global.System.Data.DataColumn
        
        Private columnBreak2NoOfWeeks As Global.System.Data.DataColumn
        
        Private columnBreak2From As Global.System.Data.DataColumn
        
        Private columnBreak2To As Global.System.Data.DataColumn
        
        Private columnTerm3StartDate As Global.System.Data.DataColumn
        
        Private columnTerm3NoOfWeeks As Global.System.Data.DataColumn
        
        Private columnTerm3From As Global.System.Data.DataColumn
        
        Private columnTerm3To As Global.System.Data.DataColumn
        
        Private columnBreak3StartDate As Global.System.Data.DataColumn
        
        Private columnBreak3NoOfWeeks As Global.System.Data.DataColumn
        
        Private columnBreak3From As Global.System.Data.DataColumn
        
        Private columnBreak3To As Global.System.Data.DataColumn
        
        Private columnTerm4StartDate As Global.System.Data.DataColumn
        
        Private columnTerm4NoOfWeeks As Global.System.Data.DataColumn
        
        Private columnTerm4From As Global.System.Data.DataColumn
        
        Private columnTerm4To As Global.System.Data.DataColumn
        
        Private columnBreak4StartDate As Global.System.Data.DataColumn
        
        Private columnBreak4NoOfWeeks As Global.System.Data.DataColumn
        
        Private columnBreak4From As Global.System.Data.DataColumn
        
        Private columnBreak4To As Global.System.Data.DataColumn
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property Term4StartDateColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTerm4StartDate
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property Term4NoOfWeeksColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTerm4NoOfWeeks
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property Term4FromColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTerm4From
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property Term4ToColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTerm4To
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property Break4StartDateColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnBreak4StartDate
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property Break4NoOfWeeksColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnBreak4NoOfWeeks
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property Break4FromColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnBreak4From
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property Break4ToColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnBreak4To
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
         Global.System.ComponentModel.Browsable(false)>  _
        Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Default ReadOnly Property Item(ByVal index As Integer) As TermsRow
            Get
                Return CType(Me.Rows(index),TermsRow)
            End Get
        End Property
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event TermsRowChanging As TermsRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event TermsRowChanged As TermsRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event TermsRowDeleting As TermsRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event TermsRowDeleted As TermsRowChangeEventHandler
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overloads Sub AddTermsRow(ByVal row As TermsRow)
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overloads Function AddTermsRow( _
                    ByVal ChgDate As Date,  _
                    ByVal ChgUser As Short,  _
                    ByVal TermsGUID As String,  _
                    ByVal CentreID As Integer,  _
                    ByVal Year As Short,  _
                    ByVal YearStartDate As Date,  _
                    ByVal Term1StartDate As Date,  _
                    ByVal Term1NoOfWeeks As Short,  _
                    ByVal Term1From As String,  _
                    ByVal Term1To As String,  _
                    ByVal Break1StartDate As Date,  _
                    ByVal Break1NoOfWeeks As Short,  _
                    ByVal Break1From As String,  _
                    ByVal Break1To As String,  _
                    ByVal Term2StartDate As Date,  _
                    ByVal Term2NoOfWeeks As Short,  _
                    ByVal Term2From As String,  _
                    ByVal Term2To As String,  _
                    ByVal Break2StartDate As Date,  _
                    ByVal Break2NoOfWeeks As Short,  _
                    ByVal Break2From As String,  _
                    ByVal Break2To As String,  _
                    ByVal Term3StartDate As Date,  _
                    ByVal Term3NoOfWeeks As Short,  _
                    ByVal Term3From As String,  _
                    ByVal Term3To As String,  _
                    ByVal Break3StartDate As Date,  _
                    ByVal Break3NoOfWeeks As Short,  _
                    ByVal Break3From As String,  _
                    ByVal Break3To As String,  _
                    ByVal Term4StartDate As Date,  _
                    ByVal Term4NoOfWeeks As Short,  _
                    ByVal Term4From As String,  _
                    ByVal Term4To As String,  _
                    ByVal Break4StartDate As Date,  _
                    ByVal Break4NoOfWeeks As Short,  _
                    ByVal Break4From As String,  _
                    ByVal Break4To As String) As TermsRow
            Dim rowTermsRow As TermsRow = CType(Me.NewRow,TermsRow)
            Dim columnValuesArray() As Object = New Object() {Nothing, ChgDate, ChgUser, TermsGUID, CentreID, Year, YearStartDate, Term1StartDate, Term1NoOfWeeks, Term1From, Term1To, Break1StartDate, Break1NoOfWeeks, Break1From, Break1To, Term2StartDate, Term2NoOfWeeks, Term2From, Term2To, Break2StartDate, Break2NoOfWeeks, Break2From, Break2To, Term3StartDate, Term3NoOfWeeks, Term3From, Term3To, Break3StartDate, Break3NoOfWeeks, Break3From, Break3To, Term4StartDate, Term4NoOfWeeks, Term4From, Term4To, Break4StartDate, Break4NoOfWeeks, Break4From, Break4To}
            rowTermsRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowTermsRow)
            Return rowTermsRow
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function FindByID(ByVal ID As Integer) As TermsRow
            Return CType(Me.Rows.Find(New Object() {ID}),TermsRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As TermsDataTable = CType(MyBase.Clone,TermsDataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New TermsDataTable()
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Friend Sub InitVars()
            Me.columnID = MyBase.Columns("ID")
            Me.columnChgDate = MyBase.Columns("ChgDate")
            Me.columnChgUser = MyBase.Columns("ChgUser")
            Me.columnTermsGUID = MyBase.Columns("TermsGUID")
            Me.columnCentreID = MyBase.Columns("CentreID")
            Me.columnYear = MyBase.Columns("Year")
            Me.columnYearStartDate = MyBase.Columns("YearStartDate")
            Me.columnTerm1StartDate = MyBase.Columns("Term1StartDate")
            Me.columnTerm1NoOfWeeks = MyBase.Columns("Term1NoOfWeeks")
            Me.columnTerm1From = MyBase.Columns("Term1From")
            Me.columnTerm1To = MyBase.Columns("Term1To")
            Me.columnBreak1StartDate = MyBase.Columns("Break1StartDate")
            Me.columnBreak1NoOfWeeks = MyBase.Columns("Break1NoOfWeeks")
            Me.columnBreak1From = MyBase.Columns("Break1From")
            Me.columnBreak1To = MyBase.Columns("Break1To")
            Me.columnTerm2StartDate = MyBase.Columns("Term2StartDate")
            Me.columnTerm2NoOfWeeks = MyBase.Columns("Term2NoOfWeeks")
            Me.columnTerm2From = MyBase.Columns("Term2From")
            Me.columnTerm2To = MyBase.Columns("Term2To")
            Me.columnBreak2StartDate = MyBase.Columns("Break2StartDate")
            Me.columnBreak2NoOfWeeks = MyBase.Columns("Break2NoOfWeeks")
            Me.columnBreak2From = MyBase.Columns("Break2From")
            Me.columnBreak2To = MyBase.Columns("Break2To")
            Me.columnTerm3StartDate = MyBase.Columns("Term3StartDate")
            Me.columnTerm3NoOfWeeks = MyBase.Columns("Term3NoOfWeeks")
            Me.columnTerm3From = MyBase.Columns("Term3From")
            Me.columnTerm3To = MyBase.Columns("Term3To")
            Me.columnBreak3StartDate = MyBase.Columns("Break3StartDate")
            Me.columnBreak3NoOfWeeks = MyBase.Columns("Break3NoOfWeeks")
            Me.columnBreak3From = MyBase.Columns("Break3From")
            Me.columnBreak3To = MyBase.Columns("Break3To")
            Me.columnTerm4StartDate = MyBase.Columns("Term4StartDate")
            Me.columnTerm4NoOfWeeks = MyBase.Columns("Term4NoOfWeeks")
            Me.columnTerm4From = MyBase.Columns("Term4From")
            Me.columnTerm4To = MyBase.Columns("Term4To")
            Me.columnBreak4StartDate = MyBase.Columns("Break4StartDate")
            Me.columnBreak4NoOfWeeks = MyBase.Columns("Break4NoOfWeeks")
            Me.columnBreak4From = MyBase.Columns("Break4From")
            Me.columnBreak4To = MyBase.Columns("Break4To")
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Private Sub InitClass()
            Me.columnID = New Global.System.Data.DataColumn("ID", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnID)
            Me.columnChgDate = New Global.System.Data.DataColumn("ChgDate", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnChgDate)
            Me.columnChgUser = New Global.System.Data.DataColumn("ChgUser", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnChgUser)
            Me.columnTermsGUID = New Global.System.Data.DataColumn("TermsGUID", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTermsGUID)
            Me.columnCentreID = New Global.System.Data.DataColumn("CentreID", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCentreID)
            Me.columnYear = New Global.System.Data.DataColumn("Year", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnYear)
            Me.columnYearStartDate = New Global.System.Data.DataColumn("YearStartDate", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnYearStartDate)
            Me.columnTerm1StartDate = New Global.System.Data.DataColumn("Term1StartDate", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTerm1StartDate)
            Me.columnTerm1NoOfWeeks = New Global.System.Data.DataColumn("Term1NoOfWeeks", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTerm1NoOfWeeks)
            Me.columnTerm1From = New Global.System.Data.DataColumn("Term1From", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTerm1From)
            Me.columnTerm1To = New Global.System.Data.DataColumn("Term1To", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTerm1To)
            Me.columnBreak1StartDate = New Global.System.Data.DataColumn("Break1StartDate", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnBreak1StartDate)
            Me.columnBreak1NoOfWeeks = New Global.System.Data.DataColumn("Break1NoOfWeeks", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnBreak1NoOfWeeks)
            Me.columnBreak1From = New Global.System.Data.DataColumn("Break1From", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnBreak1From)
            Me.columnBreak1To = New Global.System.Data.DataColumn("Break1To", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnBreak1To)
            Me.columnTerm2StartDate = New Global.System.Data.DataColumn("Term2StartDate", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTerm2StartDate)
            Me.columnTerm2NoOfWeeks = New Global.System.Data.DataColumn("Term2NoOfWeeks", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTerm2NoOfWeeks)
            Me.columnTerm2From = New Global.System.Data.DataColumn("Term2From", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTerm2From)
            Me.columnTerm2To = New Global.System.Data.DataColumn("Term2To", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTerm2To)
            Me.columnBreak2StartDate = New Global.System.Data.DataColumn("Break2StartDate", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnBreak2StartDate)
            Me.columnBreak2NoOfWeeks = New Global.System.Data.DataColumn("Break2NoOfWeeks", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnBreak2NoOfWeeks)
            Me.columnBreak2From = New Global.System.Data.DataColumn("Break2From", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnBreak2From)
            Me.columnBreak2To = New Global.System.Data.DataColumn("Break2To", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnBreak2To)
            Me.columnTerm3StartDate = New Global.System.Data.DataColumn("Term3StartDate", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTerm3StartDate)
            Me.columnTerm3NoOfWeeks = New Global.System.Data.DataColumn("Term3NoOfWeeks", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTerm3NoOfWeeks)
            Me.columnTerm3From = New Global.System.Data.DataColumn("Term3From", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTerm3From)
            Me.columnTerm3To = New Global.System.Data.DataColumn("Term3To", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTerm3To)
            Me.columnBreak3StartDate = New Global.System.Data.DataColumn("Break3StartDate", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnBreak3StartDate)
            Me.columnBreak3NoOfWeeks = New Global.System.Data.DataColumn("Break3NoOfWeeks", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnBreak3NoOfWeeks)
            Me.columnBreak3From = New Global.System.Data.DataColumn("Break3From", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnBreak3From)
            Me.columnBreak3To = New Global.System.Data.DataColumn("Break3To", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnBreak3To)
            Me.columnTerm4StartDate = New Global.System.Data.DataColumn("Term4StartDate", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTerm4StartDate)
            Me.columnTerm4NoOfWeeks = New Global.System.Data.DataColumn("Term4NoOfWeeks", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTerm4NoOfWeeks)
            Me.columnTerm4From = New Global.System.Data.DataColumn("Term4From", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTerm4From)
            Me.columnTerm4To = New Global.System.Data.DataColumn("Term4To", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTerm4To)
            Me.columnBreak4StartDate = New Global.System.Data.DataColumn("Break4StartDate", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnBreak4StartDate)
            Me.columnBreak4NoOfWeeks = New Global.System.Data.DataColumn("Break4NoOfWeeks", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnBreak4NoOfWeeks)
            Me.columnBreak4From = New Global.System.Data.DataColumn("Break4From", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnBreak4From)
            Me.columnBreak4To = New Global.System.Data.DataColumn("Break4To", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnBreak4To)
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint("Constraint1", New Global.System.Data.DataColumn() {Me.columnID}, true))
            Me.columnID.AutoIncrement = true
            Me.columnID.AutoIncrementSeed = -1
            Me.columnID.AutoIncrementStep = -1
            Me.columnID.AllowDBNull = false
            Me.columnID.Unique = true
            Me.columnTermsGUID.MaxLength = 36
            Me.columnTerm1From.MaxLength = 4
            Me.columnTerm1To.MaxLength = 4
            Me.columnBreak1From.MaxLength = 4
            Me.columnBreak1To.MaxLength = 4
            Me.columnTerm2From.MaxLength = 4
            Me.columnTerm2To.MaxLength = 4
            Me.columnBreak2From.MaxLength = 4
            Me.columnBreak2To.MaxLength = 4
            Me.columnTerm3From.MaxLength = 4
            Me.columnTerm3To.MaxLength = 4
            Me.columnBreak3From.MaxLength = 4
            Me.columnBreak3To.MaxLength = 4
            Me.columnTerm4From.MaxLength = 4
            Me.columnTerm4To.MaxLength = 4
            Me.columnBreak4From.MaxLength = 4
            Me.columnBreak4To.MaxLength = 4
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function NewTermsRow() As TermsRow
            Return CType(Me.NewRow,TermsRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New TermsRow(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(TermsRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            If (Not (Me.TermsRowChangedEvent) Is Nothing) Then
                RaiseEvent TermsRowChanged(Me, New TermsRowChangeEvent(CType(e.Row,TermsRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            If (Not (Me.TermsRowChangingEvent) Is Nothing) Then
                RaiseEvent TermsRowChanging(Me, New TermsRowChangeEvent(CType(e.Row,TermsRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            If (Not (Me.TermsRowDeletedEvent) Is Nothing) Then
                RaiseEvent TermsRowDeleted(Me, New TermsRowChangeEvent(CType(e.Row,TermsRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            If (Not (Me.TermsRowDeletingEvent) Is Nothing) Then
                RaiseEvent TermsRowDeleting(Me, New TermsRowChangeEvent(CType(e.Row,TermsRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub RemoveTermsRow(ByVal row As TermsRow)
            Me.Rows.Remove(row)
        End Sub
        
    End Class
    
End Class
