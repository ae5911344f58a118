Option Strict Off
Option Explicit On

Partial Public Class dsKioskAttendances
    Inherits Global.System.Data.DataSet
    
    Partial Public Class WeeklyAttendancesDataTable
        Inherits Global.System.Data.TypedTableBase(Of WeeklyAttendancesRow)
        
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
        Public Default ReadOnly Property Item(ByVal index As Integer) As WeeklyAttendancesRow
            Get
                Return CType(Me.Rows(index),WeeklyAttendancesRow)
            End Get
        End Property
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event WeeklyAttendancesRowChanging As WeeklyAttendancesRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event WeeklyAttendancesRowChanged As WeeklyAttendancesRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event WeeklyAttendancesRowDeleting As WeeklyAttendancesRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event WeeklyAttendancesRowDeleted As WeeklyAttendancesRowChangeEventHandler
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overloads Sub AddWeeklyAttendancesRow(ByVal row As WeeklyAttendancesRow)
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overloads Function AddWeeklyAttendancesRow( _
                    ByVal ChildName As String,  _
                    ByVal AttendanceDate As String,  _
                    ByVal YearWeek As String,  _
                    ByVal ClassName As String,  _
                    ByVal SessionName As String,  _
                    ByVal MonInName As String,  _
                    ByVal MonInTime As String,  _
                    ByVal MonInImage() As Byte,  _
                    ByVal TueInName As String,  _
                    ByVal TueInTime As String,  _
                    ByVal TueInImage() As Byte,  _
                    ByVal WedInName As String,  _
                    ByVal WedInTime As String,  _
                    ByVal WedInImage() As Byte,  _
                    ByVal ThuInName As String,  _
                    ByVal ThuInTime As String,  _
                    ByVal ThuInImage() As Byte,  _
                    ByVal FriInName As String,  _
                    ByVal FriInTime As String,  _
                    ByVal FriInImage() As Byte,  _
                    ByVal MonOutName As String,  _
                    ByVal MonOutTime As String,  _
                    ByVal MonOutImage() As Byte,  _
                    ByVal TueOutName As String,  _
                    ByVal TueOutTime As String,  _
                    ByVal TueOutImage() As Byte,  _
                    ByVal WedOutName As String,  _
                    ByVal WedOutTime As String,  _
                    ByVal WedOutImage() As Byte,  _
                    ByVal ThuOutName As String,  _
                    ByVal ThuOutTime As String,  _
                    ByVal ThuOutImage() As Byte,  _
                    ByVal FriOutName As String,  _
                    ByVal FriOutTime As String,  _
                    ByVal FriOutImage() As Byte,  _
                    ByVal MonAbsentName As String,  _
                    ByVal MonAbsentImage() As Byte,  _
                    ByVal TueAbsentName As String,  _
                    ByVal TueAbsentImage() As Byte,  _
                    ByVal WedAbsentName As String,  _
                    ByVal WedAbsentImage() As Byte,  _
                    ByVal ThuAbsentName As String,  _
                    ByVal ThuAbsentImage() As Byte,  _
                    ByVal FriAbsentName As String,  _
                    ByVal FriAbsentImage() As Byte,  _
                    ByVal KioskAttendanceStatus As String,  _
                    ByVal ChildGuid As String) As WeeklyAttendancesRow
            Dim rowWeeklyAttendancesRow As WeeklyAttendancesRow = CType(Me.NewRow,WeeklyAttendancesRow)
            Dim columnValuesArray() As Object = New Object() {ChildName, AttendanceDate, YearWeek, ClassName, SessionName, MonInName, MonInTime, MonInImage, TueInName, TueInTime, TueInImage, WedInName, WedInTime, WedInImage, ThuInName, ThuInTime, ThuInImage, FriInName, FriInTime, FriInImage, MonOutName, MonOutTime, MonOutImage, TueOutName, TueOutTime, TueOutImage, WedOutName, WedOutTime, WedOutImage, ThuOutName, ThuOutTime, ThuOutImage, FriOutName, FriOutTime, FriOutImage, MonAbsentName, MonAbsentImage, TueAbsentName, TueAbsentImage, WedAbsentName, WedAbsentImage, ThuAbsentName, ThuAbsentImage, FriAbsentName, FriAbsentImage, KioskAttendanceStatus, ChildGuid}
            rowWeeklyAttendancesRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowWeeklyAttendancesRow)
            Return rowWeeklyAttendancesRow
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As WeeklyAttendancesDataTable = CType(MyBase.Clone,WeeklyAttendancesDataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New WeeklyAttendancesDataTable()
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Friend Sub InitVars()
            Me.columnChildName = MyBase.Columns("ChildName")
            Me.columnAttendanceDate = MyBase.Columns("AttendanceDate")
            Me.columnYearWeek = MyBase.Columns("YearWeek")
            Me.columnClassName = MyBase.Columns("ClassName")
            Me.columnSessionName = MyBase.Columns("SessionName")
            Me.columnMonInName = MyBase.Columns("MonInName")
            Me.columnMonInTime = MyBase.Columns("MonInTime")
            Me.columnMonInImage = MyBase.Columns("MonInImage")
            Me.columnTueInName = MyBase.Columns("TueInName")
            Me.columnTueInTime = MyBase.Columns("TueInTime")
            Me.columnTueInImage = MyBase.Columns("TueInImage")
            Me.columnWedInName = MyBase.Columns("WedInName")
            Me.columnWedInTime = MyBase.Columns("WedInTime")
            Me.columnWedInImage = MyBase.Columns("WedInImage")
            Me.columnThuInName = MyBase.Columns("ThuInName")
            Me.columnThuInTime = MyBase.Columns("ThuInTime")
            Me.columnThuInImage = MyBase.Columns("ThuInImage")
            Me.columnFriInName = MyBase.Columns("FriInName")
            Me.columnFriInTime = MyBase.Columns("FriInTime")
            Me.columnFriInImage = MyBase.Columns("FriInImage")
            Me.columnMonOutName = MyBase.Columns("MonOutName")
            Me.columnMonOutTime = MyBase.Columns("MonOutTime")
            Me.columnMonOutImage = MyBase.Columns("MonOutImage")
            Me.columnTueOutName = MyBase.Columns("TueOutName")
            Me.columnTueOutTime = MyBase.Columns("TueOutTime")
            Me.columnTueOutImage = MyBase.Columns("TueOutImage")
            Me.columnWedOutName = MyBase.Columns("WedOutName")
            Me.columnWedOutTime = MyBase.Columns("WedOutTime")
            Me.columnWedOutImage = MyBase.Columns("WedOutImage")
            Me.columnThuOutName = MyBase.Columns("ThuOutName")
            Me.columnThuOutTime = MyBase.Columns("ThuOutTime")
            Me.columnThuOutImage = MyBase.Columns("ThuOutImage")
            Me.columnFriOutName = MyBase.Columns("FriOutName")
            Me.columnFriOutTime = MyBase.Columns("FriOutTime")
            Me.columnFriOutImage = MyBase.Columns("FriOutImage")
            Me.columnMonAbsentName = MyBase.Columns("MonAbsentName")
            Me.columnMonAbsentImage = MyBase.Columns("MonAbsentImage")
            Me.columnTueAbsentName = MyBase.Columns("TueAbsentName")
            Me.columnTueAbsentImage = MyBase.Columns("TueAbsentImage")
            Me.columnWedAbsentName = MyBase.Columns("WedAbsentName")
            Me.columnWedAbsentImage = MyBase.Columns("WedAbsentImage")
            Me.columnThuAbsentName = MyBase.Columns("ThuAbsentName")
            Me.columnThuAbsentImage = MyBase.Columns("ThuAbsentImage")
            Me.columnFriAbsentName = MyBase.Columns("FriAbsentName")
            Me.columnFriAbsentImage = MyBase.Columns("FriAbsentImage")
            Me.columnKioskAttendanceStatus = MyBase.Columns("KioskAttendanceStatus")
            Me.columnChildGuid = MyBase.Columns("ChildGuid")
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Private Sub InitClass()
            Me.columnChildName = New Global.System.Data.DataColumn("ChildName", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnChildName)
            Me.columnAttendanceDate = New Global.System.Data.DataColumn("AttendanceDate", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnAttendanceDate)
            Me.columnYearWeek = New Global.System.Data.DataColumn("YearWeek", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnYearWeek)
            Me.columnClassName = New Global.System.Data.DataColumn("ClassName", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnClassName)
            Me.columnSessionName = New Global.System.Data.DataColumn("SessionName", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSessionName)
            Me.columnMonInName = New Global.System.Data.DataColumn("MonInName", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnMonInName)
            Me.columnMonInTime = New Global.System.Data.DataColumn("MonInTime", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnMonInTime)
            Me.columnMonInImage = New Global.System.Data.DataColumn("MonInImage", GetType(Byte()), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnMonInImage)
            Me.columnTueInName = New Global.System.Data.DataColumn("TueInName", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTueInName)
            Me.columnTueInTime = New Global.System.Data.DataColumn("TueInTime", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTueInTime)
            Me.columnTueInImage = New Global.System.Data.DataColumn("TueInImage", GetType(Byte()), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTueInImage)
            Me.columnWedInName = New Global.System.Data.DataColumn("WedInName", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnWedInName)
            Me.columnWedInTime = New Global.System.Data.DataColumn("WedInTime", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnWedInTime)
            Me.columnWedInImage = New Global.System.Data.DataColumn("WedInImage", GetType(Byte()), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnWedInImage)
            Me.columnThuInName = New Global.System.Data.DataColumn("ThuInName", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnThuInName)
            Me.columnThuInTime = New Global.System.Data.DataColumn("ThuInTime", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnThuInTime)
            Me.columnThuInImage = New Global.System.Data.DataColumn("ThuInImage", GetType(Byte()), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnThuInImage)
            Me.columnFriInName = New Global.System.Data.DataColumn("FriInName", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnFriInName)
            Me.columnFriInTime = New Global.System.Data.DataColumn("FriInTime", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnFriInTime)
            Me.columnFriInImage = New Global.System.Data.DataColumn("FriInImage", GetType(Byte()), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnFriInImage)
            Me.columnMonOutName = New Global.System.Data.DataColumn("MonOutName", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnMonOutName)
            Me.columnMonOutTime = New Global.System.Data.DataColumn("MonOutTime", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnMonOutTime)
            Me.columnMonOutImage = New Global.System.Data.DataColumn("MonOutImage", GetType(Byte()), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnMonOutImage)
            Me.columnTueOutName = New Global.System.Data.DataColumn("TueOutName", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTueOutName)
            Me.columnTueOutTime = New Global.System.Data.DataColumn("TueOutTime", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTueOutTime)
            Me.columnTueOutImage = New Global.System.Data.DataColumn("TueOutImage", GetType(Byte()), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTueOutImage)
            Me.columnWedOutName = New Global.System.Data.DataColumn("WedOutName", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnWedOutName)
            Me.columnWedOutTime = New Global.System.Data.DataColumn("WedOutTime", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnWedOutTime)
            Me.columnWedOutImage = New Global.System.Data.DataColumn("WedOutImage", GetType(Byte()), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnWedOutImage)
            Me.columnThuOutName = New Global.System.Data.DataColumn("ThuOutName", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnThuOutName)
            Me.columnThuOutTime = New Global.System.Data.DataColumn("ThuOutTime", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnThuOutTime)
            Me.columnThuOutImage = New Global.System.Data.DataColumn("ThuOutImage", GetType(Byte()), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnThuOutImage)
            Me.columnFriOutName = New Global.System.Data.DataColumn("FriOutName", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnFriOutName)
            Me.columnFriOutTime = New Global.System.Data.DataColumn("FriOutTime", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnFriOutTime)
            Me.columnFriOutImage = New Global.System.Data.DataColumn("FriOutImage", GetType(Byte()), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnFriOutImage)
            Me.columnMonAbsentName = New Global.System.Data.DataColumn("MonAbsentName", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnMonAbsentName)
            Me.columnMonAbsentImage = New Global.System.Data.DataColumn("MonAbsentImage", GetType(Byte()), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnMonAbsentImage)
            Me.columnTueAbsentName = New Global.System.Data.DataColumn("TueAbsentName", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTueAbsentName)
            Me.columnTueAbsentImage = New Global.System.Data.DataColumn("TueAbsentImage", GetType(Byte()), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTueAbsentImage)
            Me.columnWedAbsentName = New Global.System.Data.DataColumn("WedAbsentName", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnWedAbsentName)
            Me.columnWedAbsentImage = New Global.System.Data.DataColumn("WedAbsentImage", GetType(Byte()), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnWedAbsentImage)
            Me.columnThuAbsentName = New Global.System.Data.DataColumn("ThuAbsentName", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnThuAbsentName)
            Me.columnThuAbsentImage = New Global.System.Data.DataColumn("ThuAbsentImage", GetType(Byte()), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnThuAbsentImage)
            Me.columnFriAbsentName = New Global.System.Data.DataColumn("FriAbsentName", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnFriAbsentName)
            Me.columnFriAbsentImage = New Global.System.Data.DataColumn("FriAbsentImage", GetType(Byte()), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnFriAbsentImage)
            Me.columnKioskAttendanceStatus = New Global.System.Data.DataColumn("KioskAttendanceStatus", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnKioskAttendanceStatus)
            Me.columnChildGuid = New Global.System.Data.DataColumn("ChildGuid", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnChildGuid)
            Me.columnMonInName.Caption = "SignInIdentifyName"
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function NewWeeklyAttendancesRow() As WeeklyAttendancesRow
            Return CType(Me.NewRow,WeeklyAttendancesRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New WeeklyAttendancesRow(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(WeeklyAttendancesRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            If (Not (Me.WeeklyAttendancesRowChangedEvent) Is Nothing) Then
                RaiseEvent WeeklyAttendancesRowChanged(Me, New WeeklyAttendancesRowChangeEvent(CType(e.Row,WeeklyAttendancesRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            If (Not (Me.WeeklyAttendancesRowChangingEvent) Is Nothing) Then
                RaiseEvent WeeklyAttendancesRowChanging(Me, New WeeklyAttendancesRowChangeEvent(CType(e.Row,WeeklyAttendancesRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            If (Not (Me.WeeklyAttendancesRowDeletedEvent) Is Nothing) Then
                RaiseEvent WeeklyAttendancesRowDeleted(Me, New WeeklyAttendancesRowChangeEvent(CType(e.Row,WeeklyAttendancesRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            If (Not (Me.WeeklyAttendancesRowDeletingEvent) Is Nothing) Then
                RaiseEvent WeeklyAttendancesRowDeleting(Me, New WeeklyAttendancesRowChangeEvent(CType(e.Row,WeeklyAttendancesRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub RemoveWeeklyAttendancesRow(ByVal row As WeeklyAttendancesRow)
            Me.Rows.Remove(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Shared Function GetTypedTableSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
            Dim type As Global.System.Xml.Schema.XmlSchemaComplexType = New Global.System.Xml.Schema.XmlSchemaComplexType()
            Dim sequence As Global.System.Xml.Schema.XmlSchemaSequence = New Global.System.Xml.Schema.XmlSchemaSequence()
            Dim ds As dsKioskAttendances = New dsKioskAttendances()
            Dim any1 As Global.System.Xml.Schema.XmlSchemaAny = New Global.System.Xml.Schema.XmlSchemaAny()
            any1.Namespace = "http://www.w3.org/2001/XMLSchema"
            any1.MinOccurs = New Decimal(0)
            any1.MaxOccurs = Decimal.MaxValue
            any1.ProcessContents = Global.System.Xml.Schema.XmlSchemaContentProcessing.Lax
            sequence.Items.Add(any1)
            Dim any2 As Global.System.Xml.Schema.XmlSchemaAny = New Global.System.Xml.Schema.XmlSchemaAny()
            any2.Namespace = "urn:schemas-microsoft-com:xml-diffgram-v1"
            any2.MinOccurs = New Decimal(1)
            any2.ProcessContents = Global.System.Xml.Schema.XmlSchemaContentProcessing.Lax
            sequence.Items.Add(any2)
            Dim attribute1 As Global.System.Xml.Schema.XmlSchemaAttribute = New Global.System.Xml.Schema.XmlSchemaAttribute()
            attribute1.Name = "namespace"
            attribute1.FixedValue = ds.Namespace
            type.Attributes.Add(attribute1)
            Dim attribute2 As Global.System.Xml.Schema.XmlSchemaAttribute = New Global.System.Xml.Schema.XmlSchemaAttribute()
            attribute2.Name = "tableTypeName"
            attribute2.FixedValue = "WeeklyAttendancesDataTable"
            type.Attributes.Add(attribute2)
            type.Particle = sequence
            Dim dsSchema As Global.System.Xml.Schema.XmlSchema = ds.GetSchemaSerializable
            If xs.Contains(dsSchema.TargetNamespace) Then
                Dim s1 As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream()
                Dim s2 As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream()
                Try 
                    Dim schema As Global.System.Xml.Schema.XmlSchema = Nothing
                    dsSchema.Write(s1)
                    Dim schemas As Global.System.Collections.IEnumerator = xs.Schemas(dsSchema.TargetNamespace).GetEnumerator
                    Do While schemas.MoveNext
                        schema = CType(schemas.Current,Global.System.Xml.Schema.XmlSchema)
                        s2.SetLength(0)
                        schema.Write(s2)
                        If (s1.Length = s2.Length) Then
                            s1.Position = 0
                            s2.Position = 0
                            
                            Do While ((s1.Position <> s1.Length)  _
                                        AndAlso (s1.ReadByte = s2.ReadByte))
                                
                                
                            Loop
                            If (s1.Position = s1.Length) Then
                                Return type
                            End If
                        End If
                        
                    Loop
                Finally
                    If (Not (s1) Is Nothing) Then
                        s1.Close
                    End If
                    If (Not (s2) Is Nothing) Then
                        s2.Close
                    End If
                End Try
            End If
            xs.Add(dsSchema)
            Return type
        End Function
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    Partial Public Class TransactionsRow
        Inherits Global.System.Data.DataRow
        
        Private tableTransactions As TransactionsDataTable
        
    End Class
    
End Class
