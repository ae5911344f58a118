' Manages children's state vouchers and the allocation of voucher money against their weekly
' session gap fees, and exchanges that data with an Excel workbook through COM interop. The
' voucher grid is read from and saved to StateVouchers. The transactions grid shows one week of
' fee-generated transactions, with the gap computed per session; the allocate button spreads
' voucher money over those rows up to 500 per child, and the receipt buttons write the allocations
' to StateVouchersSessions. The shared DataSet ds holds its tables by name, and each loader
' removes the old table before adding a new one. Load must run first, since it builds ds, reads
' the centre settings and fills the child combo that DisplayTransactions depends on.
Imports Janus.Windows.GridEX
Imports MySql.Data.MySqlClient
Imports JWT
Imports System.Net.Http
Imports Newtonsoft.Json.Linq
Imports VALLANOR.CCS.Client
Imports System.Dynamic
Imports Excel = Microsoft.Office.Interop.Excel
Imports System.Threading.Tasks
Imports DordaNia.Services.Settings

Public Class frmNSWVouchers
    ''' <summary>
    ''' Created in Load and used only by RunSync to synchronise the chosen date range in the
    ''' background.
    ''' </summary>
    Private ReportHelper As CCSReportHelpers
    ''' <summary>
    ''' Set by txtYearWeek_TextChanged from the selected week; the receipt handler dates the voucher
    ''' four days after this start date.
    ''' </summary>
    Private SelectWeekStartDate As Date
    Private SelectWeekEndingDate As Date
    ''' <summary>
    ''' Shared by the grids and by SaveToDB. It holds dtDisplayChildrenAndVoucher,
    ''' AccountTransactions, Sessions and Excursions under those exact names, because other methods
    ''' look the tables up by name.
    ''' </summary>
    Private ds As New DataSet
    ''' <summary>
    ''' Filled by LoadChildCombo as the combo's source: a blank row at index 0, an "All Children"
    ''' row at index 1, then one row per child and voucher pair.
    ''' </summary>
    Private dtChildren As DataTable
    Private SelectedVocoucherCode As String
    ''' <summary>
    ''' Set when a child is picked in the voucher grid. SaveToDB refuses to save in Add mode while
    ''' it is Nothing, and clears it after a save.
    ''' </summary>
    Private NewChildGuid As String
    ''' <summary>
    ''' Read from the MultiCentreSpreadsheet setting only in Load. It moves the Vouchers sheet
    ''' columns one to the left and adds the approval number column.
    ''' </summary>
    Private MultiService As Boolean = False

    ''' <summary>
    ''' Upper bound of the window of children that "All Children" mode shows. GetSessions takes rows
    ''' from DisplayCounter-50 to DisplayCounter, so the first page is indices 0 to 50, and after
    ''' one Next click it is 50 to 100.
    ''' </summary>
    Private DisplayCounter = 50
    ''' <summary>
    ''' Holds "Add", "Delete" or "Modify"; SaveToDB checks only for "Add", which is the mode that
    ''' needs a newly picked child.
    ''' </summary>
    Private EditState = "Add"
    ''' <summary>
    ''' StartWeek and EndWeek are copies of the export range text taken when the sessions export
    ''' starts, and they are compared as strings.
    ''' </summary>
    Private StartWeek As String
    Private EndWeek As String

    ''' <summary>
    ''' Stores the export start and end year-weeks under the "NSWVouchers" key; Load reads them and
    ''' SaveUserOptions writes them after a sessions export.
    ''' </summary>
    Private MyUserSettings As clsUserDefaults


    Private Sub frmNSWVouchers_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' Progress bars, the Next button and the loading label stay hidden until a task that uses
        ' them starts.
        prbSyncSessions.Visible = False
        pbSessions.Visible = False
        butNext100.Visible = False
        lblLoading.Visible = False
        ' Save stays disabled until an insert, a delete or a voucher date edit enables it.
        btnSave.Enabled = False

        ReportHelper = New CCSReportHelpers

        Dim Thisweek As String
        Thisweek = clsYearWeekDates.GetYWFromDate(Date.Today)

        ' The sync range defaults to four weeks before the current year-week through the current
        ' year-week.
        txtStartWeek.Text = clsYearWeekDates.AddToYearWeek(Thisweek, -4)
        txtEndWeek.Text = Thisweek

        MyUserSettings = New clsUserDefaults("NSWVouchers")
        ' Assigning these boxes raises their TextChanged handlers, which validate the weeks; the
        ' two label lines below then set the dates again from the restored values.
        txtStartYW.Text = MyUserSettings.propUserOption1
        txtEndYW.Text = MyUserSettings.propUserOption2

        lblStartDate.Text = GetMondayDateFromYW(txtStartYW.Text)
        ' The end label is the end week's start date plus six days, so the range covers the whole
        ' final week.
        lblEndDate.Text = DateAdd(DateInterval.Day, 6, GetMondayDateFromYW(txtEndYW.Text))

        '-- Drop down Children

        Dim dtChildren As DataTable
        ' This local table hides the field of the same name. It lists every visible child for the
        ' grid's child dropdown, while the combo filled by LoadChildCombo lists only children who
        ' have vouchers.
        dtChildren = gblDBConnector.GetDataTable("Select Children.ChildrenGuid, concat_ws(' ',Children.Surname,Children.Firstname) as Childsname From Children Where Visible = True Order by Children.Surname, Children.Firstname ")

        grdVouchers.DropDowns("DropDownChildren").DataSource = dtChildren
        CType(grdVouchers.DropDowns("DropDownChildren"), Janus.Windows.GridEX.GridEX).AutoSizeColumns()
        ' The value list maps each stored ChildrenGuid to the child's name, so the grid cell shows
        ' a name rather than a guid.
        grdVouchers.RootTable.Columns("ChildrenGuid").ValueList.PopulateValueList(dtChildren.DefaultView, "ChildrenGuid", "Childsname")   ' the layout's list, lost

        '--
        Dim strSql = "Select  Children.Surname,Children.Firstname, Sum(sess.VoucherAmount) as VAmount
                                , Children.ChildrenGuid
                                , concat_ws(' ',Trim(Children.Surname),Trim(Children.Firstname)) as Child
                                ,sv.StateVouchersGuid
                                , sv.CentreGuid
                                , sv.VoucherDate
                                , sv.CRN
                                , sv.VoucherValue
                                , sv.ModifiedOn
                                , sv.ModifiedBy
                                , sv.VoucherActive
                                , sv.StateApprovalNumber
                       From    (Children Inner Join StateVouchers as sv on Children.childrenguid = sv.ChildrenGuid ) 
                                   LEFT Join StateVouchersSessions as sess on sv.ChildrenGuid = sess.ChildrenGuid
                       Where    Visible = True 
                       Group By Children.Surname, Children.Firstname, Children.ChildrenGuid,sv.StateVouchersGuid "

        Dim dt As DataTable

        dt = gblDBConnector.GetDataTable(strSql)
        ' The table name is the key that SaveToDB, GetSessions and butPullVouchers use to find
        ' this table in ds.
        dt.TableName = "dtDisplayChildrenAndVoucher"
        ds.Tables.Add(dt)

        grdVouchers.DataSource = ds.Tables("dtDisplayChildrenAndVoucher")

        Dim i = 0
        ' Numbers the rows 1, 2, 3 and so on in the order the grid shows them. This must run after
        ' the grid is bound, because GetRows reads the bound rows.
        For Each row As GridEXRow In grdVouchers.GetRows
            i = i + 1
            row.BeginEdit()
            row.Cells("colCounter").Value = i

            row.EndEdit()
        Next

        ' Reloads the settings cache from the database so the GetValue calls below see the current
        ' values.
        CentreSettingsManager.GetAll(True) ' use this call to refresh all settings from DB

        Dim Temploc As String = CentreSettingsManager.GetValue("NSWVoucherSpreadsheetLocation", "")
        ' The path is stored with "#" in place of backslashes, and this line turns it back;
        ' butLocateSpreadsheet does the reverse when saving.
        txtNSWSpreadsheetVoucherLocation.Text = Temploc.Replace("#", "\")

        Dim tempSAN = CentreSettingsManager.GetValue("StateApprovalNumber", "")
        txtStateApprovalNumber.Text = tempSAN.Trim
        ' Setting this box raises txtYearWeek_TextChanged. Because the combo is still unbound at
        ' this point, DisplayTransactions only clears the transactions grid.
        txtYearWeek.Text = clsYearWeekDates.getYearWeekNumber(Today, -2)
        ' CBool turns the stored text into a Boolean; "True" is the default when the setting is
        ' missing.
        MultiService = CBool(CentreSettingsManager.GetValue("MultiCentreSpreadsheet", "True"))
        chkMutliCentre.Checked = MultiService

        ' The combo is filled last; the transactions grid stays empty until the user closes the
        ' combo's dropdown or changes the week.
        LoadChildCombo()

    End Sub

    ''' <summary>
    ''' Lets the user pick the workbook and stores its path in both the CentreSettings table and the
    ''' settings cache. It also saves the multi-centre checkbox, even when the dialog is cancelled.
    ''' </summary>
    Private Sub butLocateSpreadsheet_Click(sender As Object, e As EventArgs) Handles butLocateSpreadsheet.Click

        Dim SettingsKey = "NSWVoucherSpreadsheetLocation"

        Dim OpenFileDialog1 As New OpenFileDialog()
        OpenFileDialog1.InitialDirectory = 0
        OpenFileDialog1.FileName = txtNSWSpreadsheetVoucherLocation.Text.ToString
        OpenFileDialog1.DefaultExt = "*.xlsx"
        OpenFileDialog1.Filter = "Excel|*.xlsx"

        If OpenFileDialog1.ShowDialog() = DialogResult.OK Then
            txtNSWSpreadsheetVoucherLocation.Text = OpenFileDialog1.FileName

            Dim updatetext As String
            ' Backslashes are stored as "#"; Load turns them back.
            updatetext = txtNSWSpreadsheetVoucherLocation.Text.Replace("\", "#")

            ' Single quotes are doubled so the path fits inside the quoted SQL literal.
            gblDBConnector.ExecuteNonQuery(String.Format("Update CentreSettings Set Settingsvalue = '{0}' Where SettingsKey = '{1}'", updatetext.Replace("'", "''"), SettingsKey))
            CentreSettingsManager.SaveValue("NSWVoucherSpreadsheetLocation", updatetext)

        End If

        ' The MultiService field is read only in Load, so a changed checkbox affects the exports
        ' the next time the form is opened.
        CentreSettingsManager.SaveValue("MultiCentreSpreadsheet", chkMutliCentre.Checked)

    End Sub

    ''' <summary>
    ''' This runs on every keystroke, so a partly typed week clears the label until it is valid; the
    ''' message shows only once four characters are typed.
    ''' </summary>
    Private Sub txtStartYW_TextChanged(sender As Object, e As EventArgs) Handles txtStartYW.TextChanged
        If clsYearWeekDates.ValidateYearWeek(txtStartYW.Text) = False Then
            If txtStartYW.Text.Length > 3 Then MsgBox("Not a Valid Week Number", vbOKOnly, "Year Week Number")
            lblStartDate.Text = ""

            Exit Sub

        End If

        lblStartDate.Text = DateCheck(GetMondayDateFromYW(txtStartYW.Text))

    End Sub

    ''' <summary>
    ''' Same checks as the start week box, except that the label shows the week's start date plus
    ''' six days, the last day of the end week.
    ''' </summary>
    Private Sub txtEndYW_TextChanged(sender As Object, e As EventArgs) Handles txtEndYW.TextChanged
        If clsYearWeekDates.ValidateYearWeek(txtEndYW.Text) = False Then
            If txtEndYW.Text.Length > 3 Then MsgBox("Not a Valid Week Number", vbOKOnly, "Year Week Number")
            lblEndDate.Text = ""

            Exit Sub

        End If

        lblEndDate.Text = DateAdd(DateInterval.Day, 6, DateCheck(GetMondayDateFromYW(txtEndYW.Text)))

    End Sub

    ''' <summary>
    ''' Appends voucher sessions in the chosen range to the "Sessions" sheet. A database row is
    ''' written only when no sheet row already has the same child, date and service type.
    ''' </summary>
    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles butUpdateSessions.Click

        StartWeek = txtStartYW.Text
        EndWeek = txtEndYW.Text
        lblVoucherTotalTodate.Text = ""
        If clsYearWeekDates.ValidateYearWeek(txtEndYW.Text) = True Then
            If clsYearWeekDates.ValidateYearWeek(txtStartYW.Text) = True Then
                ' This check runs only when both weeks are valid; the weeks are compared as text,
                ' which orders same-length year-week strings correctly.
                If StartWeek > EndWeek Or StartWeek < "1827" Then
                    MsgBox("Year Week Number", vbOKOnly, "Really?")
                    Exit Sub
                End If
            End If
        End If

        pbSessions.Visible = True

        Dim xlApp As Excel.Application
        xlApp = New Excel.Application

        ' Each export starts its own visible Excel instance, then saves, closes and releases it at
        ' the end of the handler.
        xlApp.Visible = True

        Dim xlWorkBook As Excel.Workbook
        xlWorkBook = xlApp.Workbooks.Open(txtNSWSpreadsheetVoucherLocation.Text)

        Dim xlWorkSheet As Excel.Worksheet
        Dim Workssheetfound As Boolean = False

        ' Looks for a sheet named "Sessions" and creates it when absent, so the export can run on
        ' a new workbook.
        For Each wks In xlWorkBook.Worksheets
            If wks.Name = "Sessions" Then
                Workssheetfound = True
            End If
        Next

        If Workssheetfound = False Then
            xlWorkSheet = xlWorkBook.Worksheets.Add
            xlWorkSheet.Name = "Sessions"

        Else
            xlWorkSheet = xlWorkBook.Worksheets("Sessions")
        End If

        '------------Column Postion

        Dim iName As Integer = 1
        Dim iSessionDate As Integer = 2
        Dim iSessionType As Integer = 3
        Dim iSessionGap As Integer = 4

        xlApp.AlertBeforeOverwriting = False

        '-- Start at A1
        Dim xlRow = 1
        Dim CurrentRow = txtYearWeek.Text

        ' The range runs from the start week's start date to the last day of the end week, both
        ' taken from the labels.
        Dim FirstDayOfWeek As Date = DateCheck(lblStartDate.Text)
        Dim LastDayOfWeek As Date = DateCheck(lblEndDate.Text)

        Dim TransDt As DataTable

        ' The child name here includes the CRN; the duplicate test below matches on this combined
        ' text. Only the three named service types are exported.
        Dim sqlSelect = String.Format("Select svs.SessionDate, svs.ServiceType, svs.SessionGap, sv.StateApprovalNumber,
                                                                    Concat_ws(' ',trim(c.Surname), trim(c.firstname), c.CRN) as ChildsName 
                                                             From   (StateVouchersSessions as svs Left Outer Join StateVouchers as sv on svs.StateVouchersGuid = sv.StateVouchersGuid) 
                                                                    Inner Join Children as c on sv.ChildrenGuid = c.ChildrenGuid 
                                                             Where  svs.SessionDate Between {0} and {1} 
                                                                    and (svs.ServiceType = 'Before School Care' or svs.ServiceType = 'After School Care' or svs.ServiceType = 'Vacational Care')
                                                            Order By c.Surname, c.firstname, svs.SessionDate, svs.ServiceType Asc", SqlDate(FirstDayOfWeek), SqlDate(LastDayOfWeek))

        TransDt = gblDBConnector.GetDataTable(sqlSelect)

        pbSessions.Minimum = 0
        ' The bar's maximum is the row count, but the bar moves only for rows actually written, so
        ' it can stop short when rows are skipped as duplicates.
        pbSessions.Maximum = TransDt.Rows.Count
        pbSessions.Value = 0

        '--  Find Next Blank Line
        Dim FirstEmptyRow As Boolean = False
        ' Scans column A down from row 1 to the first empty cell, and new rows are appended from
        ' there.
        While Not FirstEmptyRow
            If String.IsNullOrEmpty(xlWorkSheet.Cells(xlRow, iName).value) Then
                FirstEmptyRow = True
            Else
                xlRow = xlRow + 1
            End If
        End While

        Dim rgC1C2 As Excel.Range = Nothing
        ' The duplicate test looks at rows 2 to 9000 of columns A to C; sheet rows outside that
        ' block are not compared.
        rgC1C2 = xlWorkSheet.Range("A2:A9000")

        Dim rgC2C2 As Excel.Range = Nothing
        rgC2C2 = xlWorkSheet.Range("B2:B9000")

        Dim rgC3C2 As Excel.Range = Nothing
        rgC3C2 = xlWorkSheet.Range("C2:C9000")

        For Each dr In TransDt.Rows
            ' The "=" prefix makes the name and service type criteria exact text matches. A row is
            ' written only when CountIfs finds no row matching all three columns.
            If xlApp.WorksheetFunction.CountIfs(rgC1C2, "=" & dr.item("ChildsName"), rgC2C2, dr.item("SessionDate"), rgC3C2, "=" & dr.item("ServiceType")) = 0 Then

                xlWorkSheet.Cells(xlRow, iName).value = dr.item("ChildsName")
                xlWorkSheet.Cells(xlRow, iSessionDate).value = dr.item("SessionDate")
                xlWorkSheet.Cells(xlRow, iSessionType).value = dr.item("ServiceType")
                xlWorkSheet.Cells(xlRow, iSessionGap).value = dr.item("SessionGap")

                pbSessions.Value = pbSessions.Value + 1
                ' DoEvents lets the progress bar repaint, because this loop runs on the UI thread.
                Application.DoEvents()
                xlRow = xlRow + 1
            End If
        Next

        xlWorkBook.Save()

        ' Each COM reference is released before Excel quits; the sheet is released before the
        ' workbook closes, and the workbook after it.
        NAR(xlWorkSheet)
        xlWorkBook.Close()
        NAR(xlWorkBook)

        xlApp.Application.Quit()
        NAR(xlApp)

        ' The export range is remembered only after an export that reaches this point.
        SaveUserOptions()

        MessageBox.Show("Update Complete", "NSW Voucher Sessions")

        pbSessions.Visible = False

    End Sub

    ''' <summary>
    ''' Appends vouchers to the "Vouchers" sheet for any CRN that the sheet's CRN column does not
    ''' already hold, writing the date, child name and CRN, plus the approval number in
    ''' multi-service layout.
    ''' </summary>
    Private Sub butUpdateVouchers_Click(sender As Object, e As EventArgs) Handles butUpdateVouchers.Click
        pbVouchers.Visible = True

        Dim xlApp As Excel.Application
        xlApp = New Excel.Application

        xlApp.Visible = True

        Dim xlWorkBook As Excel.Workbook
        xlWorkBook = xlApp.Workbooks.Open(txtNSWSpreadsheetVoucherLocation.Text)

        Dim xlWorkSheet As Excel.Worksheet
        Dim Workssheetfound As Boolean = False

        For Each wks In xlWorkBook.Worksheets
            If wks.Name = "Vouchers" Then
                Workssheetfound = True
            End If
        Next

        If Workssheetfound = False Then
            xlWorkSheet = xlWorkBook.Worksheets.Add
            xlWorkSheet.Name = "Vouchers"
        Else
            xlWorkSheet = xlWorkBook.Worksheets("Vouchers")
        End If

        '------------Column Postion

        Dim iName As Integer = 4
        Dim iChild As Integer = 5
        Dim iCRN As Integer = 6
        Dim iStateApprovalNumber As Integer = 7

        If MultiService = True Then
            iName = 3
            iChild = 4
            iCRN = 5
            iStateApprovalNumber = 6
        End If

        xlApp.AlertBeforeOverwriting = False

        '-- Start at A1
        Dim xlRow = 1

        Dim strSql As String = " Select *, Concat_ws(' ' ,trim(c.Surname), Trim(c.Firstname)) as ChildsName, 
                                           c.CRN, sv.VoucherDate 
                                 From      StateVouchers as sv inner Join Children as c on sv.ChildrenGuid = c.ChildrenGuid 
                                 Order By  c.Surname, c.Firstname "

        Dim TransDt As DataTable
        TransDt = gblDBConnector.GetDataTable(strSql)

        '--  Find Next Blank Line
        Dim FirstEmptyRow As Boolean = False
        While Not FirstEmptyRow
            ' The counter is raised before the test, so the scan starts at row 2 and stops at the
            ' first empty child-name cell.
            xlRow += 1
            If String.IsNullOrEmpty(xlWorkSheet.Cells(xlRow, iChild).value) Then
                FirstEmptyRow = True
            End If
        End While

        Dim rgC3 As Excel.Range = Nothing

        pbVouchers.Value = 0
        ' The bar is two steps longer than the row count and is filled to the maximum after the
        ' loop.
        pbVouchers.Maximum = TransDt.Rows.Count + 2
        pbVouchers.Value = 0

        '--- Set Range
        If MultiService = True Then
            rgC3 = xlWorkSheet.Range("E1:E5000")
        Else
            rgC3 = xlWorkSheet.Range("F1:F5000")
        End If

        For Each dr In TransDt.Rows

            ' Find returns Nothing when no cell in the CRN column matches, and only then is the
            ' voucher appended.
            Dim Found = rgC3.Find(dr.item("CRN"))

            If IsNothing(Found) Then
                ' The voucher date goes into the column held in iName, which is D or C depending
                ' on the layout.
                xlWorkSheet.Cells(xlRow, iName).value = dr.item("VoucherDate")
                xlWorkSheet.Cells(xlRow, iChild).value = dr.item("ChildsName")
                xlWorkSheet.Cells(xlRow, iCRN).value = dr.item("CRN")

                If MultiService Then
                    xlWorkSheet.Cells(xlRow, iStateApprovalNumber).value = txtStateApprovalNumber.Text
                End If

                xlRow += 1
            Else
                Dim mycrn = dr.item("CRN").ToString
                ' When the CRN already appears more than once in the column, the user gets a
                ' message; nothing is written for that voucher.
                If xlApp.WorksheetFunction.CountIf(rgC3, mycrn) > 1 Then
                    MessageBox.Show(String.Format("{0}  is a Duplicate or Blank ", mycrn), dr.item("ChildsName"))
                End If

            End If

            pbVouchers.Value += 1
            Application.DoEvents()
        Next

        pbVouchers.Value = pbVouchers.Maximum

        xlWorkBook.Save()

        NAR(xlWorkSheet)
        xlWorkBook.Close()
        NAR(xlWorkBook)

        xlApp.Application.Quit()
        NAR(xlApp)


        MessageBox.Show("Update Complete", "NSW Vouchers")

    End Sub

    ''' <summary>
    ''' Calls ReleaseComObject until the reference count reaches zero, ignoring any exception.
    ''' Setting the ByVal parameter to Nothing does not change the caller's variable.
    ''' </summary>
    Private Sub NAR(ByVal o As Object)
        Try
            While (System.Runtime.InteropServices.Marshal.ReleaseComObject(o) > 0)
            End While
        Catch
        Finally
            o = Nothing
        End Try
    End Sub

    ''' <summary>
    ''' Adds a voucher row with a new guid, the centre, today's date, a value of 500 and the active
    ''' flag. The child is picked afterwards in the grid, which sets NewChildGuid through
    ''' CellValueChanged.
    ''' </summary>
    Private Sub btnInsert_Click(sender As Object, e As EventArgs) Handles btnInsert.Click
        btnSave.Enabled = True
        EditState = "Add"
        Dim NewRow As DataRow = ds.Tables("dtDisplayChildrenAndVoucher").NewRow

        NewRow("StateVouchersGuid") = Guid.NewGuid.ToString
        NewRow("CentreGuid") = clsCentreDetails.CentreGUID.ToString
        NewRow("VoucherDate") = Date.Today
        NewRow("VoucherValue") = 500
        NewRow("ModifiedOn") = Date.Today.ToString
        NewRow("ModifiedBy") = clsCentreDetails.KMLoginFullName
        NewRow("VoucherActive") = True

        ds.Tables("dtDisplayChildrenAndVoucher").Rows.Add(NewRow)
        ' RowCount - 1 is the index of the last row, where the new row appears.
        grdVouchers.Row = grdVouchers.RowCount - 1

    End Sub

    Private Sub btnDelete_Click(sender As Object, e As EventArgs) Handles btnDelete.Click
        Dim row As Janus.Windows.GridEX.GridEXRow = grdVouchers.GetRow
        If row IsNot Nothing AndAlso row.DataRow IsNot Nothing Then
            ' Marks the bound DataRow as deleted; an already saved row is removed from
            ' StateVouchers on the next save. A row that was added but never saved is dropped
            ' outright by ADO.NET.
            CType(row.DataRow, DataRowView).Row.Delete()
        End If
        btnSave.Enabled = True
        ' Delete mode lets SaveToDB run without a newly picked child.
        EditState = "Delete"

    End Sub

    Private Sub btnSave_Click(sender As Object, e As EventArgs) Handles btnSave.Click

        SaveToDB()
    End Sub


    ''' <summary>
    ''' Validates the grid and then writes the display table through a StateVouchers adapter. In Add
    ''' mode a child must have been picked first. A row with no child (DBNull) is removed and
    ''' the save stops. A zero voucher value is reset to 500.
    ''' </summary>
    Private Sub SaveToDB()

        Dim gridrows = grdVouchers.GetRows
        ' Index of the last grid row. The newly picked child may appear only there; the same guid
        ' on an earlier row counts as a duplicate.
        Dim grdRows As Integer = gridrows.Length - 1

        For Each row As Janus.Windows.GridEX.GridEXRow In grdVouchers.GetRows
            ' This check sits inside the loop, so in Add mode with no child picked the save stops
            ' at the first row; with an empty grid the loop does not run.
            If IsNothing(NewChildGuid) And EditState = "Add" Then
                MessageBox.Show("No New Entrys")
                Exit Sub
            End If
            If IsDBNull(row.Cells("ChildrenGuid").Value) Then
                ' A row without a child is removed from the grid and the save stops there, so the
                ' user must press Save again.
                row.Delete()

                Exit Sub
            End If

            ' Example: with 10 rows, grdRows is 9. The new child in row 9 passes, but the same
            ' guid in row 3 triggers the duplicate message.
            If row.Cells("ChildrenGuid").Value = NewChildGuid And row.RowIndex < grdRows Then
                MessageBox.Show("Child Already in List")

                Exit Sub
            End If

            ' A date that DateCheck turns into #12:00:00 AM# counts as invalid and stops the save.
            If DateCheck(row.Cells("VoucherDate").Value) = #12:00:00 AM# Then
                MessageBox.Show("Not a Valid Date")
                Exit Sub

            End If

            If DecCheck(row.Cells("VoucherValue").Value) = 0 Then
                row.Cells("VoucherValue").Value = 500
            End If

            Dim dr As DataRowView
            dr = row.DataRow
        Next

        If ds.Tables.Contains("dtDisplayChildrenAndVoucher") Then
            ' Mono's adapter refuses a table without every StateVouchers column (.NET writes the
            ' missing ones as null), and the grid's queries leave out the created columns.
            For Each column In {"CreatedOn", "CreatedBy"}
                If Not ds.Tables("dtDisplayChildrenAndVoucher").Columns.Contains(column) Then ds.Tables("dtDisplayChildrenAndVoucher").Columns.Add(column)
            Next

            Dim adapter = gblDBConnector.GetDataAdapter
            Using cn As IDbConnection = gblDBConnector.GetDBConnection
                ' The adapter works over StateVouchers for the display table, and Update writes
                ' that table's pending added, changed and deleted rows.
                Dim cb As System.Data.Common.DbDataAdapter = gblDBConnector.BuildDataAdapter(cn, "Select * from StateVouchers", "dtDisplayChildrenAndVoucher")
                cb.Update(ds)

                cn.Close()

            End Using
        End If

        btnSave.Enabled = False

        ' The combo is reloaded so children who were just given a voucher appear in it.
        LoadChildCombo()

        ' Cleared so that the next Add needs a new child pick.
        NewChildGuid = Nothing

    End Sub


    ''' <summary>
    ''' When the text is a valid year-week, stores the week's start date and the day six days later,
    ''' shows both, and reloads the transactions.
    ''' </summary>
    Private Sub txtYearWeek_TextChanged(sender As Object, e As EventArgs) Handles txtYearWeek.TextChanged
        If clsYearWeekDates.ValidYearWeek(txtYearWeek.Text) Then
            Dim SelectWeek As String
            SelectWeek = txtYearWeek.Text

            SelectWeekStartDate = GetMondayDateFromYW(SelectWeek)
            SelectWeekEndingDate = DateAdd(DateInterval.Day, 6, SelectWeekStartDate)

            lblDisplayDates.Text = SelectWeekStartDate & " - " & SelectWeekEndingDate

            DisplayTransactions()
        End If

    End Sub

    Private Sub cmbChildren_DropDownClosed(sender As Object, e As EventArgs) Handles cmbChildren.DropDownClosed

        DisplayTransactions()
    End Sub

    ''' <summary>
    ''' Rebuilds the AccountTransactions table for the chosen child or the current "All Children"
    ''' page, refreshes the dropdown tables, then binds, sorts and filters the transactions grid.
    ''' </summary>
    Private Sub DisplayTransactions()
        lblLoading.Visible = False
        lblVoucherTotalTodate.Text = ""
        Try
            ' While the combo has no source (during Load, or while LoadChildCombo rebinds it), the
            ' grid is cleared and nothing is queried.
            If IsNothing(cmbChildren.DataSource) Then
                grdTransactions.DataSource = Nothing

                Exit Sub
            End If

        Catch ex As Exception
            Exit Sub
        End Try

        Dim ChildGUID

        ChildGUID = cmbChildren.SelectedValue

        If IsNothing(ChildGUID) Then
            Exit Sub
        End If

        ' Both the blank row and the "All Children" row have no ChildrenGuid, so either selection
        ' gives DBNull and switches to all-children mode. The receipt button is hidden then,
        ' because a receipt needs a single child guid.
        If IsDBNull(ChildGUID) Then
            ChildGUID = "All Children"
            butCreateReceipt.Visible = False
            lblLoading.Visible = True
        Else
            butCreateReceipt.Visible = True
        End If

        ' Lets the loading label paint before the queries start.
        Application.DoEvents()

        Dim TransDt As DataTable

        TransDt = GetSessions(txtYearWeek.Text, ChildGUID)

        TransDt.TableName = "AccountTransactions"
        ' The old table is removed first, because a DataSet cannot hold two tables with the same
        ' name.
        If ds.Tables.Contains("AccountTransactions") Then
            ds.Tables.Remove("AccountTransactions")

        End If

        ds.Tables.Add(TransDt)

        '--
        Dim WeekNumber = txtYearWeek.Text.ToString
        Dim SdateMonday As DateTime
        Dim SdateSunday As DateTime
        Dim Sdate As DateTime

        SdateMonday = GetMondayDateFromYW(WeekNumber)

        SdateSunday = SdateMonday.AddDays(6)

        Sdate = DateTime.MinValue

        Me.Text = "Sessions for Selected Week No:  " & WeekNumber.ToString

        For Each dr As DataRow In TransDt.Rows

            If Not IsDBNull(dr.Item("TransDate")) Then
                Sdate = CDate(dr.Item("TransDate"))
                Exit For
            End If
        Next

        If Sdate = DateTime.MinValue Then
            Sdate = SdateMonday
        End If

        Using cn As New MySqlConnection(gblConnectionString)
            Dim connect As Integer = cn.ConnectionTimeout

        End Using

        '--
        '-- Populate Sesssion Drop Down
        TransDt = gblDBConnector.GetDataTable("Select    Sessions.SessionsGuid as SessionsGuid, Sessions.Name as SessName,Classifications.Name as ClassName, 
                                                    concat_ws(' ',Classifications.Code, '-', Sessions.Name) As SessionDescription, Hours, Start,Finish,Cost
                                          from      Sessions, Classifications
                                          where     Classifications.ClassificationsGUID = Sessions.ClassGuid 
                                                and Classifications.TypeID = " & TypeOfClassification.ClassType & " 
                                                and Sessions.Visible = True  
                                          Order By  Classifications.Name, Sessions.Name ")


        TransDt.TableName = "Sessions"
        TransDt.PrimaryKey = New DataColumn() {TransDt.Columns("SessionsGuid")}

        ' SessionName is built as "ClassName - SessName", and AcceptChanges below keeps these
        ' filled values from being pending changes.
        TransDt.Columns.Add("SessionName", GetType(String))
        For Each dr As DataRow In TransDt.Rows
            dr("SessionName") = dr("ClassName") & " - " & dr("SessName")

        Next

        TransDt.AcceptChanges()

        If ds.Tables.Contains("Sessions") Then
            ds.Tables.Remove("Sessions")
        End If

        ds.Tables.Add(TransDt)
        CType(grdTransactions.DropDowns("DropDownSessions"), Janus.Windows.GridEX.GridEX).SetDataBinding(ds, TransDt.TableName)
        CType(grdTransactions.DropDowns("DropDownSessions"), Janus.Windows.GridEX.GridEX).AutoSizeColumns()

        '--
        TransDt = gblDBConnector.GetDataTable("Select ThirdPartiesGuid as ThirdPartyGuid, organisation as ThirdPartyName from ThirdParties ")
        grdTransactions.DropDowns("DropDownThirdParty").DataSource = TransDt

        Dim rfc As List(Of clsMetadataValue)
        rfc = GetReasonsForChange()

        Dim UserChoice As New clsMetadataValue(" ", " ")
        rfc.Insert(0, UserChoice)

        Dim Absrsn As List(Of clsMetadataValue)
        Absrsn = GetAbsenceReasons()

        UserChoice = New clsMetadataValue(" ", " ")
        Absrsn.Insert(0, UserChoice)

        Dim dtDates As DataTable = New DataTable()
        dtDates.Columns.Add(New DataColumn("Value", GetType(Date)))
        dtDates.Columns.Add(New DataColumn("Text"))
        Dim DateRow As DataRow

        dtDates.TableName = "dates"

        Dim currentDate As Date = SdateMonday
        Do Until currentDate > SdateMonday.AddDays(6)
            DateRow = dtDates.NewRow
            DateRow("Value") = currentDate
            DateRow("Text") = currentDate.ToString("dd/MM/yy (ddd)")
            currentDate = currentDate.AddDays(1)
            dtDates.Rows.Add(DateRow)
        Loop

        ' Excursion dropdown data, stored in ds under "Excursions" so the dropdown can bind to it
        ' by name.
        TransDt = gblDBConnector.GetDataTable("Select ClassificationsGUID As ExcursionGuid, Name as ExcursionName from Classifications  where TypeID = 11 and Visible = True Order By Name ")
        TransDt.TableName = "Excursions"
        TransDt.AcceptChanges()

        If ds.Tables.Contains("Excursions") Then
            ds.Tables.Remove("Excursions")
        End If

        ds.Tables.Add(TransDt)
        CType(grdTransactions.DropDowns("DropDownExcursion"), Janus.Windows.GridEX.GridEX).SetDataBinding(ds, TransDt.TableName)
        CType(grdTransactions.DropDowns("DropDownExcursion"), Janus.Windows.GridEX.GridEX).AutoSizeColumns()

        '--

        Dim AddFeesDt As DataTable

        AddFeesDt = gblDBConnector.GetDataTable(String.Format("Select ClassificationsGuid, Code, concat_ws(' ',Code, '-',Name) as Name, SubsidyValue From Classifications Where TypeID = {0}  and Visible = True  Order By Name", 21))
        grdTransactions.DropDowns("ddAdditionalFees").DataSource = AddFeesDt

        ' The main grid is bound after its dropdown sources are set.
        grdTransactions.DataSource = ds.Tables("AccountTransactions")


        Dim ChildDt As DataTable
        Dim ChildDr As DataRow
        ChildDt = gblDBConnector.GetDataTable("Select * from Children where ChildrenGuid = '" & Replace(ChildGUID.ToString, "'", "''") & "'")
        If ChildDt.Rows.Count = 1 Then
            ChildDr = ChildDt.Rows(0)
        Else
            ChildDr = Nothing
        End If

        grdTransactions.RootTable.SortKeys.Clear()
        ' The rows are sorted by date alone, and the filter shows only fee-generated rows; the
        ' padding rows from GetSessions set FeeGenerated so they pass the filter.
        grdTransactions.RootTable.SortKeys.Add("TransDate", Janus.Windows.GridEX.SortOrder.Ascending)
        grdTransactions.RootTable.ApplyFilter(New GridEXFilterCondition(grdTransactions.RootTable.Columns("FeeGenerated"), ConditionOperator.Equal, True))
        ' The inclusion support columns are shown only when the centre has inclusion support
        ' enabled.
        grdTransactions.RootTable.Columns("ISHours").Visible = clsCentreDetails.EnableInclusionSupport
        grdTransactions.RootTable.Columns("ISCaseClaimID").Visible = clsCentreDetails.EnableInclusionSupport

        lblLoading.Visible = False

    End Sub

    ''' <summary>
    ''' Returns the week's fee-generated transactions for one child or a page of children. It adds
    ''' the service type and gap fee to each row, and a padding row for each weekday from Monday to
    ''' Friday that has no transaction.
    ''' </summary>
    Private Function GetSessions(YW As String, ChildGUID As String) As DataTable
        If IsNothing(ChildGUID) Then
            Return Nothing
        End If

        Dim SelSQL As System.Text.StringBuilder

        Dim SenList As New List(Of String)

        Dim counter As Integer = 0

        Dim ChildGuids As String

        ' In all-children mode, children come from the voucher display table in its own order. At
        ' DisplayCounter 50, indices 0 to 50 are added; reaching index 51 shows the Next button
        ' and ends the loop.
        If ChildGUID = "All Children" Then
            For Each dr In ds.Tables("dtDisplayChildrenAndVoucher").Rows
                If counter >= DisplayCounter - 50 Then
                    If counter <= DisplayCounter Then
                        SenList.Add(dr("ChildrenGuid").ToString)
                    Else
                        butNext100.Visible = True

                        Exit For
                    End If

                End If
                counter = counter + 1
            Next
        Else
            SenList.Add(ChildGUID)
        End If

        ' Joins the guids with "','" after doubling their quotes; the surrounding ('...') in the
        ' query completes the list, so "a" and "b" become 'a','b'.
        ChildGuids = String.Join("','", SenList.Select(Function(g) g.Replace("'", "''")))

        SelSQL = New System.Text.StringBuilder
        ' The inner joins keep only transactions that have a CCS care summary row for the same
        ' date, session and child, and only children who have a voucher. The left join brings in
        ' any allocation already recorded.
        SelSQL.Append("Select t.*
                            ,concat_ws(' ',c.Surname,c.Firstname) as ChildsName
                            ,cs.CCSAmount as GovCCS
                            ,cs.ACCSAmount as GovACCS
                            ,vs.VoucherAmount
                            ,v.StateVouchersGuid
                            ,v.VoucherDate
                            ,vs.ReceiptGuid
                            ,vs.ReceiptNumber
                            ,vs.ServiceType
                        From (((AccountTransactions as t INNER Join CCSSessionCareSummary as cs on t.TransDate = cs.CareDate and t.EntryGuid = cs.SessionId and t.ChildGuid = cs.ChildId )
                            Left Join StateVouchersSessions as vs on t.AccountTransactionsGuid = vs.AccountTransactionsGuid ) 
                            Inner Join Children as c on t.ChildGuid = c.ChildrenGuid)
                            INNER JOIN StateVouchers as v on t.ChildGuid = v.ChildrenGuid ")

        SelSQL.Append(String.Format(" Where t.YearWeek = '{0}' And t.EntryType = {1} ", Replace(YW, "'", "''"), 2))

        SelSQL.Append(String.Format("   And t.ChildGuid in ('{0}') ", ChildGuids))
        SelSQL.Append(String.Format("   And t.ChildGuid in ('{0}') ", ChildGuids))

        SelSQL.Append(String.Format("   And t.FeeGenerated = {0} ", gblDBConnector.GetBool(True)))
        ' Both dates are compared as yyyy-mm-dd text, so the time of day is ignored and sessions
        ' before the voucher date are left out.
        SelSQL.Append("   And Date_Format(t.Transdate, '%Y-%m-%d') >= Date_Format(v.VoucherDate, '%Y-%m-%d') ")

        SelSQL.Append(" order by c.Surname,c.Firstname,t.TransDate ")

        '' Find DayOfWeek assigned to Week

        Dim dt As DataTable
        dt = gblDBConnector.GetDataTable(SelSQL.ToString)

        dt.Columns.Add("Session", GetType(String))
        dt.Columns.Add("SignedHours", GetType(Double))
        dt.Columns.Add("SessionGap", GetType(Double))
        Dim DayofWeek As List(Of Integer) = New List(Of Integer)
        Dim WeeklySelectedGuids As ArrayList = New ArrayList

        Dim WeeklySessionTotal As Decimal = 0
        Dim SessionTotal As Decimal = 0
        Dim SessionServicetype = ""

        For Each dr As DataRow In dt.Rows
            ' GetWeeklyTotals
            If Not IsDBNull(dr("TransDate")) Then
                Dim TheDay As Integer
                ' DayOfWeek numbers Sunday as 0 and Monday to Friday as 1 to 5; the padding loop
                ' below uses these values.
                TheDay = CType(dr("TransDate"), Date).DayOfWeek
                DayofWeek.Add(TheDay)
            End If


            ' A zero excursion cost is cleared to DBNull so the grid shows an empty cell.
            If DecCheck(dr("ExcursionCost")) = 0 Then
                dr("ExcursionCost") = DBNull.Value
            End If

            SessionServicetype = "N/A"

            ' Types 1, 2 and 3 map directly to a service type. Type 0 is read from the
            ' description: ASC is tested first, then BSC, then VAC, and anything else becomes
            ' Vacational Care. Any other type stays "N/A" and gets no service type or gap.
            Select Case NumCheck(dr("TypeOfCare"))

                Case 0
                    If dbNullCheck(dr("Description").ToString).Contains("ASC") Then
                        SessionServicetype = "After School Care"
                    ElseIf dbNullCheck(dr("Description").ToString).Contains("BSC") Then
                        SessionServicetype = "Before School Care"
                    ElseIf dbNullCheck(dr("Description").ToString).Contains("VAC") Then
                        SessionServicetype = "Vacational Care"

                    Else
                        SessionServicetype = "Vacational Care"
                    End If

                Case 1
                    SessionServicetype = "Before School Care"

                Case 2
                    SessionServicetype = "After School Care"

                Case 3
                    SessionServicetype = "Vacational Care"

            End Select

            If SessionServicetype <> "N/A" Then

                dr("ServiceType") = SessionServicetype

                ' Gap = Amount + ExcursionCost + AdditionalFeeAmount - GovCCS - GovACCS -
                ' ThirdPartyAmount. Example: 80 + 0 + 5 - 50 - 0 - 10 = 25.
                SessionTotal = DecCheck(dr("Amount"))

                SessionTotal = SessionTotal + DecCheck(dr("ExcursionCost"))
                SessionTotal = SessionTotal + DecCheck(dr("AdditionalFeeAmount"))

                SessionTotal = SessionTotal - DecCheck(dr("GovCCS"))
                SessionTotal = SessionTotal - DecCheck(dr("GovACCS"))
                SessionTotal = SessionTotal - DecCheck(dr("ThirdPartyAmount"))

                dr("SessionGap") = SessionTotal

                WeeklySessionTotal = WeeklySessionTotal + SessionTotal

            End If

        Next

        ' The weekly total covers every row in the table, so in all-children mode it is the sum
        ' over all children on the page.
        lblWeeklyGap.Text = "Weekly Gap Fee: " & WeeklySessionTotal

        Dim ewc As Integer ' Each Week Counter

        For ewc = 1 To 5
            ' FirstOrDefault returns the day number when that day is present and 0 when it is
            ' missing. Example: with rows on Monday and Wednesday, rows are added for Tuesday,
            ' Thursday and Friday. In all-children mode the days are checked across all children
            ' together.
            If DayofWeek.Where(Function(x) x = ewc).FirstOrDefault = 0 Then
                Dim NewRow As DataRow = dt.NewRow
                NewRow("TransDate") = GetDateFromDayOfWeek(GetMondayDateFromYW(YW), ewc)
                ' Padding rows carry the ChildGUID argument, which is the text "All Children" in
                ' all-children mode, and have no EntryGuid, so the receipt handler never writes
                ' them.
                NewRow("ChildGuid") = ChildGUID.ToString
                NewRow("EntryType") = 2
                NewRow("YearWeek") = YW
                NewRow("absenceDocumentHeld") = False
                NewRow("Absent") = False
                NewRow("FeeGenerated") = True
                dt.Rows.Add(NewRow)
            End If
        Next


        Return dt

    End Function

    ''' <summary>
    ''' Rebinds the combo to children who have vouchers; a child appears once for each voucher. The
    ''' source is cleared first so the combo drops the old table before the new one is attached.
    ''' </summary>
    Private Sub LoadChildCombo()

        cmbChildren.DataSource = Nothing

        dtChildren = gblDBConnector.GetDataTable("select concat_ws(' ',Surname, FirstName)  as ChildsName, Children.ChildrenGuid,  Children.FamilyGuid, Children.CRN
                                                  from Children Inner Join StateVouchers on Children.ChildrenGuid = StateVouchers.ChildrenGuid order by Surname, FirstName")

        Dim NewFamRow As DataRow
        NewFamRow = dtChildren.NewRow

        ' The blank row and the "All Children" row have no ChildrenGuid, which is how
        ' DisplayTransactions recognises all-children mode.
        dtChildren.Rows.InsertAt(NewFamRow, 0)
        dtChildren.AcceptChanges()

        NewFamRow = dtChildren.NewRow
        NewFamRow("ChildsName") = "All Children"
        dtChildren.Rows.InsertAt(NewFamRow, 1)
        dtChildren.AcceptChanges()


        cmbChildren.DataSource = dtChildren
        cmbChildren.DisplayMember = "ChildsName"
        cmbChildren.ValueMember = "ChildrenGuid"

    End Sub

    ''' <summary>
    ''' Converts the sync week range into dates, from the start week's start date to six days after
    ''' the end week's start date, and returns Synchronise's task so btnSync_Click can await it.
    ''' </summary>
    Private Function RunSync() As Task

        Dim StartDate As Date = clsYearWeekDates.GetMondayDateFromYW(txtStartWeek.Text)
        Dim EndDate As Date = clsYearWeekDates.GetMondayDateFromYW(txtEndWeek.Text)
        EndDate = EndDate.AddDays(6)

        Dim TransDate As Date? = StartDate
        Dim ToDate As Date? = EndDate

        Return ReportHelper.Synchronise(AddressOf ReportProgress, TransDate, ToDate)

    End Function


    ''' <summary>
    ''' Synchronise calls this from a worker thread, so the label update goes through Invoke.
    ''' </summary>
    Private Sub ReportProgress(message As String)

        Me.Invoke(New MethodInvoker(Sub() lblProgress.Text = message))

    End Sub

    ''' <summary>
    ''' Invoke runs on the UI thread. Disabling Panel1 and showing the wait cursor block other
    ''' actions while the sync runs.
    ''' </summary>
    Private Sub BeginLongTask()
        Me.Invoke(New MethodInvoker(Sub()
                                Panel1.Enabled = False
                                Me.UseWaitCursor = True
                            End Sub))
    End Sub

    Private Sub FinishLongTask()
        Me.Invoke(New MethodInvoker(Sub()
                                Panel1.Enabled = True
                                Me.UseWaitCursor = False
                            End Sub))
    End Sub

    ''' <summary>
    ''' Serves two buttons. The one whose text is exactly "Allocate and  Receipt" (with two spaces)
    ''' creates a receipt; the other records the allocation with an empty receipt guid and the
    ''' number "0000".
    ''' </summary>
    Private Sub butCreateReceipt_Click(sender As Object, e As EventArgs) Handles butCreateReceipt.Click, butAllocateOnly.Click
        Dim Create As Boolean = False

        If sender.text = "Allocate and  Receipt" Then
            Create = True
        End If

        Dim TransTotal As Decimal = 0
        Dim SessTotal As Decimal = 0

        Dim WeekAlreadyEntered As Boolean = False
        Dim SelectedOSHCChild As Guid
        Dim RecDate As Date

        RecDate = #12:00:00 AM#

        ' Adds up VoucherAmount over the grid rows; any row that already has a ReceiptGuid blocks
        ' creating a new receipt but not allocate-only.
        For Each row In grdTransactions.GetRows
            TransTotal = TransTotal + DecCheck(row.Cells("VoucherAmount").Value)
            If Not IsDBNull(row.Cells("ReceiptGuid").Value) Then
                WeekAlreadyEntered = True
            End If

        Next

        If Create And WeekAlreadyEntered Then
            MessageBox.Show("Receipt Already Exists ")

            Exit Sub
        End If

        ' A zero total means butAllocate has not filled VoucherAmount yet, so there is nothing to
        ' record.
        If TransTotal = 0 Then
            MessageBox.Show("No Amount has been Allocated yet.")
            Exit Sub
        End If

        Dim Editsuccess As Boolean = True

        ' The allocate-only defaults. grdTransactions_DoubleClick treats receipt number 0 as these
        ' unreceipted allocations.
        Dim ReceiptGuid As String = Guid.Empty.ToString
        Dim ReceiptNumber As String = "0000"

        If Create = True Then
            ' Guid.Parse needs a single child's guid; the receipt button is hidden in all-children
            ' mode, so the combo holds a real ChildrenGuid here.
            SelectedOSHCChild = System.Guid.Parse(cmbChildren.SelectedValue)

            Dim SelectedFamily = gblDBConnector.GetSQLValue(String.Format("Select FamilyGuid From Children Where ChildrenGuid = '{0}'", SelectedOSHCChild))

            Dim Editform As New frmAccountEntryReceiptsAddNew(SelectedOSHCChild, txtYearWeek.Text, System.Guid.Parse(SelectedFamily))
            With Editform
                .VoucherAmount = TransTotal
                ' The voucher is dated four days after the selected week's start date.
                .VoucherDate = DateAdd(DateInterval.Day, 4, SelectWeekStartDate)
                .CalledFrom = "NSW Vouchers"

            End With

            Editform.ShowDialog()

            ' Sessions are written only when the receipt form reports success; for allocate-only,
            ' Editsuccess stays True.
            Editsuccess = Editform.StateVoucherUpdate

            ReceiptGuid = Editform.StateVoucherReceiptGuid.ToString
            ReceiptNumber = Editform.StateVoucherReceiptNumber.ToString

            Editform.Dispose()

        End If

        If Editsuccess Then

            Using cn As New MySqlConnection(gblConnectionString)
                ' Loads the whole StateVouchersSessions table so the command builder can generate
                ' the insert, and so existing allocations can be found by AccountTransactionsGuid.
                Using da As New MySqlDataAdapter("Select * From StateVouchersSessions", cn)
                    Using cbSessions As New MySqlCommandBuilder(da)

                        Using ds As New DataSet
                            da.Fill(ds, "VocucherSessions")
                            Using dt As DataTable = ds.Tables("VocucherSessions")
                                dt.PrimaryKey = _
                                     New DataColumn() {dt.Columns("StateVouchersSessionsGuid")}

                                cbSessions.ConflictOption = ConflictOption.OverwriteChanges


                                For Each row In grdTransactions.GetRows

                                    Dim ATGuid = row.Cells("AccountTransactionsGuid")


                                    ' A row is written when its gap is positive, it has an
                                    ' EntryGuid, it has no recorded allocation yet and it has a
                                    ' positive VoucherAmount; padding rows fail the EntryGuid
                                    ' test.
                                    If DecCheck(row.Cells("SessionGap").Value) > 0 And dbNullCheck(row.Cells("EntryGuid").Value) > "" Then
                                        If dt.Select(String.Format("AccountTransactionsGuid = '{0}'", Replace(Convert.ToString(row.Cells("AccountTransactionsGuid").Value), "'", "''"))).Count <= 0 Then
                                            If DecCheck(row.Cells("VoucherAmount").Value) > 0 Then

                                                Dim NewRow As DataRow = dt.NewRow

                                                NewRow("StateVouchersSessionsGuid") = Guid.NewGuid.ToString
                                                ' ModifiedOn holds today's date at midnight in MySQL
                                                ' datetime text form.
                                                NewRow("ModifiedOn") = Date.Today.ToString("yyyy-MM-dd HH:mm:ss")
                                                NewRow("ModifiedBy") = clsCentreDetails.KMLoginFullName
                                                NewRow("ChildrenGuid") = row.Cells("ChildGuid").Value
                                                NewRow("SessionDate") = row.Cells("TransDate").Value
                                                NewRow("ServiceType") = row.Cells("ServiceType").Value
                                                NewRow("SessionGap") = row.Cells("SessionGap").Value
                                                NewRow("VoucherAmount") = row.Cells("VoucherAmount").Value
                                                NewRow("StateVouchersGuid") = row.Cells("StateVouchersGuid").Value
                                                NewRow("ReceiptGuid") = ReceiptGuid
                                                NewRow("ReceiptNumber") = ReceiptNumber
                                                NewRow("AccountTransactionsGuid") = row.Cells("AccountTransactionsGuid").Value

                                                dt.Rows.Add(NewRow)
                                            End If

                                        End If
                                    End If
                                Next

                                ' Only new rows were added, so Update sends inserts for them.
                                da.Update(ds, "VocucherSessions")

                            End Using

                        End Using
                    End Using
                End Using

            End Using

            ' Reloads the grid so the new receipt guid and number show on the allocated rows.
            DisplayTransactions()
        End If

    End Sub

    ''' <summary>
    ''' Gives each positive-gap row its gap as VoucherAmount until the child's total reaches 500,
    ''' starting from what the database already records for that child. Example: with 450 already
    ''' recorded and gaps of 30 and 40, the rows get 30 and then 20, and later rows get nothing.
    ''' </summary>
    Private Sub butAllocate_Click(sender As Object, e As EventArgs) Handles butAllocate.Click

        Dim RowCount As Integer = 0

        Dim style1 As New Janus.Windows.GridEX.GridEXFormatStyle
        style1.BackColor = Color.AliceBlue
        style1.FontBold = Janus.Windows.GridEX.TriState.True
        grdTransactions.GetRow(RowCount).Cells(2).FormatStyle = style1

        Dim SessValue As Decimal = 0
        Dim StateVouchervalue As Decimal = 0

        Dim CurrentChild As String = ""
        Dim LastChild As String = ""

        For Each row In grdTransactions.GetRows
            RowCount = RowCount + 1

            CurrentChild = row.Cells("ChildGuid").Value.ToString

            SessValue = DecCheck(row.Cells("SessionGap").Value)

            ' The recorded total is queried again each time the child differs from the previous
            ' row, and in-grid amounts are then added to it.
            If LastChild <> CurrentChild Then
                lblVoucherTotalTodate.Text = "Allocated to Date: "
                StateVouchervalue = DecCheck(gblDBConnector.GetSQLValue(String.Format("Select Sum(VoucherAmount) From StateVouchersSessions Where ChildrenGuid = '{0}' ", Replace(CurrentChild, "'", "''"))))

            End If

            If DecCheck(row.Cells("SessionGap").Value) > 0 And StateVouchervalue < 500 Then

                ' Caps the amount at the part of 500 still left for the child.
                If StateVouchervalue + SessValue > 500 Then
                    SessValue = 500 - StateVouchervalue
                End If

                StateVouchervalue = StateVouchervalue + SessValue

                If SessValue >= 0 Then
                    row.BeginEdit()
                    ' EditType is set on the column, so VoucherAmount becomes read-only for every
                    ' row.
                    row.Cells("VoucherAmount").Column.EditType = Janus.Windows.GridEX.EditType.NoEdit
                    row.Cells("VoucherAmount").FormatStyle = style1

                    row.Cells("VoucherAmount").Value = SessValue
                    row.EndEdit()
                End If

            End If

            LastChild = CurrentChild

            ' Shows the running allocated total for the child on the current row.
            lblVoucherTotalTodate.Text = "Allocated to Date: " & StateVouchervalue

        Next

    End Sub


    ''' <summary>
    ''' Fills the Sessions tab grid with every recorded voucher session, ordered by child and date.
    ''' </summary>
    Private Sub RefreshSessions()
        Dim dt As DataTable

        dt = gblDBConnector.GetDataTable(" Select    SessionDate, SessionGap, concat_ws(' ',c.Surname,Firstname) as Childsname, ServiceType, ReceiptGuid, StateVouchersGuid
                                                            From      StateVouchersSessions as vs
                                                                      Inner Join Children   as c  on vs.ChildrenGuid = c.ChildrenGuid 
                                                             Order By c.Surname, c.Firstname, SessionDate    ")

        grdSessions.DataSource = dt
    End Sub


    ''' <summary>
    ''' Picking a child records NewChildGuid and fills the row's CRN from Children. Changing the
    ''' voucher date enables Save in Modify mode.
    ''' </summary>
    Private Sub grdVouchers_CellValueChanged(sender As Object, e As ColumnActionEventArgs) Handles grdVouchers.CellValueChanged
        If e.Column.Key = "ChildrenGuid" Then
            Dim row As Janus.Windows.GridEX.GridEXRow
            row = Me.grdVouchers.GetRow

            NewChildGuid = grdVouchers.GetValue(e.Column)
            row.BeginEdit()
            row.Cells("ChildrenGuid").Value = NewChildGuid
            row.Cells("CRN").Value = dbNullCheck(gblDBConnector.GetSQLValue(String.Format("Select CRN From Children Where ChildrenGuid = '{0}'", Replace(NewChildGuid, "'", "''"))))
            row.EndEdit()
        End If

        If e.Column.Key = "VoucherDate" Then
            btnSave.Enabled = True
            EditState = "Modify"
        End If


    End Sub

    ''' <summary>
    ''' Saves the approval number to both the CentreSettings table and the settings cache, and saves
    ''' the multi-centre flag as well.
    ''' </summary>
    Private Sub butUpdateStateApprovalNumber_Click(sender As Object, e As EventArgs) Handles butUpdateStateApprovalNumber.Click

        Dim SettingsKey = "StateApprovalNumber"

        Dim SA_Num = txtStateApprovalNumber.Text.Trim

        gblDBConnector.ExecuteNonQuery(String.Format("Update CentreSettings Set Settingsvalue = '{0}' Where SettingsKey = '{1}'", SA_Num.Replace("'", "''"), SettingsKey))
        CentreSettingsManager.SaveValue("StateApprovalNumber", SA_Num)


        CentreSettingsManager.SaveValue("MultiCentreSpreadsheet", chkMutliCentre.Checked)

    End Sub


    ''' <summary>
    ''' Reads the "Vouchers" sheet from row 2 to the first empty child cell. Each row either updates
    ''' StateVouchers rows with that CRN or inserts a voucher for the visible child with that CRN;
    ''' rows matching neither are skipped.
    ''' </summary>
    Private Sub butPullVouchers_Click(sender As Object, e As EventArgs) Handles butPullVouchers.Click
        pbVouchers.Visible = True

        Dim xlApp As Excel.Application
        xlApp = New Excel.Application

        xlApp.Visible = True

        Dim xlWorkBook As Excel.Workbook
        xlWorkBook = xlApp.Workbooks.Open(txtNSWSpreadsheetVoucherLocation.Text)

        Dim xlWorkSheet As Excel.Worksheet
        Dim Workssheetfound As Boolean = False

        For Each wks In xlWorkBook.Worksheets
            If wks.Name = "Vouchers" Then
                Workssheetfound = True
            End If
        Next

        If Workssheetfound = False Then
            xlWorkSheet = xlWorkBook.Worksheets.Add
            xlWorkSheet.Name = "Vouchers"
        Else
            xlWorkSheet = xlWorkBook.Worksheets("Vouchers")
        End If

        '------------Column Postion

        Dim iName As Integer = 4
        Dim iChild As Integer = 5
        Dim iCRN As Integer = 6
        ' The amount is in column H in both layouts.
        Dim iAmount As Integer = 8

        If MultiService Then
            iName = 3
            iChild = 4
            iCRN = 5
            iAmount = 8

        End If

        xlApp.AlertBeforeOverwriting = False

        '-- Start at A1
        Dim xlRow = 1

        Dim TransDt As DataTable

        Dim dt As DataTable = gblDBConnector.GetDataTable("Select ChildrenGuid, Surname, Firstname, CRN From Children Where Visible = True Order By Surname, Firstname ")

        Dim strSQL As String

        strSQL = " Select sv.*, Concat_ws(' ' ,c.Surname, c.Firstname) as ChildsName, 
                                           c.CRN as ChildCRN, sv.VoucherDate , c.Surname, c.Firstname
                                 From      StateVouchers as sv inner Join Children as c on sv.ChildrenGuid = c.ChildrenGuid 
                                 Order By  c.Surname, c.Firstname "

        TransDt = gblDBConnector.GetDataTable(strSQL)

        ' Each insert is for a visible child, so the bar is sized by them.
        pbVouchers.Value = 0
        pbVouchers.Maximum = dt.Rows.Count + 2

        '--  Find Next Blank Line
        Dim FirstEmptyRow As Boolean = False

        Dim CRN = ""
        Dim VoucherValue As Integer = 0
        Dim VouchersAdded As Integer = 0
        Dim VouchersUpdated As Integer = 0

        While Not FirstEmptyRow
            xlRow += 1
            CRN = ""

            If String.IsNullOrEmpty(xlWorkSheet.Cells(xlRow, iChild).value) Then
                FirstEmptyRow = True
            Else

                CRN = xlWorkSheet.Cells(xlRow, iCRN).value

                ' Convert.ToInt32 rounds the decimal to the nearest whole number, with ties going
                ' to the even number; the insert below uses the unrounded value.
                VoucherValue = System.Convert.ToInt32(DecCheck(xlWorkSheet.Cells(xlRow, iAmount).value))

                ' sv.* brings the voucher's own CRN column, so this test matches vouchers by the
                ' CRN stored on StateVouchers.
                If TransDt.Select(String.Format("CRN = '{0}'", Replace(CRN, "'", "''"))).Length > 0 Then
                    gblDBConnector.ExecuteNonQuery(String.Format("Update StateVouchers Set VoucherValue = {0} Where CRN = '{1}' ", VoucherValue, Replace(CRN, "'", "''")))
                    VouchersUpdated = VouchersUpdated + 1

                    lblVoucherUpdateDisplay.Text = String.Format("Vouchers Updated:  {0} {1} Vouchers Added:   {2} ", VouchersUpdated.ToString, vbCrLf, VouchersAdded.ToString)
                Else
                    Dim Child = dt.Select(String.Format("CRN = '{0}'", Replace(CRN, "'", "''")))
                    If Child.Length > 0 Then

                        ' The voucher date comes from the sheet's iName column, and the approval
                        ' number comes from the text box.
                        gblDBConnector.ExecuteNonQuery(String.Format("Insert Into StateVouchers 
                                                        (StateVouchersGuid, 
                                                         ModifiedOn,
                                                         ModifiedBy,
                                                         ChildrenGuid,
                                                         VoucherValue,
                                                         VoucherActive,
                                                         CentreGuid,
                                                         VoucherDate,
                                                         CRN,
                                                         StateApprovalNumber
                                                        )  Values (
                                                        '{0}',
                                                         {1},
                                                        '{2}',
                                                        '{3}',
                                                        '{4}',
                                                         True,   
                                                        '{5}',
                                                         {6},
                                                        '{7}',
                                                         '{8}'
                                                        )",
                                                       Guid.NewGuid.ToString,
                                                       SqlDate(Date.Today),
                                                       Replace(clsCentreDetails.KMLoginFullName, "'", "''"),
                                                       Child(0)("ChildrenGuid"),
                                                       DecCheck(xlWorkSheet.Cells(xlRow, iAmount).value),
                                                       clsCentreDetails.CentreGUID,
                                                       SqlDate(xlWorkSheet.Cells(xlRow, iName).value),
                                                       Replace(dbNullCheck(xlWorkSheet.Cells(xlRow, iCRN).value), "'", "''"),
                                                       Replace(dbNullCheck(txtStateApprovalNumber.Text), "'", "''")
                                                                       ))
                        VouchersAdded = VouchersAdded + 1

                        ' The bar moves only on inserts, matching its maximum, which is set from
                        ' the visible children.
                        pbVouchers.Value += 1
                        lblVoucherUpdateDisplay.Text = String.Format("Vouchers Updated:  {0} {1} Vouchers Added:   {2} ", VouchersUpdated.ToString, vbCrLf, VouchersAdded.ToString)

                        Application.DoEvents()
                    End If

                End If

            End If


        End While

        ' The status label steps through the closing stages while Excel shuts down; the workbook
        ' is closed without saving.
        pbVouchers.Value = pbVouchers.Maximum
        lblVoucherUpdateDisplay.Text = String.Format("Vouchers Updated:  {0} {1} Vouchers Added:   {2} {3} Closing . . . .                   ", VouchersUpdated.ToString, vbCrLf, VouchersAdded.ToString, vbCrLf)
        Application.DoEvents()

        lblVoucherUpdateDisplay.Text = String.Format("Vouchers Updated:  {0} {1} Vouchers Added:   {2} {3} Closing . . . . Excel WorkBook                   ", VouchersUpdated.ToString, vbCrLf, VouchersAdded.ToString, vbCrLf)

        NAR(xlWorkSheet)
        xlWorkBook.Close()
        Application.DoEvents()

        lblVoucherUpdateDisplay.Text = String.Format("Vouchers Updated:  {0} {1} Vouchers Added:   {2} {3} Closing . . . .  Excel Application                 ", VouchersUpdated.ToString, vbCrLf, VouchersAdded.ToString, vbCrLf)

        NAR(xlWorkBook)

        xlApp.Application.Quit()
        NAR(xlApp)

        lblVoucherUpdateDisplay.Text = String.Format("Vouchers Updated:  {0} {1} Vouchers Added:   {2} {3} Complete ", VouchersUpdated.ToString, vbCrLf, VouchersAdded.ToString, vbCrLf)
        btnSave.Enabled = False

        ' Both the combo and the voucher grid are reloaded so new vouchers appear; this grid query
        ' has no VAmount column.
        LoadChildCombo()

        Dim vsStrsql As String
        vsStrsql = " Select  Children.ChildrenGuid, concat_ws(' ',Children.Surname,Children.Firstname) as Child, Children.Surname,Children.Firstname, 
                                   sv.StateVouchersGuid, sv.CentreGuid, sv.VoucherDate, sv.CRN, sv.VoucherValue, sv.ModifiedOn, sv.ModifiedBy, sv.VoucherActive, sv.StateApprovalNumber
                          From     Children Inner Join StateVouchers as sv on Children.childrenguid = sv.ChildrenGuid 
                          Where    Visible = True 
                          Order By Children.Surname, Children.Firstname "


        Dim vsdt As DataTable
        vsdt = gblDBConnector.GetDataTable(vsStrsql)
        vsdt.TableName = "dtDisplayChildrenAndVoucher"

        If ds.Tables.Contains("dtDisplayChildrenAndVoucher") Then
            ds.Tables.Remove("dtDisplayChildrenAndVoucher")
        End If

        ds.Tables.Add(vsdt)

        grdVouchers.DataSource = ds.Tables("dtDisplayChildrenAndVoucher")

    End Sub

    ''' <summary>
    ''' Loads the sessions grid when the Sessions tab is the one selected.
    ''' </summary>
    Private Sub TabNSWVouchers_Click(sender As Object, e As EventArgs) Handles TabNSWVouchers.Click
        If sender.SelectedTab.Name.ToString = "tabSessions" Then
            RefreshSessions()
        End If

    End Sub

    ''' <summary>
    ''' Rewrites every StateVouchers voucher date to the value GetMondayDate gives for it, through a
    ''' command-builder update of the whole table.
    ''' </summary>
    Private Sub butCheckStartDates_Click(sender As Object, e As EventArgs) Handles butCheckStartDates.Click

        Dim dtDates As DataTable

        dtDates = gblDBConnector.GetDataTable("Select VoucherDate From StateVouchers")

        Using cn As New MySqlConnection(gblConnectionString)
            Using da As New MySqlDataAdapter("Select * From StateVouchers", cn)
                Using cb As New MySqlCommandBuilder(da)

                    Using ds As New DataSet
                        da.Fill(ds, "Vocuchers")
                        Using dt As DataTable = ds.Tables("Vocuchers")
                            For Each row In dt.Rows
                                row.item("VoucherDate") = GetMondayDate(row.item("VoucherDate"))
                            Next
                        End Using

                        da.Update(ds.Tables("Vocuchers"))

                    End Using
                End Using
            End Using
        End Using

    End Sub

    ''' <summary>
    ''' Removes allocations for a receipted row. Receipt number 0 removes that guid's voucher
    ''' sessions dated from the week's start date to four days later. Any other number removes the
    ''' receipt's voucher sessions, the Receipt row and its payment transaction, then refreshes the
    ''' account summary.
    ''' </summary>
    Private Sub grdTransactions_DoubleClick(sender As Object, e As EventArgs) Handles grdTransactions.DoubleClick
        Dim row As Janus.Windows.GridEX.GridEXRow
        row = Me.grdTransactions.GetRow

        If String.IsNullOrEmpty(Convert.ToString(row.Cells("ReceiptNumber").Value)) Then
            Exit Sub
        End If

        Dim ReceiptNumber = row.Cells("ReceiptNumber").Value
        Dim YearWeek = txtYearWeek.Text
        Dim ChildGuid = row.Cells("ChildGuid").Value
        Dim FamilyGuid = gblDBConnector.GetSQLValue(String.Format("Select FamilyGuid From Children Where ChildrenGuid = '{0}'", Replace(Convert.ToString(ChildGuid), "'", "''")))
        Dim AccountTransactionsGuid = row.Cells("EntryGuid").Value
        Dim ReceiptGuid = row.Cells("ReceiptGuid").Value

        Dim StartDate As Date
        Dim EndDate As Date

        StartDate = clsYearWeekDates.GetMondayDateFromYW(YearWeek)
        EndDate = DateAdd(DateInterval.Day, 4, StartDate)

        ' The cell value is compared with 0 numerically, so the "0000" number written for
        ' allocate-only rows matches.
        If ReceiptNumber = 0 Then

            If MsgBox(String.Format("Are you Sure you Wish to Delete all Receipts with Reciept Number 0 for Week {0} ", YearWeek) & ReceiptNumber, vbYesNo, "Delete") = vbYes Then
                gblDBConnector.ExecuteNonQuery("Delete From StateVouchersSessions Where ReceiptGUID = '" & Replace(Convert.ToString(ReceiptGuid), "'", "''") & String.Format("' and SessionDate between {0} and {1} ", SqlDate(StartDate), SqlDate(EndDate)))

                MsgBox("Complete")
            End If
        Else

            AccountTransactionsGuid = row.Cells("EntryGuid").Value
            If MsgBox("Are you Sure you Wish to Delete Receipt " & ReceiptNumber, vbYesNo, "Delete") = vbYes Then
                gblDBConnector.ExecuteNonQuery("Delete From StateVouchersSessions Where ReceiptGUID = '" & Replace(Convert.ToString(ReceiptGuid), "'", "''") & "'")
                gblDBConnector.ExecuteNonQuery("Delete From Receipt Where ReceiptGUID = '" & Replace(Convert.ToString(ReceiptGuid), "'", "''") & "'")
                gblDBConnector.ExecuteNonQuery("Delete From AccountTransactions Where EntryGuid = '" & Replace(Convert.ToString(ReceiptGuid), "'", "''") & "' and EntryType = " & EntryTypes.Payment)

                ' The account summary for the week and child is rebuilt before the grid reloads,
                ' so the removed payment is reflected.
                modCCSCalc.RefreshAccountSummaryTable(YearWeek, Guid.Empty, Guid.Parse(ChildGuid))

                DisplayTransactions()
            End If
        End If

    End Sub

    Private Sub butNext100_Click(sender As Object, e As EventArgs) Handles butNext100.Click

        ' Moves the all-children window forward by 50 rows before reloading.
        DisplayCounter += 50

        DisplayTransactions()
    End Sub

    Private Sub SaveUserOptions()
        MyUserSettings.propUserOption1 = txtStartYW.Text
        MyUserSettings.propUserOption2 = txtEndYW.Text
        MyUserSettings.UpdateDefault()
    End Sub

    ''' <summary>
    ''' Task.Run with a Func(Of Task) waits for the task that RunSync returns, so Await covers the
    ''' whole synchronise. FinishLongTask runs even on failure, and code after Await continues on
    ''' the UI thread.
    ''' </summary>
    Private Async Sub btnSync_Click(sender As Object, e As EventArgs) Handles btnSync.Click
        prbSyncSessions.Visible = True

        Try
            BeginLongTask()
            Await Task.Run(New Func(Of Task)(AddressOf RunSync))
        Catch ex As Exception
            Me.ShowErrorMessage(ex, "Unsuccessful")
        Finally
            FinishLongTask()
        End Try

        prbSyncSessions.Visible = False
    End Sub

End Class
