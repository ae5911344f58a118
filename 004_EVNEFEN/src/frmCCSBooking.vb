' Runs a weekly bookings screen for one child at a time. A hidden up-down control indexes a
' children table loaded once in OnLoad. Each change of that control flushes grid edits, sets the
' family and child Guids, and reloads three things: a twelve-week summary, the selected week's
' bookings and the child's recurring template. Bookings sit in one DataSet under two table names,
' one for the whole page of weeks and one for the displayed week. Each successful week save copies
' the week back into the page table and refreshes that week's summary row. The template is
' validated and written through a data adapter, and it can be stamped onto chosen weeks or rebuilt
' from the displayed week. Dirty flags set by edits drive the save prompts when moving between
' children or closing the form.
Imports VALLANOR.CCS.Client
Imports VALLANOR.CCS.Shared
Imports VALLANOR.CCS.Shared.Reckoner.Entities
Imports VALLANOR.CCS.Shared.Reckoner.ServiceRequests
Imports VALLANOR.CCS.Client.Formatter
Imports VALLANOR.CCS.Client.Combo.DropDown

Imports System.Runtime.CompilerServices

''' <summary>
''' The loaders take no child or week arguments. They read mCurrChildGuid, mCurrFamilyGuid and
''' mCurrYearWeek, so those fields must be set before any reload is called.
''' </summary>
Public Class frmCCSBooking

#Region "Variables"

    ''' <summary>
    ''' Supplies the template, bookings and summary tables and the page ranges. One instance is
    ''' reused for every child and page.
    ''' </summary>
    Dim mDataGenerator As New clsAccountGenerator
    ''' <summary>
    ''' Used only to decide whether a booking row may be deleted. Generation from the template uses
    ''' a fresh BookingManager instead.
    ''' </summary>
    Private mBookingManager As New BookingManager
    ''' <summary>
    ''' Year weeks are kept as text and compared with string operators, so ordering holds only for
    ''' values of equal length; for example "1905" &lt; "1910".
    ''' </summary>
    Private mCurrYearWeek As String

    Dim mCurrMondayDate As Date
    Dim mCurrSundayDate As Date

    ''' <summary>
    ''' Row index of the summary row whose week was last loaded. SelectionChanged skips reloading
    ''' when the index is unchanged, and LoadSelectedWeeks sets it to -1 on a page change so that
    ''' the same slot reloads.
    ''' </summary>
    Private mCurrSelectedSummaryIndex As Integer

    '   Different Datatable whose data are not saved
    Dim dsBookings As New DataSet
    ''' <summary>
    ''' Holds the table named "BookingTemplate". SaveTemplate's adapter updates the DataSet by that
    ''' exact name, so LoadTemplate and the copy-from-week button always re-add the table under it.
    ''' </summary>
    Dim dsTemplate As New DataSet
    ''' <summary>
    ''' Holds the table named "Summary", which UpdateSummaryYW searches by YearWeek.
    ''' </summary>
    Dim dsSummary As New DataSet
    ''' <summary>
    ''' Holds the sessions table that both grids' session drop-downs bind to.
    ''' </summary>
    Dim dsSessions As New DataSet
    ''' <summary>
    ''' Page offset passed to GetDataEntryPageYW. It starts at zero, the back and forward buttons
    ''' step it by one, and it changes only when the requested page loads.
    ''' </summary>
    Dim Currpage As Integer

    ''' <summary>
    ''' Both Guids are parsed from the selected children row. A DBNull or malformed value leaves
    ''' them as Guid.Empty, which the loaders treat as no child selected.
    ''' </summary>
    Dim mCurrFamilyGuid As Guid
    Dim mCurrChildGuid As Guid

    'Datatables which generates data based on the currenct selected Child
    Dim dtBookingsForSelectedWeeks As DataTable
    ''' <summary>
    ''' Bound to grdBooking and registered under WEEK_DISPLAY_TABLE_NAME. It is the only bookings
    ''' table written to the database.
    ''' </summary>
    Dim dtBookingsForSelectedWeek As DataTable
    ''' <summary>
    ''' Bound to grdTemplate and registered in dsTemplate as "BookingTemplate".
    ''' </summary>
    Dim dtBookingsForTemplate As DataTable

    ''' <summary>
    ''' Sessions with a composed SessionName column. The CellValueChanged handlers look sessions up
    ''' here to fill times, hours, cost and type of care.
    ''' </summary>
    Dim dtSessions As DataTable

    ''' <summary>
    ''' Set by edits, inserts and deletes. Successful saves and loads clear them. Together they
    ''' decide whether navigation and closing ask to save.
    ''' </summary>
    Dim mBookingsDirty As Boolean
    Dim mTemplateDirty As Boolean
    ''' <summary>
    ''' The two names keep the displayed week and the whole page as separate tables inside
    ''' dsBookings. The adapter in SaveBookings updates only the displayed-week name.
    ''' </summary>
    Const WEEK_DISPLAY_TABLE_NAME As String = "WEEK_DISPLAY_TABLE_NAME"
    Const ALL_WEEKS_TABLE_NAME As String = "ALL_WEEKS_TABLE_NAME"

    ''' <summary>
    ''' The row order (surname, then first name) defines navigation: UpDownHiden value n selects row
    ''' n - 1.
    ''' </summary>
    Private childrenDs As DataSet

    ''' <summary>
    ''' True only while ShowLookup runs, because ShowDialog blocks until the lookup closes.
    ''' </summary>
    Private LoadFindGrid As Boolean

    ''' <summary>
    ''' Kept so that only one lookup form exists. LookupClosed disposes it and sets this back to
    ''' Nothing.
    ''' </summary>
    Private _LookupFrm As frmLookupSingle

    ''' <summary>
    ''' Read from centre details and clamped in OnLoad to at least 1.
    ''' </summary>
    Private GridColumnRatio As Decimal = 1

    ''' <summary>
    ''' Additional-fee classifications. Both grids share this one table as their drop-down source,
    ''' and its SubsidyValue gives the default fee amount.
    ''' </summary>
    Private _dtAdditionalFee As DataTable

#End Region

    Public Sub New()
        InitializeComponent()
    End Sub

#Region "Properties"

    ''' <summary>
    ''' Converts the stored string to Integer on each read. SaveBookings interpolates it back into
    ''' filter text.
    ''' </summary>
    Private ReadOnly Property CurrYearWeek() As Integer
        Get
            Return mCurrYearWeek
        End Get
    End Property


    Private ReadOnly Property CurrMondayDate() As Date
        Get
            Return mCurrMondayDate
        End Get
    End Property


    Private ReadOnly Property CurrSundayDate() As Date
        Get
            Return mCurrSundayDate
        End Get
    End Property

#End Region


    ''' <summary>
    ''' The setup order matters: the form is disabled until a child loads, the lookups are filled
    ''' before the grids are used, and a preselected global child is located last so that its load
    ''' runs against fully prepared grids.
    ''' </summary>
    Protected Overrides Sub OnLoad(ByVal e As System.EventArgs)
        MyBase.OnLoad(e)

        ' Read once here and reused below for column visibility. A missing key defaults to True,
        ' so those columns stay visible.
        Dim Settings = CentreSettingsManager.GetAll(False)

        GridColumnRatio = clsCentreDetails.GridColumnRatio
        ' Values below 1 become 1; for example 0.8 becomes 1, while 1.5 stays 1.5.
        GridColumnRatio = If(GridColumnRatio < 1, 1, GridColumnRatio)

        ' The panels stay disabled until SetChildYearWeek enables them for a loaded child.
        DisableForm()

        Dim row As DataRow

        childrenDs = New DataSet

        ' Only visible children are loaded, sorted by surname then first name. ChildName joins the
        ' two with a space for display.
        Dim dtChildren As DataTable = gblDBConnector.GetDataTable("select concat(Surname, ' ', FirstName) as ChildName, Children.* from Children Where Visible = " & gblDBConnector.GetBool(True) & " order by Surname,FirstName")
        dtChildren.TableName = "Children"
        childrenDs.Tables.Add(dtChildren)

        ' Both the first displayed week and the page anchor start at the centre's current year
        ' week.
        mCurrYearWeek = clsCentreDetails.CentreYearWeek
        grdBooking.RootTable.Caption = $"Week No {mCurrYearWeek}"

        ' The maximum is one above the row count, so every 1-based child position is accepted. The
        ' ValueChanged handler ignores values outside 1 to the row count.
        UpDownHiden.Maximum = dtChildren.Rows.Count + 1


        LoadSessionsCombo()
        LoadBusRunCombo()
        LoadThirdPartyCombo()

        ' Bookings show in date order, with larger amounts first within a day.
        grdBooking.RootTable.SortKeys.Add("TransDate", Janus.Windows.GridEX.SortOrder.Ascending)
        grdBooking.RootTable.SortKeys.Add("Amount", Janus.Windows.GridEX.SortOrder.Descending)

        ' Highlights the summary row whose YearWeek equals the centre's current week.
        Dim cond As Janus.Windows.GridEX.GridEXFormatCondition = New Janus.Windows.GridEX.GridEXFormatCondition(grdSummary.RootTable.Columns("YearWeek"), Janus.Windows.GridEX.ConditionOperator.Equal, clsCentreDetails.CentreYearWeek)

        cond.FormatStyle.BackColor = Color.FromArgb(255, 175, 206, 255)
        grdSummary.RootTable.FormatConditions.Add(cond)

        Dim substituteData = modCCSMetadata.GetAbsenceReasons
        Dim substituteDataEmpty = New clsMetadataValue(" ", " ")
        ' A blank entry placed first lets the user clear an absence reason from the drop-down.
        substituteData.Insert(0, substituteDataEmpty)
        grdBooking.DropDowns("DropDownAbsenceReasons").DataSource = substituteData
        DirectCast(grdBooking.DropDowns("DropDownAbsenceReasons"), Janus.Windows.GridEX.GridEX).AutoSizeColumns()

        ' Reopens the form on the child chosen elsewhere. If that Guid is not in the visible
        ' children, the up-down is not moved and nothing loads.
        If gblChildGuid <> Guid.Empty Then
            mCurrChildGuid = gblChildGuid

            row = Nothing

            ' The Select uses the Guid text. The returned row is then matched by reference against
            ' Rows(i) to find its position.
            Dim foundRows() As DataRow = childrenDs.Tables("Children").Select("ChildrenGuid = '" & Trim(mCurrChildGuid.ToString()) & "'")

            If Not IsNothing(foundRows) And foundRows.Length > 0 Then
                row = foundRows(0)
            End If

            childrenDs.Tables("Children").DefaultView.RowFilter = ""

            If row IsNot Nothing Then
                ' Setting UpDownHiden.Value raises ValueChanged, which loads this child. The loop
                ' stops at the first match.
                For i As Integer = 0 To childrenDs.Tables("Children").Rows.Count - 1
                    If row Is childrenDs.Tables("Children").Rows(i) Then
                        UpDownHiden.Value = i + 1
                        Guid.TryParse(row("ChildrenGUID").ToString(), mCurrChildGuid)
                        Exit For
                    End If
                Next
            End If

        End If

        ' Column visibility follows the centre settings, and each grid is configured separately
        ' with the same rules.
        grdBooking.RootTable.Columns("ISHours").Visible = clsCentreDetails.EnableInclusionSupport
        grdBooking.RootTable.Columns("PreSchoolIndicator").Visible = CollectionExtensions.GetOrDefault(Settings, "DisplayStateFunding", True)
        grdBooking.RootTable.Columns("PreSchoolHours").Visible = CollectionExtensions.GetOrDefault(Settings, "DisplayStateFunding", True)
        grdBooking.RootTable.Columns("ThirdPartyGuid").Visible = CollectionExtensions.GetOrDefault(Settings, "EnableThirdPartyPayments", True)
        grdBooking.RootTable.Columns("ThirdPartyAmount").Visible = CollectionExtensions.GetOrDefault(Settings, "EnableThirdPartyPayments", True)

        grdTemplate.RootTable.Columns("ISHours").Visible = clsCentreDetails.EnableInclusionSupport
        grdTemplate.RootTable.Columns("PreSchoolIndicator").Visible = CollectionExtensions.GetOrDefault(Settings, "DisplayStateFunding", True)
        grdTemplate.RootTable.Columns("PreSchoolHours").Visible = CollectionExtensions.GetOrDefault(Settings, "DisplayStateFunding", True)
        grdTemplate.RootTable.Columns("ThirdPartyGuid").Visible = CollectionExtensions.GetOrDefault(Settings, "EnableThirdPartyPayments", True)
        grdTemplate.RootTable.Columns("ThirdPartyAmount").Visible = CollectionExtensions.GetOrDefault(Settings, "EnableThirdPartyPayments", True)

        ' The KioskLock column is shown only for one kiosk type and otherwise keeps its designer
        ' visibility.
        If clsCentreDetails.KioskType = "dordania" Then
            grdBooking.RootTable.Columns("KioskLock").Visible = True
        End If

        ' The list holds classifications of one TypeID, labelled "Code - Name". Both grids get the
        ' same DataTable as their source.
        _dtAdditionalFee = gblDBConnector.GetDataTable(
            "Select ClassificationsGuid, Code, concat_ws(' - ', Code,Name) as Name, SubsidyValue From Classifications " &
            "Where TypeID = 21 " &
            "Order By Name")
        grdBooking.DropDowns("ddAdditionalFee").DataSource = _dtAdditionalFee
        grdTemplate.DropDowns("ddAdditionalFee").DataSource = _dtAdditionalFee
    End Sub


    'Handles the top
    Private Sub UpDownHiden_ValueChanged(sender As Object, e As EventArgs) Handles UpDownHiden.ValueChanged
        ' The navigation panel is disabled while loading, and DoEvents repaints it before the slow
        ' queries run.
        pnChildNavigateControl.Enabled = False
        Application.DoEvents()


        ' The returned date is not used here.
        GetMondayDateFromYW(mCurrYearWeek)


        'Check if the template has data which has not been saved

        grdTemplate.UpdateData()

        'Check if the bookings has data which has not been saved

        grdBooking.UpdateData()

        'Load new selected Child and load the Template's bookings grid and Summary Grid
        If UpDownHiden.Value > 0 AndAlso UpDownHiden.Value <= childrenDs.Tables("Children").Rows.Count Then

            ' The up-down value is 1-based, so value 1 reads row 0.
            Dim childrenRow = childrenDs.Tables("Children").Rows(CInt(UpDownHiden.Value - 1))

            ' Interpolation turns DBNull into an empty string, which TryParse rejects, leaving
            ' Guid.Empty.
            Guid.TryParse($"{childrenRow("FamilyGuid")}", mCurrFamilyGuid)
            Guid.TryParse($"{childrenRow("ChildrenGuid")}", mCurrChildGuid)
            ' The globals let other screens open on the same child and family.
            gblChildGuid = mCurrChildGuid
            gblFamilyGuid = mCurrFamilyGuid

            txtChildName.Text = $"{childrenRow("Surname")}, {childrenRow("Firstname")}"


            ' Reloads the page, the week and the template for the newly set child.
            SetChildYearWeek()

        End If

        pnChildNavigateControl.Enabled = True
    End Sub

    ''' <summary>
    ''' Opens the children lookup. Choosing a child there moves UpDownHiden, which loads that child.
    ''' </summary>
    Private Sub btnSelectChild_Click(sender As Object, e As EventArgs) Handles btnSelectChild.Click
        LoadFindGrid = True
        ShowLookup()
        LoadFindGrid = False
    End Sub

    ''' <summary>
    ''' Enables the panels first, then reloads the bookings page, the template and the notes. The
    ''' form shows the new child only after all three have run.
    ''' </summary>
    Private Sub SetChildYearWeek()

        ' Reload data
        EnableForm()

        ' Reuses Currpage, so switching children keeps the same page of weeks.
        Call LoadSelectedWeeks(Currpage, 12)

        Call LoadTemplate()

        ' Unchecking raises CheckedChanged, which hides the week-range fields and resets the
        ' button caption.
        chkUseWeeklyRange.Checked = False

        ' Interpolation turns a null result into an empty text box.
        txtNotes.Text = $"{gblDBConnector.GetSQLValue("Select Notes from Children where ChildrenGUID = '" & mCurrChildGuid.ToString() & "'")}"

    End Sub

    ''' <summary>
    ''' Replaces the template table wholesale with fresh data for the current child. Any unsaved
    ''' template edits are dropped.
    ''' </summary>
    Private Sub LoadTemplate()
        If mCurrChildGuid <> Guid.Empty Then

            'Dont reload if there is data in the table which needs to be updated
            If dsTemplate.Tables.Contains("BookingTemplate") Then dsTemplate.Tables.Remove("BookingTemplate")
            ' The table is removed and re-added under the fixed name, so SaveTemplate's adapter
            ' always finds the current one.
            dtBookingsForTemplate = mDataGenerator.GetTemplateData(mCurrChildGuid)
            dtBookingsForTemplate.TableName = "BookingTemplate"
            dsTemplate.Tables.Add(dtBookingsForTemplate)

            ' The KFundingScheme column is shown only when the scheme is enabled and the child's
            ' family has a non-empty HealthCareNo.
            If clsCentreDetails.KFundingScheme Then
                Dim familyGuid As Guid
                Guid.TryParse(GetData("FamilyID", "Children", "ChildrenGUID = '" & mCurrChildGuid.ToString() & "'"), familyGuid)
                ' This also refreshes the global family from the child's record.
                gblFamilyGuid = familyGuid
                If GetData("HealthCareNo", "Families", "FamilyGUID =  '" & familyGuid.ToString() & "'").Length > 0 Then
                    grdTemplate.RootTable.Columns("KFundingScheme").Visible = True
                Else
                    grdTemplate.RootTable.Columns("KFundingScheme").Visible = False
                End If
            Else
                grdTemplate.RootTable.Columns("KFundingScheme").Visible = False
            End If


            grdTemplate.DataSource = dtBookingsForTemplate
            ' Freshly loaded rows are marked unchanged, so WasChanged and the adapter see only
            ' later user edits.
            dtBookingsForTemplate.AcceptChanges()
            grdTemplate.RootTable.SortKeys.Clear()
            grdTemplate.RootTable.SortKeys.Add("DayOfWeekNo", Janus.Windows.GridEX.SortOrder.Ascending)
            grdTemplate.RootTable.SortKeys.Add("Amount", Janus.Windows.GridEX.SortOrder.Descending)
        End If

        ' Cleared even when no child is selected, because there is then nothing left to save.
        mTemplateDirty = False
    End Sub

    ''' <summary>
    ''' Builds the displayed-week table. Rows are copied from the page table when that week is
    ''' already loaded; otherwise the week is queried on its own.
    ''' </summary>
    Private Sub LoadTopGrid()
        dtBookingsForSelectedWeek = Nothing

        'Load bookings from all weeks if the data has been already loaded, otherwise query the database
        If (dsBookings.Tables.Contains(ALL_WEEKS_TABLE_NAME)) Then
            Dim rowsInYearWeek = dsBookings.Tables(ALL_WEEKS_TABLE_NAME).Select($"YearWeek = '{mCurrYearWeek}'")
            If (rowsInYearWeek.Count > 0) Then

                ' Clone and ImportRow give a separate table, so edits in grdBooking do not touch
                ' the page table until SaveBookings copies them back.
                dtBookingsForSelectedWeek = dsBookings.Tables(ALL_WEEKS_TABLE_NAME).Clone()
                For Each row In rowsInYearWeek
                    dtBookingsForSelectedWeek.ImportRow(row)
                Next
            End If
        End If

        ' The database is queried when no page table exists or the page holds no rows for this
        ' week. For example, an empty week always reaches the query.
        dtBookingsForSelectedWeek = If(dtBookingsForSelectedWeek Is Nothing, mDataGenerator.GetBookingsData(mCurrYearWeek, mCurrYearWeek, mCurrChildGuid), dtBookingsForSelectedWeek)


        'This is done to assign a different name to the underlying DataTable from what is used in AllWeeksDataset
        'This is only required so that we dont mix two grids that are bound to underlying datable that has two names

        If (dsBookings.Tables.Contains(WEEK_DISPLAY_TABLE_NAME)) Then dsBookings.Tables.Remove(WEEK_DISPLAY_TABLE_NAME)
        ' The week table must be renamed before it is added, because a DataSet cannot hold two
        ' tables with the same name.
        dtBookingsForSelectedWeek.TableName = WEEK_DISPLAY_TABLE_NAME

        dsBookings.Tables.Add(dtBookingsForSelectedWeek)

        grdBooking.DataSource = dtBookingsForSelectedWeek
    End Sub

    ''' <summary>
    ''' no is the page offset and NumberOfWeeksDisplayed is the page length. Bookings for the whole
    ''' range are fetched once, and the summary is built from those same rows.
    ''' </summary>
    Private Sub LoadSelectedWeeks(ByVal no As Integer, Optional ByVal NumberOfWeeksDisplayed As Integer = 12)
        'Fill the summary and bookings detail grid

        If mCurrChildGuid <> Guid.Empty Then

            Dim pageIndex As AccountDataEntryPage = mDataGenerator.GetDataEntryPageYW(clsCentreDetails.CentreYearWeek, no, NumberOfWeeksDisplayed)

            ' The string bounds reject pages outside the accepted range. Such a request changes
            ' nothing, including Currpage, so paging past either end is ignored.
            If (pageIndex.StartWeek >= "1827") AndAlso (pageIndex.StartWeek < "3000") Then
                dtBookingsForSelectedWeeks = mDataGenerator.GetBookingsData(pageIndex.StartWeek, pageIndex.EndWeek, mCurrChildGuid)


                'This is done to assign a different name to the underlying DataTable from what is used in AllWeeksDataset
                'This is only required so that we dont mix two grids that are bound to underlying datable that has two names

                If (dsBookings.Tables.Contains(ALL_WEEKS_TABLE_NAME)) Then dsBookings.Tables.Remove(ALL_WEEKS_TABLE_NAME)

                dtBookingsForSelectedWeeks.TableName = ALL_WEEKS_TABLE_NAME
                dsBookings.Tables.Add(dtBookingsForSelectedWeeks)


                If dsSummary.Tables.Contains("Summary") Then dsSummary.Tables.Remove("Summary")

                Dim dt As DataTable
                ' The summary is computed from the bookings table just fetched, so its totals
                ' match the page table.
                dt = mDataGenerator.GetBookingSummary(pageIndex.StartWeek, pageIndex.EndWeek, mCurrChildGuid, dtBookingsForSelectedWeeks)
                dt.TableName = "Summary"

                dsSummary.Tables.Add(dt)

                ' Save the current selected item
                Dim position = If(grdSummary.SelectedItems.Count > 0, grdSummary.SelectedItems(0).Position, 0)

                ' Load the new data
                grdSummary.DataSource = dt

                ' Restore the selected item
                grdSummary.SelectedItems.Clear()
                ' Restores the selection by position within the page, not by week. After paging,
                ' the same slot is selected.
                ' Another page holds another week in that slot, which SelectionChanged must load.
                If no <> Currpage Then mCurrSelectedSummaryIndex = -1
                ' Adding the selection may raise SelectionChanged, which sets mCurrYearWeek from
                ' the selected row.
                grdSummary.SelectedItems.Add(position)

                ' Currpage is updated only after the page comparison above, so the reset to -1
                ' sees the old page.
                Currpage = no
                ' LoadBookingsView shows mCurrYearWeek, not the row it is given. The row only
                ' needs to be a record.
                LoadBookingsView(grdSummary.GetRow)
            End If
        End If
    End Sub

    ''' <summary>
    ''' Loads visible sessions of class-type classifications, ordered by class name then session
    ''' name, and binds them to both grids.
    ''' </summary>
    Private Sub LoadSessionsCombo()
        'Used bu both grids
        dtSessions = gblDBConnector.GetDataTable("Select Sessions.Name as SessName,Classifications.Code as ClassName, Hours, Start,Finish,Cost, Sessions.SessionsGuid, Classifications.TypeOfCare from Sessions,Classifications  where Classifications.ClassificationsGUID = Sessions.ClassGUID and Classifications.TypeID = " & TypeOfClassification.ClassType & " and Sessions.Visible  Order By Classifications.Name, Sessions.Name ")
        dtSessions.TableName = "SessionsTable"
        ' SessionName is "ClassCode - SessionName"; for example class code "BC" and session
        ' "Morning" give "BC - Morning".
        dtSessions.Columns.Add("SessionName", GetType(String))

        For Each row As DataRow In dtSessions.Rows
            row("SessionName") = row("ClassName") & " - " & row("SessName")
        Next
        ' The computed names are accepted so the table starts with no pending changes.
        dtSessions.AcceptChanges()
        dsSessions.Tables.Add(dtSessions)

        DirectCast(grdBooking.DropDowns("DropDownSessions"), Janus.Windows.GridEX.GridEX).SetDataBinding(dsSessions, dtSessions.TableName)
        DirectCast(grdBooking.DropDowns("DropDownSessions"), Janus.Windows.GridEX.GridEX).AutoSizeColumns()

        DirectCast(grdTemplate.DropDowns("DropDownSessions"), Janus.Windows.GridEX.GridEX).SetDataBinding(dsSessions, dtSessions.TableName)
        DirectCast(grdTemplate.DropDowns("DropDownSessions"), Janus.Windows.GridEX.GridEX).AutoSizeColumns()
        ' The session columns took their list from DropDownSessions in the designer's layout, which
        ' is lost: the sessions are their list here.
        grdBooking.RootTable.Columns("EntryGuid").ValueList.PopulateValueList(dtSessions.DefaultView, "SessionsGuid", "SessionName")
        ' The template grid keys its session column as SessionGuid and the bookings grid as
        ' EntryGuid. Both map SessionsGuid to SessionName.
        grdTemplate.RootTable.Columns("SessionGuid").ValueList.PopulateValueList(dtSessions.DefaultView, "SessionsGuid", "SessionName")
    End Sub


    ''' <summary>
    ''' The bus-run drop-downs are bound only when the transport option is on. Otherwise both grids
    ''' hide the BusRunGuid column.
    ''' </summary>
    Private Sub LoadBusRunCombo()
        If clsCentreDetails.UseTransportOption Then
            Dim busRunDs = New DataSet
            Dim busRunDt As DataTable = gblDBConnector.GetDataTable("Select ClassificationsGUID as BusRunGuid, Code, Name from Classifications Where Classifications.TypeID = " & TypeOfClassification.BusRunType)
            busRunDt.TableName = "BusRunTable"
            busRunDs.Tables.Add(busRunDt)

            DirectCast(grdBooking.DropDowns("DropDownBusRun"), Janus.Windows.GridEX.GridEX).SetDataBinding(busRunDs, "BusRunTable")
            DirectCast(grdBooking.DropDowns("DropDownBusRun"), Janus.Windows.GridEX.GridEX).AutoSizeColumns()

            DirectCast(grdTemplate.DropDowns("DropDownBusRun"), Janus.Windows.GridEX.GridEX).SetDataBinding(busRunDs, "BusRunTable")
            DirectCast(grdTemplate.DropDowns("DropDownBusRun"), Janus.Windows.GridEX.GridEX).AutoSizeColumns()
        Else
            grdTemplate.RootTable.Columns("BusRunGuid").Visible = False
            grdBooking.RootTable.Columns("BusRunGuid").Visible = False
        End If
    End Sub

    Private Sub LoadThirdPartyCombo()
        ' Only third parties whose Guid is longer than one character are listed, sorted by
        ' organisation.
        Dim dt As DataTable = gblDBConnector.GetDataTable("Select Organisation, ThirdPartiesGuid From ThirdParties Where IF(ThirdPartiesGuid is null, 0, length(ThirdPartiesGuid)) > 1 Order by Organisation")
        Dim thirdPartyDefault As DataRow = dt.NewRow()
        thirdPartyDefault("Organisation") = "(Select)"

        ' InsertAt puts the "(Select)" row first whatever the sort order. Its Guid is null, so
        ' choosing it clears the third party, and CellEdited then blanks the amount.
        dt.Rows.InsertAt(thirdPartyDefault, 0)

        grdTemplate.DropDowns("DropDownThirdParty").DataSource = dt
        DirectCast(grdTemplate.DropDowns("DropDownThirdParty"), Janus.Windows.GridEX.GridEX).AutoSizeColumns()

        grdBooking.DropDowns("DropDownThirdParty").DataSource = dt
        DirectCast(grdBooking.DropDowns("DropDownThirdParty"), Janus.Windows.GridEX.GridEX).AutoSizeColumns()
    End Sub

    ''' <summary>
    ''' Finds the summary row for a week and recomputes it from the displayed-week table. If no
    ''' summary row has that week, nothing changes.
    ''' </summary>
    Private Sub UpdateSummaryYW(ByVal yw As String)
        Dim row As DataRow
        Dim foundRows() As DataRow = dsSummary.Tables("Summary").Select("YearWeek = '" & yw & "'")

        If foundRows.Length > 0 Then

            row = foundRows(0)
            mDataGenerator.updateSummaryForYW(row, dsBookings.Tables(WEEK_DISPLAY_TABLE_NAME))

        End If
    End Sub

    ''' <summary>
    ''' The comparison is on strings, so the current and later weeks are editable; for example
    ''' "1910" &gt;= "1908" is True.
    ''' </summary>
    Private Function CanUpdateWeek(weekNo As String) As Boolean
        Return weekNo >= clsCentreDetails.CentreYearWeek
    End Function

    ''' <summary>
    ''' Adds a blank manual booking to the displayed week. It runs only when a week is loaded and
    ''' either the week is editable or the upper-cased login password matches a fixed value.
    ''' </summary>
    Private Sub btnBookingInsert_Click(sender As Object, e As EventArgs) Handles btnBookingInsert.Click
        If dsBookings.Tables.Contains(WEEK_DISPLAY_TABLE_NAME) Then
            Dim row As DataRow

            'Only allow insert for future weeks
            If CanUpdateWeek(mCurrYearWeek) Or UCase(clsCentreDetails.KMLoginPassword) = "<MASTER_PASSWORD>" Then

                row = dsBookings.Tables(WEEK_DISPLAY_TABLE_NAME).NewRow

                ' TransDate and EntryGuid are left empty for the user to pick. SaveBookings
                ' deletes any row still missing them.
                row("AccountTransactionsGUID") = System.Guid.NewGuid().ToString()
                row("YearWeek") = mCurrYearWeek
                row("ChildGuid") = mCurrChildGuid
                row("FamilyGuid") = mCurrFamilyGuid
                row("CentreGuid") = clsCentreDetails.CentreGUID
                row("KFundingScheme") = False
                row("EntryType") = 2 'Manual
                row("Absent") = False
                row("AbsenceReason") = ""
                row("KioskLock") = False
                row("ModifiedOn") = DateTime.Now
                ' Mid keeps at most the first 50 characters of the name.
                row("ModifiedBy") = Mid(clsCentreDetails.KMLoginFullName, 1, 50)
                dsBookings.Tables(WEEK_DISPLAY_TABLE_NAME).Rows.Add(row)
            End If

        End If
    End Sub


    ''' <summary>
    ''' The dirty flag is set even when deletion is refused. A refusal shows the reason by its enum
    ''' name.
    ''' </summary>
    Private Sub btnBookingDelete_Click(sender As Object, e As EventArgs) Handles btnBookingDelete.Click
        Dim row As Janus.Windows.GridEX.GridEXRow = grdBooking.GetRow()
        If row IsNot Nothing AndAlso row.DataRow IsNot Nothing Then
            mBookingsDirty = True
            Dim dr As DataRow = DirectCast(row.DataRow, DataRowView).Row
            Dim status As BookingCanNotBeDeletedReason = mBookingManager.CanBookingBeDeleted(dr)
            If status = BookingCanNotBeDeletedReason.None Then
                ' Delete marks a loaded row for removal on the next SaveBookings. A row added
                ' since the last load is removed at once.
                dr.Delete()
            Else
                MessageBox.Show($"Booking cannot be deleted. {status}")
            End If
        End If
    End Sub

    Private Sub btnBookingDeleteAll_Click(sender As Object, e As EventArgs) Handles btnBookingDeleteAll.Click
        Dim dt = dsBookings.Tables(WEEK_DISPLAY_TABLE_NAME)
        Dim canDeleteAll As Boolean = True
        ' The rows are snapshotted into a list first, because deleting an added row removes it
        ' from the collection being walked.
        For Each row As DataRow In dt.Rows.Cast(Of DataRow)().ToList()
            If row.RowState <> DataRowState.Deleted Then
                ' Rows that cannot be deleted are left in place, and one message is shown after
                ' the loop.
                If mBookingManager.CanBookingBeDeleted(row) = BookingCanNotBeDeletedReason.None Then
                    row.Delete()
                    mBookingsDirty = True
                Else
                    canDeleteAll = False
                End If
            End If
        Next

        If Not canDeleteAll Then
            MsgBox("Bookings cannot be deleted as fee has been generated for them")
        End If
    End Sub

    ''' <summary>
    ''' Exceptions from the adapter are shown here. Validation failures show their own message
    ''' inside SaveBookings, which then returns without throwing.
    ''' </summary>
    Private Sub butSaveBookings_Click(sender As Object, e As EventArgs) Handles butSaveBookings.Click
        Try
            SaveBookings()
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Save Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try

    End Sub

    ''' <summary>
    ''' The new template row starts with DayOfWeekNo set to Blank, which SaveTemplate flags as an
    ''' error if it is left unchanged.
    ''' </summary>
    Private Sub btnTemplateInsert_Click(sender As Object, e As EventArgs) Handles btnTemplateInsert.Click
        Dim row As DataRow
        If (mCurrChildGuid <> Guid.Empty) Then
            row = dtBookingsForTemplate.NewRow()
            row("ChildGuid") = mCurrChildGuid
            row("KFundingScheme") = False
            row("ModifiedOn") = DateTime.Now
            row("ModifiedBy") = clsCentreDetails.KMLoginFullName
            row("DayOfWeekNo") = AppEnums.DaysOfWeek.Blank
            row("BookingsTemplateGuid") = System.Guid.NewGuid()
            dtBookingsForTemplate.Rows.Add(row)
            mTemplateDirty = True
        End If
    End Sub


    ''' <summary>
    ''' The row is only marked deleted; the database changes on the next SaveTemplate.
    ''' </summary>
    Private Sub btnTemplateDelete_Click(sender As Object, e As EventArgs) Handles btnTemplateDelete.Click
        Dim row As Janus.Windows.GridEX.GridEXRow = grdTemplate.GetRow()
        If row IsNot Nothing AndAlso row.DataRow IsNot Nothing Then
            DirectCast(row.DataRow, DataRowView).Row.Delete()
            mTemplateDirty = True
        End If

    End Sub

    Private Sub btnTemplateDeleteAll_Click(sender As Object, e As EventArgs) Handles btnTemplateDeleteAll.Click
        Dim row As Janus.Windows.GridEX.GridEXRow


        Dim count As Integer = 0
        ' Each deletion drops the row from the grid's list, so the counter is stepped back and the
        ' same index then holds the next row. For example, with three rows index 0 is deleted
        ' three times, after which RowCount is 0 and the loop ends.
        While count < grdTemplate.RowCount()
            row = grdTemplate.GetRow(count)
            count = count + 1
            If row IsNot Nothing AndAlso row.DataRow IsNot Nothing Then
                DirectCast(row.DataRow, DataRowView).Row.Delete()
                count = count - 1
                mTemplateDirty = True
            End If

        End While

    End Sub

    Private Sub butSaveTemplate_Click(sender As Object, e As EventArgs) Handles butSaveTemplate.Click
        Try
            SaveTemplate()
        Catch ex As Exception
            ShowErrorMessage(Me, ex, "Unsuccessful")
        End Try
    End Sub

    ''' <summary>
    ''' Hours are recomputed from the times of day alone and rounded to two places; for example
    ''' 07:30 in and 18:00 out give 10.5.
    ''' </summary>
    Private Sub grdTemplate_CellEdited(sender As Object, e As Janus.Windows.GridEX.ColumnActionEventArgs) Handles grdTemplate.CellEdited
        If e.Column.Key = "SessionTimeIN" OrElse e.Column.Key = "SessionTimeOut" Then
            Dim timeIN As DateTime = CDate(grdTemplate.GetValue(grdTemplate.RootTable.Columns("SessionTimeIN")))
            Dim timeOUT As DateTime = CDate(grdTemplate.GetValue(grdTemplate.RootTable.Columns("SessionTimeOut")))
            Dim TS As TimeSpan = timeOUT.TimeOfDay.Subtract(timeIN.TimeOfDay)
            grdTemplate.SetValue(grdTemplate.RootTable.Columns("Hours"), Math.Round(TS.TotalHours, 2))
        ElseIf e.Column.Key = "ThirdPartyGuid" Then
            ' Clearing the third party also clears its amount, so no amount is left without an
            ' organisation.
            Dim thirdPartyGuid As String = String.Format("{0}", grdTemplate.GetRow.DataRow("ThirdPartyGuid"))
            If String.IsNullOrEmpty(thirdPartyGuid) Then
                grdTemplate.SetValue("ThirdPartyAmount", DBNull.Value)
            End If
        End If
    End Sub

    Private Sub grdTemplate_CellValueChanged(sender As Object, e As Janus.Windows.GridEX.ColumnActionEventArgs) Handles grdTemplate.CellValueChanged
        Dim currRowSessionGuid As String
        Dim currRowBusRunGuid As String

        ' Any cell change marks the template dirty before the column-specific handling below.
        mTemplateDirty = True

        If e.Column.Key = "SessionGuid" Then

            'If the session has been changed we need to reset the time in and out fields

            grdTemplate.GetRow()

            currRowSessionGuid = grdTemplate.GetValue(e.Column)

            ' Choosing a session copies its start, finish, hours, cost, name and type of care into
            ' the row. An unknown Guid leaves the row as it is.
            Dim row As DataRow = dtSessions.Select("SessionsGUID  ='" & currRowSessionGuid & "'").FirstOrDefault()
            If Not IsNothing(row) Then

                grdTemplate.SetValue(grdTemplate.RootTable.Columns("SessionTimeIN"), row("Start"))
                grdTemplate.SetValue(grdTemplate.RootTable.Columns("SessionTimeOut"), row("Finish"))
                grdTemplate.SetValue(grdTemplate.RootTable.Columns("Hours"), row("Hours"))
                grdTemplate.SetValue(grdTemplate.RootTable.Columns("Amount"), row("Cost"))
                grdTemplate.SetValue(grdTemplate.RootTable.Columns("SessionName"), row("SessName"))
                grdTemplate.SetValue(grdTemplate.RootTable.Columns("TypeOfCare"), row("TypeOfCare"))
            End If

        ElseIf e.Column.Key = "BusRunGuid" Then
            grdTemplate.GetRow()

            currRowBusRunGuid = grdTemplate.GetValue(e.Column)

        ElseIf e.Column.Key = "DayOfWeekStr" Then
            grdTemplate.GetRow()

            currRowBusRunGuid = grdTemplate.GetValue(e.Column)
        ElseIf e.Column.Key = "PreSchoolIndicator" Then

            grdTemplate.GetRow()
            currRowBusRunGuid = grdTemplate.GetValue(e.Column)

        ElseIf e.Column.Key = "AdditionalFeeGuid" Then
            ' The fee amount is driven by the chosen fee. An unknown fee clears it, and a non-zero
            ' SubsidyValue replaces it. A zero SubsidyValue keeps the current amount; for example
            ' a fee worth 12.50 sets 12.50, while one worth 0 leaves whatever was typed.
            Dim addFeeAmount As Object = DecCheck(grdTemplate.GetValue("AdditionalFeeAmount"))
            Dim additionalFeeGuid = $"{grdTemplate.GetValue("AdditionalFeeGuid")}"
            Dim drAdditionalFee = _dtAdditionalFee.Select($"ClassificationsGuid = '{additionalFeeGuid}'").FirstOrDefault()

            If drAdditionalFee Is Nothing Then
                addFeeAmount = DBNull.Value
            Else
                If DecCheck(drAdditionalFee("SubsidyValue")) = 0 Then

                Else
                    addFeeAmount = drAdditionalFee("SubsidyValue")

                End If
            End If
            grdTemplate.SetValue("AdditionalFeeAmount", addFeeAmount)
        End If

    End Sub

    ''' <summary>
    ''' Flushes grid edits, validates each row, deletes incomplete and duplicate rows, marks errors,
    ''' and throws if any error remains. Only then does it write the table through the adapter and
    ''' accept the changes.
    ''' </summary>
    Private Sub SaveTemplate()

        grdTemplate.UpdateData()

        ' Rows are taken from the grid's data rows, so only rows the grid shows are validated.
        Dim rows = (From row As Janus.Windows.GridEX.GridEXRow In grdTemplate.GetDataRows Select DirectCast(row.DataRow, DataRowView).Row).ToList()

        'Hash to track dups
        Dim hash = New List(Of String)

        For Each row As DataRow In rows

            ' Errors from an earlier attempt are cleared so that each save judges the rows afresh.
            row.ClearErrors()

            ' Rows without a day or a session are deleted without a message.
            If (String.IsNullOrEmpty($"{row("DayOfWeekNo")}") OrElse "Select".Equals($"{row("DayOfWeekNo")}") OrElse String.IsNullOrEmpty($"{row("SessionGuid")}")) Then
                row.Delete()
            Else
                ' Each key is the session plus the day; for example two Monday rows for the same
                ' session share a key, the first in grid order is kept and the second is deleted.
                Dim key = $"{row("SessionGuid")}@{row("DayOfWeekNo")}"

                If hash.Contains(key) Then
                    row.Delete()
                Else
                    hash.Add(key)

                    If CDbl($"{row("DayOfWeekNo")}") = AppEnums.DaysOfWeek.Blank Then
                        row.SetColumnError("DayOfWeekNo", "Week Day Not Selected - Really?")
                    End If

                    Dim preSchoolHrs As Double = 0
                    Dim sessionHours As Double = 0

                    Double.TryParse($"{row("PreSchoolHours")}", preSchoolHrs)
                    Double.TryParse($"{row("Hours")}", sessionHours)

                    ' These checks run only when preschool hours are non-zero. A later
                    ' SetColumnError on the same column replaces the earlier message.
                    If preSchoolHrs <> 0 Then
                        If String.IsNullOrEmpty($"{row("PreSchoolIndicator")}") Then
                            row.SetColumnError("PreSchoolIndicator", "If PS Hrs > Zero Then " & vbNewLine & "PS Ind (PreSchool Indicator) Needs To be Inhouse Or Offsite")
                        End If

                        If preSchoolHrs > sessionHours Then
                            row.SetColumnError("PreSchoolHours", "PreSchool Hours > than Session Hours - Really?")
                        End If

                        If (preSchoolHrs < 0) Then
                            row.SetColumnError("PreSchoolHours", "PreSchool Hours Must be Greater Then Zero - Really?")
                        End If
                    End If

                    'Set/address missing/wrong values 
                    row("ChildGuid") = mCurrChildGuid

                    ' A missing template Guid is supplied so that the adapter has a key for the
                    ' insert.
                    If String.IsNullOrEmpty($"{row("BookingsTemplateGuid")}") Then
                        row("BookingsTemplateGuid") = Guid.NewGuid
                    End If

                    Dim thirdPartyGuid = $"{row("ThirdPartyGuid")}"
                    Dim thirdPartyAmount As Decimal = Decimal.Zero
                    Dim additionalFeeGuid = $"{row("AdditionalFeeGuid")}"
                    Dim additionalFeeAmount As Decimal = Decimal.Zero
                    Dim amount As Decimal = Decimal.Zero
                    Dim isHours As Decimal = Decimal.Zero

                    '  minor check for third party amounts and entries
                    Decimal.TryParse($"{row("ThirdPartyAmount")}", thirdPartyAmount)
                    Decimal.TryParse($"{row("AdditionalFeeAmount")}", additionalFeeAmount)
                    Decimal.TryParse($"{row("Amount")}", amount)
                    Decimal.TryParse($"{row("ISHours")}", isHours)

                    ' When a third party is chosen, its amount must be above zero and no more than
                    ' the session amount; for example amount 50 with 60 for the third party fails.
                    ' A positive amount with no party also fails.
                    If (Not String.IsNullOrEmpty(thirdPartyGuid)) Then
                        If (thirdPartyAmount <= 0) Then
                            row.SetColumnError("ThirdPartyAmount", "The amount should be greater than zero.")
                        End If
                        If (thirdPartyAmount > amount) Then
                            row.SetColumnError("ThirdPartyAmount", $"The amount should be less or equals than the session amount {amount:c2}.")
                        End If
                    ElseIf (thirdPartyAmount > Decimal.Zero) Then
                        row.SetColumnError("ThirdPartyGuid", $"Please select one third party.")
                    End If

                    ' Inclusion-support hours may not exceed the session hours.
                    If (isHours > sessionHours) Then
                        row.SetColumnError("ISHours", $"IS Hours should be less or equals the session hours {sessionHours}.")
                    End If

                    If (additionalFeeAmount <> Decimal.Zero AndAlso String.IsNullOrWhiteSpace(additionalFeeGuid)) Then
                        row.SetColumnError("AdditionalFeeGuid", "Please select one Additional Fee option.")
                    End If

                    If row.HasErrors Then
                        row.RowError = "There are errors in this row."
                    End If
                End If
            End If
        Next

        ' Only rows that are still present count. Deletions made above stay pending in dsTemplate,
        ' unwritten, until a save succeeds.
        If (rows.Any(Function(row) row.RowState <> DataRowState.Deleted AndAlso row.HasErrors)) Then Throw New Exception("There are some errors at the bookings template.")

        Dim conn As System.Data.IDbConnection

        gblDBConnector.GetDataAdapter()
        conn = gblDBConnector.GetDBConnection()

        ' The adapter writes the added, modified and deleted rows of the table named
        ' "BookingTemplate" to BookingsTemplate.
        gblDBConnector.BuildDataAdapter(conn, "Select * from BookingsTemplate", "BookingTemplate").Update(dsTemplate)

        conn.Close()

        ' Accepting the changes makes the next save send only newer edits.
        dsTemplate.AcceptChanges()

        mTemplateDirty = False
    End Sub

    ''' <summary>
    ''' Only a single selection loads a week. A multiple selection is kept for stamping the template
    ''' onto several weeks.
    ''' </summary>
    Private Sub grdSummary_SelectionChanged(sender As Object, e As EventArgs) Handles grdSummary.SelectionChanged
        If grdSummary.SelectedItems.Count = 1 Then
            Dim row As Janus.Windows.GridEX.GridEXRow = grdSummary.SelectedItems(0).GetRow()

            If mCurrSelectedSummaryIndex = row.RowIndex Then
                Return
            End If
            Dim dataRowView = DirectCast(row.DataRow, DataRowView)

            mCurrSelectedSummaryIndex = row.RowIndex
            ' The selected summary row's week becomes the current week before the bookings load.
            mCurrYearWeek = dataRowView("YearWeek")

            LoadBookingsView(row)
        End If

    End Sub

    Private Sub LoadBookingsView(ByVal row As Janus.Windows.GridEX.GridEXRow)
        ' Group and other non-record rows load nothing.
        If (row.RowType = Janus.Windows.GridEX.RowType.Record) Then

            grdBooking.RootTable.Caption = $"Week No {mCurrYearWeek}"
            Dim MondayDate As DateTime = GetMondayDateFromYW(mCurrYearWeek)

            LoadTopGrid()

            ' This marks every row in both booking tables unchanged, so edits made before
            ' switching weeks are no longer sent by SaveBookings.
            dsBookings.AcceptChanges()
        End If
    End Sub

    'Applies to both grids
    Private Sub grdBooking_CellValueChanged(sender As Object, e As Janus.Windows.GridEX.ColumnActionEventArgs) Handles grdBooking.CellValueChanged
        Dim dr2 As DataRow
        Dim currRowEntryGuid As String
        Dim currRowDate As Date


        mBookingsDirty = True

        ' Each edit stamps the user's first and last name, joined by two spaces and cut to 50
        ' characters.
        grdBooking.SetValue(grdBooking.RootTable.Columns("UserName"), Mid(clsCentreDetails.KMLoginFirstName & "  " & clsCentreDetails.KMLoginLastName, 1, 50))

        ' Choosing a session fills its times, hours, cost, name and type of care, and resets the
        ' preschool hours to 0.
        If e.Column.Key = "EntryGuid" Then

            Dim row = grdBooking.GetRow

            currRowEntryGuid = grdBooking.GetValue(e.Column)

            Dim foundRows() As DataRow = dsSessions.Tables("SessionsTable").Select("SessionsGUID  ='" & currRowEntryGuid & "'")

            If foundRows.Length > 0 Then
                dr2 = foundRows(0)

                grdBooking.SetValue(grdBooking.RootTable.Columns("SessionTimeIN"), dr2("Start"))
                grdBooking.SetValue(grdBooking.RootTable.Columns("SessionTimeOut"), dr2("Finish"))
                grdBooking.SetValue(grdBooking.RootTable.Columns("SessionHours"), dr2("Hours"))
                grdBooking.SetValue(grdBooking.RootTable.Columns("Amount"), dr2("Cost"))
                grdBooking.SetValue(grdBooking.RootTable.Columns("SessionName"), dr2("SessName"))
                grdBooking.SetValue(grdBooking.RootTable.Columns("TypeOfCare"), dr2("TypeOfCare"))
                grdBooking.SetValue(grdBooking.RootTable.Columns("PreSchoolHours"), 0)

                'Had to add this code here to set the entryguid, seems for some reason when we use setvalue it calls the EntryGuid DataObjectSetColumnValue and causes the view to reload
                'If we add to the underlying  table we dont get this behaviour, also we dont seem to need to move the table to record in edit to get the update
                'thru to the DB

                If (Not row.DataRow Is Nothing AndAlso TypeOf (row.DataRow) Is DataRowView) Then
                    DirectCast(row.DataRow, DataRowView)("EntryGuid") = dr2("SessionsGuid")
                End If


            End If

        ElseIf e.Column.Key = "TransDate" Then

            ' The chosen date is also copied into DayOfWeekNo.
            currRowDate = grdBooking.GetValue(grdBooking.RootTable.Columns("TransDate"))
            ' Nothing here is the default DateTime, so an unset date skips the copy.
            If currRowDate <> Nothing Then

                ' This code is replicated in the set default date routines
                grdBooking.SetValue(grdBooking.RootTable.Columns("DayOfWeekNo"), currRowDate)

            End If

        ElseIf e.Column.Key = "AbsentReason" Then

            'Reset absnet, if abs reson is filled in
            grdBooking.SetValue(grdBooking.RootTable.Columns("Absent"), TriState.False)
            ' Absent follows the reason: a non-empty reason sets it True and an empty one sets it
            ' False.
            If Not String.IsNullOrEmpty($"{grdBooking.GetValue(e.Column)}") Then
                grdBooking.SetValue(grdBooking.RootTable.Columns("Absent"), TriState.True)
            Else
                grdBooking.SetValue(grdBooking.RootTable.Columns("Absent"), TriState.False)
            End If

        ElseIf e.Column.Key = "AdditionalFeeGuid" Then
            ' Works the same way as the template grid: an unknown fee clears the amount, and a
            ' non-zero SubsidyValue replaces it.
            Dim addFeeAmount As Object = DecCheck(grdBooking.GetValue("AdditionalFeeAmount"))
            Dim additionalFeeGuid = $"{grdBooking.GetValue("AdditionalFeeGuid")}"
            Dim drAdditionalFee = _dtAdditionalFee.Select($"ClassificationsGuid = '{additionalFeeGuid}'").FirstOrDefault()

            If drAdditionalFee Is Nothing Then
                addFeeAmount = DBNull.Value
            Else
                If DecCheck(drAdditionalFee("SubsidyValue")) = 0 Then

                Else
                    addFeeAmount = drAdditionalFee("SubsidyValue")

                End If
            End If
            grdBooking.SetValue("AdditionalFeeAmount", addFeeAmount)
        End If

    End Sub


    ''' <summary>
    ''' Expands a start and end week into a list and generates bookings for each week. The step is
    ''' one week, or two when alternating. For example, with alternation, "1905" to "1910" gives
    ''' 1905, 1907 and 1909 when those labels fall 14 days apart.
    ''' </summary>
    Private Sub UpdateBookingsFromTemplate(ByVal startWeek As String, Optional ByVal endWeek As String = Nothing, Optional ByVal isAlternateWeek As Boolean = False)
        'Update the bookings table for the selected week

        'calculate the list of year weeks based on the start/end year week
        'and if they just need to be every two weeks
        If String.IsNullOrEmpty(endWeek) Then
            ' With no end week, only the start week is generated.
            endWeek = startWeek
        End If

        Dim yearWeeks As New List(Of String)
        Dim currYearWeek As String = startWeek
        While currYearWeek <= endWeek
            yearWeeks.Add(currYearWeek)
            Dim d = GetMondayDateFromYW(currYearWeek)
            ' Each step goes through the Monday date, so the next label comes from GetYWFromDate
            ' rather than from arithmetic on the text.
            currYearWeek = GetYWFromDate(d.AddDays(If(isAlternateWeek, 14, 7)))
        End While

        UpdateBookingsFromTemplateByYearWeeks(yearWeeks)
    End Sub

    Private Sub UpdateBookingsFromTemplateByYearWeeks(ByVal lstYearWeeks As List(Of String))
        'Update the bookings table for the selected week
        Dim bookingManager As New BookingManager
        ' Generation receives only the child, the family and the weeks, not the grid's table. It
        ' therefore works from what is stored.
        bookingManager.GenerateBookingsFromTemplate(mCurrChildGuid, mCurrFamilyGuid, lstYearWeeks.ToArray())

        ' A full reload shows the generated bookings and the refreshed summary.
        SetChildYearWeek()
    End Sub

    Private Sub btnUpdateBookingsFromTemplate_Click(sender As Object, e As EventArgs) Handles btnUpdateBookingsFromTemplate.Click
        ' The template is saved first when it has pending edits, because generation does not see
        ' unsaved rows. A failed save stops the update.
        If DataTableExtensions.WasChanged(dsTemplate.Tables("BookingTemplate")) Then
            Try
                SaveTemplate()
            Catch ex As Exception
                ShowErrorMessage(Me, ex, "Unsuccessful")
                Return
            End Try
        End If

        Dim startWeek As String = Nothing
        Dim endWeek As String = Nothing

        ' Range mode checks run in order: the maximum end, the start-before-end order, a
        ' confirmation for past weeks, then the minimum start. The first failure returns.
        If chkUseWeeklyRange.Checked Then
            startWeek = txtStartWeek.Text
            endWeek = txtEndWeek.Text
            ' Both bounds are compared as four-character strings.
            If (endWeek > "3152") Then
                MsgBox("Bookings can not be created for weeks Greater than '3152'", , "End Week Greater than  Max Week Allowed")
                Exit Sub
            End If

            If (startWeek > endWeek) Then
                MsgBox("The Ending week can not be less than the starting week")
                Exit Sub
            End If

            If (startWeek < clsCentreDetails.CentreYearWeek) Then
                If MsgBox("Bookings Prior to Your Current Week ", MsgBoxStyle.OkCancel, "Really?") = MsgBoxResult.Cancel Then
                    Exit Sub

                End If

            End If

            If (startWeek < "1827") Then
                MsgBox("The Starting week can not be less than week 1827")
                Exit Sub
            End If

            Try
                ' The range box is unchecked only when generation succeeds.
                UpdateBookingsFromTemplate(startWeek, endWeek, chkAltWeeks.Checked)
                chkUseWeeklyRange.Checked = False
            Catch ex As Exception
                ShowErrorMessage(Me, ex, "Unsuccessful")
            End Try

            ' The typed range is stored in shared variables that chkUseWeeklyRange_CheckedChanged
            ' reads.
            strStartYWForBookingTemplate = txtStartWeek.Text
            strEndYWForBookingTemplate = txtEndWeek.Text
        Else
            ' Without a range, the weeks come from every selected summary row.
            Dim yearWeeks As New List(Of String)
            For Each row As Janus.Windows.GridEX.GridEXSelectedItem In grdSummary.SelectedItems
                yearWeeks.Add($"{row.GetRow.DataRow("YearWeek")}")
            Next

            Try
                UpdateBookingsFromTemplateByYearWeeks(yearWeeks)
            Catch ex As Exception
                ShowErrorMessage(Me, ex, "Unsuccessful")
            End Try
        End If
    End Sub


    ''' <summary>
    ''' Appends one booking for date dt and week yw, built from a template row. This happens only
    ''' when the row has a session and both "BookingsData" and "CurrBookings" exist in dsBookings.
    ''' </summary>
    Private Sub CopyTemplate(ByVal templateRow As Janus.Windows.GridEX.GridEXRow, ByVal dt As Date, ByVal yw As String)
        If (dt <> Nothing) Then

            Dim sessionGuid As Guid

            Guid.TryParse((templateRow.Cells("SessionGuid").Value).ToString(), sessionGuid)

            If ((sessionGuid <> Guid.Empty) AndAlso (dsBookings.Tables.Contains("BookingsData") And dsBookings.Tables.Contains("CurrBookings"))) Then

                ' A missing type of care is looked up from the session's classification and
                ' written back into the template row.
                If IsDBNull(templateRow.Cells("TypeOfCare").Value) Then

                    Dim parentRow = templateRow

                    parentRow.BeginEdit()

                    templateRow.Cells("TypeOfCare").Value = gblDBConnector.GetSQLValue("SELECT Classifications.TypeOfCare FROM Sessions INNER JOIN Classifications ON Sessions.ClassGuid = Classifications.ClassificationsGuid WHERE Sessions.SessionsGuid = '" & sessionGuid.ToString() & "'")
                    parentRow.EndEdit()
                End If


                Dim row As DataRow = dsBookings.Tables("BookingsData").NewRow()

                row("YearWeek") = yw
                row("KFundingScheme") = GetGridValue(templateRow.Cells("KFundingScheme").Value)
                row("EntryType") = 2 'Manual 
                row("TransDate") = dt
                row("SessionTimeIN") = GetGridValue(templateRow.Cells("SessionTimeIN").Value)
                row("SessionTimeOut") = GetGridValue(templateRow.Cells("SessionTimeOut").Value)
                row("SessionHours") = GetGridValue(templateRow.Cells("Hours").Value)
                row("Amount") = GetGridValue(templateRow.Cells("Amount").Value)
                row("SessionName") = GetGridValue(templateRow.Cells("SessionName").Value)
                row("EntryGuid") = GetGridValue(templateRow.Cells("SessionGuid").Value)
                row("PreSchoolHours") = GetGridValue(templateRow.Cells("PreSchoolHours").Value)
                row("PreSchoolIndicator") = GetGridValue(templateRow.Cells("PreSchoolIndicator").Value)
                row("EnrolmentGuid") = GetGridValue(templateRow.Cells("EnrolmentGuid").Value)
                row("TypeOfCare") = GetGridValue(templateRow.Cells("TypeOfCare").Value)
                row("BusRunGuid") = GetGridValue(templateRow.Cells("BusRunGuid").Value)
                row("ChildGuid") = mCurrChildGuid
                row("FamilyGuid") = mCurrFamilyGuid
                ' This later assignment of EntryGuid, taken as text from the bound data row,
                ' replaces the one set above.
                row("EntryGuid") = $"{DirectCast(templateRow.DataRow, DataRowView)("SessionGuid")}"
                row("AccountTransactionsGUID") = System.Guid.NewGuid()
                row("CentreGuid") = clsCentreDetails.CentreGUID
                row("ModifiedOn") = Date.Now
                ' The first and last names are trimmed, joined by one space and cut to 50
                ' characters.
                row("ModifiedBy") = Mid(Trim($"{clsCentreDetails.KMLoginFirstName}") & " " & Trim($"{clsCentreDetails.KMLoginLastName}"), 1, 50)
                dsBookings.Tables("BookingsData").Rows.Add(row)

                ' The summary for yw is recomputed from the displayed-week table.
                UpdateSummaryYW(yw)

            End If

        End If

    End Sub

    ''' <summary>
    ''' Maps Nothing to DBNull.Value so that empty cells are stored as database nulls. Any other
    ''' value passes through as it is.
    ''' </summary>
    Private Function GetGridValue(ByVal obj As Object) As Object

        If obj Is Nothing Then

            Return DBNull.Value

        Else

            Return obj

        End If

    End Function


    ''' <summary>
    ''' Opens the centre summary modally for the current week and child, and disposes it once
    ''' closed.
    ''' </summary>
    Private Sub btnBookingSummary_Click(sender As Object, e As EventArgs) Handles btnBookingSummary.Click
        If (Trim(mCurrYearWeek) <> "" AndAlso mCurrChildGuid <> Guid.Empty) Then

            Dim x = New frmCCSCentreSummary(mCurrYearWeek, mCurrChildGuid)

            x.ShowDialog()
            x.Dispose()
        Else
            MsgBox("Child or Year week not selected")
        End If
    End Sub


    Private Sub btnUpDown_Click(sender As Object, e As EventArgs) Handles btn_Down.Click, btn_Up.Click
        ' Unsaved changes are offered for saving. A failed save keeps the current child. Answering
        ' No lets the reload drop the changes.
        If (mBookingsDirty Or mTemplateDirty) AndAlso ShowConfirm(Me, "Do you wish to save the changes?", "Confirmation") = DialogResult.Yes Then
            If Not SaveAllChanges() Then Return
        End If

        ' Up moves to the previous child in the sorted list, and Down to the next.
        Dim addValue = If(sender Is btn_Up, -1, 1)

        Dim maxValue = childrenDs.Tables("Children").Rows.Count
        Dim desiredValue = UpDownHiden.Value + addValue

        ' Select Case True takes the first true case. At either end the value does not move and a
        ' message is shown. For example, with 10 children at position 10, Down gives 11, which
        ' exceeds 10, so "Last Child On File" appears.
        Select Case True
            Case desiredValue > 0 AndAlso desiredValue <= maxValue
                UpDownHiden.Value = desiredValue
                lblEOFMessage.Visible = False

                Exit Sub
            Case desiredValue <= 0
                lblEOFMessage.Visible = True
                lblEOFMessage.Text = "First Child On File"
            Case desiredValue > maxValue
                lblEOFMessage.Visible = True
                lblEOFMessage.Text = "Last Child On File"
        End Select
    End Sub

    Private Sub chkUseWeeklyRange_CheckedChanged(sender As Object, e As EventArgs) Handles chkUseWeeklyRange.CheckedChanged

        ' CheckState converts to Boolean: Unchecked gives False, and Checked or Indeterminate give
        ' True.
        lblEndWeek.Visible = chkUseWeeklyRange.CheckState
        lblStartWeek.Visible = chkUseWeeklyRange.CheckState
        txtStartWeek.Visible = chkUseWeeklyRange.CheckState
        txtEndWeek.Visible = chkUseWeeklyRange.CheckState
        chkAltWeeks.Checked = False


        If strStartYWForBookingTemplate = "" Then strStartYWForBookingTemplate = clsCentreDetails.CentreYearWeek

        ' The default end week is four weeks after the start, as computed by AddToYearWeek.
        If strEndYWForBookingTemplate = "" Then strEndYWForBookingTemplate = AddToYearWeek(strStartYWForBookingTemplate, 4)

        If chkUseWeeklyRange.CheckState = CheckState.Unchecked Then
            btnUpdateBookingsFromTemplate.Text = "Update Select Week/s From Template"
            chkAltWeeks.Visible = False
        Else
            btnUpdateBookingsFromTemplate.Text = "Update BookingsTemplate " & vbNewLine & "From " & txtStartWeek.Text & " To " & txtEndWeek.Text
            chkAltWeeks.Visible = True

        End If

    End Sub


    'Applies to the booking grid
    Private Sub grdBooking_EditingCell(sender As Object, e As Janus.Windows.GridEX.EditingCellEventArgs) Handles grdBooking.EditingCell
        ' Editing is cancelled for any booking whose fee has already been generated.
        Dim row = grdBooking.GetRow

        If (row.RowType = Janus.Windows.GridEX.RowType.Record) Then
            ' If the row has been generated for
            If (Not IsDBNull(row.Cells("FeeGenerated"))) AndAlso (BoolCheck(row.Cells("FeeGenerated").Value) = vbTrue) Then
                e.Cancel = True
            End If
        End If

    End Sub

    'Applies to the booking grid
    Private Sub grdBooking_DropDown(ByVal sender As Object, ByVal e As Janus.Windows.GridEX.ColumnActionEventArgs) Handles grdBooking.DropDown

        ' The TransDate list is rebuilt on each drop-down with Monday to Friday of the current
        ' week. Each entry has the date as its value and "dd/MM/yyyy (ddd)" as its text.
        If e.Column.Key = "TransDate" Then
            e.Column.HasValueList = True
            e.Column.ValueList.Clear()
            Dim MonDate As DateTime = GetMondayDateFromYW(mCurrYearWeek)


            e.Column.ValueList.Add(MonDate, MonDate.ToString("dd/MM/yyyy (ddd)"))
            e.Column.ValueList.Add(MonDate.AddDays(1), MonDate.AddDays(1).ToString("dd/MM/yyyy (ddd)"))
            e.Column.ValueList.Add(MonDate.AddDays(2), MonDate.AddDays(2).ToString("dd/MM/yyyy (ddd)"))
            e.Column.ValueList.Add(MonDate.AddDays(3), MonDate.AddDays(3).ToString("dd/MM/yyyy (ddd)"))
            e.Column.ValueList.Add(MonDate.AddDays(4), MonDate.AddDays(4).ToString("dd/MM/yyyy (ddd)"))
        End If

    End Sub


    'Applies to both templates and bookings grid
    Private Sub grdBooking_CellEdited(sender As Object, e As Janus.Windows.GridEX.ColumnActionEventArgs) Handles grdBooking.CellEdited
        ' Works like the template grid but writes SessionHours. The hours come from the times of
        ' day, rounded to two places.
        If e.Column.Key = "SessionTimeIN" OrElse e.Column.Key = "SessionTimeOut" Then
            Dim timeIN As DateTime = CDate(grdBooking.GetValue(grdBooking.RootTable.Columns("SessionTimeIN")))
            Dim timeOUT As DateTime = CDate(grdBooking.GetValue(grdBooking.RootTable.Columns("SessionTimeOut")))

            Dim TS As TimeSpan = timeOUT.TimeOfDay.Subtract(timeIN.TimeOfDay)
            grdBooking.SetValue(grdBooking.RootTable.Columns("SessionHours"), Math.Round(TS.TotalHours, 2))
        ElseIf e.Column.Key = "ThirdPartyGuid" Then
            ' Clearing the third party also clears its amount.
            Dim thirdPartyGuid As String = String.Format("{0}", grdBooking.GetRow.DataRow("ThirdPartyGuid"))
            If String.IsNullOrEmpty(thirdPartyGuid) Then
                grdBooking.SetValue("ThirdPartyAmount", DBNull.Value)
            End If
        End If
    End Sub

    Private Sub txtEndWeek_TextChanged(sender As Object, e As EventArgs) Handles txtEndWeek.TextChanged
        Dim yw As Integer

        ' When a four-digit end is not after the start, the start becomes end minus one. For
        ' example, start 1910 with end 1905 gives a start of 1904. The start box's own handler
        ' then sees 1904 < 1905 and does nothing.
        If (txtEndWeek.Text.Length = 4 AndAlso txtEndWeek.Text <= txtStartWeek.Text AndAlso Integer.TryParse(txtEndWeek.Text, yw)) Then
            txtStartWeek.Text = yw - 1
        End If

        btnUpdateBookingsFromTemplate.Text = "Update BookingsTemplate " & vbNewLine & "From " & txtStartWeek.Text & " To " & txtEndWeek.Text

    End Sub

    Private Sub txtStartWeek_TextChanged(sender As Object, e As EventArgs) Handles txtStartWeek.TextChanged

        Dim yw As Integer

        ' When a four-digit start is not before the end, the end becomes start plus one. For
        ' example, start 1912 with end 1910 gives an end of 1913.
        If (txtStartWeek.Text.Length = 4 AndAlso txtStartWeek.Text >= txtEndWeek.Text AndAlso Integer.TryParse(txtStartWeek.Text, yw)) Then
            txtEndWeek.Text = yw + 1
        End If

        btnUpdateBookingsFromTemplate.Text = "Update BookingsTemplate " & vbNewLine & "From " & txtStartWeek.Text & " To " & txtEndWeek.Text
    End Sub


    Private Sub btnReverse_Click_1(sender As Object, e As EventArgs) Handles btnReverse.Click
        ' A page outside the accepted week range is ignored by LoadSelectedWeeks, which also
        ' leaves Currpage as it is.
        LoadSelectedWeeks(Currpage - 1, 12)
    End Sub

    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        LoadSelectedWeeks(Currpage + 1, 12)
    End Sub

    ''' <summary>
    ''' Replaces the whole template with the displayed week's bookings and saves it. Each booking
    ''' becomes a template row for its weekday.
    ''' </summary>
    Private Sub butUpdateTemplateFromSelectedWeek_Click(sender As Object, e As EventArgs) Handles butUpdateTemplateFromSelectedWeek.Click
        Try
            grdTemplate.UpdateData()
            Dim bookingTemplate = dsTemplate.Tables("BookingTemplate")
            Dim bookings = dsBookings?.Tables(WEEK_DISPLAY_TABLE_NAME)

            ' If bookings is Nothing, the comparison gives Nothing, which If treats as False.
            If (bookings?.Rows.Count = 0) Then
                MessageBox.Show("There are no bookings to be copied.", "Info", MessageBoxButtons.OK, MessageBoxIcon.Information)
                Return
            End If

            ' Unsaved bookings block the copy, so only stored bookings become the template.
            If bookings.WasChanged() Then
                MessageBox.Show("The current bookings were modified, the changes need to be saved first.", "Info", MessageBoxButtons.OK, MessageBoxIcon.Information)
                Return
            End If

            If bookingTemplate.WasChanged() AndAlso ShowConfirm(Me, "Are you sure? The changes in the current template will be lost.", "Confirmation") = DialogResult.No Then
                Return
            End If

            If bookingTemplate Is Nothing Then
                bookingTemplate = mDataGenerator.GetTemplateData(mCurrChildGuid)
            End If

            ' The rows are snapshotted before deleting. Loaded rows are marked for deletion in the
            ' database, while rows added since loading disappear at once.
            For Each row As DataRow In bookingTemplate.Rows.Cast(Of DataRow)().ToList()
                row.Delete()
            Next
            bookingTemplate.TableName = "BookingTemplate"

            For Each row As DataRow In bookings.Rows
                Dim trow As DataRow
                trow = bookingTemplate.NewRow
                trow("ModifiedOn") = Now()
                trow("ModifiedBy") = clsCentreDetails.KMLoginFullName

                Dim d As DateTime
                DateTime.TryParse($"{row("TransDate")}", d)
                ' Weekday with Monday first gives 1 for Monday to 7 for Sunday; for example a
                ' Wednesday gives 3. An unparsable date leaves DateTime.MinValue, a Monday, which
                ' gives 1.
                trow("DayOfWeekNo") = Microsoft.VisualBasic.DateAndTime.Weekday(d, FirstDayOfWeek.Monday)

                Dim busRunGuid As Guid
                Guid.TryParse($"{row("BusRunGuid")}", busRunGuid)

                trow("KFundingScheme") = row("KFundingScheme")
                trow("SessionTimeIN") = row("SessionTimeIN")
                trow("SessionTimeOut") = row("SessionTimeOut")
                trow("Hours") = row("SessionHours")
                trow("Amount") = row("Amount")
                trow("SessionName") = row("SessionName")
                trow("PreSchoolHours") = row("PreSchoolHours")
                trow("PreSchoolIndicator") = row("PreSchoolIndicator")
                trow("EnrolmentGuid") = row("EnrolmentGuid")
                trow("TypeOfCare") = row("TypeOfCare")
                ' An empty or unparsable bus run is stored as Guid.Empty rather than DBNull.
                trow("BusRunGuid") = If(busRunGuid <> Guid.Empty, busRunGuid, Guid.Empty)
                ' The booking's EntryGuid holds the session, which the template stores as
                ' SessionGuid.
                trow("SessionGuid") = row("EntryGuid")
                trow("ChildGuid") = row("ChildGuid")
                trow("ThirdPartyGuid") = row("ThirdPartyGuid")
                trow("ThirdPartyAmount") = row("ThirdPartyAmount")
                trow("ISHours") = row("ISHours")
                trow("AdditionalFeeGuid") = row("AdditionalFeeGuid")
                trow("AdditionalFeeAmount") = row("AdditionalFeeAmount")

                bookingTemplate.Rows.Add(trow)
            Next

            'we only want to get the updates in the database if there is no error or we left the user confused in the grid

            If dsTemplate.Tables.Contains("BookingTemplate") Then dsTemplate.Tables.Remove("BookingTemplate")
            ' The table is re-registered under its fixed name and rebound before saving. Errors
            ' raised by SaveTemplate stay visible in the grid through the catch below.
            dsTemplate.Tables.Add(bookingTemplate)
            grdTemplate.DataSource = bookingTemplate
            SaveTemplate()
        Catch ex As Exception
            ShowErrorMessage(Me, ex, "Unsuccessful")

        End Try


    End Sub

    Private Sub SetCellBackColor(cell As Janus.Windows.GridEX.GridEXCell, color As Color)
        ' The colour is set only when the cell has no style yet. A cell with an existing style
        ' keeps its colour.
        If cell.FormatStyle Is Nothing Then
            cell.FormatStyle = New Janus.Windows.GridEX.GridEXFormatStyle()
            cell.FormatStyle.BackColor = color
        End If
    End Sub

    ''' <summary>
    ''' For each added row in "CurrBookings", copies Id from the "BookingsData" row with the same
    ''' transaction Guid. Rows without a match keep their Id.
    ''' </summary>
    Private Sub UpdateCurrentBookingsFromDatabase()
        Dim currentBookings = dsBookings.Tables("CurrBookings").AsEnumerable()
        Dim newBookings = dsBookings.Tables("BookingsData").AsEnumerable()
        For Each cbRow In currentBookings
            If cbRow.RowState = DataRowState.Added Then
                Dim cbId = cbRow
                Dim nbRow = newBookings.FirstOrDefault(Function(r) $"{r("AccountTransactionsGUID")}" = $"{cbId("AccountTransactionsGUID")}")
                If Not nbRow Is Nothing Then
                    cbRow("Id") = nbRow("Id")
                End If
            End If
        Next
    End Sub

    Private Sub ShowLookup()
        ' Only one lookup exists at a time. A second request brings the existing lookup to the
        ' front.
        If _LookupFrm Is Nothing OrElse _LookupFrm.IsDisposed Then
            _LookupFrm = New frmLookupSingle("Children Lookup", childrenDs.Tables("Children"), "Surname", "Surname", "ChildrenGuid", mCurrChildGuid)

            _LookupFrm.DataGridView1.Columns.Add("Firstname", "Firstname")
            _LookupFrm.DataGridView1.Columns("Firstname").AutoSizeMode = DataGridViewAutoSizeColumnMode.AllCells
            _LookupFrm.DataGridView1.Columns("Firstname").DataPropertyName = "Firstname"

            ' The lookup lists the children table, keyed by ChildrenGuid, with a Firstname column
            ' added and only visible rows shown.
            _LookupFrm.BindingSource1.Filter = "Visible = True"
            AddHandler _LookupFrm.Closed, AddressOf LookupClosed
            ' ShowDialog blocks, and LookupClosed runs when the dialog closes.
            _LookupFrm.ShowDialog()
        Else
            _LookupFrm.BringToFront()
        End If
    End Sub

    Private Sub LookupClosed(ByVal sender As Object, ByVal e As EventArgs)
        Dim lkpFrm = CType(sender, frmLookupSingle)
        Dim row = lkpFrm.SelectedRow
        ' Remove the filter
        childrenDs.Tables("Children").DefaultView.RowFilter = ""

        If (Not row Is Nothing) Then
            ' IndexOf plus one gives the 1-based position and raises ValueChanged, which loads the
            ' child. A row not in the table gives 0, which that handler ignores.
            UpDownHiden.Value = childrenDs.Tables("Children").Rows.IndexOf(row) + 1
        End If

        lblEOFMessage.Visible = False
        lkpFrm.Dispose()
        ' Clearing the field lets the next ShowLookup build a fresh form.
        _LookupFrm = Nothing
    End Sub

    ''' <summary>
    ''' Enables the template, summary and week panels together once a child is loaded.
    ''' </summary>
    Private Sub EnableForm()
        pnBookingsTemplate.Enabled = True
        pnSideSummary.Enabled = True
        pnWeekBookings.Enabled = True
    End Sub

    Private Sub DisableForm()
        pnBookingsTemplate.Enabled = False
        pnSideSummary.Enabled = False
        pnWeekBookings.Enabled = False
    End Sub

    Private Sub btnSaveNotes_Click(sender As Object, e As EventArgs) Handles btnSaveNotes.Click
        ' The success message is shown only if the save returns without throwing.
        SaveChildrenNotes()
        MessageBox.Show("Child's notes saved.", "Success", MessageBoxButtons.OK, MessageBoxIcon.Information)
    End Sub

    Private Sub frmCCSBooking_FormClosing(sender As Object, e As FormClosingEventArgs) Handles MyBase.FormClosing
        If (mBookingsDirty OrElse mTemplateDirty) AndAlso ShowConfirm(Me, "Do you wish to save the changes?", "Confirmation") = DialogResult.Yes Then
            ' The close is cancelled when saving fails, so the edits stay on screen.
            e.Cancel = Not SaveAllChanges()
        End If
    End Sub

    ''' <summary>
    ''' Saves in order: bookings, then template, then notes. The first exception stops the rest, and
    ''' earlier saves stay. A SaveBookings validation failure shows its own message without
    ''' throwing, so this continues, and then returns False, as the week grid still has errors.
    ''' </summary>
    Private Function SaveAllChanges() As Boolean
        Try
            SaveBookings()
            SaveTemplate()
            SaveChildrenNotes()
            Return Not dsBookings.Tables(WEEK_DISPLAY_TABLE_NAME).HasErrors
        Catch ex As Exception
            ShowErrorMessage(Me, ex, "Unsuccessful")
            Return False
        End Try
    End Function

    Private Sub SaveChildrenNotes()
        ' With no child selected there is no row to update.
        If mCurrChildGuid = Guid.Empty Then Return

        Using conn As New MySql.Data.MySqlClient.MySqlConnection(gblConnectionString)
            Using cmd = conn.CreateCommand()
                Dim notes = txtNotes.Text.Trim()

                cmd.CommandText = "Update Children Set Notes = @Notes Where ChildrenGuid = @ChildrenGuid"

                ' The update is parameterised, and empty or blank notes are stored as NULL.
                cmd.Parameters.AddWithValue("@Notes", If(Not String.IsNullOrEmpty(notes), notes, DBNull.Value))
                cmd.Parameters.AddWithValue("@ChildrenGuid", mCurrChildGuid.ToString())

                conn.Open()

                cmd.ExecuteNonQuery()
            End Using
        End Using
    End Sub

    Private Sub grdSummary_FormattingRow(sender As Object, e As Janus.Windows.GridEX.RowLoadEventArgs) Handles grdSummary.FormattingRow
    End Sub

    Private Sub grdBooking_FormattingRow(ByVal sender As Object, ByVal e As Janus.Windows.GridEX.RowLoadEventArgs) Handles grdBooking.FormattingRow
    End Sub

    ''' <summary>
    ''' Flushes edits, then validates only the added and modified rows. Incomplete rows are deleted
    ''' and errors are marked on the rest. If any error remains, it stops with a message. Otherwise
    ''' it writes the week, mirrors it into the page table and refreshes that week's summary.
    ''' </summary>
    Private Sub SaveBookings()
        grdBooking.UpdateData()

        Dim dt = dsBookings.Tables(WEEK_DISPLAY_TABLE_NAME)


        ' Unchanged rows are not revalidated; they only act as the comparison set for duplicate
        ' detection.
        Dim rows = dt.Select(Nothing, Nothing, DataViewRowState.Added Or DataViewRowState.ModifiedCurrent)

        Dim conn As System.Data.IDbConnection
        Dim hash = New List(Of String)

        For Each row As DataRow In rows
            row.ClearErrors()

            Dim valid = True

            Dim entryGuid = $"{row("EntryGuid")}"
            Dim transDate = $"{row("TransDate")}"
            Dim tansGuid = $"{row("AccountTransactionsGUID")}"
            Dim thirdPartyGuid = $"{row("ThirdPartyGuid")}"
            Dim thirdPartyAmount As Decimal = Decimal.Zero
            Dim bookingAmount As Decimal = Decimal.Zero
            Dim isHours As Decimal = Decimal.Zero
            Dim sessionHours As Decimal = Decimal.Zero
            Dim additionalFeeGuid = $"{row("AdditionalFeeGuid")}"
            Dim additionalFeeAmount As Decimal = Decimal.Zero
            ' A DBNull Absent value is saved as False.
            Dim absent As Boolean = IIf(IsDBNull(row("Absent")), 0, row("Absent"))

            Decimal.TryParse($"{row("ThirdPartyAmount")}", thirdPartyAmount)
            Decimal.TryParse($"{row("AdditionalFeeAmount")}", additionalFeeAmount)
            Decimal.TryParse($"{row("Amount")}", bookingAmount)
            Decimal.TryParse($"{row("ISHours")}", isHours)
            Decimal.TryParse($"{row("SessionHours")}", sessionHours)

            Dim modifiedOn = Now

            DateTime.TryParse($"{row("ModifiedOn")}", modifiedOn)
            ' ModifiedOn is stamped with the current time on every added or modified row.
            row("ModifiedOn") = Now
            row("Absent") = absent

            ' A row missing its session, date or transaction Guid is deleted. New rows vanish, and
            ' loaded rows are deleted on update.
            If String.IsNullOrEmpty(entryGuid) Then valid = False
            If String.IsNullOrEmpty(transDate) Then valid = False
            If String.IsNullOrEmpty(tansGuid) Then valid = False


            If (Not valid) Then
                row.Delete()
            Else
                If (Not String.IsNullOrEmpty(thirdPartyGuid)) Then
                    If (thirdPartyAmount <= 0) Then
                        row.SetColumnError("ThirdPartyAmount", "The amount should be greater than zero.")
                    End If
                    If (thirdPartyAmount > bookingAmount) Then
                        row.SetColumnError("ThirdPartyAmount", $"The amount should be less or equals than the session amount {bookingAmount:c2}.")
                    End If
                ElseIf (thirdPartyAmount > Decimal.Zero) Then
                    row.SetColumnError("ThirdPartyGuid", $"Please select one third party.")
                End If

                ' A row is a duplicate when another row with a different transaction Guid has the
                ' same session and date and is unchanged or modified. For example, a new Monday
                ' morning booking beside a saved one is flagged, while two new rows are not
                ' compared with each other.
                If (dt.Select($"EntryGuid = '{entryGuid}' And TransDate = '{transDate}' And AccountTransactionsGUID <> '{tansGuid}'", Nothing, DataViewRowState.ModifiedCurrent Or DataViewRowState.Unchanged).Count > 0) Then
                    row.SetColumnError("EntryGuid", "Duplicate Session and Date.")
                End If

                If (isHours > sessionHours) Then
                    row.SetColumnError("ISHours", $"IS Hours should be less or equals the session hours {sessionHours}.")
                End If

                If (additionalFeeAmount <> Decimal.Zero AndAlso String.IsNullOrWhiteSpace(additionalFeeGuid)) Then
                    row.SetColumnError("AdditionalFeeGuid", "Please selection one additional fee description.")
                End If

                If row.HasErrors Then
                    row.RowError = "There are errors in this row."
                End If
            End If

        Next

        ' On any error nothing is written and the dirty flag stays set. Rows deleted above remain
        ' pending until the next successful save.
        If dt.HasErrors Then
            MessageBox.Show("There are errors in the transaction grid, please check it.", "Validation", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Return
        End If

        gblDBConnector.GetDataAdapter()
        conn = gblDBConnector.GetDBConnection()

        ' The adapter updates only the displayed-week table against AccountTransactions.
        gblDBConnector.BuildDataAdapter(conn, "select * from AccountTransactions", WEEK_DISPLAY_TABLE_NAME).Update(dsBookings)

        conn.Close()

        mBookingsDirty = False

        'Update the summary
        'Remove the db rows from the existing dataset

        Dim allBookingsTable = dsBookings.Tables(ALL_WEEKS_TABLE_NAME)
        ' This week's rows in the page table are replaced with the saved week's rows. The copies
        ' are later accepted so that the summary and a later LoadTopGrid see current data.
        Dim deleteRows() As DataRow = allBookingsTable.Select($"YearWeek = '{CurrYearWeek}'")

        For Each delRow In deleteRows
            delRow.Delete()
        Next

        'Copy the mCurrYearWeek bookings from the current bookings table
        For Each bookingRow In dt.Rows
            allBookingsTable.ImportRow(bookingRow)
        Next

        ' Accepting the changes removes the deleted page rows and leaves both tables with nothing
        ' pending.
        dsBookings.AcceptChanges()

        'Update the summary grid
        UpdateSummaryYW(CurrYearWeek)

    End Sub

End Class
