' Produces family account statements through a Crystal Reports document and either exports one PDF
' per selected family, optionally emailing it, or opens a viewer over all selected families at
' once. Print drives everything. It calls InitReport, SetBPAY, SetLayout and LoadData in that
' order, then runs either the per-family export loop or the all-families fill. Each data fill runs
' a transaction query for the date range, passes the rows to ProcessEnrolmentID, and then to an
' opening-balance step that adds balance rows, re-sorts, and stamps bond and class name. Rpt,
' ReportData and mSessionClass are created in InitReport and shared by every later step. Email
' failures are written back into FamiliesTable, and successful sends are logged to LogFile.
Imports CrystalDecisions
Imports CrystalDecisions.CrystalReports
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.Shared
Imports System.IO
Imports MySql.Data.MySqlClient
Public Class StatementMaker

    ''' <summary>
    ''' Read by SetLayout. When True, it shows GroupHeaderSection1 and hides GroupHeaderSection4.
    ''' When False, both sections keep their design-time settings.
    ''' </summary>
    Private mEnvelopLayout As Boolean
    ''' <summary>
    ''' Read by SetBPAY to hide the BPAY picture and fields. LoadData also reads it when deciding
    ''' whether GroupFooterSection5 can be hidden.
    ''' </summary>
    Private mShowBPAY As Boolean
    Private mShowFamilyReference As Boolean
    Private mShowEasyPayLogo As Boolean
    Private mEmailFolder As String
    Private mRpt As CrystalDecisions.CrystalReports.Engine.ReportDocument
    ''' <summary>
    ''' Holds the dsReports instance created by InitReport. Code throughout casts this to dsReports,
    ''' so assigning any other DataSet type makes those casts throw.
    ''' </summary>
    Private mReportData As DataSet
    Private mFromDate As Date
    Private mToDate As Date
    ''' <summary>
    ''' Print looks rows up here by "ID = " plus the family ID and writes to their Message column,
    ''' so the table needs both ID and Message columns.
    ''' </summary>
    Private mFamiliesTable As dsReports.FamiliesDataTable
    Private mEmailSubject As String
    Private mFamilyStatementHeader As String
    Private mEmailMessage As String
    Private mShowBond As Boolean
    Private mShowClass As Boolean
    ''' <summary>
    ''' Print sets this to True when any send fails and never clears it, so it stays True for later
    ''' runs on the same instance unless a caller resets it.
    ''' </summary>
    Private mEmailErrors As Boolean
    ''' <summary>
    ''' PrintReport sets this to False before each export and to True only after Export returns.
    ''' Print checks it so that a PDF that failed to export is never emailed.
    ''' </summary>
    Private mExportSucceeded As Boolean

    Public Property EnvelopLayout() As Boolean
        Get
            Return mEnvelopLayout
        End Get
        Set(ByVal value As Boolean)
            mEnvelopLayout = value
        End Set
    End Property

    Public Property ShowBPAY() As Boolean
        Get
            Return mShowBPAY
        End Get
        Set(ByVal value As Boolean)
            ' Takes effect only when SetBPAY runs after InitReport has created a fresh report.
            mShowBPAY = value
        End Set
    End Property

    ''' <summary>
    ''' Include/Exclude Family Reference line
    ''' </summary>
    Public Property ShowFamilyReference() As Boolean
        Get
            Return mShowFamilyReference
        End Get
        Set(ByVal value As Boolean)
            ' SetLayout turns this into the suppression state of GroupFooterSection7.
            mShowFamilyReference = value
        End Set
    End Property


    Public Property ShowEasyPay() As Boolean
        Get
            Return mShowEasyPayLogo
        End Get
        Set(ByVal value As Boolean)
            ' Backing field is mShowEasyPayLogo. SetLayout uses it to show or hide
            ' GroupFooterSection6.
            mShowEasyPayLogo = value
        End Set
    End Property

    ''' <summary>
    ''' The folder location where email attachment files are stored.
    ''' </summary>
    Public Property EmailFolder() As String
        Get
            Return mEmailFolder
        End Get
        Set(ByVal value As String)
            ' Print joins this folder directly to the file name with no separator in between. For
            ' example, a folder of C:\Out\ gives C:\Out\A_B.pdf, but C:\Out gives C:\OutA_B.pdf,
            ' so the value needs its trailing separator.
            mEmailFolder = value
        End Set
    End Property


    ''' <summary>
    ''' The Report document instance
    ''' </summary>
    Protected Property Rpt() As CrystalDecisions.CrystalReports.Engine.ReportDocument
        Get
            Return mRpt
        End Get
        Set(ByVal value As CrystalDecisions.CrystalReports.Engine.ReportDocument)
            ' InitReport replaces this on every Print, and Print's Using block disposes it when
            ' the export loop ends.
            mRpt = value
        End Set
    End Property

    ''' <summary>
    ''' Dataset instance
    ''' </summary>
    Protected Property ReportData() As DataSet
        Get
            Return mReportData
        End Get
        Set(ByVal value As DataSet)
            ' Replaced by InitReport on every Print, so data from an earlier run is not carried
            ' over.
            mReportData = value
        End Set
    End Property

    ''' <summary>
    ''' From Date of the statement run
    ''' </summary>
    Public Property FromDate() As Date
        Get
            Return mFromDate
        End Get
        Set(ByVal value As Date)
            ' Used as the start of the transaction query range. The day before this date is also
            ' the cutoff and the date of each opening balance row.
            mFromDate = value
        End Set
    End Property

    ''' <summary>
    ''' To Date of the statement run
    ''' </summary>
    Public Property ToDate() As Date
        Get
            Return mToDate
        End Get
        Set(ByVal value As Date)
            ' End of the transaction query range. The BETWEEN test includes this date.
            mToDate = value
        End Set
    End Property

    ''' <summary>
    ''' Familytable: This is shared data with other part of the system
    ''' </summary>
    Public Property FamiliesTable() As dsReports.FamiliesDataTable
        Get
            Return mFamiliesTable
        End Get
        Set(ByVal value As dsReports.FamiliesDataTable)
            mFamiliesTable = value
        End Set
    End Property

    ''' <summary>
    '''  The subject of email 
    ''' </summary>
    Public Property EmailSubject() As String
        Get
            Return mEmailSubject
        End Get
        Set(ByVal value As String)
            ' Passed unchanged as the subject for both the first and second email address.
            mEmailSubject = value
        End Set
    End Property

    ''' <summary>
    ''' The main text of the bulk statement.
    ''' This text will be printed/emailed on ALL statement
    ''' </summary>
    Public Property FamilyStatementHeader() As String
        Get
            Return mFamilyStatementHeader
        End Get
        Set(ByVal value As String)
            ' LoadData writes this into the FamilyStatement formula as a quoted literal, with its
            ' apostrophes doubled.
            mFamilyStatementHeader = value
        End Set
    End Property

    ''' <summary>
    ''' The email message. 
    ''' </summary>
    Public Property EmailMessage() As String
        Get
            Return mEmailMessage
        End Get
        Set(ByVal value As String)
            mEmailMessage = value
        End Set
    End Property

    ''' <summary>
    ''' Show/Hide bond information on the statement
    ''' </summary>
    Public Property ShowBond() As Boolean
        Get
            Return mShowBond
        End Get
        Set(ByVal value As Boolean)
            ' Only hides fldBond and txtCurrentBond. The bond is still calculated and stored on
            ' every row whatever this setting is.
            mShowBond = value
        End Set
    End Property

    ''' <summary>
    ''' Show Class / Session ID on the statement
    ''' </summary>
    Public Property ShowClass() As Boolean
        Get
            Return mShowClass
        End Get
        Set(ByVal value As Boolean)
            ' Besides adding the class name to each child's name, this changes the sort key used
            ' in Add_OB_To_Dataset.
            mShowClass = value
        End Set
    End Property

    Public Property EmailErrors() As Boolean
        Get
            Return mEmailErrors
        End Get
        Set(ByVal value As Boolean)
            mEmailErrors = value
        End Set
    End Property


    ''' <summary>
    ''' Session - Class table.
    ''' </summary>
    Protected mSessionClass As DataTable


    ' ---------------------------------------------------------------------------
    ' Setupt the report instance
    ' ---------------------------------------------------------------------------
    Protected Overridable Sub InitReport()
        ' A new report and dataset on each Print start every suppression flag and every table from
        ' its design-time state.
        Rpt = New crtFamilyStatements
        ReportData = New dsReports
        ' Maps each session ID to its classification. When ShowClass is on, the opening-balance
        ' steps look up a child's class name here using a transaction's EntryID.
        mSessionClass = gblDBConnector.GetDataTable("Select Sessions.ID,Sessions.ClassID,Classifications.Code,Classifications.Name from Sessions, Classifications where Sessions.ClassID = Classifications.ID")
    End Sub

    ' ---------------------------------------------------------------------------
    ' Bpay logo. Centre Type doesn't support BPAY
    ' ---------------------------------------------------------------------------
    Protected Overridable Sub SetBPAY()
        ' This step only ever hides objects and never shows them. Visible objects therefore depend
        ' on a fresh report from InitReport.
        If Not (ShowBPAY) Then
            Rpt.ReportDefinition.ReportObjects("PictureBpay").ObjectFormat.EnableSuppress = True
            Rpt.ReportDefinition.ReportObjects("BPayBillerCode1").ObjectFormat.EnableSuppress = True
            Rpt.ReportDefinition.ReportObjects("BPayReferenceNumber1").ObjectFormat.EnableSuppress = True
        End If
    End Sub

    ' ---------------------------------------------------------------------------
    ' Configure the layout : Enveloppe/Family Reference/Easypay
    ' ---------------------------------------------------------------------------
    Protected Overridable Sub SetLayout()
        ' The envelope layout swaps which group header prints. When the flag is off, neither
        ' section is changed.
        If (EnvelopLayout) Then
            ' Hide name and address as the printing is on an envelop
            Rpt.ReportDefinition.Sections("GroupHeaderSection1").SectionFormat.EnableSuppress = False
            Rpt.ReportDefinition.Sections("GroupHeaderSection4").SectionFormat.EnableSuppress = True
        End If

        ' Both branches set the flag explicitly, so this section follows the property whatever the
        ' report design says.
        If mShowFamilyReference Then
            Rpt.ReportDefinition.Sections("GroupFooterSection7").SectionFormat.EnableSuppress = False
        Else
            Rpt.ReportDefinition.Sections("GroupFooterSection7").SectionFormat.EnableSuppress = True
        End If

        If (mShowEasyPayLogo) Then
            Rpt.ReportDefinition.Sections("GroupFooterSection6").SectionFormat.EnableSuppress = False
        Else
            Rpt.ReportDefinition.Sections("GroupFooterSection6").SectionFormat.EnableSuppress = True
        End If
    End Sub

    ' ---------------------------------------------------------------------------
    ' Load report data
    ' ---------------------------------------------------------------------------
    Protected Overridable Sub LoadData()
        ' -------------------------------------------------------------- 
        ' Load centre detail information    
        Dim CentreAdapter As New dsReportsTableAdapters.dtCentreDetailsTableAdapter
        ' Builds one centre row with combined display fields such as "ABN: ..." and "Phone: ...
        ' Fax: ...". The BSC, ASC and VAC approval IDs get a label prefix only when present and
        ' stay NULL otherwise.
        Dim strCentreDetailSQL = "SELECT        CentreDetails.Name, 'ABN: ' & CentreDetails.ABN AS CentreABN, CentreDetails.Street, Classifications.Name AS Suburb, Classifications.Text1 AS State, " & _
            " Classifications.Text2 AS PostCode, CentreDetails.Phone, CentreDetails.Fax, Classifications.Name & ' ' & Classifications.Text1 & ' ' & Classifications.Text2 AS Address2, " & _
            " 'Phone: ' & CentreDetails.Phone & '   Fax: ' & CentreDetails.Fax AS CentrePhoneFaxDetails, CentreDetails.TypeOfCentre, CentreDetails.CCBApprovalIDLDC, CentreDetails.CCBApprovalIDPS, " & _
            " IF(IsNull(CentreDetails.CCBApprovalIDBSC), NULL, ' BSC : ' & CentreDetails.CCBApprovalIDBSC) AS CCBApprovalIDBSC, " & _
            " IF(IsNull(CentreDetails.CCBApprovalIDASC), NULL, ' ASC : ' & CentreDetails.CCBApprovalIDASC) AS CCBApprovalIDASC, " & _
            " IF(IsNull(CentreDetails.CCBApprovalIDVAC), NULL, ' VAC : ' & CentreDetails.CCBApprovalIDVAC) AS CCBApprovalIDVAC, CentreDetails.CCBApprovalIDOCC, " & _
            " StatementMessage, BPayBillerCode " & _
            " FROM            (CentreDetails LEFT OUTER JOIN Classifications ON CentreDetails.SuburbGuid = Classifications.ClassificationsGuid)"
        ' Clearing first stops centre rows from an earlier fill piling up in the same table.
        CType(ReportData, dsReports).dtCentreDetails.Clear()
        ' Turns off constraint checking for the whole dataset, so rows that break the typed
        ' schema's constraints do not make this fill or later fills throw.
        ReportData.EnforceConstraints = False
        gblDBConnector.FillDataTable(CType(ReportData, dsReports).dtCentreDetails, strCentreDetailSQL)


        Dim showDigitalSignature As Boolean
        Dim showSignatory As Boolean

        Dim SignatoryTitle As String = ""

        ' With no centre row, both show flags stay False. The signatory footer is then hidden, and
        ' footer 5 is hidden unless BPAY is on.
        If CType(ReportData, dsReports).dtCentreDetails.Rows.Count > 0 Then
            ' Each LoadImage call stores image bytes in the first centre row. A missing or
            ' unreadable file falls back to the embedded placeholder image.
            LoadImage(CType(ReportData, dsReports).dtCentreDetails.Rows(0), "DigitalSignature", clsCentreDetails.SigPath)
            LoadImage(CType(ReportData, dsReports).dtCentreDetails.Rows(0), "DigitalLogo", clsCentreDetails.StatementLogoPath)


            If Trim(clsCentreDetails.SigPath) <> "" Then
                showDigitalSignature = True
            Else
                showDigitalSignature = False
            End If

            showSignatory = False
            If Trim(clsCentreDetails.SignatoryPosition) <> "" Then
                SignatoryTitle = clsCentreDetails.SignatoryPosition
                showSignatory = True
            End If

            ' The title combines the position and the name. Position P with name N gives "P : N",
            ' and a name with no position gives " : N".
            If Trim(clsCentreDetails.SignatoryName) <> "" Then
                SignatoryTitle = SignatoryTitle + " : " & clsCentreDetails.SignatoryName
                showSignatory = True
            End If

            If showSignatory = False Then
                showDigitalSignature = False
            End If

        End If

        ' GroupFooterSection5 holds both the signature and the BPAY details, so it is hidden only
        ' when neither is needed.
        If showDigitalSignature = False And ShowBPAY = False Then
            Rpt.ReportDefinition.Sections("GroupFooterSection5").SectionFormat.EnableSuppress = True
        End If

        If showSignatory = False Then
            Rpt.ReportDefinition.Sections("GroupFooterSection3").SectionFormat.EnableSuppress = True
        End If

        ' Applies the default only when no position and no name were found, including when there
        ' is no centre row.
        If SignatoryTitle = "" Then
            SignatoryTitle = "Authorized Signature"
        End If
        ' Crystal formula text here is a quoted string literal, so each apostrophe is doubled. For
        ' example, it's becomes 'it''s'. The FamilyStatement formula below is built the same way.
        Rpt.DataDefinition.FormulaFields("SignatureTitle").Text = "'" + Replace(SignatoryTitle, "'", "''") + "'"


        ''Add the family statement messge
        Rpt.DataDefinition.FormulaFields("FamilyStatement").Text = "'" + Replace(Me.FamilyStatementHeader, "'", "''") + "'"

    End Sub


    ''' <summary>
    ''' Reads a file into a byte array and stores it in the named column of the row. On any failure
    ''' it uses the embedded nosig.jpg resource instead. If that also fails, the column is left as
    ''' it was and no error is raised.
    ''' </summary>
    Protected Sub LoadImage(ByVal objDataRow As DataRow, ByVal strImageField As String, FilePath As String)
        Try
            Dim fs As FileStream

            ' Throwing here sends a missing file into the fallback in the Catch block.
            If Not System.IO.File.Exists(FilePath) Then
                Throw New Exception("Image file not found:" + strImageField)
            Else
                fs = New FileStream(FilePath, FileMode.Open, FileAccess.Read)
            End If

            Dim data As [Byte]() = Nothing

            ' Visual Basic array bounds give the highest index, so this allocates Length + 1
            ' bytes. Read fills the first Length bytes and the last byte stays zero.
            data = New [Byte](CInt(fs.Length) + 0) {}

            fs.Read(data, 0, System.Convert.ToInt32(fs.Length))
            fs.Close()

            objDataRow(strImageField) = data

        Catch ex As Exception

            Try

                Dim fs As Stream

                ' The same placeholder image is used for both the signature and the logo columns.
                fs = Me.GetType().Assembly.GetManifestResourceStream("EVNEFEN.nosig.jpg")
                Dim data As [Byte]() = Nothing

                data = New [Byte](CInt(fs.Length) + 0) {}

                fs.Read(data, 0, System.Convert.ToInt32(fs.Length))
                fs.Close()

                objDataRow(strImageField) = data

            Catch ex2 As Exception

            End Try


        End Try


    End Sub
    ' ---------------------------------------------------------------------------
    ' Added the openning balance to the result set
    ' ---------------------------------------------------------------------------
    Private Sub Add_OB_To_Dataset(ByVal table As DataTable, ByVal FromDate As Date)
        ' -------------------------------------------------------------- 
        ' Add the opening balance to the dataset.
        Dim dt As dsReports.dtFamilyStatementLargeDataTable
        ' Gives typed row access to the statement table passed in, which the caller supplies as
        ' dtFamilyStatementLarge.
        dt = table

        Dim OB As Decimal
        Dim Bond As Decimal
        Dim PreviousChildId As Integer
        Dim CurrentChildGuidBond As Guid

        Dim famCommand As MySqlCommand
        Dim file_reader As MySqlDataReader
        Dim thisCon As MySqlConnection
        Dim strSQL As String
        Dim StartOfTime As Date

        ' Non-preschool centres total the balance from the Monday of the CCMS start week.
        ' Preschool centres pass Nothing, which is Date.MinValue, to Calc_OB.
        If clsCentreDetails.CentreType <> TypeOfCentre.PreSchool Then
            StartOfTime = GetMondayDateFromYW(clsCentreDetails.CCMSStartWeek)
        Else
            StartOfTime = Nothing
        End If

        'Open Connections
        thisCon = New MySqlConnection(gblConnectionString)


        ' The query below returns one row per child of every family in ReportSelection, whether or
        ' not the child has transactions in the range.
        famCommand = New MySqlCommand

        'sql strings
        'Get the distinct childrean that have an enrolment within the daterange
        strSQL = " SELECT Families.ID, Families.GuardiansTitle, Families.GuardiansFirstName, Families.GuardiansSurname, Families.GuardiansStreet, " & _
        " Families.GuardiansTitle & ' ' & Families.GuardiansFirstName & ' ' & Families.GuardiansSurname AS InvoiceTo, Families.BPayReferenceNumber, " & _
          " Families.PartnersFirstname, Families.PartnersSurname, " & _
        " Classifications.Name & ' ' & Classifications.Text1 & ' ' & Classifications.Text2 AS Address2, Classifications.Name as Suburb, Classifications.Text1 as State, Classifications.Text2  as PostCode, " & _
        " Children.Surname & ' ' & Children.FirstName AS ChildsName, Children.ID AS CHILDID, Children.FamilyID, Children.YTDAbsences, Children.ChildrenGuid, Children.FamilyGuid" & _
        " FROM            (((Families LEFT OUTER JOIN " & _
        " Classifications ON Families.GuardiansSuburbGuid = Classifications.ClassificationsGuid) INNER JOIN " & _
        " ReportSelection ON Families.ID = ReportSelection.SelectedID) INNER JOIN " & _
        " Children ON Children.FamilyID = Families.ID)"


        ' Set the connection
        file_reader = Nothing
        Try

            'Set the comand text
            famCommand.Connection = thisCon
            famCommand.CommandText = strSQL

            thisCon.Open()
            file_reader = famCommand.ExecuteReader
            While file_reader.Read
                Dim SkipRecord As Boolean = False



                ' The balance covers everything up to the day before FromDate. For example, a
                ' FromDate of 1 March totals up to 28 or 29 February, and the row is dated that
                ' same day so it sorts ahead of the period's transactions.
                OB = Calc_OB(file_reader.Item("ChildID"), StartOfTime, DateAdd(DateInterval.Day, -1, FromDate))

                Dim dr As dsReports.dtFamilyStatementLargeRow
                dr = dt.NewRow
                With dr
                    .TransDate = FromDate.AddDays(-1)
                    .ChildrenGuid = file_reader.Item("ChildrenGuid").ToString
                    .FamilyGuid = file_reader.Item("FamilyGuid").ToString
                    .FamilyID = file_reader.Item("FamilyID").ToString
                    .CHILDID = file_reader.Item("CHILDID").ToString
                    .Address2 = file_reader.Item("Address2").ToString
                    .ChildsName = file_reader.Item("ChildsName").ToString
                    .GuardiansFirstName = file_reader.Item("GuardiansFirstName").ToString
                    .GuardiansStreet = file_reader.Item("GuardiansStreet").ToString
                    .GuardiansSurname = file_reader.Item("GuardiansSurname").ToString
                    .GuardiansTitle = file_reader.Item("GuardiansTitle").ToString
                    .BPayReferenceNumber = file_reader.Item("BPayReferenceNumber").ToString
                    .InvoiceTo = file_reader.Item("InvoiceTo").ToString
                    .State = file_reader.Item("State").ToString
                    .Suburb = file_reader.Item("Suburb").ToString
                    .YTD1 = NumCheck(file_reader.Item("YTDAbsences"))
                    .YTD = NumCheck(file_reader.Item("YTDAbsences"))
                    ' Holds a leftover value at this point. The re-sort loop below overwrites Bond
                    ' on every row.
                    .Bond = Bond
                    .Skip = False

                    SkipRecord = False

                    ' A positive balance becomes entry type 2 with that amount. A negative balance
                    ' becomes entry type 1 with its absolute value, so -50 is stored as 50. A zero
                    ' balance adds no row.
                    If OB > 0 Then
                        .EntryType = 2
                        .Amount = OB
                        .ExcursionCost = 0
                    ElseIf OB < 0 Then
                        .EntryType = 1
                        .Amount = OB * -1
                        .ExcursionCost = 0
                    Else
                        .Skip = True
                        SkipRecord = True
                    End If
                    .Description = "Opening Balance "


                End With

                If SkipRecord = False Then
                    dt.Rows.Add(dr)
                End If

            End While

            Dim TheEndDate As Date = Nothing

            Dim dt1 As dsReports.dtFamilyStatementLargeDataTable
            ' The rows are copied out and the table emptied so they can be re-imported in sorted
            ' order, with weekly total rows inserted between them.
            dt1 = table.Copy
            table.Rows.Clear()

            Dim PreviousYearWeek As String = ""
            Dim ThisYearWeek As String = ""
            Dim previousRow As System.Data.DataRow = Nothing
            Dim sClass As String = ""
            Dim WeeklyTotalHours As Decimal = Nothing

            If ShowClass Then
                ' With ShowClass on, ChildsName is not a sort key, so adding the class suffix
                ' below does not move rows within the view being walked.
                dt1.DefaultView.Sort = "[GuardiansSurname],[GuardiansFirstName],[FamilyID],[ChildID],[TransDate]"
            Else
                dt1.DefaultView.Sort = "[GuardiansSurname],[GuardiansFirstName],[FamilyID],[ChildsName],[ChildID],[TransDate]"
            End If

            ' Rows are walked through the sorted DefaultView. Each family and child therefore
            ' forms a contiguous run in date order.
            For i As Integer = 0 To dt1.Rows.Count - 1

                Dim PointerRow As DataRow = dt1.DefaultView(i).Row

                'Set Absence
                If IsDBNull(PointerRow("Absent")) Then
                    ' A null Absent becomes False, and the two hourly absence session types set it
                    ' to True.
                    PointerRow("Absent") = False
                End If

                If PointerRow.IsNull("SessionType") = False Then
                    If PointerRow("SessionType") = "Hrs Absence" OrElse PointerRow("SessionType") = "Hrs Additional Absence" Then
                        PointerRow("Absent") = True
                    End If
                End If

                'Retrieive year/Week.
                ThisYearWeek = clsYearWeekDates.getYearWeekNumber(PointerRow("TransDate"), 0)
                Dim intChild As Integer = PointerRow("ChildID")
                Dim CurrentChildGuid As Guid
                Guid.TryParse(PointerRow("ChildrenGuid").ToString, CurrentChildGuid)

                'Calc Bond for every families
                If PreviousChildId <> intChild Then
                    Bond = CalcBond(CurrentChildGuid)

                    sClass = ""
                    If ShowClass Then
                        'find class code with EntryType = 2 and EntryID
                        Dim drSearchResult As DataRow() = dt1.Select("ChildID = " & intChild & " and (EntryType = 2 or EntryType = 15)  and EntryID > 0")

                        If drSearchResult IsNot Nothing Then
                            If drSearchResult.Length > 0 Then
                                Dim EntryID As Integer = drSearchResult(0)("EntryID")
                                Dim drSessionClass As DataRow() = mSessionClass.Select("ID = " & EntryID)

                                If drSessionClass IsNot Nothing Then

                                    If drSessionClass.Length > 0 Then
                                        sClass = drSessionClass(0)("Name")
                                    End If
                                End If
                            End If
                        End If

                    End If
                End If

                ' Every row in a child's run gets the bond calculated when the run started.
                PointerRow("Bond") = Bond

                If ShowClass AndAlso Not sClass = "" Then
                    ' Adds the class in brackets. A child name X with class C becomes "X (C)".
                    PointerRow("ChildsName") = PointerRow("ChildsName") & " (" & sClass & ")"
                End If

                'Insert a new row with Total hours
                If ((Not PreviousYearWeek = "" AndAlso Not ThisYearWeek = PreviousYearWeek) OrElse (Not PreviousChildId = 0 AndAlso PreviousChildId <> intChild)) AndAlso WeeklyTotalHours > 0 Then
                    Dim dr As DataRow
                    dr = table.NewRow
                    dr.Item("GuardiansSurname") = previousRow.Item("GuardiansSurname")
                    dr.Item("GuardiansFirstName") = previousRow.Item("GuardiansFirstName")
                    dr.Item("BPayReferenceNumber") = previousRow.Item("BPayReferenceNumber")
                    dr.Item("FamilyID") = previousRow.Item("FamilyID")
                    dr.Item("ChildID") = previousRow.Item("ChildID")
                    dr.Item("YTD1") = previousRow.Item("YTD")
                    dr.Item("YTD") = previousRow.Item("YTD")
                    dr.Item("TransDate") = GetMondayDateFromYW(PreviousYearWeek).AddDays(6)
                    dr.Item("Hours") = WeeklyTotalHours
                    dr.Item("Absent") = False
                    dr.Item("Description") = "Weekly Total Hours"
                    If Not IsDBNull(PointerRow("Hours")) Then
                        WeeklyTotalHours = PointerRow("Hours")
                    Else
                        WeeklyTotalHours = Nothing
                    End If

                    dr.Item("Bond") = Bond
                    table.Rows.Add(dr)
                ElseIf Not IsDBNull(PointerRow("Hours")) Then
                    ' When no total is written, hours keep adding up. This includes a boundary
                    ' where the running total is still zero.
                    WeeklyTotalHours += PointerRow("Hours")
                End If

                previousRow = PointerRow
                PreviousYearWeek = ThisYearWeek
                PreviousChildId = intChild
                CurrentChildGuidBond = CurrentChildGuid
                ' ImportRow copies the row into the cleared table after any total row just added,
                ' which keeps the sorted order.
                table.ImportRow(PointerRow)

            Next

            ' Calc Bond for every families
            Bond = CalcBond(CurrentChildGuidBond)

            'Insert the remaining weekly hours for the last rows.. if any
            If WeeklyTotalHours > 0 Then
                ' Flushes hours still counted after the last row into a closing total dated Monday
                ' + 6 of the last week.
                If Not previousRow Is Nothing Then
                    Dim dr As DataRow = table.NewRow
                    dr.Item("GuardiansSurname") = previousRow.Item("GuardiansSurname")
                    dr.Item("GuardiansFirstName") = previousRow.Item("GuardiansFirstName")
                    dr.Item("BPayReferenceNumber") = previousRow.Item("BPayReferenceNumber")
                    dr.Item("FamilyID") = previousRow.Item("FamilyID")
                    dr.Item("ChildID") = previousRow.Item("ChildID")
                    dr.Item("TransDate") = GetMondayDateFromYW(PreviousYearWeek).AddDays(6)
                    dr.Item("Hours") = WeeklyTotalHours
                    dr.Item("Absent") = False
                    dr.Item("Description") = "Weekly Total Hours"
                    dr.Item("YTD1") = previousRow.Item("YTD")
                    dr.Item("YTD") = previousRow.Item("YTD")
                    dr.Item("Bond") = Bond
                    table.Rows.Add(dr)
                End If
            End If

        Catch ex As Exception
            ' Any exception stops the rebuild. If it comes after the table was cleared, the table
            ' holds only the rows re-imported so far.
            MsgBox("You Failed - Adding a new Row for OBs")

        Finally
            ' The connection is closed in Finally, so it is released on both success and failure.
            thisCon.Close()
            thisCon.Dispose()

        End Try


    End Sub

    ' ---------------------------------------------------------------------------
    ' Added the openning balance to the result set
    ' ---------------------------------------------------------------------------
    Protected Overridable Sub Add_OB_To_Dataset_By_FamilyID(ByVal table As DataTable, ByVal FromDate As Date, FamilyID As Long)

        ' -------------------------------------------------------------- 
        ' Add the opening balance to the dataset.
        Dim dt As dsReports.dtFamilyStatementLargeDataTable
        ' Per-family version of the opening-balance step. It adds balance rows and stamps bond,
        ' class and absence, but inserts no weekly total rows.
        dt = table

        Dim OB As Decimal
        Dim Bond As Decimal


        Dim strSQL As String
        Dim StartOfTime As Date

        ' Uses the same balance start date rules as Add_OB_To_Dataset.
        If clsCentreDetails.CentreType <> TypeOfCentre.PreSchool Then
            StartOfTime = GetMondayDateFromYW(clsCentreDetails.CCMSStartWeek)
        Else
            StartOfTime = Nothing
        End If

        'sql strings
        'Get the distinct childrean that have an enrolment within the daterange
        strSQL = " SELECT Families.ID, Families.GuardiansTitle, Families.GuardiansFirstName, Families.GuardiansSurname, Families.GuardiansStreet, " & _
        " Families.GuardiansTitle & ' ' & Families.GuardiansFirstName & ' ' & Families.GuardiansSurname AS InvoiceTo, Families.BPayReferenceNumber, Families.Email, Families.Email2, IncludeEmail1 ,IncludeEmail2, " & _
        " Classifications.Name & ' ' & Classifications.Text1 & ' ' & Classifications.Text2 AS Address2, Classifications.Name as Suburb, Classifications.Text1 as State, Classifications.Text2  as PostCode, " & _
        " Children.Surname & ' ' & Children.FirstName AS ChildsName, Children.ID AS CHILDID, Children.FamilyID, Children.YTDAbsences, Children.ChildrenGuid, Children.FamilyGuid " & _
        " FROM            ((Families LEFT OUTER JOIN " & _
        " Classifications ON Families.GuardiansSuburbGuid = Classifications.ClassificationsGuid) INNER JOIN " & _
        " Children ON Children.FamilyID = Families.ID) where Families.ID = {0}"
        ' Returns every child of one family, without the ReportSelection join. Email fields are
        ' included so the balance rows can supply the addresses that GetEmail and GetEmail2 read.
        strSQL = String.Format(strSQL, FamilyID)
        'Set all variables
        Dim famCommand As MySqlCommand
        Dim file_reader As MySqlDataReader
        Dim thisCon As MySqlConnection
        'Open Connections
        thisCon = New MySqlConnection(gblConnectionString)

        famCommand = New MySqlCommand

        ' Set the connection
        file_reader = Nothing
        Try

            'Set the comand text
            famCommand.Connection = thisCon
            famCommand.CommandText = strSQL

            thisCon.Open()
            file_reader = famCommand.ExecuteReader
            While file_reader.Read


                Dim SkipRecord As Integer = 0
                ' The balance runs up to the day before FromDate and is dated that day.
                OB = Calc_OB(file_reader.Item("ChildID"), StartOfTime, DateAdd(DateInterval.Day, -1, FromDate))

                Dim dr As dsReports.dtFamilyStatementLargeRow
                dr = dt.NewRow
                With dr
                    .TransDate = FromDate.AddDays(-1)
                    .ChildrenGuid = file_reader.Item("ChildrenGuid").ToString
                    .FamilyGuid = file_reader.Item("FamilyGuid").ToString
                    .FamilyID = file_reader.Item("FamilyID")
                    .CHILDID = file_reader.Item("CHILDID")
                    .Address2 = file_reader.Item("Address2").ToString
                    .ChildsName = file_reader.Item("ChildsName").ToString
                    .GuardiansFirstName = file_reader.Item("GuardiansFirstName").ToString
                    .GuardiansStreet = file_reader.Item("GuardiansStreet").ToString
                    .GuardiansSurname = file_reader.Item("GuardiansSurname").ToString
                    .GuardiansTitle = file_reader.Item("GuardiansTitle").ToString
                    .InvoiceTo = file_reader.Item("InvoiceTo").ToString
                    .State = file_reader.Item("State").ToString
                    .Suburb = file_reader.Item("Suburb").ToString
                    .YTD = NumCheck(file_reader.Item("YTDAbsences"))
                    .YTD1 = NumCheck(file_reader.Item("YTDAbsences"))
                    .BPayReferenceNumber = file_reader.Item("BPayReferenceNumber").ToString
                    .Email = file_reader.Item("Email").ToString
                    .Email2 = file_reader.Item("Email2").ToString
                    .IncludeEmail1 = file_reader.Item("IncludeEmail1")
                    .IncludeEmail2 = file_reader.Item("IncludeEmail2")
                    .ReceiptNo = ""
                    .Skip = False

                    ' Sends a progress count of -1 with the guardian name for each child. DoEvents
                    ' lets the user interface repaint during long runs.
                    RaiseEvent Progress(Me, -1, .GuardiansSurname & " " & .GuardiansFirstName)
                    Application.DoEvents()

                    ' The sign rules match Add_OB_To_Dataset, except that a zero balance is marked
                    ' with Skip instead of being handled there by dropping the row.
                    If OB > 0 Then
                        .EntryType = 2
                        .Amount = OB
                        .ExcursionCost = 0
                    ElseIf OB < 0 Then
                        .EntryType = 1
                        .Amount = OB * -1
                        .ExcursionCost = 0
                    Else
                        .Skip = True
                    End If
                    .Description = "Opening Balance "


                End With

                If SkipRecord = 0 Then
                    dt.Rows.Add(dr)
                End If

            End While

            Dim dt1 As dsReports.dtFamilyStatementLargeDataTable
            ' The rows are copied out and the table cleared so they can be re-imported in the
            ' order set below.
            dt1 = table.Copy
            table.Rows.Clear()

            Dim PreviousChildId As Integer

            ' Sorts by family, then child name, then date. No ChildID key is used here, so
            ' children are grouped by name.
            dt1.DefaultView.Sort = "[FamilyID],[ChildsName],[TransDate]"

            Dim sClass As String = ""

            For ind As Integer = 0 To dt1.Rows.Count - 1

                Dim PointerRow As DataRow = dt1.DefaultView(ind).Row

                Dim intChild As Integer = PointerRow("ChildID")
                Dim CurrentChildGuid As Guid
                Guid.TryParse(PointerRow("ChildrenGuid").ToString, CurrentChildGuid)

                'Calc Bond for every families
                If PreviousChildId <> intChild Then
                    ' Bond and class are worked out once per child run, in the same way as
                    ' Add_OB_To_Dataset.
                    Bond = CalcBond(CurrentChildGuid)

                    sClass = ""
                    If ShowClass Then
                        'find class code with EntryType = 2 and EntryID
                        Dim drSearchResult As DataRow() = dt1.Select("ChildID = " & intChild & " and (EntryType = 2 or EntryType = 15) and EntryID > 0")

                        If drSearchResult IsNot Nothing Then
                            If drSearchResult.Length > 0 Then
                                Dim EntryID As Integer = drSearchResult(0)("EntryID")
                                Dim drSessionClass As DataRow() = mSessionClass.Select("ID = " & EntryID)

                                If drSessionClass IsNot Nothing Then

                                    If drSessionClass.Length > 0 Then
                                        sClass = drSessionClass(0)("Name")
                                    End If

                                End If

                            End If
                        End If

                    End If
                End If

                PointerRow("Bond") = Bond

                If ShowClass AndAlso sClass <> "" Then
                    PointerRow("ChildsName") = PointerRow("ChildsName") & " (" & sClass & ")"
                End If

                'Set Absence

                If (IsDBNull(PointerRow("Absent"))) Then
                    ' Same absence rules as the all-families path: null becomes False, and the two
                    ' hourly absence session types become True.
                    PointerRow("Absent") = False
                End If
                If PointerRow.IsNull("SessionType") = False Then
                    If PointerRow("SessionType") = "Hrs Absence" OrElse PointerRow("SessionType") = "Hrs Additional Absence" Then
                        PointerRow("Absent") = True
                    End If
                End If
                ' Rebuilds the table in sorted order from the copy.
                table.ImportRow(PointerRow)

            Next



        Catch ex As Exception
            ' Errors show a message instead of stopping Print, which then continues with whatever
            ' rows the table holds.
            MsgBox("You Failed - Adding a new Row for OBs")

        Finally
            thisCon.Close()
            thisCon.Dispose()
        End Try
    End Sub

    ' ---------------------------------------------------------------------------
    ' Process enrolment id.. Family.. etc
    ' ---------------------------------------------------------------------------
    Protected Overridable Sub ProcessEnrolmentID(table As DataTable)

        Dim dt As dsReports.dtFamilyStatementLargeDataTable
        dt = table

        ' Runs on transaction rows before any opening balance rows are added, so balance rows
        ' never pass through here.
        For Each dr As dsReports.dtFamilyStatementLargeRow In dt.Rows

            ' Entry types 4 and 9 get five leading spaces so they print indented, and "Weekly CCB"
            ' is renamed in full.
            If Not dr.IsEntryTypeNull AndAlso dr.EntryType = 4 Then
                If Trim(dr.Description.ToString) = "Weekly CCB" Then
                    dr.Description = "Weekly Childcare Benefit"
                End If
                dr.Description = "     " & dr.Description
            ElseIf Not dr.IsEntryTypeNull AndAlso dr.EntryType = 9 Then
                dr.Description = "     " & dr.Description
            End If


            ' Hours come from the first positive value among HoursAfter, HoursBefore and HoursVac.
            ' For example, after 0 and before 2.5 gives 2.5. If none is positive, Hours is kept.
            If Not dr.IsHoursAfterNull AndAlso dr.HoursAfter > 0 Then
                dr.Hours = dr.HoursAfter
            ElseIf Not dr.IsHoursBeforeNull AndAlso dr.HoursBefore > 0 Then
                dr.Hours = dr.HoursBefore
            ElseIf Not dr.IsHoursVacNull AndAlso dr.HoursVac > 0 Then
                dr.Hours = dr.HoursVac
            End If

            ' Null hours become 0, so weekly totals later treat these rows as zero.
            If dr.IsHoursNull Then
                dr.Hours = 0
            End If
        Next
    End Sub

    ' ---------------------------------------------------------------------------
    ' Load dataset with the list of families selected
    ' ---------------------------------------------------------------------------
    Protected Overridable Function GetSelectedID() As DataTable
        Dim adp As New EVNEFEN.dsReportsTableAdapters.dtFamilyStatementLargeTableAdapter
        ' Print reads the SelectedID column of this result to find which families to export.
        Return adp.GetDataBySelectedID()
    End Function
    ''' <summary>
    ''' Fills the statement table for all selected families in one query, then runs the same
    ''' post-processing as the per-family path. This version also inserts weekly total hours rows.
    ''' </summary>
    Protected Overridable Sub FillDataAllSelectedFamily()
        'Build the SQL statement.

        Dim strSQL As String = "SELECT        Families.ID, Families.GuardiansTitle, Families.GuardiansFirstName, Families.GuardiansSurname, Families.GuardiansStreet, " & _
        " Families.GuardiansTitle & ' ' & Families.GuardiansFirstName & ' ' & Families.GuardiansSurname AS InvoiceTo, Families.BPayReferenceNumber, Families.Email, Families.Email2, IncludeEmail1 ,IncludeEmail2, " & _
        " Classifications.Name & ' ' & Classifications.Text1 & ' ' & Classifications.Text2 AS Address2, Classifications.Name as Suburb, Classifications.Text1 as State, Classifications.Text2  as PostCode, " & _
        " Transactions.SessionName, Children.Surname & ' ' & Children.FirstName AS ChildsName, Transactions.YearWeek, Transactions.TransDate,  Transactions.Hours, " & _
        " Transactions.Amount , " & _
        " Transactions.CCBAmount, " & _
        " Transactions.Surcharge, Children.ID AS CHILDID, Children.FamilyID, Transactions.EntryType, Transactions.EntryID, Children.ChildrenGuid, Children.FamilyGuid, " & _
        " EntryType & FeeGenerated AS FeesPlusGenerated, " & _
        " Transactions.Description, Transactions.EnrolmentID, Children.YTDAbsences AS YTD, Transactions.ExcursionCost, Transactions.SessionType  " & _
        " FROM            ((((Families LEFT OUTER JOIN" & _
        " Classifications ON Families.GuardiansSuburbGuid = Classifications.ClassificationsGuid) INNER JOIN" & _
        " ReportSelection ON Families.ID = ReportSelection.SelectedID) INNER JOIN" & _
        " Children ON Children.FamilyID = Families.ID) INNER JOIN" & _
        " Transactions ON Children.ID = Transactions.ChildID)" & _
        " WHERE        ((Transactions.ISCaseID is NULL or Transactions.ISCaseID = '') and Transactions.TransDate BETWEEN #" & FromDate.ToString("MM\/dd\/yyyy") & "# AND #" & ToDate.ToString("MM\/dd\/yyyy") & "#) AND (EntryType & FeeGenerated <> '20')  " & _
        " AND ((EntryType & ' ' & Amount <> '15 0' )) " & _
        " ORDER BY Families.GuardiansTitle & ' ' & Families.GuardiansFirstName & ' ' & Families.GuardiansSurname, Children.Surname & ' ' & Children.FirstName, " & _
        " Transactions.TransDate,Transactions.Description "


        ' Preschool centres get their own copy of the query, filtered and ordered with the same
        ' rules.
        If clsCentreDetails.CentreType = TypeOfCentre.PreSchool Then
            strSQL = "SELECT        Families.ID, Families.GuardiansTitle, Families.GuardiansFirstName, Families.GuardiansSurname, Families.GuardiansStreet, " & _
             " Families.GuardiansTitle & ' ' & Families.GuardiansFirstName & ' ' & Families.GuardiansSurname AS InvoiceTo, Families.BPayReferenceNumber, Families.Email, Families.Email2, IncludeEmail1 ,IncludeEmail2, " & _
             " Classifications.Name & ' ' & Classifications.Text1 & ' ' & Classifications.Text2 AS Address2, Classifications.Name as Suburb, Classifications.Text1 as State, Classifications.Text2  as PostCode, " & _
             " Transactions.SessionName, Children.Surname & ' ' & Children.FirstName AS ChildsName, Transactions.YearWeek, Transactions.TransDate,  Transactions.Hours, " & _
             " Transactions.Amount , " & _
             " Transactions.CCBAmount, " & _
             " Transactions.Surcharge, Children.ID AS CHILDID, Children.FamilyID, Transactions.EntryType, Transactions.EntryID, Children.ChildrenGuid, Children.FamilyGuid, " & _
             " EntryType & FeeGenerated AS FeesPlusGenerated, " & _
             " Transactions.Description, Transactions.EnrolmentID, Children.YTDAbsences AS YTD, Transactions.ExcursionCost, Transactions.SessionType " & _
             " FROM            ((((Families LEFT OUTER JOIN" & _
             " Classifications ON Families.GuardiansSuburbGuid = Classifications.ClassificationsGuid) INNER JOIN" & _
             " ReportSelection ON Families.ID = ReportSelection.SelectedID) INNER JOIN" & _
             " Children ON Children.FamilyID = Families.ID) INNER JOIN" & _
             " Transactions ON Children.ID = Transactions.ChildID)" & _
             " WHERE        ((Transactions.ISCaseID is NULL or Transactions.ISCaseID = '') and Transactions.TransDate BETWEEN #" & FromDate.ToString("MM\/dd\/yyyy") & "# AND #" & ToDate.ToString("MM\/dd\/yyyy") & "#) AND (EntryType & FeeGenerated <> '20')  " & _
             " AND ((EntryType & ' ' & Amount <> '15 0' )) " & _
             " ORDER BY Families.GuardiansTitle & ' ' & Families.GuardiansFirstName & ' ' & Families.GuardiansSurname, Children.Surname & ' ' & Children.FirstName, " & _
             " Transactions.TransDate,Transactions.Description "
        End If


        Dim ResultsDataTable As New DataTable

        gblDBConnector.GetDataTable(strSQL)
        Dim da As New EVNEFEN.dsReportsTableAdapters.dtFamilyStatementLargeTableAdapter

        ' Clears and refills the statement table. ProcessEnrolmentID must run before
        ' Add_OB_To_Dataset so that hours are set before weekly totals are counted.
        CType(ReportData, dsReports).dtFamilyStatementLarge.Clear()
        gblDBConnector.FillDataTable(CType(ReportData, dsReports).dtFamilyStatementLarge, strSQL)

        ProcessEnrolmentID(CType(ReportData, dsReports).dtFamilyStatementLarge)
        Add_OB_To_Dataset(CType(ReportData, dsReports).dtFamilyStatementLarge, FromDate)

    End Sub

    Private Sub AddReceiptNo(table As DataTable)
        For Each row As DataRow In table.Rows
            If NumCheck(row("EntryType")) = 1 AndAlso NumCheck(row("EntryID")) > 0 Then
                Dim ReceiptNo As Long = 0
                ' The receipt number replaces the description as well, so receipt rows print the
                ' number. Rows whose lookup gives 0 are left unchanged.
                ReceiptNo = gblDBConnector.GetSQLValue("Select ReceiptNo from Receipt Where ID = " & row("EntryID"))
                If ReceiptNo > 0 Then
                    row("ReceiptNo") = ReceiptNo
                    row("Description") = ReceiptNo
                End If

            End If
        Next
    End Sub

    ' ---------------------------------------------------------------------------
    ' Load dataset with one familly details
    ' ---------------------------------------------------------------------------
    Protected Overridable Overloads Sub FillDataByFamilyID(ByVal familyId As Integer)
        ' Same query as the all-families version, narrowed by Families.ID and still requiring the
        ' family to be in ReportSelection. Dates are written as #MM/dd/yyyy# literals. Rows with
        ' an ISCaseID are excluded, as are rows whose EntryType and FeeGenerated joined as text
        ' give '20', and type 15 rows whose amount is 0.
        Dim strSQL As String = "SELECT        Families.ID, Families.GuardiansTitle, Families.GuardiansFirstName, Families.GuardiansSurname, Families.GuardiansStreet, " & _
        " Families.PartnersFirstname, Families.PartnersSurname, " & _
        " Families.GuardiansTitle & ' ' & Families.GuardiansFirstName & ' ' & Families.GuardiansSurname AS InvoiceTo, Families.BPayReferenceNumber, Families.Email, Families.Email2, IncludeEmail1, IncludeEmail2, " & _
        " Classifications.Name & ' ' & Classifications.Text1 & ' ' & Classifications.Text2 AS Address2, Classifications.Name as Suburb, Classifications.Text1 as State, Classifications.Text2  as PostCode, " & _
        " Transactions.SessionName, Children.Surname & ' ' & Children.FirstName AS ChildsName, Transactions.YearWeek, Transactions.TransDate,  Transactions.Hours, " & _
        " Transactions.Amount,  Transactions.CCBAmount, " & _
        " Transactions.Surcharge, Children.ID AS CHILDID, Children.FamilyID, Transactions.EntryType, Transactions.EntryID, " & _
        " EntryType & FeeGenerated AS FeesPlusGenerated,  Transactions.Description, Transactions.EnrolmentID," & _
        " Children.YTDAbsences AS YTD, Transactions.ExcursionCost, Transactions.SessionType" & _
        " FROM            ((((Families LEFT OUTER JOIN" & _
        " Classifications ON Families.GuardiansSuburbGuid = Classifications.ClassificationsGuid) INNER JOIN" & _
        " ReportSelection ON Families.ID = ReportSelection.SelectedID) INNER JOIN" & _
        " Children ON Children.FamilyID = Families.ID) INNER JOIN" & _
        " Transactions ON Children.ID = Transactions.ChildID)" & _
        " WHERE      (Families.ID = " & familyId & ") AND  ((Transactions.ISCaseID is NULL or Transactions.ISCaseID = '') and Transactions.TransDate BETWEEN #" & FromDate.ToString("MM\/dd\/yyyy") & "# AND #" & ToDate.ToString("MM\/dd\/yyyy") & "#) and (EntryType & FeeGenerated <> '20')  " & _
        " AND ((EntryType & ' ' & Amount <> '15 0' )) " & _
        " ORDER BY Families.GuardiansTitle & ' ' & Families.GuardiansFirstName & ' ' & Families.GuardiansSurname, Children.Surname & ' ' & Children.FirstName, " & _
        " Transactions.TransDate,Transactions.Description "


        If clsCentreDetails.CentreType = TypeOfCentre.PreSchool Then
            strSQL = "SELECT        Families.ID, Families.GuardiansTitle, Families.GuardiansFirstName, Families.GuardiansSurname, Families.GuardiansStreet, " & _
         " Families.PartnersFirstname, Families.PartnersSurname, " & _
         " Families.GuardiansTitle & ' ' & Families.GuardiansFirstName & ' ' & Families.GuardiansSurname AS InvoiceTo, Families.BPayReferenceNumber, Families.Email, Families.Email2, Families.IncludeEmail1, Families.IncludeEmail2, " & _
         " Classifications.Name & ' ' & Classifications.Text1 & ' ' & Classifications.Text2 AS Address2, Classifications.Name as Suburb, Classifications.Text1 as State, Classifications.Text2  as PostCode, " & _
         " Transactions.SessionName, Children.Surname & ' ' & Children.FirstName AS ChildsName, Transactions.YearWeek, Transactions.TransDate,  Transactions.Hours, " & _
         " Transactions.Amount,  Transactions.CCBAmount, " & _
         " Transactions.Surcharge, Children.ID AS CHILDID, Children.FamilyID, Transactions.EntryType, Transactions.EntryID, " & _
         " EntryType & FeeGenerated AS FeesPlusGenerated,  Transactions.Description, Transactions.EnrolmentID," & _
         " Children.YTDAbsences AS YTD, Transactions.ExcursionCost, Transactions.SessionType" & _
         " FROM            ((((Families LEFT OUTER JOIN" & _
         " Classifications ON Families.GuardiansSuburbGuid = Classifications.ClassificationsGuid) INNER JOIN" & _
         " ReportSelection ON Families.ID = ReportSelection.SelectedID) INNER JOIN" & _
         " Children ON Children.FamilyID = Families.ID) INNER JOIN" & _
         " Transactions ON Children.ID = Transactions.ChildID)" & _
         " WHERE      (Families.ID = " & familyId & ") AND  ((Transactions.ISCaseID is NULL or Transactions.ISCaseID = '') and Transactions.TransDate BETWEEN #" & FromDate.ToString("MM\/dd\/yyyy") & "# AND #" & ToDate.ToString("MM\/dd\/yyyy") & "#) and (EntryType & FeeGenerated <> '20')  " & _
         " AND ((EntryType & ' ' & Amount <> '15 0' )) " & _
         " ORDER BY Families.GuardiansTitle & ' ' & Families.GuardiansFirstName & ' ' & Families.GuardiansSurname, Children.Surname & ' ' & Children.FirstName, " & _
         " Transactions.TransDate,Transactions.Description "
        End If


        Dim da As New EVNEFEN.dsReportsTableAdapters.dtFamilyStatementLargeTableAdapter

        ' Clearing first keeps each family's PDF free of rows from the previous family, since
        ' Print calls this once per family with the same dataset.
        CType(ReportData, dsReports).dtFamilyStatementLarge.Clear()
        gblDBConnector.FillDataTable(CType(ReportData, dsReports).dtFamilyStatementLarge, strSQL)

        ProcessEnrolmentID(CType(ReportData, dsReports).dtFamilyStatementLarge)
        ' Uses the per-family balance step, so single-family PDFs contain no weekly total hours
        ' rows.
        Add_OB_To_Dataset_By_FamilyID(CType(ReportData, dsReports).dtFamilyStatementLarge, FromDate, familyId)

        ' Refreshing report source.
        Rpt.Refresh()

    End Sub

    ''' <summary>
    ''' Load family details
    ''' </summary>
    ''' <param name="familyid">The family ID</param>
    ''' <remarks></remarks>
    Protected Overridable Sub FillFamilyDetails(ByVal familyid As Integer)
        Dim da As New EVNEFEN.dsReportsTableAdapters.dtFamilyDetailsTableAdapter
        ' Fills family details for the report. The table is not cleared here before the fill.
        da.FillByFamilyID(CType(ReportData, dsReports).dtFamilyDetails, familyid)
    End Sub

    ' ---------------------------------------------------------------------------
    '   Check for record returned for a familly;
    '   Print if data is found
    ' ---------------------------------------------------------------------------
    Protected Overridable Function HasRecord() As Boolean
        ' Opening balance rows count as well as transactions, so a family with no transactions in
        ' the range can still produce a statement.
        Return CType(ReportData, dsReports).dtFamilyStatementLarge.Rows.Count > 0
    End Function

    ' ---------------------------------------------------------------------------
    '   Return the file name
    ' ---------------------------------------------------------------------------
    Protected Overridable Function GetFileName() As String
        ' The name comes from the first row. Surname A with first name B gives A_B.pdf in the
        ' export folder.
        Return CType(ReportData, dsReports).dtFamilyStatementLarge.Rows(0).Item("GuardiansSurname") & "_" & CType(ReportData, dsReports).dtFamilyStatementLarge.Rows(0).Item("GuardiansFirstName") & ".pdf"
    End Function

    Protected Overridable Function GetEmail() As String
        ' Reads the first statement row. Opening balance rows from the per-family step carry
        ' Email, as do transaction rows.
        Return CType(ReportData, dsReports).dtFamilyStatementLarge.Rows(0).Item("Email").ToString
    End Function

    Protected Overridable Function IncludeEmail1() As String
        Dim ReturnValue As String = ""
        ' CBool parses the text "True" or "False". An empty string from a null value throws rather
        ' than returning False.
        If CBool(CType(ReportData, dsReports).dtFamilyStatementLarge.Rows(0).Item("IncludeEmail1").ToString) Then
            ReturnValue = CType(ReportData, dsReports).dtFamilyStatementLarge.Rows(0).Item("Email").ToString
        End If
        Return ReturnValue
    End Function

    Protected Overridable Function GetEmail2() As String

        Dim ReturnValue As String = ""

        ' Compares the text result of dbNullCheck with "True". This returns Email2 only when
        ' IncludeEmail2 reads exactly "True".
        If dbNullCheck(ReportData.Tables("dtFamilyStatementLarge").Rows(0).Item("IncludeEmail2").ToString) = "True" Then
            ReturnValue = ReportData.Tables("dtFamilyStatementLarge").Rows(0).Item("Email2").ToString
        End If

        Return ReturnValue

    End Function

    Protected Overridable Function IncludeEmail2() As String

        ' Returns the raw flag as text, for example "True", not an address.
        Return CType(ReportData, dsReports).dtFamilyStatementLarge.Rows(0).Item("IncludeEmail2").ToString


    End Function

    Protected Overridable Function GetGuardiansName() As String
        ' Forms "First Surname". Print uses it for progress reports and as the name written to the
        ' email log.
        Return CType(ReportData, dsReports).dtFamilyStatementLarge.Rows(0).Item("GuardiansFirstName") & " " & CType(ReportData, dsReports).dtFamilyStatementLarge.Rows(0).Item("GuardiansSurname")
    End Function

    Protected Overridable Function GetPartnersName() As String
        ' Reads its columns from the first statement row, the same way as GetGuardiansName.
        Return CType(ReportData, dsReports).dtFamilyStatementLarge.Rows(0).Item("PartnerFirstName") & " " & CType(ReportData, dsReports).dtFamilyStatementLarge.Rows(0).Item("PartnerSurname")
    End Function

    Protected Sub OnProgress(ByVal count As Integer, ByVal name As String)
        ' Lets derived classes raise Progress, since a class cannot raise its base class's events
        ' directly.
        RaiseEvent Progress(Me, count, name)
    End Sub

    Protected Sub OnStartingProcess(ByVal max As Integer)
        ' Lets derived classes announce the total count before a run starts.
        RaiseEvent StartingProcess(Me, max)
    End Sub

    ''' <summary>
    ''' Print raises this once with the number of selected families, before the export loop begins.
    ''' </summary>
    Public Event StartingProcess(ByVal sender As Object, ByVal max As Integer)
    ''' <summary>
    ''' The count is the family's position in the run. Per-child updates from the per-family balance
    ''' step send -1 instead.
    ''' </summary>
    Public Event Progress(ByVal sender As Object, ByVal count As Integer, ByVal name As String)
    ''' <summary>
    ''' Send printing command to creystal report
    ''' </summary>
    ''' <param name="strPDFPath">The path of output file</param>
    ''' <remarks></remarks>
    Private Sub PrintReport(ByVal strPDFPath As String)

        ' Exports the report as it stands, with the data currently loaded, as a PDF at the given
        ' path.
        Dim diskOpts As New CrystalDecisions.Shared.DiskFileDestinationOptions
        Dim formatOpts As New CrystalDecisions.Shared.PdfRtfWordFormatOptions
        ' Creates the email folder if it is missing, since Print builds every export path from
        ' that folder.
        If Directory.Exists(EmailFolder) = False Then
            Directory.CreateDirectory(EmailFolder)
        End If

        diskOpts.DiskFileName = strPDFPath

        With Rpt.ExportOptions
            .ExportDestinationType = ExportDestinationType.DiskFile
            .ExportFormatType = ExportFormatType.PortableDocFormat
            .DestinationOptions = diskOpts
            .FormatOptions = formatOpts
        End With

        ' An export failure shows a message, and Print then skips emailing that file.
        mExportSucceeded = False
        Try
            Rpt.Export()
            mExportSucceeded = True

        Catch ex As Exception
            ' Shows the error and carries on with the next family instead of stopping the run.
            MsgBox(ex.Message)
        End Try
    End Sub

    ' ---------------------------------------------------------------------------
    ' Print the report
    ' ---------------------------------------------------------------------------
    Public Sub Print(ByVal ExportOption As String)
        ' ExportOption can be either ToPDF or ToEmail
        Dim count As Integer

        Dim strPDFPath As String
        Dim FolderToSave As String = EmailFolder
        ' Preschool centres hide the absence-related objects Text4, AbsCount1 and Text6.
        Dim IsCCMSWeekly As Boolean = (clsCentreDetails.CentreType = TypeOfCentre.PreSchool)

        'Initialse the report
        InitReport()
        ' Order matters: SetBPAY and SetLayout need the report from InitReport, and LoadData needs
        ' both the report and the dataset.
        SetBPAY()
        SetLayout()
        LoadData()

        ' The report is bound to the dataset here. Each per-family fill then clears and refills
        ' its tables and refreshes the report.
        Rpt.SetDataSource(ReportData)

        ' flag use later of whether or not we had errors
        ' with emails so that we can message the user.
        Dim EmailErrorsFlag As Boolean = False

        ' Only the exact strings ToPDF and ToEmail take the per-family export loop. Any other
        ' value opens the viewer instead.
        If (ExportOption = "ToPDF") Or (ExportOption = "ToEmail") Then


            ' The report is disposed when this block ends, so it cannot be exported again after
            ' the loop.
            Using Rpt


                Dim dtFam As New DataTable
                dtFam = GetSelectedID()

                RaiseEvent StartingProcess(Me, dtFam.Rows.Count)

                ' The date range prints as dd/MM/yyyy, for example 'For 01/03/2024 To 31/03/2024'.
                Rpt.DataDefinition.FormulaFields("DateRange").Text = "'For " & FromDate.ToString("dd\/MM\/yyyy") & " To " & ToDate.ToString("dd\/MM\/yyyy") & "'"
                Rpt.ReportDefinition.ReportObjects("fldBond").ObjectFormat.EnableSuppress = Not (ShowBond)
                Rpt.ReportDefinition.ReportObjects("txtCurrentBond").ObjectFormat.EnableSuppress = Not (ShowBond)

                Rpt.ReportDefinition.ReportObjects("Text4").ObjectFormat.EnableSuppress = IsCCMSWeekly
                Rpt.ReportDefinition.ReportObjects("AbsCount1").ObjectFormat.EnableSuppress = IsCCMSWeekly
                Rpt.ReportDefinition.ReportObjects("Text6").ObjectFormat.EnableSuppress = IsCCMSWeekly

                ' Rows with a null SelectedID are skipped. The count goes up for every family that
                ' is filled, even one that ends up with no rows.
                For Each dr As DataRow In dtFam.Rows
                    If Not IsDBNull(dr("SelectedID")) Then
                        'Load Reportdata
                        FillDataByFamilyID(dr("SelectedID"))
                        count += 1

                        'Load family details 
                        FillFamilyDetails(dr("SelectedID"))

                        ' Families with no rows produce no PDF and no email.
                        If HasRecord() Then
                            RaiseEvent Progress(Me, count, GetGuardiansName)
                            strPDFPath = FolderToSave & GetFileName()
                            PrintReport(strPDFPath)
                            ' Only an export that succeeded is emailed, which avoids attaching a
                            ' missing or stale file.
                            If ExportOption = "ToEmail" AndAlso mExportSucceeded Then

                                Dim theEmail As String

                                ' Addresses are trimmed and lowercased. An empty result means that
                                ' address is skipped.
                                theEmail = Trim(GetEmail).ToLower
                                Dim theEmail2 As String = Trim(GetEmail2).ToLower

                                Try

                                    Dim DataRows() As DataRow
                                    ' The family's Message is cleared before sending, so only
                                    ' errors from this run remain. It is written only when exactly
                                    ' one row matches.
                                    DataRows = FamiliesTable.Select("ID = " & dr("SelectedID"))
                                    If DataRows.Length = 1 Then
                                        DataRows(0)("Message") = ""
                                    End If

                                    'only send if they are a family that has an email adress
                                    If theEmail.Length > 0 Then
                                        ' Both sends use the centre's email address as the sender
                                        ' and attach the same PDF. The log entry is written only
                                        ' if SendMail returns without throwing.
                                        SendMail(clsCentreDetails.EmailAddress, theEmail, EmailSubject, EmailMessage, New String() {strPDFPath}, New String() {})
                                        LogEmail(GetGuardiansName, theEmail)

                                    End If

                                    'only send if they are a family that has an email 2 address
                                    If theEmail2.Length > 0 Then
                                        ' If the first send throws, the second address is not
                                        ' tried, because control goes straight to the Catch block.
                                        SendMail(clsCentreDetails.EmailAddress, theEmail2, EmailSubject, EmailMessage, New String() {strPDFPath}, New String() {})
                                        LogEmail(GetGuardiansName, theEmail2)

                                    End If

                                Catch ex As Exception
                                    ' The local flag drives the message box at the end of this
                                    ' run, while mEmailErrors is visible to callers through
                                    ' EmailErrors.
                                    EmailErrorsFlag = True
                                    mEmailErrors = True
                                    Dim DataRows() As DataRow
                                    DataRows = FamiliesTable.Select("ID = " & dr("SelectedID"))
                                    If DataRows.Length = 1 Then
                                        ' The inner exception's message is used when there is one,
                                        ' otherwise the outer message.
                                        If ex.InnerException IsNot Nothing Then
                                            DataRows(0)("Message") = ex.InnerException.Message
                                        Else
                                            DataRows(0)("Message") = ex.Message
                                        End If
                                    End If

                                End Try

                            End If

                        End If
                    End If
                Next
            End Using

        Else
            'Use date range from the word processing parameter form
            Rpt.DataDefinition.FormulaFields("DateRange").Text = "'For " & FromDate.ToString("dd\/MM\/yyyy") & " To " & ToDate.ToString("dd\/MM\/yyyy") & "'"
            ' The viewer path applies the same bond and preschool suppression rules as the export
            ' path.
            Rpt.ReportDefinition.ReportObjects("fldBond").ObjectFormat.EnableSuppress = Not (ShowBond)
            Rpt.ReportDefinition.ReportObjects("txtCurrentBond").ObjectFormat.EnableSuppress = Not (ShowBond)

            Rpt.ReportDefinition.ReportObjects("Text4").ObjectFormat.EnableSuppress = IsCCMSWeekly
            Rpt.ReportDefinition.ReportObjects("AbsCount1").ObjectFormat.EnableSuppress = IsCCMSWeekly
            Rpt.ReportDefinition.ReportObjects("Text6").ObjectFormat.EnableSuppress = IsCCMSWeekly

            'Fill dataset
            FillDataAllSelectedFamily()

            'Show Viewer
            Dim viewer As New frmFamilyStatementsViewer(Rpt)
            ' The viewer receives the report directly, and this path has no Using block to dispose
            ' it.
            viewer.Show()
        End If


        ' The Using block above has closed the crystal report.
        If ExportOption = "ToPDF" Then
            ' leave the report printing
        ElseIf ExportOption = "ToEmail" Then
            ' Only the email path tells the user about failures. Details are left in
            ' FamiliesTable's Message column.
            If EmailErrorsFlag Then
                MsgBox("There were errors sending emails please check the message column", MsgBoxStyle.OkOnly, "Email errors")
            End If
        End If


    End Sub

    ' ---------------------------------------------------------------------------
    ' Log Email
    ' ---------------------------------------------------------------------------
    Protected Sub LogEmail(ByVal FamName As String, ByVal email As String)
        ' Inserts one log row of type 1 with the family name, the address and the current time as
        ' yyyy/MM/dd HH:mm:ss text.
        Dim thisCon As MySqlConnection
        Dim thisCommand As MySqlCommand
        Dim strSQL As String

        'Open Connections
        thisCon = New MySqlConnection(gblConnectionString)
        thisCommand = New MySqlCommand


        ' Values are passed as parameters, so apostrophes in names or addresses need no escaping.
        strSQL = "Insert into LogFile (LOGTYPE,LOGNAME,EMAILADDRESS,LOGDATE) values(1,@LogName,@EmailAddress,@LogDate)"

        'Run the SQL
        Try

            'Set the comand text
            thisCommand.Connection = thisCon
            thisCommand.CommandText = strSQL
            thisCommand.Parameters.AddWithValue("@LogName", FamName)
            thisCommand.Parameters.AddWithValue("@EmailAddress", email)
            thisCommand.Parameters.AddWithValue("@LogDate", Now.ToString("yyyy\/MM\/dd HH:mm:ss"))

            thisCon.Open()
            thisCommand.ExecuteNonQuery()

        Catch ex As Exception


        Finally
            ' The connection is released in Finally. Errors in the Catch block are ignored, so a
            ' failed log write never stops sending.
            thisCon.Close()
            thisCon.Dispose()

        End Try
    End Sub

End Class
