' Builds and prints an end-of-week statement for a chosen class and week. On load, the class combo
' gets "All" plus the class list; choosing a class refills the year and week combos, and changing
' either of those sets YearNo and WeekNo. Preview works out the date and year-week range into
' ClassID, StartFromDate, StartToDate, StartFromYW and StartToYW, which CreateDataSet then reads
' to fill three typed tables before PrintEOW runs. These values must be set before CreateDataSet
' is called. The form closes after printing or when the dataset cannot be built.
Imports System.Data.SqlClient
Imports DordaNia.Services.Payments
Imports Serilog
Imports Serilog.Extensions.Logging

Public Class frmEOW
    Public YearNo As Integer, WeekNo As Integer
    Private Sub frmEvents_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' Places the form relative to frmMain: centred horizontally then shifted 130 pixels left,
        ' and a third of the way down; e.g. frmMain 1000 wide and this form 400 gives x = 300 -
        ' 130 = 170.
        Me.Location = New Point(((frmMain.Width - Me.Width) / 2) - 130, (frmMain.Height - Me.Height) / 3)
        cboList.Items.Add("All")
        cboList.Text = "All"
        FillClassCombo(cboList)
    End Sub

    Private Sub btnPreview_Click(sender As Object, e As EventArgs) Handles btnPreview.Click
        Dim clsEventLog As New clsEventLog
        clsEventLog.OpenConnection()
        ClassID = cboList.Text
        Dim EOW As New clsCCSServicesLogic.Report_EOW

        ' With CentreCalDays of 4 the range comes from the selected week and year; any other value
        ' builds it from today's date, so the selected week does not affect the dates in that
        ' case.
        Select Case clsEventLog.CentreCalDays
            Case 4
                StartFromDate = ReturnFromDate(WeekNo, YearNo, 5)
                StartToDate = EOW.ReturnFriday(StartFromDate)
            Case Else
                StartToDate = EOW.ReturnFriday(Now)
                StartToDate = ReturnFridayDate(StartToDate)
                ' The start is the Saturday found from six days before the Friday; StartToDate is
                ' then set again from today's Friday.
                StartFromDate = ReturnSaturdayDate(DateAdd(DateInterval.Day, -6, StartToDate))
                StartToDate = (EOW.ReturnFriday(Now))
        End Select
        clsEventLog.CloseConnection()

        ' The year-week range runs from six weeks before to one week before the selected week,
        ' e.g. week 10 gives 4 through 9.
        StartToYW = ReturnYearWeekNo(YearNo, WeekNo - 1)
        StartFromYW = ReturnYearWeekNo(YearNo, WeekNo - 6)

        ' "All" passes this check; only an empty class text stops here, before any data is loaded.
        If ClassID = "" Then Exit Sub

        'Present EOW After Attendance
        'Create Dataset and Fill
        If Not CreateDataSet() Then
            T.WriteLine(ReturnTime() & ": CreateDataSet Failed")
            Me.Close()
            Exit Sub
        End If

        PrintEOW()
        Me.Close()
    End Sub

    Private Sub cboList_SelectedValueChanged(sender As Object, e As EventArgs) Handles cboList.SelectedValueChanged


        ' Changing the class reloads both year and week choices.
        FillYearWeekCombo(cboYear, cboWeek)

    End Sub

    Private Sub btnClose_Click(sender As Object, e As EventArgs) Handles btnClose.Click
        Me.Close()
    End Sub

    Private Sub cboYear_SelectedValueChanged(sender As Object, e As EventArgs) Handles cboYear.SelectedValueChanged
        If cboYear.Text <> "" Then
            ' Both fields are read together so a change in either combo keeps YearNo and WeekNo
            ' consistent.
            YearNo = cboYear.SelectedValue
            WeekNo = cboWeek.SelectedValue
        End If

    End Sub

    Private Sub cboWeek_SelectedValueChanged(sender As Object, e As EventArgs) Handles cboWeek.SelectedValueChanged
        If cboWeek.Text <> "" Then
            YearNo = cboYear.SelectedValue
            WeekNo = cboWeek.SelectedValue
        End If
    End Sub

    Private Function CreateDataSet() As Boolean

        ' A fresh dataset replaces any earlier one on each call.
        dsEOW = New dsEOW
        Dim WriteLog As New clsEventLog
        WriteLog.OpenConnection()

        'Create Table No. 1
        Dim Dt As dsEOW.dtCentreDetailsDataTable = New dsEOW.dtCentreDetailsDataTable
        dsEOW.dtCentreDetails.Merge(Dt)
        If Dt Is Nothing Then
            WriteEvent("Failed to merge Centre Details into dataset")
            WriteLog.CloseConnection()
            CreateDataSet = False
            Exit Function
        End If

        Dim dtRD As dsEOW.ReportDataDataTable = New dsEOW.ReportDataDataTable
        dsEOW.ReportData.Merge(dtRD)
        If dtRD Is Nothing Then
            WriteEvent("Failed to merge Report Data Details into dataset")
            WriteLog.CloseConnection()
            CreateDataSet = False
            Exit Function
        End If

        Dim Dt1 As dsEOW.DataDataTable = New dsEOW.DataDataTable
        dsEOW.Data.Merge(Dt1)
        If Dt1 Is Nothing Then
            WriteEvent("Failed to merge Child details into dataset - Report Data")
            WriteLog.CloseConnection()
            CreateDataSet = False
            Exit Function
        End If

        Dim drED As dsEOW.dtCentreDetailsRow = dsEOW.dtCentreDetails.NewdtCentreDetailsRow
        With drED
            Dim ClassDetailsDT As DataTable = WriteLog.ClassDetails
            ' With no class details the function returns its default False, so the caller logs and
            ' closes the form.
            If ClassDetailsDT.Rows.Count = 0 Then WriteLog.CloseConnection() : Exit Function
            ' Only the first class details row is used.
            Dim Name = ClassDetailsDT.Rows(0)("Name")

            .Name = Name
            .Street = ClassDetailsDT.Rows(0)("Street")
            .Suburb = ClassDetailsDT.Rows(0)("Suburb")
            .State = ClassDetailsDT.Rows(0)("State")
            .PostCode = ClassDetailsDT.Rows(0)("PostCode")
            .Phone = ClassDetailsDT.Rows(0)("Phone")
            .Fax = ClassDetailsDT.Rows(0)("Fax")
            .Address2 = WriteLog.Address2
            .CentreABN = WriteLog.ABN
            .CentrePhoneFaxDetails = WriteLog.PhoneFax
            .CCBApprovalIDLDC = ClassDetailsDT.Rows(0)("CCBApprovalIDLDC")
            .CCBApprovalIDBSC = WriteLog.CCBApprovalNumberBSC
            .CCBApprovalIDASC = WriteLog.CCBApprovalNumberASC
            .CCBApprovalIDVAC = WriteLog.CCBApprovalNumberVAC
            .CCBApprovalIDOCC = WriteLog.CCBApprovalNumberOSHC
            .DigitalSignature = WriteLog.DigitalSignature
            .DigitalLogo = WriteLog.DigitalLogo
            .StatementMessage = WriteLog.StatementMessage
            .BPayBillerCode = WriteLog.BPayBillerCode
        End With
        dsEOW.dtCentreDetails.Rows.Add(drED)

        'Populate Report Details
        Dim drRD As dsEOW.ReportDataRow
        ' One report row holds the range shown on the statement.
        drRD = dsEOW.ReportData.NewReportDataRow
        drRD.FromYW = StartFromYW
        drRD.FromDate = ReturnDisplayDateFormat(StartFromDate)
        drRD.ToYW = StartToYW
        drRD.ToDate = ReturnDisplayDateFormat(StartToDate)
        dsEOW.ReportData.Rows.Add(drRD)

        'Create Table No. 3
        Dim dt3 As DataTable = WriteLog.ChildDetailsForCreateDocs(ClassID, StartFromYW, StartToYW)
        If Not dt3 Is Nothing Then
            Dim drED3 As dsEOW.DataRow = dsEOW.Data.NewDataRow
            For n As Integer = 0 To dt3.Rows.Count - 1
                drED3 = dsEOW.Data.NewDataRow
                With drED3
                    ' The balance is looked up with the literal 1, WeekNo plus 6 and the child
                    ' name from column 0.
                    Dim TotalOwing As Decimal = WriteLog.ReturnCalculatedYearWeekBalance(1, WeekNo + 6, dt3.Rows(n).Item(0))
                    ' Columns are read by position, so these indexes must match the column order
                    ' of the child details query.
                    .ChildName = dt3.Rows(n).Item(0)
                    .OpeningBalance = dt3.Rows(n).Item(1)
                    .Fees = dt3.Rows(n).Item(2)
                    .CCB = dt3.Rows(n).Item(3)
                    .CCR = dt3.Rows(n).Item(4)
                    .Jet = dt3.Rows(n).Item(5)
                    .SpecialCCB = dt3.Rows(n).Item(16)
                    .Surcharge = dt3.Rows(n).Item(8)
                    .WeekBalance = TotalOwing
                    .Paid = dt3.Rows(n).Item(9)
                    ' Due is rounded to two places while WeekBalance keeps the full value; Decimal
                    ' rounding is to even, so 12.345 becomes 12.34.
                    .Due = Math.Round(TotalOwing, 2)
                    .Hide = dt3.Rows(n).Item(13)
                    .YearWeek = dt3.Rows(n).Item(14)
                End With

                dsEOW.Data.Rows.Add(drED3)
            Next
        Else
            WriteEvent("DT1 is Null")
            WriteLog.CloseConnection()
            CreateDataSet = False
            Exit Function
        End If

        ' Only this path reports success.
        WriteLog.CloseConnection()
        CreateDataSet = True
    End Function

End Class
