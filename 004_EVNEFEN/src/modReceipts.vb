' Builds receipt and refund reports from the database and shows them in a report viewer. Each
' public entry point follows the same order: loadInit resets the shared dataset and loads centre
' details and classifications, one SQL query chosen by the print option fills the Receipts table,
' SetDescriptions runs over the dataset's Payments rows, the dataset is bound to the report,
' formula fields are set from centre details, and LoadImage writes the signature bytes into the
' bound centre row. PrintAccountReceipts joins AccountTransactions through Guid columns, while
' PrintReceipts joins Transactions through numeric ID columns and also fills approval fields by
' centre type. Both methods share the module-level dataset, so each report call starts by clearing
' it.
Imports System.IO
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.ReportSource


Module modReceipts

    ''' <summary>
    ''' One dataset instance is shared by every call and is also the object the report binds to.
    ''' loadInit clears its tables at the start of each report so rows from an earlier report do not
    ''' carry over.
    ''' </summary>
    Private ds As New dsPaymentsReport
    Private dtFamiliesStart As DataTable
    Private dtFamiliesEnd As DataTable

    ''' <summary>
    ''' The meaning of StartValue and EndValue depends on PrintOptions. For receipt and refund
    ''' numbers they go through Val, so "12abc" gives 12 and "" gives 0. For dates they go through
    ''' CDate, which throws on text it cannot parse. For weeks they are compared as quoted text. A
    ''' PrintOptions value matching no case leaves strSQL empty. A Destination of "Email" builds the
    ''' report but does not open the viewer.
    ''' </summary>
    Public Sub PrintAccountReceipts(PrintOptions As String, StartValue As String, EndValue As String, StartFamily As String, EndFamily As String, Optional Destination As String = "Print")
        ' Must run before anything else, because the suburb lookup and the signature step read
        ' dtCentreDetails.Rows(0), and SetDescriptions reads the Classification table that
        ' loadInit fills.
        loadInit()
        Dim rptTitle As String = "Receipt"
        Dim strSQL As String = ""
        ' The cases differ only in source table, filter column and ORDER BY. Refund cases alias
        ' RefundNo and RefundDate to ReceiptNo and ReceiptDate so the same Receipts table and
        ' report layout serve both kinds.
        Select Case PrintOptions
            Case "ReceiptByReceipt"
                ' Returns one row per child line item of a payment: each AccountTransactions row
                ' is joined to its receipt by EntryGuid, to the child, to the payment-type
                ' classification and to the family, so a receipt's TotalAmount repeats on each of
                ' its rows. The family filter compares "Surname FirstName" text with BETWEEN, so
                ' an EndFamily of "Brown" excludes "Brown Jane", which sorts after it. Only this
                ' case also selects Receipt.FamilyGuid.
                strSQL = " SELECT Receipt.ReceiptNo, Receipt.ReceiptDate, Receipt.TotalAmount, " _
                & "Receipt.FamilyGuid, concat_ws(' ',GuardiansSurname, GuardiansFirstName) AS FamilyName, " _
                & "concat_ws(' ',Surname, Firstname) AS ChildsName, Classifications.Name AS PaymentDescription, " _
                & "AccountTransactions.Amount as ChildAmount, AccountTransactions.Comments " _
                & " FROM Families INNER JOIN (Classifications INNER JOIN ((AccountTransactions " _
                & "INNER JOIN Receipt ON AccountTransactions.EntryGuid = Receipt.ReceiptGUID) " _
                & "INNER JOIN Children ON AccountTransactions.ChildGuid = Children.ChildrenGuid) " _
                & "ON Classifications.ClassificationsGuid = Receipt.PaymentTypeGuid) ON Families.FamilyGuid = AccountTransactions.FamilyGuid " _
                & " WHERE AccountTransactions.EntryType  = " & enmTransType.EntryType_Payment _
                & " and concat_ws(' ',GuardiansSurname, GuardiansFirstName) Between '" & SqlText(StartFamily) & "' " _
                & "and '" & SqlText(EndFamily) & "' and ReceiptNo  Between " & Val(StartValue) & "  and " & Val(EndValue) _
                & " ORDER BY Receipt.ReceiptNo "

            ' Both date bounds are converted with CDate and then SqlDate, so an unparseable
            ' StartValue or EndValue throws before any query runs. BETWEEN includes both end
            ' values.
            Case "ReceiptByDate"
                strSQL = " SELECT Receipt.ReceiptNo, Receipt.ReceiptDate, Receipt.TotalAmount, " _
                & "concat_ws(' ',GuardiansSurname, GuardiansFirstName) AS FamilyName, " _
                & "concat_ws(' ',Surname, Firstname) AS ChildsName, Classifications.Name AS PaymentDescription, " _
                & "AccountTransactions.Amount as ChildAmount, AccountTransactions.Comments " _
                & " FROM Families INNER JOIN (Classifications INNER JOIN ((AccountTransactions " _
                & "INNER JOIN Receipt ON AccountTransactions.EntryGuid = Receipt.ReceiptGUID) " _
                & "INNER JOIN Children ON AccountTransactions.ChildGuid = Children.ChildrenGuid) " _
                & "ON Classifications.ClassificationsGuid = Receipt.PaymentTypeGuid) ON Families.FamilyGuid = AccountTransactions.FamilyGuid " _
                & " WHERE AccountTransactions.EntryType  = " & enmTransType.EntryType_Payment _
                & " and concat_ws(' ',GuardiansSurname, GuardiansFirstName) Between '" & SqlText(StartFamily) & "' " _
                & "and '" & SqlText(EndFamily) & "' and ReceiptDate  Between " & SqlDate(CDate(StartValue)) & " and " & SqlDate(CDate(EndValue)) _
                & " ORDER BY Receipt.ReceiptDate "

            ' YearWeek is compared as quoted text, so ordering is by characters and not by number.
            ' Lexical order matches numeric order only when all values have the same width.
            Case "ReceiptByWeek"
                strSQL = " SELECT Receipt.ReceiptNo, Receipt.ReceiptDate, Receipt.TotalAmount, " _
                & "concat_ws(' ',GuardiansSurname, GuardiansFirstName) AS FamilyName, " _
                & "concat_ws(' ',Surname, Firstname) AS ChildsName, Classifications.Name AS PaymentDescription, " _
                & "AccountTransactions.Amount as ChildAmount, AccountTransactions.Comments " _
                & " FROM Families INNER JOIN (Classifications INNER JOIN ((AccountTransactions " _
                & "INNER JOIN Receipt ON AccountTransactions.EntryGuid = Receipt.ReceiptGUID) " _
                & "INNER JOIN Children ON AccountTransactions.ChildGuid = Children.ChildrenGuid) " _
                & "ON Classifications.ClassificationsGuid = Receipt.PaymentTypeGuid) ON Families.FamilyGuid = AccountTransactions.FamilyGuid " _
                & " WHERE AccountTransactions.EntryType  = " & enmTransType.EntryType_Payment _
                & " and concat_ws(' ',GuardiansSurname, GuardiansFirstName) Between '" & SqlText(StartFamily) & "' " _
                & "and '" & SqlText(EndFamily) & "' and Receipt.YearWeek  Between '" & SqlText(StartValue) & "' and '" & SqlText(EndValue) _
                & "' ORDER BY Receipt.YearWeek "

            ' Refunds are linked through Refunds.RefundsGuid and their type through
            ' RefundTypeGuid, and the filter uses the refund entry type instead of the payment
            ' one.
            Case "RefundByRefund"
                strSQL = " SELECT Refunds.RefundNo as ReceiptNo, Refunds.RefundDate as ReceiptDate, " _
                & "Refunds.TotalAmount, " _
                & "concat_ws(' ',GuardiansSurname, GuardiansFirstName) AS FamilyName, " _
                & "concat_ws(' ',Surname, Firstname) AS ChildsName, Classifications.Name AS PaymentDescription, " _
                & "AccountTransactions.Amount as ChildAmount, AccountTransactions.Comments " _
                & " FROM Families INNER JOIN (Classifications INNER JOIN ((AccountTransactions " _
                & "INNER JOIN Refunds ON AccountTransactions.EntryGuid = Refunds.RefundsGuid) " _
                & "INNER JOIN Children ON AccountTransactions.ChildGuid = Children.ChildrenGuid) " _
                & "ON Classifications.ClassificationsGuid = Refunds.RefundTypeGuid) ON Families.FamilyGuid = AccountTransactions.FamilyGuid " _
                & " WHERE AccountTransactions.EntryType  = " & enmTransType.EntryType_Refund _
                & " and concat_ws(' ',GuardiansSurname, GuardiansFirstName) Between '" & SqlText(StartFamily) & "' " _
                & "and '" & SqlText(EndFamily) & "' and Refunds.RefundNo  Between " & Val(StartValue) & "  and " & Val(EndValue) _
                & " ORDER BY Refunds.RefundNo "
            ' rptTitle becomes the txtReceiptNo formula below, so refund reports show "Refund" in
            ' place of "Receipt".
            rptTitle = "Refund"

            Case "RefundByDate"
                strSQL = " SELECT Refunds.RefundNo as ReceiptNo, Refunds.RefundDate as ReceiptDate, Refunds.TotalAmount, " _
                & "concat_ws(' ',GuardiansSurname, GuardiansFirstName) AS FamilyName, " _
                & "concat_ws(' ',Surname, Firstname) AS ChildsName, Classifications.Name AS PaymentDescription, " _
                & "AccountTransactions.Amount as ChildAmount, AccountTransactions.Comments " _
                & " FROM Families INNER JOIN (Classifications INNER JOIN ((AccountTransactions " _
                & "INNER JOIN Refunds ON AccountTransactions.EntryGuid = Refunds.RefundsGuid) " _
                & "INNER JOIN Children ON AccountTransactions.ChildGuid = Children.ChildrenGuid) " _
                & "ON Classifications.ClassificationsGuid = Refunds.RefundTypeGuid) ON Families.FamilyGuid = AccountTransactions.FamilyGuid " _
                & " WHERE AccountTransactions.EntryType  = " & enmTransType.EntryType_Refund _
                & " and concat_ws(' ',GuardiansSurname, GuardiansFirstName) Between '" & SqlText(StartFamily) & "' " _
                 & "and '" & SqlText(EndFamily) & "' and Refunds.RefundDate  Between " & SqlDate(CDate(StartValue)) & " and " _
                & SqlDate(CDate(EndValue)) _
                & " ORDER BY Refunds.RefundDate "
            rptTitle = "Refund"
            Case "RefundByWeek"
                ' Filters on Refunds.YearWeek but sorts by RefundNo, so rows come out in
                ' refund-number order within the week range.
                strSQL = " SELECT Refunds.RefundNo as ReceiptNo, Refunds.RefundDate as ReceiptDate, Refunds.TotalAmount, " _
                & "concat_ws(' ',GuardiansSurname, GuardiansFirstName) AS FamilyName, " _
                & "concat_ws(' ',Surname, Firstname) AS ChildsName, Classifications.Name AS PaymentDescription, " _
                & "AccountTransactions.Amount as ChildAmount, AccountTransactions.Comments " _
                & " FROM Families INNER JOIN (Classifications INNER JOIN ((AccountTransactions " _
                & "INNER JOIN Refunds ON AccountTransactions.EntryGuid = Refunds.RefundsGuid) " _
                & "INNER JOIN Children ON AccountTransactions.ChildGuid = Children.ChildrenGuid) " _
                & "ON Classifications.ClassificationsGuid = Refunds.RefundTypeGuid) ON Families.FamilyGuid = AccountTransactions.FamilyGuid " _
                & " WHERE AccountTransactions.EntryType  = " & enmTransType.EntryType_Refund _
                & " and concat_ws(' ',GuardiansSurname, GuardiansFirstName) Between '" & SqlText(StartFamily) & "' " _
                & "and '" & SqlText(EndFamily) & "' and Refunds.YearWeek  Between '" & SqlText(StartValue) & "' and '" & SqlText(EndValue) _
                & "' ORDER BY Refunds.RefundNo "
            rptTitle = "Refund"
        End Select
        ' Fills ds.Receipts with the chosen query. Column aliases in every case must match that
        ' table's columns for the report to pick them up.
        gblDBConnector.FillDataTable(ds.Receipts, strSQL)
        ' Runs over ds.Payments, which none of the queries in this module fill.
        SetDescriptions()
        Dim rpt As New crtReceiptsCompressed
        ' Binds the whole dataset. The signature bytes are written into the centre row after this
        ' call, on the same bound instance.
        rpt.SetDataSource(ds)

        ' CentreDetails must hold at least one row, because Rows(0) on an empty table throws here
        ' before the Rows.Count check further down is reached.
        Dim suburbGuid As String = dbNullCheck(ds.dtCentreDetails.Rows(0)("SuburbGuid"))
        Dim strSuburb As String = ""
        ' String greater-than is true for any non-empty text, so only an empty guid skips the
        ' suburb lookup.
        If suburbGuid > "" Then
            Dim suburb As DataRow = GetSuburbByGuid(suburbGuid)
            If Not suburb Is Nothing Then
                ' Produces "Name   Text1   Text2", with three spaces between the parts, as one
                ' formula value.
                strSuburb = suburb.Item("Name").ToString
                strSuburb += "   " & suburb.Item("Text1").ToString
                strSuburb += "   " & suburb.Item("Text2").ToString
            End If
        End If
        ' Crystal formula text must be a string literal, hence the single quotes. The suburb has
        ' embedded quotes doubled, so O'Connor becomes 'O''Connor'.
        rpt.DataDefinition.FormulaFields("txtReceiptNo").Text = "'" & rptTitle & "'"
        rpt.DataDefinition.FormulaFields("Suburb").Text = "'" & strSuburb.Replace("'", "''") & "'"
        rpt.DataDefinition.FormulaFields("RegCareNo").Text = "'ServiceID: " & clsCentreDetails.CCSServiceID & "'"
        rpt.DataDefinition.FormulaFields("CentreABN2").Text = "'ABN:      " & clsCentreDetails.CentreABN & "'"

        ' The signature is only attempted when a path is configured. LoadImage keeps any failure
        ' inside itself, so a bad path does not stop the report.
        If ds.dtCentreDetails.Rows.Count > 0 Then
            If clsCentreDetails.SigPath.ToString.Length > 0 Then
                LoadImage(ds.dtCentreDetails.Rows(0), "DigitalSignature", clsCentreDetails.SigPath)
            End If
        End If
        ' Anything other than "Email" opens the viewer modally. For "Email", the method returns
        ' without showing the built report.
        If Destination <> "Email" Then
            Dim frm As New frmReportsViewer(rpt, "Receipt Report")
            frm.ShowDialog()
        End If

    End Sub

    ''' <summary>
    ''' Follows the same steps as PrintAccountReceipts, with three differences: it joins
    ''' Transactions, Receipt and Refunds through numeric ID columns, looks up the suburb by numeric
    ''' SuburbID, and fills approval formula fields by centre type. It always opens the viewer.
    ''' </summary>
    Public Sub PrintReceipts(PrintOptions As String, StartValue As String, EndValue As String, StartFamily As String, EndFamily As String)
        loadInit()
        Dim rptTitle As String = "Receipt"
        Dim strSQL As String = ""
        Select Case PrintOptions
            ' The same joins as the Guid version, but keyed by Transactions.EntryID to Receipt.ID
            ' and Receipt.PaymentType to Classifications.ID. This case does not select a family
            ' key.
            Case "ReceiptByReceipt"
                strSQL = " SELECT Receipt.ReceiptNo, Receipt.ReceiptDate, Receipt.TotalAmount, " _
                & "concat_ws(' ',GuardiansSurname, GuardiansFirstName) AS FamilyName, " _
                & "concat_ws(' ',Surname, Firstname) AS ChildsName, Classifications.Name AS PaymentDescription, " _
                & "Transactions.Amount as ChildAmount, Transactions.Comments " _
                & " FROM Families INNER JOIN (Classifications INNER JOIN ((Transactions " _
                & "INNER JOIN Receipt ON Transactions.EntryID = Receipt.ID) " _
                & "INNER JOIN Children ON Transactions.ChildID = Children.ID) " _
                & "ON Classifications.ID = Receipt.PaymentType) ON Families.ID = Transactions.FamilyID " _
                & " WHERE Transactions.EntryType  = " & enmTransType.EntryType_Payment _
                & " and concat_ws(' ',GuardiansSurname, GuardiansFirstName) Between '" & SqlText(StartFamily) & "' " _
                & "and '" & SqlText(EndFamily) & "' and ReceiptNo  Between " & Val(StartValue) & "  and " & Val(EndValue) _
                & " ORDER BY Receipt.ReceiptNo "

            Case "ReceiptByDate"
                strSQL = " SELECT Receipt.ReceiptNo, Receipt.ReceiptDate, Receipt.TotalAmount, " _
                & "concat_ws(' ',GuardiansSurname, GuardiansFirstName) AS FamilyName, " _
                & "concat_ws(' ',Surname, Firstname) AS ChildsName, Classifications.Name AS PaymentDescription, " _
                & "Transactions.Amount as ChildAmount, Transactions.Comments " _
                & "  FROM Families INNER JOIN (Classifications INNER JOIN ((Transactions " _
                & "INNER JOIN Receipt ON Transactions.EntryID = Receipt.ID) " _
                & "INNER JOIN Children ON Transactions.ChildID = Children.ID) " _
                & "ON Classifications.ID = Receipt.PaymentType) ON Families.ID = Transactions.FamilyID " _
                & " WHERE Transactions.EntryType  = " & enmTransType.EntryType_Payment _
                & " and concat_ws(' ',GuardiansSurname, GuardiansFirstName) Between '" & SqlText(StartFamily) & "' " _
                & "and '" & SqlText(EndFamily) & "' and ReceiptDate  Between " & SqlDate(CDate(StartValue)) _
                & " and " & SqlDate(CDate(EndValue)) _
                & " ORDER BY Receipt.ReceiptDate "

            Case "ReceiptByWeek"
                strSQL = " SELECT Receipt.ReceiptNo, Receipt.ReceiptDate, Receipt.TotalAmount, " _
                & "concat_ws(' ',GuardiansSurname, GuardiansFirstName) AS FamilyName, " _
                & "concat_ws(' ',Surname, Firstname) AS ChildsName, Classifications.Name AS PaymentDescription, " _
                & "Transactions.Amount as ChildAmount, Transactions.Comments " _
                & "  FROM Families INNER JOIN (Classifications INNER JOIN ((Transactions " _
                & "INNER JOIN Receipt ON Transactions.EntryID = Receipt.ID) " _
                & "INNER JOIN Children ON Transactions.ChildID = Children.ID) " _
                & "ON Classifications.ID = Receipt.PaymentType) ON Families.ID = Transactions.FamilyID " _
                & " WHERE Transactions.EntryType  = " & enmTransType.EntryType_Payment _
                & " and concat_ws(' ',GuardiansSurname, GuardiansFirstName) Between '" & SqlText(StartFamily) & "' " _
                & "and '" & SqlText(EndFamily) & "' and Receipt.YearWeek  Between '" & SqlText(StartValue) & "' and '" & SqlText(EndValue) _
                & "' ORDER BY Receipt.YearWeek "

            ' Refund rows are linked by Transactions.EntryID to Refunds.ID and typed through
            ' Refunds.RefundType. Their number and date are aliased to the receipt column names.
            Case "RefundByRefund"
                strSQL = " SELECT Refunds.RefundNo as ReceiptNo, Refunds.RefundDate as ReceiptDate, " _
                & "Refunds.TotalAmount, " _
                & "concat_ws(' ',GuardiansSurname, GuardiansFirstName) AS FamilyName, " _
                & "concat_ws(' ',Surname, Firstname) AS ChildsName, Classifications.Name AS PaymentDescription, " _
                & "Transactions.Amount as ChildAmount, Transactions.Comments " _
                & "  FROM Families INNER JOIN (Classifications INNER JOIN ((Transactions " _
                & "INNER JOIN Refunds ON Transactions.EntryID = Refunds.ID) " _
                & "INNER JOIN Children ON Transactions.ChildID = Children.ID) " _
                & "ON Classifications.ID = Refunds.RefundType) ON Families.ID = Transactions.FamilyID " _
                & " WHERE Transactions.EntryType  = " & enmTransType.EntryType_Refund _
                & " and concat_ws(' ',GuardiansSurname, GuardiansFirstName) Between '" & SqlText(StartFamily) & "' " _
                & "and '" & SqlText(EndFamily) & "' and Refunds.RefundNo  Between " & Val(StartValue) & "  and " & Val(EndValue) _
                & " ORDER BY Refunds.RefundNo "
            rptTitle = "Refund"
            Case "RefundByDate"
                strSQL = " SELECT Refunds.RefundNo as ReceiptNo, Refunds.RefundDate as ReceiptDate, Refunds.TotalAmount, " _
                & "concat_ws(' ',GuardiansSurname, GuardiansFirstName) AS FamilyName, " _
                & "concat_ws(' ',Surname, Firstname) AS ChildsName, Classifications.Name AS PaymentDescription, " _
                & "Transactions.Amount as ChildAmount, Transactions.Comments " _
                & "  FROM Families INNER JOIN (Classifications INNER JOIN ((Transactions " _
                & "INNER JOIN Refunds ON Transactions.EntryID = Refunds.ID) " _
                & "INNER JOIN Children ON Transactions.ChildID = Children.ID) " _
                & "ON Classifications.ID = Refunds.RefundType) ON Families.ID = Transactions.FamilyID " _
                & " WHERE Transactions.EntryType  = " & enmTransType.EntryType_Refund _
                & " and concat_ws(' ',GuardiansSurname, GuardiansFirstName) Between '" & SqlText(StartFamily) & "' " _
                & "and '" & SqlText(EndFamily) & "' and Refunds.RefundDate  Between " & SqlDate(CDate(StartValue)) _
                & " and " & SqlDate(CDate(EndValue)) _
                & " ORDER BY Refunds.RefundDate "
            rptTitle = "Refund"
            ' As in the Guid version, this case filters by YearWeek text but orders by RefundNo.
            Case "RefundByWeek"
                strSQL = " SELECT Refunds.RefundNo as ReceiptNo, Refunds.RefundDate as ReceiptDate, Refunds.TotalAmount, " _
                & "concat_ws(' ',GuardiansSurname, GuardiansFirstName) AS FamilyName, " _
                & "concat_ws(' ',Surname, Firstname) AS ChildsName, Classifications.Name AS PaymentDescription, " _
                & "Transactions.Amount as ChildAmount, Transactions.Comments " _
                & "  FROM Families INNER JOIN (Classifications INNER JOIN ((Transactions " _
                & "INNER JOIN Refunds ON Transactions.EntryID = Refunds.ID) " _
                & "INNER JOIN Children ON Transactions.ChildID = Children.ID) " _
                & "ON Classifications.ID = Refunds.RefundType) ON Families.ID = Transactions.FamilyID " _
                & " WHERE Transactions.EntryType  = " & enmTransType.EntryType_Refund _
                & " and concat_ws(' ',GuardiansSurname, GuardiansFirstName) Between '" & SqlText(StartFamily) & "' " _
                & "and '" & SqlText(EndFamily) & "' and Refunds.YearWeek  Between '" & SqlText(StartValue) & "' and '" & SqlText(EndValue) _
                & "' ORDER BY Refunds.RefundNo "
            rptTitle = "Refund"
        End Select
        gblDBConnector.FillDataTable(ds.Receipts, strSQL)
        SetDescriptions()
        Dim rpt As New crtReceiptsCompressed
        rpt.SetDataSource(ds)
        ' NumCheck turns the SuburbID value into a number. Only a positive id triggers the lookup,
        ' and CInt requires the value to fit in an Integer.
        Dim suburbId As Long = NumCheck(ds.dtCentreDetails.Rows(0)("SuburbID"))
        Dim strSuburb As String = ""
        If suburbId > 0 Then
            Dim suburb As DataRow = GetSuburbByID(CInt(suburbId))
            If Not suburb Is Nothing Then
                strSuburb = suburb.Item("Name").ToString
                strSuburb += "   " & suburb.Item("Text1").ToString
                strSuburb += "   " & suburb.Item("Text2").ToString
            End If
        End If
        ' Uses the CentreABN formula field with a shorter prefix, whereas PrintAccountReceipts
        ' fills CentreABN2 and also sets a ServiceID line on RegCareNo.
        rpt.DataDefinition.FormulaFields("CentreABN").Text = "'ABN: " & clsCentreDetails.CentreABN & "'"
        rpt.DataDefinition.FormulaFields("txtReceiptNo").Text = "'" & rptTitle & "'"
        rpt.DataDefinition.FormulaFields("Suburb").Text = "'" & strSuburb.Replace("'", "''") & "'"
        ' OSHC fills three approval slots and the other types fill only the first. Centre types not
        ' listed here leave the AppID and Approval fields unset by this code.
        Select Case clsCentreDetails.CentreType
            Case TypeOfCentre.LongDayCare
                rpt.DataDefinition.FormulaFields("AppID1").Text = "'LDC'"
                rpt.DataDefinition.FormulaFields("Approval1").Text = "'" & clsCentreDetails.ServiceCCBApprovalIDLDC & "'"
            Case TypeOfCentre.Occasional
                rpt.DataDefinition.FormulaFields("AppID1").Text = "'OCC'"
                rpt.DataDefinition.FormulaFields("Approval1").Text = "'" & clsCentreDetails.ServiceCCBApprovalIDOCC & "'"
                ' When the occasional-care approval ID equals this exact value, the ID moves into
                ' the RegCareNo line and approval slot 1 is blanked, overriding the two
                ' assignments just above.
                If clsCentreDetails.ServiceCCBApprovalIDOCC = "1-6PX-4240" Then
                    rpt.DataDefinition.FormulaFields("RegCareNo").Text = "'Registered Care Provider Number  " & clsCentreDetails.ServiceCCBApprovalIDOCC & "'"
                    rpt.DataDefinition.FormulaFields("AppID1").Text = "''"
                    rpt.DataDefinition.FormulaFields("Approval1").Text = "''"
                End If
            Case TypeOfCentre.OSHC
                rpt.DataDefinition.FormulaFields("AppID1").Text = "'BSC'"
                rpt.DataDefinition.FormulaFields("Approval1").Text = "'" & clsCentreDetails.ServiceCCBApprovalIDBSC & "'"
                rpt.DataDefinition.FormulaFields("AppID2").Text = "'ASC'"
                rpt.DataDefinition.FormulaFields("Approval2").Text = "'" & clsCentreDetails.ServiceCCBApprovalIDASC & "'"
                rpt.DataDefinition.FormulaFields("AppID3").Text = "'VAC'"
                rpt.DataDefinition.FormulaFields("Approval3").Text = "'" & clsCentreDetails.ServiceCCBApprovalIDVAC & "'"
            Case TypeOfCentre.PreSchool
                rpt.DataDefinition.FormulaFields("AppID1").Text = "'PS'"
                rpt.DataDefinition.FormulaFields("Approval1").Text = "'" & clsCentreDetails.ServiceCCBApprovalIDPS & "'"
        End Select
        If ds.dtCentreDetails.Rows.Count > 0 Then
            If clsCentreDetails.SigPath.ToString.Length > 0 Then
                LoadImage(ds.dtCentreDetails.Rows(0), "DigitalSignature", clsCentreDetails.SigPath)
            End If
        End If

        ' Unlike PrintAccountReceipts, there is no destination parameter, so the viewer always
        ' opens.
        Dim frm As New frmReportsViewer(rpt, "Receipt Report")
        frm.ShowDialog()
    End Sub
    ''' <summary>
    ''' Prepares text for a single-quoted SQL literal. Backslashes are doubled first, then single
    ''' quotes, so O'Brien\ becomes O''Brien\\. Nothing becomes an empty string, which gives an
    ''' empty bound such as BETWEEN '' and ....
    ''' </summary>
    Private Function SqlText(ByVal value As String) As String
        If value Is Nothing Then Return ""
        Return value.Replace("\", "\\").Replace("'", "''")
    End Function
    ''' <summary>
    ''' Clears the five dataset tables it reloads, then reloads centre details and classifications.
    ''' Receipts is refilled later by the caller's query.
    ''' </summary>
    Private Sub loadInit()
        ds.dtCentreDetails.Clear()
        ds.Receipts.Clear()
        ds.PaymentSummary.Clear()
        ds.Classification.Clear()
        ds.ReportData.Clear()
        gblDBConnector.FillDataTable(ds.dtCentreDetails, "select * from CentreDetails")
        ' Adds one ReportData row with no columns set, so that table holds a single row of default
        ' values.
        Dim drRepData As dsPaymentsReport.ReportDataRow = ds.ReportData.NewRow
        ds.ReportData.AddReportDataRow(drRepData)
        ' Only payment, refund and bank name classifications are loaded, so
        ' SetDescriptions cannot resolve an ID of any other type.
        Dim strSQL As String = "select ID, Name as Description from Classifications " _
                              & "where (TypeID = " & TypeOfClassification.PaymentType _
                              & " or TypeID = " & TypeOfClassification.PaymentRefundType _
                              & " or TypeID = " & TypeOfClassification.BankNameType & ")"
        gblDBConnector.FillDataTable(ds.Classification, strSQL)
    End Sub
    ''' <summary>
    ''' For each Payments row, this negates refund amounts, resolves the type and bank names from
    ''' Classification, and adds the amount to a per-type total in PaymentSummary. For example, a
    ''' payment row of 50 and a refund row of 20 that both resolve to "Cash" end as one summary row
    ''' with Amount 30.
    ''' </summary>
    Private Sub SetDescriptions()
        For Each row As dsPaymentsReport.PaymentsRow In ds.Payments.Rows
            Dim descriptions() As DataRow
            ' DataTable.Select with a numeric ID expression looks the type up in the
            ' classifications that loadInit loaded. Only payment, refund and bank-name types are
            ' present there.
            descriptions = ds.Classification.Select("ID = " & row.PaymentTypeID.ToString)
            ' The sign flip happens before the totals are summed, so refunds reduce their type's
            ' total.
            If row.PaymentRefund = "R" AndAlso Not row.IsAmountNull Then
                row.Amount = row.Amount * -1
            End If
            If descriptions.Length > 0 Then
                row.PaymentType = descriptions(0).Item("Description").ToString
            Else
                ' Unresolved type IDs all share this label, so their amounts fall into a single
                ' summary row.
                row.PaymentType = "DELETED DESCRIPTION"
            End If

            ' A bank name is looked up only for payments that have a BankID. If the ID is not
            ' found, Bank keeps its current value.
            If row.PaymentRefund = "P" AndAlso Not row.IsBankIDNull Then
                descriptions = ds.Classification.Select("ID = " & row.BankID.ToString)
                If descriptions.Length > 0 Then
                    row.Bank = descriptions(0).Item("Description").ToString
                End If
            End If
            ' The type name is quoted for a DataTable filter expression, so embedded single quotes
            ' are doubled. Grouping is by resolved name, not by ID.
            descriptions = ds.PaymentSummary.Select("PaymentType = '" & row.PaymentType.Replace("'", "''") & "'")
            If descriptions.Length > 0 Then
                ' A summary row created with a null Amount is set to 0 first, so the addition
                ' below has a number to add to.
                If IsDBNull(descriptions(0).Item("Amount")) Then
                    descriptions(0).Item("Amount") = 0
                End If
                descriptions(0).Item("Amount") = descriptions(0).Item("Amount") + row.Amount
            Else
                Dim drSRow As dsPaymentsReport.PaymentSummaryRow = ds.PaymentSummary.NewPaymentSummaryRow

                drSRow.Amount = row.Amount
                drSRow.PaymentType = row.PaymentType

                ds.PaymentSummary.AddPaymentSummaryRow(drSRow)
            End If

        Next
    End Sub
    ''' <summary>
    ''' Reads the whole file into a byte array and stores it in the named column of the given row.
    ''' Every exception is caught inside the method, so a missing or unreadable file leaves that
    ''' column unchanged and the report still opens.
    ''' </summary>
    Private Sub LoadImage(ByVal objDataRow As DataRow, ByVal strImageField As String, ByVal FilePath As String)
        Dim imageStream As Stream = Nothing
        Try
            ' A missing file is turned into an exception so it takes the same catch path as a read
            ' error.
            If Not File.Exists(FilePath) Then Throw New Exception("Image file not found:" & strImageField)
            Dim fs As FileStream = New FileStream(FilePath, FileMode.Open, FileAccess.Read)
            Dim bytImage() As Byte = Nothing
            ' ReDim takes an upper bound, so the array is one byte longer than the file. Read
            ' fills the first fs.Length bytes and the last byte stays zero.
            ReDim bytImage(fs.Length)
            fs.Read(bytImage, 0, Convert.ToInt32(fs.Length))
            fs.Close()
            objDataRow(strImageField) = bytImage
        Catch ex As Exception
            ' This inner Try keeps anything thrown in the catch block from leaving LoadImage.
            Try
                Dim bytImage() As Byte = Nothing
                ReDim bytImage(imageStream.Length)
                imageStream.Read(bytImage, 0, Convert.ToInt32(imageStream.Length))
                imageStream.Close()
                objDataRow(strImageField) = bytImage

            Catch exCatch As Exception

            End Try

        End Try

    End Sub
End Module
