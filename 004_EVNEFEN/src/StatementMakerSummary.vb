' Builds a weekly summary family statement in a Crystal Reports document. For each selected child,
' it turns the transactions between FromDate and ToDate into one row per child per year-week, with
' an opening-balance row ahead of them and a running balance on each week row. The fill methods
' load dtFamilyStatementTrans, and ProcessEnrolmentID derives one dtFamilyStatementLarge row per
' child from it. The Add_OB methods then add opening balance, absences, class and bond to those
' child rows and build dtFamilyStatementSummary from the sorted transactions. InitReport creates
' the report, the typed dataset and the cached session table that the Add_OB methods read, so it
' has to run before them. The other overrides set report sections and formula fields from the
' display flags, or read the first child row for the file name, email and guardian name.
Imports CrystalDecisions.ReportSource
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.Shared
Imports MySql.Data.MySqlClient
''' <summary>
''' Specialises StatementMaker for the summary layout; every dataset access in this class goes
''' through the shadowed ReportData property, so the base's dataset has to be a
''' FamilyStatementSummary.
''' </summary>
Public Class StatementMakerSummary
    Inherits StatementMaker

    Public Sub New()
        MyBase.New()
    End Sub

    ''' <summary>
    ''' The base's dataset, typed as this report's FamilyStatementSummary.
    ''' </summary>
    Protected Shadows Property ReportData() As FamilyStatementSummary
        Get
            ' CType throws an InvalidCastException if the base holds a dataset of another type,
            ' which is why InitReport assigns a new FamilyStatementSummary before anything reads
            ' this property.
            Return CType(MyBase.ReportData, FamilyStatementSummary)
        End Get
        Set(ByVal value As FamilyStatementSummary)
            MyBase.ReportData = value
        End Set
    End Property

    Protected Overrides Sub InitReport()
        ' The section, object and formula names used by SetBPAY, SetLayout and LoadData all refer
        ' to this report's definition, so they change together with it.
        Rpt = New crtFamilyStatementsSummary()
        ' ReportData is replaced with an empty dataset, so rows from a previous run are dropped.
        ' The cached mSessionClass table filled next maps Sessions.ID to its classification Code
        ' and Name, and the ShowClass lookup in both Add_OB methods selects from it by ID.
        ReportData = New FamilyStatementSummary()
        'cache this session table query so subsequent queries don't requery
        mSessionClass = Vars.gblDBConnector.GetDataTable("Select Sessions.ID,Sessions.ClassID,Classifications.Code,Classifications.Name from Sessions, Classifications where Sessions.ClassID = Classifications.ID")
    End Sub

    Protected Overrides Sub SetBPAY()

        ' Only the hiding case is handled: when ShowBPAY is true, the logo, biller code and
        ' reference number keep whatever suppression the report definition gives them.
        If Not ShowBPAY Then
            Try
                ' A missing object name makes Item throw, and the catch reports it in a message
                ' box; objects after the failing one are then not suppressed.
                Rpt.ReportDefinition.ReportObjects.Item("PictureBpay").ObjectFormat.EnableSuppress = True
                Rpt.ReportDefinition.ReportObjects.Item("BPayBillerCode1").ObjectFormat.EnableSuppress = True
                Rpt.ReportDefinition.ReportObjects.Item("BPayReferenceNumber1").ObjectFormat.EnableSuppress = True
            Catch ex As Exception
                MsgBox(ex.Message, , "Adding BPay Logo")
            End Try
        End If

    End Sub
    Protected Overrides Sub SetLayout()
        ' With envelope layout the family details header is shown and the Invoice To header
        ' hidden; without it neither section is touched, so both keep the report's own settings.
        If EnvelopLayout Then 'SHOW no invoice details in header. invoice address in envelope
            Rpt.ReportDefinition.Sections.Item("GroupHeaderSection1").SectionFormat.EnableSuppress = False 'SHOW Family Details
            Rpt.ReportDefinition.Sections.Item("GroupHeaderSection4").SectionFormat.EnableSuppress = True  'HIDE Invoice TO
        End If

        ' Unlike the envelope case, both flags below set suppression in both directions, so these
        ' two footers always follow ShowFamilyReference and ShowEasyPay whatever the report
        ' defines.
        If ShowFamilyReference Then
            Rpt.ReportDefinition.Sections.Item("GroupFooterSection7").SectionFormat.EnableSuppress = False 'Family References
        Else
            Rpt.ReportDefinition.Sections.Item("GroupFooterSection7").SectionFormat.EnableSuppress = True 'Family References


        End If

        If ShowEasyPay Then
            Rpt.ReportDefinition.Sections.Item("GroupFooterSection6").SectionFormat.EnableSuppress = False 'EASY Pay

        Else
            Rpt.ReportDefinition.Sections.Item("GroupFooterSection6").SectionFormat.EnableSuppress = True 'EASY Pay
        End If

    End Sub
    Protected Overrides Sub LoadData()
        Dim strSQL As String
        Dim SignatureFound As Boolean
        Dim SignatureCreateAuth As Boolean
        Dim SignatoryText As String

        ' The centre record is read with suburb, state and postcode taken from the joined
        ' Classifications row; the LEFT OUTER JOIN keeps the centre even when SuburbGuid matches
        ' nothing. Each BSC, ASC and VAC approval gets its label only when the column is non-null,
        ' so an absent approval stays null rather than becoming a bare label.
        strSQL = "SELECT        CentreDetails.Name, 'ABN: ' & CentreDetails.ABN AS CentreABN, CentreDetails.Street, Classifications.Name AS Suburb, Classifications.Text1 AS State, " & _
                                        " Classifications.Text2 AS PostCode, CentreDetails.Phone, CentreDetails.Fax, Classifications.Name & ' ' & Classifications.Text1 & ' ' & Classifications.Text2 AS Address2, " & _
                                        " 'Phone: ' & CentreDetails.Phone & '   Fax: ' & CentreDetails.Fax AS CentrePhoneFaxDetails, CentreDetails.TypeOfCentre, CentreDetails.CCBApprovalIDLDC, CentreDetails.CCBApprovalIDPS, " & _
                                        " IF(IsNull(CentreDetails.CCBApprovalIDBSC), NULL, ' BSC : ' & CentreDetails.CCBApprovalIDBSC) AS CCBApprovalIDBSC, " & _
                                        " IF(IsNull(CentreDetails.CCBApprovalIDASC), NULL, ' ASC : ' & CentreDetails.CCBApprovalIDASC) AS CCBApprovalIDASC, " & _
                                        " IF(IsNull(CentreDetails.CCBApprovalIDVAC), NULL, ' VAC : ' & CentreDetails.CCBApprovalIDVAC) AS CCBApprovalIDVAC, CentreDetails.CCBApprovalIDOCC, " & _
                                        " StatementMessage, BPayBillerCode FROM            (CentreDetails LEFT OUTER JOIN Classifications ON CentreDetails.SuburbGuid = Classifications.ClassificationsGuid)"

        ReportData.dtCentreDetails.Clear()
        ' With EnforceConstraints off, the typed dataset does not check keys and null rules during
        ' the fill, so query rows that break its schema constraints do not raise a constraint
        ' exception.
        ReportData.EnforceConstraints = False
        Vars.gblDBConnector.FillDataTable(ReportData.dtCentreDetails, strSQL)
        ' Only the first centre row is used. When the table is empty, the signature flags keep
        ' their default False and SignatoryText stays Nothing, which VB compares equal to "". The
        ' title then falls back to Authorized Signature, and both signature footers are hidden
        ' unless BPAY keeps section 5.
        If ReportData.dtCentreDetails.Rows.Count > 0 Then
            ' LoadImage is given the first row, a column name and a path; the signature and
            ' statement logo paths come from clsCentreDetails, not from the query.
            LoadImage(ReportData.dtCentreDetails.Rows(0), "DigitalSignature", clsCentreDetails.SigPath)
            LoadImage(ReportData.dtCentreDetails.Rows(0), "DigitalLogo", clsCentreDetails.StatementLogoPath)

            ' Trim of a blank or whitespace-only path gives "", so only a path with visible
            ' characters counts as a signature.
            If Trim(clsCentreDetails.SigPath) <> "" Then
                SignatureFound = True
            Else
                SignatureFound = False
            End If

            SignatureCreateAuth = False

            SignatoryText = ""
            ' Builds the title from position and name: position Director with no name gives
            ' "Director", both set gives "Director : Name", and only a name gives " : Name" with a
            ' leading space. Either part being non-blank marks that signatory text exists.
            If Trim(clsCentreDetails.SignatoryPosition) <> "" Then
                SignatoryText = clsCentreDetails.SignatoryPosition
                SignatureCreateAuth = True
            End If

            If Trim(clsCentreDetails.SignatoryName) <> "" Then
                SignatoryText &= " : " & clsCentreDetails.SignatoryName
                SignatureCreateAuth = True
            End If

            ' A signature image path without any signatory position or name is treated as no
            ' signature at all.
            If Not SignatureCreateAuth Then
                SignatureFound = False
            End If
        End If

        ' Footer section 5 is hidden only when there is neither a signature nor BPAY, so it stays
        ' visible whenever ShowBPAY is true, even with no signature.
        If Not SignatureFound Then
            If Not ShowBPAY Then
                Rpt.ReportDefinition.Sections.Item("GroupFooterSection5").SectionFormat.EnableSuppress = True
            End If
        End If

        ' Footer section 3 depends only on signatory text, not on whether a signature image path
        ' exists.
        If Not SignatureCreateAuth Then
            Rpt.ReportDefinition.Sections.Item("GroupFooterSection3").SectionFormat.EnableSuppress = True
        End If

        If SignatoryText = "" Then
            SignatoryText = "Authorized Signature"
        End If


        ' Crystal formula text has to be a quoted string literal, so the value is wrapped in
        ' single quotes and each embedded quote is doubled: Manager's Office becomes 'Manager''s
        ' Office'. Without the doubling, an apostrophe would end the literal early and the formula
        ' would not compile.
        Rpt.DataDefinition.FormulaFields.Item("SignatureTitle").Text = "'" & SignatoryText.Replace("'", "''") & "'"

        ' Same quoting rule for the statement header text, so an apostrophe in
        ' FamilyStatementHeader cannot break the formula.
        Rpt.DataDefinition.FormulaFields.Item("FamilyStatement").Text = "'" & Replace(FamilyStatementHeader, "'", "''") & "'"

    End Sub


    ''' <summary>
    ''' Runs after ProcessEnrolmentID has built one dtFamilyStatementLarge row per child. The first
    ''' pass reads every child of the families in ReportSelection and stores opening balance,
    ''' absences, class suffix and bond on that child's row. The second pass walks
    ''' dtFamilyStatementTrans in sorted order and appends week rows to dtFamilyStatementSummary,
    ''' carrying a running balance per child.
    ''' </summary>
    Private Sub Add_OB_To_Dataset(table As DataTable, FromDate As Date)
        Dim dtFamilyStatementLarge As FamilyStatementSummary.dtFamilyStatementLargeDataTable = CType(table, FamilyStatementSummary.dtFamilyStatementLargeDataTable)
        Dim dtFamilyStatementTrans As FamilyStatementSummary.dtFamilyStatementTransDataTable = ReportData.dtFamilyStatementTrans
        '===================================================Get All Families=========================================================
        Dim Connnection As New MySqlConnection(gblConnectionString)
        Dim cmdQueryResults As New MySqlCommand
        Dim strSQL As String
        Dim OB As Decimal
        Dim Bond As Decimal
        '# Adding the Opening Balance to reporting table
        strSQL = " SELECT Families.ID, Families.GuardiansTitle, Families.GuardiansFirstName, Families.GuardiansSurname, Families.GuardiansStreet, " & _
                    " Families.GuardiansTitle & ' ' & Families.GuardiansFirstName & ' ' & Families.GuardiansSurname AS InvoiceTo, " & _
                    " Classifications.Name & ' ' & Classifications.Text1 & ' ' & Classifications.Text2 AS Address2, Classifications.Name as Suburb, Classifications.Text1 as State, Classifications.Text2  as PostCode, " & _
                    " Children.Surname & ' ' & Children.FirstName AS ChildsName, Children.ID AS CHILDID, Children.ChildrenGuid, Children.FamilyID, Children.YTDAbsences, Families.BPayReferenceNumber, Children.ChildrenGuid, Children.FamilyGuid " & _
                    " FROM            (((Families LEFT OUTER JOIN  Classifications ON Families.GuardiansSuburbID = Classifications.ID) INNER JOIN  ReportSelection ON Families.ID = ReportSelection.SelectedID) INNER JOIN  Children ON Children.FamilyID = Families.ID) Order By Families.GuardiansFirstName, Families.GuardiansSurname,Children.FirstName,Children.Surname"
        ' For non-preschool centres opening balances start at the Monday of the CCMS start week.
        ' Preschool centres pass Nothing, which for a Date is DateTime.MinValue, so the start
        ' handed to Calc_OB is the earliest possible date.
        Dim YearWeekStart As Date
        If clsCentreDetails.CentreType <> TypeOfCentre.PreSchool Then
            YearWeekStart = GetMondayDateFromYW(clsCentreDetails.CCMSStartWeek)
        Else
            YearWeekStart = Nothing
        End If
        Dim SessionClass As String
        Dim SessionClassID As Integer
        Dim cGuid As Guid
        Try
            cmdQueryResults.Connection = Connnection
            cmdQueryResults.CommandText = strSQL
            Connnection.Open()
            ' The reader returns one row per child of each family listed in ReportSelection,
            ' ordered by guardian then child name; Children is inner-joined, so a family without
            ' children gives no rows.
            Dim rdrDataReader As MySqlDataReader = cmdQueryResults.ExecuteReader
            SessionClass = ""
            While rdrDataReader.Read() ' Move the data reader pointer to the next record
                ' The opening balance is requested up to the day before FromDate, the day before
                ' the statement range begins.
                OB = Calc_OB(rdrDataReader.Item("ChildID"), YearWeekStart, DateAdd(DateInterval.Day, -1, FromDate))
                SessionClassID = rdrDataReader.Item("ChildID")
                Guid.TryParse(rdrDataReader.Item("ChildrenGuid").ToString(), cGuid)
                ' A child with no transaction in the range has no dtFamilyStatementLarge row, so
                ' the Select finds nothing and the values computed for that child are not stored
                ' anywhere.
                Dim SearchAccID As DataRow() = dtFamilyStatementLarge.Select("ChildID =" & rdrDataReader.Item("ChildID"))
                If SearchAccID.Length > 0 Then
                    Dim FamilyStatementSummaryRow As FamilyStatementSummary.dtFamilyStatementLargeRow = CType(SearchAccID(0), FamilyStatementSummary.dtFamilyStatementLargeRow)
                    FamilyStatementSummaryRow.AbsenceTxt = NumCheck(rdrDataReader.Item("YTDAbsences"))
                    FamilyStatementSummaryRow.OpeningBalance = OB


                    'additional BSC class enrolment description 
                    SessionClass = ""
                    If ShowClass Then
                        '' Determine childid has BSC Enrolment
                        '' can easily do this in TSQL
                        Dim transWithSessionTypes() As DataRow = dtFamilyStatementTrans.Select("ChildID = " & SessionClassID & " and (EntryType = 2 or EntryType = 15) and EntryID > 0")
                        ' The first transaction of the child with EntryType 2 or 15 and a positive
                        ' EntryID decides the class. Its EntryID is looked up as a Sessions.ID in
                        ' mSessionClass, and that row's classification Name is appended, so "Child
                        ' Name" becomes "Child Name (Room A)". No match leaves the name unchanged.
                        If transWithSessionTypes IsNot Nothing AndAlso transWithSessionTypes.Length > 0 Then
                            Dim sessionid As Integer = transWithSessionTypes(0)("EntryID")
                            Dim sessionDataRow() As DataRow = mSessionClass.Select("ID = " & sessionid)
                            If sessionDataRow IsNot Nothing AndAlso sessionDataRow.Length > 0 Then
                                SessionClass = sessionDataRow(0)("Name")
                            End If
                        End If
                    End If
                    If SessionClass <> "" Then
                        ' Only the Large row's ChildsName is changed; the transaction rows keep
                        ' the plain name, so the ChildsName sort key used in the second pass is
                        ' unaffected.
                        FamilyStatementSummaryRow.ChildsName &= " (" & SessionClass & ")"
                    End If

                    ' CalcBond is called for each matched child with the guid parsed from
                    ' ChildrenGuid above.
                    Bond = CalcBond(cGuid)
                    FamilyStatementSummaryRow.Bond = Bond
                End If
            End While
            '=================Add Blank Rows =====================================================================


            Dim DTWeek As Date
            Dim LastWeek As String
            Dim YearWeek As String
            Dim LastChildid As Integer
            Dim ChildID As Integer
            Dim dr As DataRow
            Dim EstContract As Integer
            Dim BalanceS As Decimal
            Dim TotDailyCount As Integer
            DTWeek = Nothing
            LastWeek = ""
            YearWeek = ""

            ' LastChildid starts at -1, so the first transaction always opens a week row and
            ' starts a new child.
            LastChildid = -1
            dr = Nothing
            EstContract = 0

            ' This sort groups transactions by family, then by child in date order. The week
            ' grouping below relies on it: a new summary row starts whenever the year-week or
            ' child differs from the previous transaction, so unsorted data would split one week
            ' into several rows.
            dtFamilyStatementTrans.DefaultView.Sort = "[GuardiansSurname],[GuardiansFirstName],[FamilyID],[ChildsName],[ChildID],[TransDate]"

            For Each a As DataRowView In dtFamilyStatementTrans.DefaultView
                YearWeek = clsYearWeekDates.getYearWeekNumber(a("TransDate"), 0)
                ChildID = a.Item("ChildID")

                Dim SummaryRecord As FamilyStatementSummary.dtFamilyStatementSummaryRow
                ' Opens a new week row on the first transaction, on a change of child or on a
                ' change of year-week. Before that, the previous row receives its final running
                ' balance and absence count; this must happen before BalanceS is reset for a new
                ' child, or that child's closing balance would be lost.
                If YearWeek <> LastWeek OrElse LastChildid <> ChildID OrElse LastChildid = -1 Then

                    If Not (dr Is Nothing) Then
                        dr("Balance") = BalanceS ' Set the previous line balance
                        dr("Abs") = TotDailyCount
                        TotDailyCount = 0
                    End If

                    ' For a new child, the running balance restarts from the OpeningBalance stored
                    ' on the child's Large row by the first pass. A non-zero balance gets its own
                    ' row labelled Opening with an empty YearWeek, added before the child's first
                    ' week row; a zero balance adds no row. Errors in this block are swallowed.
                    If LastChildid <> ChildID OrElse LastChildid = -1 Then
                        BalanceS = 0.0
                        TotDailyCount = 0
                        ' Add Opening Balance to statement data table

                        Dim FindRows() As DataRow = ReportData.dtFamilyStatementLarge.Select("ChildID = " & CStr(ChildID))
                        If (FindRows.Length > 0) Then

                            Try
                                BalanceS = Val(FindRows(0).Item("OpeningBalance"))
                                If BalanceS <> 0 Then
                                    Dim drOB As FamilyStatementSummary.dtFamilyStatementSummaryRow = ReportData.dtFamilyStatementSummary.NewRow
                                    drOB.Balance = BalanceS
                                    drOB.CCB = 0
                                    drOB.CHILDID = ChildID
                                    ' EstContract is only ever 0 in this method, so the Fees
                                    ' column of opening and week rows always starts at zero.
                                    drOB.Fees = EstContract
                                    drOB.Hours = 0
                                    drOB.Paid = 0
                                    drOB.Receipt = ""
                                    drOB.Surcharges = 0
                                    drOB.Total = 0
                                    drOB.YearWeek = ""
                                    drOB.WeekEnding = "Opening"
                                    drOB.Item("Abs") = 0

                                    ReportData.dtFamilyStatementSummary.Rows.Add(drOB)
                                End If
                            Catch ex As Exception

                            End Try

                        End If

                    End If

                    ' Each week row starts with all amounts at zero; WeekEnding is the day six
                    ' days after the Monday of its year-week, and the same column holds the word
                    ' Opening on opening rows.
                    SummaryRecord = CType(ReportData.dtFamilyStatementSummary.NewRow, FamilyStatementSummary.dtFamilyStatementSummaryRow)
                    SummaryRecord.Balance = 0
                    SummaryRecord.CCB = 0
                    SummaryRecord.CHILDID = ChildID
                    SummaryRecord.Fees = EstContract
                    SummaryRecord.Hours = 0
                    SummaryRecord.Paid = 0
                    SummaryRecord.Receipt = ""
                    SummaryRecord.Surcharges = 0
                    SummaryRecord.Total = 0
                    SummaryRecord.YearWeek = YearWeek
                    SummaryRecord.WeekEnding = GetMondayDateFromYW(YearWeek).AddDays(6)
                    SummaryRecord.Item("Abs") = 0

                    ReportData.dtFamilyStatementSummary.Rows.Add(SummaryRecord)


                Else
                    ' Same child and same week: the row opened earlier is reused, so all of that
                    ' week's transactions add into one summary row.
                    SummaryRecord = CType(dr, FamilyStatementSummary.dtFamilyStatementSummaryRow)
                End If
                dr = SummaryRecord
                LastWeek = YearWeek
                LastChildid = ChildID

                Dim CurrentRecord As FamilyStatementSummary.dtFamilyStatementTransRow = a.Row
                Dim Fees As Decimal = 0

                ' The fee is Amount plus ExcursionCost when ExcursionCost is not null. Reading a
                ' null Amount through the typed property throws, and the catch turns that into a
                ' fee of 0, so the row still counts toward hours and absences.
                Try
                    If IsDBNull(a.Row.Item("ExcursionCost")) Then
                        Fees = DecCheck(CurrentRecord.Amount)
                    Else
                        Fees = DecCheck(CurrentRecord.Amount) + DecCheck(CurrentRecord.ExcursionCost)
                    End If
                Catch ex As Exception
                    Fees = 0
                End Try

                ' BalanceS is the running balance. Types 4, 5, 8 and 9 go to CCB and reduce
                ' balance and Total; 2 and 15 add hours, fees, balance and Total; 1 adds to Paid;
                ' 3 reverses a payment; 6 adds a surcharge; 7 reduces balance and Total. Types 1
                ' and 3 leave Total unchanged. Example: opening 50, two type 2 sessions of 40 and
                ' a type 1 payment of 100 give Fees 80, Paid 100, Total 80 and Balance 30. Other
                ' types change nothing.
                Select Case CurrentRecord.EntryType

                    Case 4, 5, 8, 9
                        SummaryRecord.CCB += Fees
                        BalanceS -= Fees
                        SummaryRecord.Total -= Fees

                    Case 2, 15
                        Try
                            SummaryRecord.Hours += DecCheck(CurrentRecord.Hours)
                        Catch ex As Exception
                            SummaryRecord.Hours += 0
                        End Try

                        SummaryRecord.Fees += Fees
                        BalanceS += Fees

                        SummaryRecord.Total += Fees
                        ' Counts sessions flagged Absent or having one of the two absence session
                        ' types; the count covers only the current week and is written to Abs when
                        ' the row closes.
                        If CurrentRecord.Absent = True OrElse CurrentRecord.SessionType = "Hrs Absence" OrElse CurrentRecord.SessionType = "Hrs Additional Absence" Then
                            TotDailyCount += 1
                        End If

                    Case 1
                        SummaryRecord.Paid += Fees
                        BalanceS -= Fees

                        ' Add receipt number
                        Try
                            ' The transaction row's Description is trimmed in place.
                            CurrentRecord.Description = Trim(CurrentRecord.Description)
                            Dim rcno As String = ""
                            ' With several type 1 payments in one week, each positive receipt
                            ' number overwrites Receipt, so the row shows the last one in date
                            ' order. An empty or non-numeric result gives Val 0 and leaves Receipt
                            ' empty, and lookup errors are swallowed.
                            rcno = Vars.gblDBConnector.GetSQLValue("Select ReceiptNo from Receipt Where ID = " & CurrentRecord.EntryID)
                            If Val(rcno) > 0 Then
                                SummaryRecord.Receipt = rcno
                            End If
                        Catch ex As Exception

                        End Try

                    Case 3
                        SummaryRecord.Paid -= Fees
                        BalanceS += Fees

                    Case 6
                        SummaryRecord.Surcharges += Fees
                        BalanceS += Fees

                        SummaryRecord.Total += Fees

                    Case 7
                        SummaryRecord.Paid += Fees
                        BalanceS -= Fees
                        SummaryRecord.Total -= Fees
                End Select

                LastWeek = YearWeek
                LastChildid = ChildID
            Next

            ' The last week row never meets a following change, so its balance and absence count
            ' are written here after the loop.
            If Not (dr Is Nothing) Then
                dr("Balance") = BalanceS

                dr("Abs") = TotDailyCount
            End If

        Catch ex As Exception
            ' Any error in either pass shows one message and ends the method, keeping the rows
            ' already added; Finally closes and disposes the connection in every case.
            MsgBox("You Failed - Adding a new Row for OBs")
        Finally
            Connnection.Close()
            Connnection.Dispose()
        End Try

    End Sub
    ''' <summary>
    ''' Same two-pass process as Add_OB_To_Dataset, limited to one family by the WHERE on
    ''' Families.ID. It also copies the family's email addresses and include-email flags onto each
    ''' matched child row. When the family has no transactions in the range, it still adds an
    ''' opening row.
    ''' </summary>
    Protected Overrides Sub Add_OB_To_Dataset_By_FamilyID(table As DataTable, FromDate As Date, FamilyId As Long)
        Dim dtFamilyStatementLarge As FamilyStatementSummary.dtFamilyStatementLargeDataTable = CType(table, FamilyStatementSummary.dtFamilyStatementLargeDataTable)
        Dim dtFamilyStatementTrans As FamilyStatementSummary.dtFamilyStatementTransDataTable = ReportData.dtFamilyStatementTrans
        '===================================================Get All Families=========================================================
        Dim Connnection As New MySqlConnection(gblConnectionString)
        Dim cmdQueryResults As New MySqlCommand
        Dim strSQL As String
        Dim OB As Decimal
        Dim Bond As Decimal
        '# Adding the Opening Balance to reporting table
        strSQL = " SELECT Families.ID, Families.GuardiansTitle, Families.GuardiansFirstName, Families.GuardiansSurname, Families.GuardiansStreet, " & _
                    " Families.GuardiansTitle & ' ' & Families.GuardiansFirstName & ' ' & Families.GuardiansSurname AS InvoiceTo, " & _
                    " Classifications.Name & ' ' & Classifications.Text1 & ' ' & Classifications.Text2 AS Address2, Classifications.Name as Suburb, Classifications.Text1 as State, Classifications.Text2  as PostCode, " & _
                    " Children.Surname & ' ' & Children.FirstName AS ChildsName, Children.ID AS CHILDID, Children.ChildrenGuid, Children.FamilyID, Children.YTDAbsences, Families.BPayReferenceNumber, Families.Email, Families.Email2, Families.IncludeEmail1, Families.IncludeEmail2, Children.ChildrenGuid " & _
                    " FROM            (((Families LEFT OUTER JOIN  Classifications ON Families.GuardiansSuburbID = Classifications.ID) INNER JOIN  ReportSelection ON Families.ID = ReportSelection.SelectedID) INNER JOIN  Children ON Children.FamilyID = Families.ID) " & _
                    "where Families.ID = " & FamilyId & " Order By Families.GuardiansFirstName, Families.GuardiansSurname,Children.FirstName,Children.Surname"
        Dim YearWeekStart As Date
        If clsCentreDetails.CentreType <> TypeOfCentre.PreSchool Then
            YearWeekStart = GetMondayDateFromYW(clsCentreDetails.CCMSStartWeek)
        Else
            YearWeekStart = Nothing
        End If
        Dim SessionClass As String
        Dim SessionClassID As Integer
        Dim cGuid As Guid
        Try
            cmdQueryResults.Connection = Connnection
            cmdQueryResults.CommandText = strSQL
            Connnection.Open()
            Dim rdrDataReader As MySqlDataReader = cmdQueryResults.ExecuteReader
            SessionClass = ""
            Bond = 0
            While rdrDataReader.Read() ' Move the data reader pointer to the next record
                OB = Calc_OB(rdrDataReader.Item("ChildID"), YearWeekStart, DateAdd(DateInterval.Day, -1, FromDate))
                SessionClassID = rdrDataReader.Item("ChildID")
                Guid.TryParse(rdrDataReader.Item("ChildrenGuid").ToString(), cGuid)
                Dim SearchAccID As DataRow() = dtFamilyStatementLarge.Select("ChildID =" & rdrDataReader.Item("ChildID"))
                If SearchAccID.Length > 0 Then
                    Dim FamilyStatementSummaryRow As FamilyStatementSummary.dtFamilyStatementLargeRow = CType(SearchAccID(0), FamilyStatementSummary.dtFamilyStatementLargeRow)

                    ' Email, Email2 and the include flags are copied onto the Large rows only in
                    ' this by-family path, and GetEmail later reads Email from them; ToString
                    ' turns a null column into "".
                    FamilyStatementSummaryRow.Email = rdrDataReader.Item("Email").ToString
                    FamilyStatementSummaryRow.Email2 = rdrDataReader.Item("Email2").ToString
                    FamilyStatementSummaryRow.IncludeEmail1 = rdrDataReader.Item("IncludeEmail1").ToString
                    FamilyStatementSummaryRow.IncludeEmail2 = rdrDataReader.Item("IncludeEmail2").ToString

                    FamilyStatementSummaryRow.AbsenceTxt = NumCheck(rdrDataReader.Item("YTDAbsences"))
                    FamilyStatementSummaryRow.OpeningBalance = OB


                    'additional BSC class enrolment description 
                    SessionClass = ""
                    If ShowClass Then
                        '' Determine childid has BSC Enrolment
                        '' can easily do this in TSQL
                        Dim transWithSessionTypes() As DataRow = dtFamilyStatementTrans.Select("ChildID = " & SessionClassID & " and (EntryType = 2 or EntryType = 15) and EntryID > 0")
                        If transWithSessionTypes IsNot Nothing AndAlso transWithSessionTypes.Length > 0 Then
                            Dim sessionid As Integer = transWithSessionTypes(0)("EntryID")
                            Dim sessionDataRow() As DataRow = mSessionClass.Select("ID = " & sessionid)
                            If sessionDataRow IsNot Nothing AndAlso sessionDataRow.Length > 0 Then
                                SessionClass = sessionDataRow(0)("Name")
                            End If
                        End If
                    End If
                    If SessionClass <> "" Then
                        FamilyStatementSummaryRow.ChildsName &= " (" & SessionClass & ")"
                    End If

                    Bond = CalcBond(cGuid)
                    FamilyStatementSummaryRow.Bond = Bond

                End If
            End While
            '=================Add Blank Rows =====================================================================
            Dim DTWeek As Date
            Dim LastWeek As String
            Dim YearWeek As String
            Dim LastChildid As Integer
            Dim ChildID As Integer
            Dim dr As DataRow
            Dim EstContract As Integer
            Dim BalanceS As Decimal
            Dim TotDailyCount As Integer
            DTWeek = Nothing
            LastWeek = ""
            YearWeek = ""

            LastChildid = -1
            dr = Nothing
            EstContract = 0

            dtFamilyStatementTrans.DefaultView.Sort = "[GuardiansSurname],[GuardiansFirstName],[FamilyID],[ChildsName],[ChildID],[TransDate]"
            ' nobookings stays True only when dtFamilyStatementTrans has no rows and the loop body
            ' never runs.
            Dim nobookings = True
            For Each a As DataRowView In dtFamilyStatementTrans.DefaultView
                nobookings = False
                YearWeek = clsYearWeekDates.getYearWeekNumber(a("TransDate"), 0)
                ChildID = a.Item("ChildID")

                Dim SummaryRecord As FamilyStatementSummary.dtFamilyStatementSummaryRow
                ' Same close-then-open order as in Add_OB_To_Dataset: the previous row gets its
                ' balance and absences before BalanceS restarts for a new child.
                If YearWeek <> LastWeek OrElse LastChildid <> ChildID OrElse LastChildid = -1 Then
                    If Not (dr Is Nothing) Then
                        dr("Balance") = BalanceS ' Set the previous line balance
                        dr("Abs") = TotDailyCount
                        TotDailyCount = 0
                    End If

                    If LastChildid <> ChildID OrElse LastChildid = -1 Then
                        BalanceS = 0.0
                        TotDailyCount = 0
                        ' Add Opening Balance to statement data table

                        Dim FindRows() As DataRow = ReportData.dtFamilyStatementLarge.Select("ChildID = " & CStr(ChildID))
                        If (FindRows.Length > 0) Then

                            Try
                                BalanceS = Val(FindRows(0).Item("OpeningBalance"))
                                If BalanceS <> 0 Then
                                    Dim drOB As FamilyStatementSummary.dtFamilyStatementSummaryRow = ReportData.dtFamilyStatementSummary.NewRow
                                    drOB.Balance = BalanceS
                                    drOB.CCB = 0
                                    drOB.CHILDID = ChildID
                                    drOB.Fees = EstContract
                                    drOB.Hours = 0
                                    drOB.Paid = 0
                                    drOB.Receipt = ""
                                    drOB.Surcharges = 0
                                    drOB.Total = 0
                                    drOB.YearWeek = ""
                                    drOB.WeekEnding = "Opening"
                                    drOB.Item("Abs") = 0

                                    ReportData.dtFamilyStatementSummary.Rows.Add(drOB)
                                End If
                            Catch ex As Exception

                            End Try

                        End If
                    End If

                    SummaryRecord = CType(ReportData.dtFamilyStatementSummary.NewRow, FamilyStatementSummary.dtFamilyStatementSummaryRow)
                    SummaryRecord.Balance = 0
                    SummaryRecord.CCB = 0
                    SummaryRecord.CHILDID = ChildID
                    SummaryRecord.Fees = EstContract
                    SummaryRecord.Hours = 0
                    SummaryRecord.Paid = 0
                    SummaryRecord.Receipt = ""
                    SummaryRecord.Surcharges = 0
                    SummaryRecord.Total = 0
                    SummaryRecord.YearWeek = YearWeek
                    SummaryRecord.WeekEnding = GetMondayDateFromYW(YearWeek).AddDays(6)
                    SummaryRecord.Item("Abs") = 0

                    ReportData.dtFamilyStatementSummary.Rows.Add(SummaryRecord)


                Else
                    ' Reusing the open row lets every transaction of one child and week add into a
                    ' single summary row.
                    SummaryRecord = CType(dr, FamilyStatementSummary.dtFamilyStatementSummaryRow)
                End If
                dr = SummaryRecord


                LastWeek = YearWeek
                LastChildid = ChildID

                Dim CurrentRecord As FamilyStatementSummary.dtFamilyStatementTransRow = a.Row


                Dim Fees As Decimal = 0
                Dim HoursFees As Decimal = 0

                ' In the by-family path the fee is Amount plus ExcursionCost when ExcursionCost is present.
                ' There is no per-row Try here, so a conversion error jumps to the outer Catch and
                ' ends the whole pass.
                If IsDBNull(a.Row.Item("Amount")) Then
                    Fees = 0
                Else
                    Fees = DecCheck(CurrentRecord.Amount)
                    If Not IsDBNull(a.Row.Item("ExcursionCost")) Then
                        Fees += DecCheck(CurrentRecord.ExcursionCost)
                    End If
                End If

                ' Hours is read separately and becomes 0 when null, so a session's hours are
                ' counted even if its Amount is null.
                If IsDBNull(a.Row.Item("Hours")) Then
                    HoursFees = 0
                Else
                    HoursFees = DecCheck(CurrentRecord.Hours)
                End If


                ' Same entry-type rules and running-balance effects as in Add_OB_To_Dataset; only
                ' the way Fees and Hours are read differs.
                Select Case CurrentRecord.EntryType

                    Case 4, 5, 8, 9
                        SummaryRecord.CCB += Fees
                        BalanceS -= Fees
                        SummaryRecord.Total -= Fees
                    ' EntryType 2 and 15 both add fees, hours and absences in this path. The
                    ' ShowClass lookup above also looks at EntryType 15.
                    Case 2, 15

                        SummaryRecord.Fees += Fees
                        SummaryRecord.Hours += HoursFees
                        BalanceS += Fees


                        SummaryRecord.Total += Fees

                        If CurrentRecord.Absent = True OrElse CurrentRecord.SessionType = "Hrs Absence" OrElse CurrentRecord.SessionType = "Hrs Additional Absence" Then
                            TotDailyCount += 1
                        End If

                    Case 1
                        SummaryRecord.Paid += Fees
                        BalanceS -= Fees

                        ' Add receipt number
                        Try
                            ' The receipt number is held as a Long here, so a result that does not
                            ' convert makes the assignment throw, and the catch leaves Receipt
                            ' empty.
                            Dim rcno As Long = 0
                            rcno = Vars.gblDBConnector.GetSQLValue("Select ReceiptNo from Receipt Where ID = " & CurrentRecord.EntryID)
                            If rcno > 0 Then
                                SummaryRecord.Receipt = CStr(rcno)
                            End If
                        Catch ex As Exception

                        End Try

                    Case 3
                        SummaryRecord.Paid -= Fees
                        BalanceS += Fees

                    Case 6
                        SummaryRecord.Surcharges += Fees
                        BalanceS += Fees

                        SummaryRecord.Total += Fees

                    Case 7
                        SummaryRecord.Paid += Fees
                        BalanceS -= Fees
                        SummaryRecord.Total -= Fees
                End Select

                LastWeek = YearWeek
                LastChildid = ChildID
            Next


            ' The final week row is closed here, because no later change of week or child triggers
            ' the write inside the loop.
            If Not (dr Is Nothing) Then
                dr("Balance") = BalanceS
                dr("Abs") = TotDailyCount
            End If
            ' With no transactions there are no week rows, so an Opening row is added from OB. OB
            ' holds the value computed for the last child the reader returned, and a zero OB adds
            ' nothing.
            If nobookings Then
                If OB <> 0 Then
                    Dim SummaryRecord As FamilyStatementSummary.dtFamilyStatementSummaryRow = CType(ReportData.dtFamilyStatementSummary.NewRow, FamilyStatementSummary.dtFamilyStatementSummaryRow)
                    SummaryRecord.Balance = OB
                    SummaryRecord.CCB = 0
                    SummaryRecord.CHILDID = ChildID
                    SummaryRecord.Fees = EstContract
                    SummaryRecord.Hours = 0
                    SummaryRecord.Paid = 0
                    SummaryRecord.Receipt = ""
                    SummaryRecord.Surcharges = 0
                    SummaryRecord.Total = 0
                    SummaryRecord.YearWeek = ""
                    SummaryRecord.WeekEnding = "Opening"
                    SummaryRecord.Item("Abs") = 0

                    ReportData.dtFamilyStatementSummary.Rows.Add(SummaryRecord)

                End If
            End If
        Catch ex As Exception
            MsgBox("You Failed - Adding a new Row for OBs")
        Finally
            Connnection.Close()
            Connnection.Dispose()
        End Try

    End Sub
    ''' <summary>
    ''' Turns the transaction rows into one dtFamilyStatementLarge row per child, clearing that
    ''' table first. Sorting by FamilyID then ChildID puts each child's transactions together, so
    ''' comparing with the previous ChildID is enough to detect a new child. Guardian and child
    ''' fields come from the child's first transaction in that order.
    ''' </summary>
    Protected Overrides Sub ProcessEnrolmentID(table As DataTable)
        Dim dtFamilyStatementTrans As FamilyStatementSummary.dtFamilyStatementTransDataTable = CType(table, FamilyStatementSummary.dtFamilyStatementTransDataTable)
        Dim dtFamilyStatementLarge As FamilyStatementSummary.dtFamilyStatementLargeDataTable = ReportData.dtFamilyStatementLarge
        dtFamilyStatementLarge.Rows.Clear()

        Dim idlist As New ArrayList

        ' use a view in order to sort
        dtFamilyStatementTrans.DefaultView.Sort = "[FamilyID],[ChildID]"
        ' LastChildid starts at -1, so the first transaction always creates a record.
        Dim LastChildid As Integer = -1
        ' The loop indexes the sorted DefaultView rather than Rows, so position i follows FamilyID
        ' and ChildID order.
        For i = 0 To dtFamilyStatementTrans.Rows.Count - 1
            Dim dr As FamilyStatementSummary.dtFamilyStatementTransRow = CType(dtFamilyStatementTrans.DefaultView(i).Row, FamilyStatementSummary.dtFamilyStatementTransRow)

            If dr.Item("ChildID") <> LastChildid Then

                'add record
                Dim record As FamilyStatementSummary.dtFamilyStatementLargeRow = CType(dtFamilyStatementLarge.NewRow, FamilyStatementSummary.dtFamilyStatementLargeRow)
                ' Address2, BPayReferenceNumber, Description and InvoiceTo become "" when null,
                ' since their typed properties throw if read while null.
                record.Address2 = If(dr.IsAddress2Null(), "", dr.Address2)
                If dr.IsBPayReferenceNumberNull Then
                    record.BPayReferenceNumber = ""
                Else
                    record.BPayReferenceNumber = dr.BPayReferenceNumber
                End If
                record.CHILDID = dr.CHILDID
                record.ChildsName = dr.ChildsName
                record.Description = If(dr.IsDescriptionNull(), "", dr.Description)
                record.FamilyID = dr.FamilyID
                record.GuardiansFirstName = dr.GuardiansFirstName
                record.GuardiansStreet = dr.GuardiansStreet
                record.GuardiansSurname = dr.GuardiansSurname
                record.GuardiansTitle = dr.GuardiansTitle
                record.ID = dr.ID
                record.InvoiceTo = If(dr.IsInvoiceToNull(), "", dr.InvoiceTo)
                ' PostCode, State and Suburb are always left empty on these rows, whatever the
                ' transaction rows hold.
                record.PostCode = ""
                record.State = ""
                record.Suburb = ""

                ' end add
                dtFamilyStatementLarge.Rows.Add(record)
                LastChildid = record.CHILDID
            End If
        Next

    End Sub
    ''' <summary>
    ''' Returns a new table from the adapter's GetDataBySelectedID query; ReportData is not touched.
    ''' </summary>
    Protected Overrides Function GetSelectedID() As DataTable
        Dim adapter As New EVNEFEN.dsReportsTableAdapters.dtFamilyStatementLargeTableAdapter()
        Return adapter.GetDataBySelectedID()
    End Function
    ''' <summary>
    ''' Loads every transaction of the selected families in the range, then runs ProcessEnrolmentID
    ''' and Add_OB_To_Dataset in that order, because the second needs the child rows built by the
    ''' first. The WHERE keeps transactions with no ISCaseID dated from FromDate to ToDate, and
    ''' drops rows matching the two string comparisons on EntryType with FeeGenerated and with
    ''' Amount.
    ''' </summary>
    Protected Overrides Sub FillDataAllSelectedFamily()
        Dim strSQL As String
        ' The escaped slashes in the date format stay literal whatever the current culture's date
        ' separator is, so dates go into the SQL as #month/day/year# literals.
        strSQL = "SELECT        Families.ID, Families.GuardiansTitle, Families.GuardiansFirstName, Families.GuardiansSurname, Families.GuardiansStreet, " & _
                    " Families.PartnersFirstname, Families.PartnersSurname, " & _
                    " Families.GuardiansTitle & ' ' & Families.GuardiansFirstName & ' ' & Families.GuardiansSurname AS InvoiceTo, Families.BPayReferenceNumber, Families.Email, Families.Email2, IncludeEmail1, IncludeEmail2, " & _
                    " Classifications.Name & ' ' & Classifications.Text1 & ' ' & Classifications.Text2 AS Address2, Classifications.Name as Suburb, Classifications.Text1 as State, Classifications.Text2  as PostCode, " & _
                    " Transactions.SessionName, Children.Surname & ' ' & Children.FirstName AS ChildsName, Transactions.YearWeek, Transactions.TransDate, " & _
                    " Transactions.Hours, " & _
                    " Transactions.Amount, " & _
                    " Transactions.CCBAmount, " & _
                    " Transactions.Surcharge, Children.ID AS CHILDID, Children.FamilyID, Transactions.EntryType, Transactions.EntryID, " & _
                    " Transactions.Description, Transactions.EnrolmentID, Transactions.Absent, Children.YTDAbsences AS YTD, Transactions.ExcursionCost, Families.BPayReferenceNumber, Transactions.SessionType, " & _
                    " EntryType & FeeGenerated AS FeesPlusGenerated " & _
                    " FROM            ((((Families LEFT OUTER JOIN" & _
                    " Classifications ON Families.GuardiansSuburbGuid = Classifications.ClassificationsGuid) INNER JOIN" & _
                    " ReportSelection ON Families.ID = ReportSelection.SelectedID) INNER JOIN" & _
                    " Children ON Children.FamilyID = Families.ID) INNER JOIN" & _
                    " Transactions ON Children.ID = Transactions.ChildID)" & _
                    " WHERE       ((Transactions.ISCaseID is NULL or Transactions.ISCaseID = '') and Transactions.TransDate BETWEEN #" & FromDate.ToString("MM\/dd\/yyyy") & "#" & _
                    " AND #" & ToDate.ToString("MM\/dd\/yyyy") & "#) and (EntryType & FeeGenerated <> '20')  " & _
                    " AND ((EntryType & ' ' & Amount <> '15 0' )) " & _
                    " ORDER BY Families.GuardiansTitle & ' ' & Families.GuardiansFirstName & ' ' & Families.GuardiansSurname, Children.Surname & ' ' & Children.FirstName, " & _
                     " Transactions.TransDate "

        If clsCentreDetails.CentreType = TypeOfCentre.PreSchool Then
            strSQL = "SELECT        Families.ID, Families.GuardiansTitle, Families.GuardiansFirstName, Families.GuardiansSurname, Families.GuardiansStreet, " & _
                    " Families.PartnersFirstname, Families.PartnersSurname, " & _
                    " Families.GuardiansTitle & ' ' & Families.GuardiansFirstName & ' ' & Families.GuardiansSurname AS InvoiceTo, Families.BPayReferenceNumber, Families.Email, Families.Email2, IncludeEmail1, IncludeEmail2, " & _
                    " Classifications.Name & ' ' & Classifications.Text1 & ' ' & Classifications.Text2 AS Address2, Classifications.Name as Suburb, Classifications.Text1 as State, Classifications.Text2  as PostCode, " & _
                    " Transactions.SessionName, Children.Surname & ' ' & Children.FirstName AS ChildsName, Transactions.YearWeek, Transactions.TransDate, " & _
                    " Transactions.Hours, " & _
                    " Transactions.Amount, " & _
                    " Transactions.CCBAmount, " & _
                    " Transactions.Surcharge, Children.ID AS CHILDID, Children.FamilyID, Transactions.EntryType, Transactions.EntryID, " & _
                    " Transactions.Description, Transactions.EnrolmentID, Transactions.Absent, Children.YTDAbsences AS YTD, Transactions.ExcursionCost, Families.BPayReferenceNumber, Transactions.SessionType, " & _
                    " EntryType & FeeGenerated AS FeesPlusGenerated " & _
                    " FROM            ((((Families LEFT OUTER JOIN" & _
                    " Classifications ON Families.GuardiansSuburbGuid = Classifications.ClassificationsGuid) INNER JOIN" & _
                    " ReportSelection ON Families.ID = ReportSelection.SelectedID) INNER JOIN" & _
                    " Children ON Children.FamilyID = Families.ID) INNER JOIN" & _
                    " Transactions ON Children.ID = Transactions.ChildID)" & _
                    " WHERE       ((Transactions.ISCaseID is NULL or Transactions.ISCaseID = '') and Transactions.TransDate BETWEEN #" & FromDate.ToString("MM\/dd\/yyyy") & "#" & _
                    " AND #" & ToDate.ToString("MM\/dd\/yyyy") & "#) and (EntryType & FeeGenerated <> '20')  " & _
                    " AND ((EntryType & ' ' & Amount <> '15 0' )) " & _
                    " ORDER BY Families.GuardiansTitle & ' ' & Families.GuardiansFirstName & ' ' & Families.GuardiansSurname, Children.Surname & ' ' & Children.FirstName, " & _
                     " Transactions.TransDate "
        End If

        ' Clearing first means ProcessEnrolmentID sees only this query's rows when it rebuilds the
        ' child rows.
        ReportData.dtFamilyStatementTrans.Clear()
        Vars.gblDBConnector.FillDataTable(ReportData.dtFamilyStatementTrans, strSQL)

        ProcessEnrolmentID(ReportData.dtFamilyStatementTrans)

        Add_OB_To_Dataset(ReportData.dtFamilyStatementLarge, FromDate)

    End Sub
    ''' <summary>
    ''' Same as the all-families fill, but restricted to one family by ID and without ORDER BY;
    ''' order is not needed, because Add_OB_To_Dataset_By_FamilyID sorts the transaction view
    ''' itself. The report is then refreshed so it shows the new data.
    ''' </summary>
    Protected Overrides Sub FillDataByFamilyID(familyId As Integer)
        Dim strSQL As String

        strSQL = "SELECT        Families.ID, Families.GuardiansTitle, Families.GuardiansFirstName, Families.GuardiansSurname, Families.GuardiansStreet, " & _
                    " Families.PartnersFirstname, Families.PartnersSurname, " & _
                    " Families.GuardiansTitle & ' ' & Families.GuardiansFirstName & ' ' & Families.GuardiansSurname AS InvoiceTo, Families.BPayReferenceNumber, Families.Email, Families.Email2, Families.IncludeEmail1, Families.IncludeEmail2, " & _
                    " Classifications.Name & ' ' & Classifications.Text1 & ' ' & Classifications.Text2 AS Address2, Classifications.Name as Suburb, Classifications.Text1 as State, Classifications.Text2  as PostCode, " & _
                    " Transactions.SessionName, Children.Surname & ' ' & Children.FirstName AS ChildsName, Transactions.YearWeek, Transactions.TransDate, " & _
                    " Transactions.Hours, " & _
                    " Transactions.Amount, " & _
                    " Transactions.CCBAmount, " & _
                    " Transactions.Surcharge, Children.ID AS CHILDID, Children.FamilyID, Transactions.EntryType, Transactions.EntryID, " & _
                    " Transactions.Description, Transactions.EnrolmentID, Transactions.Absent, Children.YTDAbsences AS YTD, Transactions.ExcursionCost, Families.BPayReferenceNumber, Transactions.SessionType" & _
                    " FROM            ((((Families LEFT OUTER JOIN" & _
                    " Classifications ON Families.GuardiansSuburbID = Classifications.ID) INNER JOIN" & _
                    " ReportSelection ON Families.ID = ReportSelection.SelectedID) INNER JOIN" & _
                    " Children ON Children.FamilyID = Families.ID) INNER JOIN" & _
                    " Transactions ON Children.ID = Transactions.ChildID)" & _
                    " WHERE   (Families.ID = " & familyId & ") AND    " & _
                    " ((Transactions.ISCaseID is NULL or Transactions.ISCaseID = '') and Transactions.TransDate BETWEEN #" & FromDate.ToString("MM\/dd\/yyyy") & "#" & _
                    " AND #" & ToDate.ToString("MM\/dd\/yyyy") & "#) and (EntryType & FeeGenerated <> '20')  " & _
                    " AND ((EntryType & ' ' & Amount <> '15 0' )) "

        ReportData.dtFamilyStatementTrans.Clear()
        Vars.gblDBConnector.FillDataTable(ReportData.dtFamilyStatementTrans, strSQL)

        ProcessEnrolmentID(ReportData.dtFamilyStatementTrans)

        Add_OB_To_Dataset_By_FamilyID(ReportData.dtFamilyStatementLarge, FromDate, familyId)

        Me.Rpt.Refresh()


    End Sub

    ''' <summary>
    ''' Fills dtFamilyStatementTrans for one family and the FromDate to ToDate range through the
    ''' generated table adapter, without running ProcessEnrolmentID or either Add_OB method.
    ''' </summary>
    Protected Overrides Sub FillFamilyDetails(familyid As Integer)
        Dim adapter As New EVNEFEN.FamilyStatementSummaryTableAdapters.dtFamilyStatementTransTableAdapter()
        adapter.FillByFamilyID(ReportData.Tables("dtFamilyStatementTrans"), familyid, FromDate, ToDate)
    End Sub

    ''' <summary>
    ''' True when dtFamilyStatementLarge has a row, which after the fill methods means at least one
    ''' selected child had a transaction in the range.
    ''' </summary>
    Protected Overrides Function HasRecord() As Boolean
        Return ReportData.dtFamilyStatementLarge.Rows.Count > 0
    End Function

    ''' <summary>
    ''' Builds the PDF name from the first child row: guardian surname Brown and first name Sam give
    ''' Brown_Sam.pdf. It reads Rows(0), so it needs HasRecord to be true first.
    ''' </summary>
    Protected Overrides Function GetFileName() As String
        Return ReportData.dtFamilyStatementLarge.Rows(0).Item("GuardiansSurname") & "_" & ReportData.dtFamilyStatementLarge.Rows(0).Item("GuardiansFirstName") & ".pdf"
    End Function

    Protected Overrides Function GetEmail() As String

        ' Returns the first child row's Email as text, "" when null; Email is copied onto these
        ' rows only by Add_OB_To_Dataset_By_FamilyID.
        Return ReportData.dtFamilyStatementLarge.Rows(0).Item("Email").ToString

    End Function
    Protected Overrides Function GetGuardiansName() As String
        ' First name, a space and surname from the first child row; like GetFileName, it needs at
        ' least one row.
        Return ReportData.dtFamilyStatementLarge.Rows(0).Item("GuardiansFirstName") & " " & ReportData.dtFamilyStatementLarge.Rows(0).Item("GuardiansSurname")
    End Function
End Class
