' Builds a weekly sign-on roll for a chosen year-week and either prints it through Crystal Reports
' or writes it into Excel workbooks. Both paths start from the week number and the weekday
' checkboxes, which are copied into fields. The selected dates of that week become an IN list for
' a query joining bookings to sessions, classes and children. The print path turns the rows into a
' typed DailyRoll table padded with blank filler rows at each group break, picks one of three
' report templates, lays out custom columns from the CustomReports table, and saves the chosen
' options in user defaults. The load handler restores those defaults and creates the settings
' object, so it must run before Print writes back to it.
Imports System.Data.OleDb
Imports Microsoft.Office.Interop
''' <summary>
''' Exposes Print and ExcelExport through the IPrint and IExcelExport interfaces; both read the
''' form's controls at the moment they are called.
''' </summary>
Public Class CtrlDailyRollSelection : Implements IPrint, IExcelExport

    ''' <summary>
    ''' Receives the class list table at load, under the table name Class.
    ''' </summary>
    Dim dsReportDataSet As New DataSet
    ''' <summary>
    ''' Rows for the Crystal report. CreateReportDataAccountTransaction rebuilds it on each Print
    ''' and sets it to Nothing when the build throws, which is how Print knows to stop.
    ''' </summary>
    Dim dtReportDataTable As DataTable
    ''' <summary>
    ''' Year-week text used in the SQL filter and to find the week's Monday. It is cleared on every
    ''' edit of the week box, set again once the entry validates, and reassigned from the box by
    ''' Print and ExcelExport.
    ''' </summary>
    Dim SelectedWeek As String
    ''' <summary>
    ''' Detail row height for the report objects; 0 means the default of 350, applied both at load
    ''' and in Print.
    ''' </summary>
    Dim RowHeight As Integer = 0
    ''' <summary>
    ''' Parsed from the blank-lines box and saved to user defaults; the padding itself reads the box
    ''' text directly into RowsToPrint.
    ''' </summary>
    Dim ExtraBlankLines As Integer = 5
    ''' <summary>
    ''' Copies of the weekday checkboxes taken by Print and ExcelExport; the query builders read
    ''' these flags rather than the checkboxes, so they must be set first.
    ''' </summary>
    Dim bMondaySelected As Boolean
    Dim bTuesdaySelected As Boolean
    Dim bWednesdaySelected As Boolean
    Dim bThursdaySelected As Boolean
    Dim bFridaySelected As Boolean
    Dim bSaturdaySelected As Boolean
    Dim bSundaySelected As Boolean
    Dim bIncludeSessionNames As Boolean
    ''' <summary>
    ''' Created in the load handler under the key PrintDailyRolls; Print writes back to it.
    ''' </summary>
    Dim MyUserSettings As clsUserDefaults
    ''' <summary>
    ''' Checks only that the week text has four characters, copies the same inputs as Print, then
    ''' hands off to the by-date workbook export, which builds its own table rather than using
    ''' dtReportDataTable.
    ''' </summary>
    Public Sub ExcelExport() Implements IExcelExport.ExcelExport

        ' Len is 0 for an empty box, so an empty or partly typed week stops here with a prompt;
        ' the week's content is validated separately in the TextChanged handler.
        If Len(txtWeekNo.Text) <> 4 Then
            MsgBox("Hey - Dont forget to enter a valid week number.", MsgBoxStyle.OkOnly, "Week Number 1st")
            Exit Sub
        End If

        bMondaySelected = chkMonday.Checked
        bTuesdaySelected = chkTuesday.Checked
        bWednesdaySelected = chkWednesday.Checked
        bThursdaySelected = chkThursday.Checked
        bFridaySelected = chkFriday.Checked
        bSaturdaySelected = chkSaturday.Checked
        bSundaySelected = chkSunday.Checked

        SelectedWeek = txtWeekNo.Text

        RowHeight = modLibrary.NumCheck(txtRowHeight.Text)
        ExtraBlankLines = modLibrary.NumCheck(txtExtraBlankLines.Text)
        If Not IsNothing(dtReportDataTable) Then
            dtReportDataTable.Clear()
        End If

        ' The export writes straight into Excel; nothing is returned to this method.
        CreateDataTableForExcelExport_ByDateByClassByChild()

        MsgBox("Arrived")

    End Sub
    ''' <summary>
    ''' Builds the roll data, configures the chosen Crystal template, shows it in the viewer, then
    ''' saves the options. The data must exist before SetDataSource, and the template must be chosen
    ''' before any section or formula field is touched.
    ''' </summary>
    Public Sub Print() Implements IPrint.Print
        If Len(txtWeekNo.Text) <> 4 Then
            MsgBox("Hey - Dont forget to enter a valid week number.", MsgBoxStyle.OkOnly, "Week Number 1st")
            Exit Sub
        End If

        bMondaySelected = chkMonday.Checked
        bTuesdaySelected = chkTuesday.Checked
        bWednesdaySelected = chkWednesday.Checked
        bThursdaySelected = chkThursday.Checked
        bFridaySelected = chkFriday.Checked
        bSaturdaySelected = chkSaturday.Checked
        bSundaySelected = chkSunday.Checked

        ' Reassigned from the box so the query and the Monday lookup use the current text.
        SelectedWeek = txtWeekNo.Text

        ' A row height of 0 read here is replaced by 350 further down, per template.
        RowHeight = modLibrary.NumCheck(txtRowHeight.Text)
        ExtraBlankLines = modLibrary.NumCheck(txtExtraBlankLines.Text)
        ' Clearing keeps rows from an earlier Print out of this run if the build below exits
        ' early, for example when no weekday is chosen.
        If Not IsNothing(dtReportDataTable) Then
            dtReportDataTable.Clear()
        End If

        ' Fills dtReportDataTable; after an exception it is Nothing, and the next check turns that
        ' into an exit after the error message.
        CreateReportDataAccountTransaction()
        If dtReportDataTable Is Nothing Then
            Exit Sub
        End If
        ' Portrait, Landscape and Custom map to three report classes; the load handler makes sure
        ' one of the three radios is checked.
        Dim crp As CrystalDecisions.CrystalReports.Engine.ReportDocument = Nothing
        If rdoPortrait.Checked Then
            crp = New crtDailyRoll
        ElseIf rdoLandscape.Checked Then
            crp = New crtDailyRollLandscape
        ElseIf rdoCustom.Checked Then
            crp = New crtDailyRollCustom
        End If
        ' Sum of the nine custom column widths; it stays 0 for the fixed templates and decides the
        ' custom paper orientation below.
        Dim TotalWidth As Integer = 0
        If rdoCustom.Checked Then
            Dim MondayWidth As Integer = 0
            Dim TuesdayWidth As Integer = 0
            Dim WednesdayWidth As Integer = 0
            Dim ThursdayWidth As Integer = 0
            Dim FridayWidth As Integer = 0
            Dim SaturdayWidth As Integer = 0
            Dim SundayWidth As Integer = 0
            Dim ChildFirstNameWidth As Integer = 0

            ' The custom layout comes from a CustomReports row named Custom Rolls Landscape; with
            ' no such row the user is pointed to the setup screen and nothing prints.
            Dim dtCustomReportHeadings As DataTable = gblDBConnector.GetDataTable("Select * from CustomReports Where Name = " & "'Custom Rolls Landscape'")
            If dtCustomReportHeadings.Rows.Count = 0 Then
                MsgBox("You can setup custom headings from " & ControlChars.NewLine _
                       & "Settings - Custom Roll Setup", MsgBoxStyle.OkOnly _
                       , "Setup Required")
                Exit Sub
            End If
            ' FirstOrDefault takes the first matching row if the name occurs more than once.
            Dim drHeading As DataRow = dtCustomReportHeadings.[Select]("Name ='Custom Rolls Landscape'").FirstOrDefault

            ' Each width is a count of units: a shown field's width is the count times 55.8, and
            ' the gap before the next field is 56.
            Dim FirstColumnWidth As Integer = modLibrary.NumCheck(drHeading("FirstColumnWidth"))
            MondayWidth = modLibrary.NumCheck(drHeading("Width1"))
            TuesdayWidth = modLibrary.NumCheck(drHeading("Width2"))
            WednesdayWidth = modLibrary.NumCheck(drHeading("Width3"))
            ThursdayWidth = modLibrary.NumCheck(drHeading("Width4"))
            FridayWidth = modLibrary.NumCheck(drHeading("Width5"))
            SaturdayWidth = modLibrary.NumCheck(drHeading("Width6"))
            SundayWidth = modLibrary.NumCheck(drHeading("Width7"))
            ChildFirstNameWidth = modLibrary.NumCheck(drHeading("Width8"))

            ' Example: a first column of 40 and eight columns of 15 each give 40 + 120 = 160,
            ' which is under 185, so the custom roll prints portrait.
            TotalWidth = FirstColumnWidth + MondayWidth + TuesdayWidth _
                + WednesdayWidth + ThursdayWidth + FridayWidth + SaturdayWidth + SundayWidth + ChildFirstNameWidth
            Dim GrpHeader2 As CrystalDecisions.CrystalReports.Engine.Section = crp.ReportDefinition.Sections("GroupHeaderSection2")
            Dim section3 As CrystalDecisions.CrystalReports.Engine.Section = crp.ReportDefinition.Sections("Section3")

            ' Each column has a pair of objects, HeadingN1 and HeadingN2, given the same width,
            ' position and suppression. Monday's pair is the anchor from which every later pair is
            ' positioned.
            Dim fld As CrystalDecisions.CrystalReports.Engine.FieldObject = DirectCast(GrpHeader2.ReportObjects("Heading11"), CrystalDecisions.CrystalReports.Engine.FieldObject)
            Dim fld2 As CrystalDecisions.CrystalReports.Engine.FieldObject = DirectCast(GrpHeader2.ReportObjects("Heading12"), CrystalDecisions.CrystalReports.Engine.FieldObject)
            ' A zero width hides the column: both objects are suppressed, made zero wide and moved
            ' 55.8 left. With Monday at left L and a Tuesday width of 10, Tuesday lands at L -
            ' 55.8 + 0 + 56 = L + 0.2 and is 558 wide.
            If MondayWidth = 0 Then
                fld.ObjectFormat.EnableSuppress = True
                fld2.ObjectFormat.EnableSuppress = True
                fld.Width = 0
                fld2.Width = 0
                fld.Left -= 55.8
            Else
                fld.ObjectFormat.EnableSuppress = False
                fld2.ObjectFormat.EnableSuppress = False
                fld.Width = MondayWidth * 55.8
                fld2.Width = MondayWidth * 55.8
                ' The heading text becomes a Crystal formula string literal by being wrapped in
                ' single quotes.
                crp.DataDefinition.FormulaFields("Heading1").Text = "'" & modLibrary.dbNullCheck(drHeading("Heading1").ToString) & "'"
            End If

            Dim fld21 As CrystalDecisions.CrystalReports.Engine.FieldObject = DirectCast(GrpHeader2.ReportObjects("Heading21"), CrystalDecisions.CrystalReports.Engine.FieldObject)
            Dim fld22 As CrystalDecisions.CrystalReports.Engine.FieldObject = DirectCast(GrpHeader2.ReportObjects("Heading22"), CrystalDecisions.CrystalReports.Engine.FieldObject)
            ' A hidden column copies the previous pair's left and width, so the next shown column
            ' still starts just after the last shown one. With Tuesday hidden, Wednesday's left is
            ' Monday's left plus Monday's width plus 56.
            If TuesdayWidth = 0 Then
                fld21.ObjectFormat.EnableSuppress = True
                fld22.ObjectFormat.EnableSuppress = True
                fld21.Width = fld.Width
                fld22.Width = fld.Width
                fld21.Left = fld.Left
                fld22.Left = fld.Left
            Else
                fld21.ObjectFormat.EnableSuppress = False
                fld22.ObjectFormat.EnableSuppress = False
                fld21.Width = TuesdayWidth * 55.8
                fld22.Width = TuesdayWidth * 55.8
                ' Shown columns chain left to right, each starting 56 after the right edge of the
                ' pair before it.
                fld21.Left = fld.Left + fld.Width + 56
                fld22.Left = fld.Left + fld.Width + 56
                crp.DataDefinition.FormulaFields("Heading2").Text = "'" & modLibrary.dbNullCheck(drHeading("Heading2").ToString) & "'"
            End If

            Dim fld31 As CrystalDecisions.CrystalReports.Engine.FieldObject = DirectCast(GrpHeader2.ReportObjects("Heading31"), CrystalDecisions.CrystalReports.Engine.FieldObject)
            Dim fld32 As CrystalDecisions.CrystalReports.Engine.FieldObject = DirectCast(GrpHeader2.ReportObjects("Heading32"), CrystalDecisions.CrystalReports.Engine.FieldObject)
            ' The same hide-or-place rule repeats for each later pair, each chained from the pair
            ' just before it.
            If WednesdayWidth = 0 Then
                fld31.ObjectFormat.EnableSuppress = True
                fld32.ObjectFormat.EnableSuppress = True
                fld31.Width = fld21.Width
                fld32.Width = fld21.Width
                fld31.Left = fld21.Left
                fld32.Left = fld21.Left
            Else
                fld31.ObjectFormat.EnableSuppress = False
                fld32.ObjectFormat.EnableSuppress = False
                fld31.Width = WednesdayWidth * 55.8
                fld32.Width = WednesdayWidth * 55.8
                fld31.Left = fld21.Left + fld21.Width + 56
                fld32.Left = fld21.Left + fld21.Width + 56
                crp.DataDefinition.FormulaFields("Heading3").Text = "'" & modLibrary.dbNullCheck(drHeading("Heading3").ToString) & "'"
            End If

            Dim fld41 As CrystalDecisions.CrystalReports.Engine.FieldObject = DirectCast(GrpHeader2.ReportObjects("Heading41"), CrystalDecisions.CrystalReports.Engine.FieldObject)
            Dim fld42 As CrystalDecisions.CrystalReports.Engine.FieldObject = DirectCast(GrpHeader2.ReportObjects("Heading42"), CrystalDecisions.CrystalReports.Engine.FieldObject)
            If ThursdayWidth = 0 Then
                fld41.ObjectFormat.EnableSuppress = True
                fld42.ObjectFormat.EnableSuppress = True
                fld41.Width = fld31.Width
                fld42.Width = fld31.Width
                fld41.Left = fld31.Left
                fld42.Left = fld31.Left
            Else
                fld41.ObjectFormat.EnableSuppress = False
                fld42.ObjectFormat.EnableSuppress = False
                fld41.Width = ThursdayWidth * 55.8
                fld42.Width = ThursdayWidth * 55.8
                fld41.Left = fld31.Left + fld31.Width + 56
                fld42.Left = fld31.Left + fld31.Width + 56
                crp.DataDefinition.FormulaFields("Heading4").Text = "'" & modLibrary.dbNullCheck(drHeading("Heading4").ToString) & "'"
            End If

            Dim fld51 As CrystalDecisions.CrystalReports.Engine.FieldObject = DirectCast(GrpHeader2.ReportObjects("Heading51"), CrystalDecisions.CrystalReports.Engine.FieldObject)
            Dim fld52 As CrystalDecisions.CrystalReports.Engine.FieldObject = DirectCast(GrpHeader2.ReportObjects("Heading52"), CrystalDecisions.CrystalReports.Engine.FieldObject)
            If FridayWidth = 0 Then
                fld51.ObjectFormat.EnableSuppress = True
                fld52.ObjectFormat.EnableSuppress = True
                fld51.Width = fld41.Width
                fld52.Width = fld41.Width
                fld51.Left = fld41.Left
                fld52.Left = fld41.Left
            Else
                fld51.ObjectFormat.EnableSuppress = False
                fld52.ObjectFormat.EnableSuppress = False
                fld51.Width = FridayWidth * 55.8
                fld52.Width = FridayWidth * 55.8
                fld51.Left = fld41.Left + fld41.Width + 56
                fld52.Left = fld41.Left + fld41.Width + 56
                crp.DataDefinition.FormulaFields("Heading5").Text = "'" & modLibrary.dbNullCheck(drHeading("Heading5").ToString) & "'"
            End If

            Dim fld61 As CrystalDecisions.CrystalReports.Engine.FieldObject = DirectCast(GrpHeader2.ReportObjects("Heading61"), CrystalDecisions.CrystalReports.Engine.FieldObject)
            Dim fld62 As CrystalDecisions.CrystalReports.Engine.FieldObject = DirectCast(GrpHeader2.ReportObjects("Heading62"), CrystalDecisions.CrystalReports.Engine.FieldObject)
            If SaturdayWidth = 0 Then
                fld61.ObjectFormat.EnableSuppress = True
                fld62.ObjectFormat.EnableSuppress = True
                fld61.Width = fld51.Width
                fld62.Width = fld51.Width
                fld61.Left = fld51.Left
                fld62.Left = fld51.Left
            Else
                fld61.ObjectFormat.EnableSuppress = False
                fld62.ObjectFormat.EnableSuppress = False
                fld61.Width = SaturdayWidth * 55.8
                fld62.Width = SaturdayWidth * 55.8
                fld61.Left = fld51.Left + fld51.Width + 56
                fld62.Left = fld51.Left + fld51.Width + 56
                crp.DataDefinition.FormulaFields("Heading6").Text = "'" & modLibrary.dbNullCheck(drHeading("Heading6").ToString) & "'"
            End If

            Dim fld71 As CrystalDecisions.CrystalReports.Engine.FieldObject = DirectCast(GrpHeader2.ReportObjects("Heading71"), CrystalDecisions.CrystalReports.Engine.FieldObject)
            Dim fld72 As CrystalDecisions.CrystalReports.Engine.FieldObject = DirectCast(GrpHeader2.ReportObjects("Heading72"), CrystalDecisions.CrystalReports.Engine.FieldObject)
            If SundayWidth = 0 Then
                fld71.ObjectFormat.EnableSuppress = True
                fld72.ObjectFormat.EnableSuppress = True
                fld71.Width = fld61.Width
                fld72.Width = fld61.Width
                fld71.Left = fld61.Left
                fld72.Left = fld61.Left
            Else
                fld71.ObjectFormat.EnableSuppress = False
                fld72.ObjectFormat.EnableSuppress = False
                fld71.Width = SundayWidth * 55.8
                fld72.Width = SundayWidth * 55.8
                fld71.Left = fld61.Left + fld61.Width + 56
                fld72.Left = fld61.Left + fld61.Width + 56
                crp.DataDefinition.FormulaFields("Heading7").Text = "'" & modLibrary.dbNullCheck(drHeading("Heading7").ToString) & "'"
            End If

            Dim fld81 As CrystalDecisions.CrystalReports.Engine.FieldObject = DirectCast(GrpHeader2.ReportObjects("Heading81"), CrystalDecisions.CrystalReports.Engine.FieldObject)
            Dim fld82 As CrystalDecisions.CrystalReports.Engine.FieldObject = DirectCast(GrpHeader2.ReportObjects("Heading82"), CrystalDecisions.CrystalReports.Engine.FieldObject)
            ' The eighth pair reads Width8 and Heading8 and follows the seventh pair in the same
            ' way.
            If ChildFirstNameWidth = 0 Then
                fld81.ObjectFormat.EnableSuppress = True
                fld82.ObjectFormat.EnableSuppress = True
                fld81.Width = fld71.Width
                fld82.Width = fld71.Width
                fld81.Left = fld71.Left
                fld82.Left = fld71.Left
            Else
                fld81.ObjectFormat.EnableSuppress = False
                fld82.ObjectFormat.EnableSuppress = False
                fld81.Width = ChildFirstNameWidth * 55.8
                fld82.Width = ChildFirstNameWidth * 55.8
                fld81.Left = fld71.Left + fld71.Width + 56
                fld82.Left = fld71.Left + fld71.Width + 56
                crp.DataDefinition.FormulaFields("Heading8").Text = "'" & modLibrary.dbNullCheck(drHeading("Heading8").ToString) & "'"
            End If
        End If
        ' Only the custom template switches on width: a total under 185 prints portrait, and every
        ' other case sets landscape.
        If (rdoCustom.Checked = True) AndAlso (TotalWidth < 185) Then
            crp.PrintOptions.PaperOrientation = CrystalDecisions.Shared.PaperOrientation.Portrait
        Else
            crp.PrintOptions.PaperOrientation = CrystalDecisions.Shared.PaperOrientation.Landscape
        End If
        ' The data source is the table built above and is set before the formula and section
        ' changes that follow.
        crp.SetDataSource(dtReportDataTable)
        ' Single quotes in the centre name are doubled so the formula stays a valid Crystal string
        ' literal.
        crp.DataDefinition.FormulaFields("CentreName").Text = "'" & clsCentreDetails.CentreName.Replace("'", "''") & "'"
        ' Section3 is the detail band whose objects take the row height.
        Dim section As CrystalDecisions.CrystalReports.Engine.Section = crp.ReportDefinition.Sections("Section3")

        If rdoCustom.Checked Then
            ' A 0 row height falls back to 350 in each template branch, and the adjusted value is
            ' the one saved to user defaults below.
            If RowHeight = 0 Then
                RowHeight = 350
            End If
            ' The custom template's row objects are the name field plus the eight HeadingN2
            ' companions.
            section.ReportObjects("ChildsFullName1").Height = RowHeight
            section.ReportObjects("Heading12").Height = RowHeight
            section.ReportObjects("Heading22").Height = RowHeight
            section.ReportObjects("Heading32").Height = RowHeight
            section.ReportObjects("Heading42").Height = RowHeight
            section.ReportObjects("Heading52").Height = RowHeight
            section.ReportObjects("Heading62").Height = RowHeight
            section.ReportObjects("Heading72").Height = RowHeight
            section.ReportObjects("Heading82").Height = RowHeight
        End If
        If rdoPortrait.Checked Then
            If RowHeight = 0 Then
                RowHeight = 350
            End If
            ' The portrait template sizes the name plus four text objects; the landscape branch
            ' sizes the name plus six.
            section.ReportObjects("ChildsFullName1").Height = RowHeight
            section.ReportObjects("Text2").Height = RowHeight
            section.ReportObjects("Text3").Height = RowHeight
            section.ReportObjects("Text4").Height = RowHeight
            section.ReportObjects("Text5").Height = RowHeight
        End If
        If rdoLandscape.Checked Then
            If RowHeight = 0 Then
                RowHeight = 350
            End If
            section.ReportObjects("ChildsFullName1").Height = RowHeight
            section.ReportObjects("Text2").Height = RowHeight
            section.ReportObjects("Text3").Height = RowHeight
            section.ReportObjects("Text4").Height = RowHeight
            section.ReportObjects("Text5").Height = RowHeight
            section.ReportObjects("Text6").Height = RowHeight
            section.ReportObjects("Text7").Height = RowHeight
        End If
        ' RTChildren1 shows only when Print Numbers is checked, and Section2 only when Print
        ' Message is checked.
        DirectCast(section.ReportObjects("RTChildren1"), CrystalDecisions.CrystalReports.Engine.FieldObject).ObjectFormat.EnableSuppress = Not chkPrintNumbers.Checked
        crp.ReportDefinition.Sections("Section2").SectionFormat.EnableSuppress = Not chkPrintMessage.Checked

        ' The viewer opens only for a non-empty table. The table can be empty when no bookings
        ' match, the blank-line count is 0 and no blank page is requested.
        If (Not (dtReportDataTable Is Nothing)) AndAlso (dtReportDataTable.Rows.Count > 0) Then
            Dim x As New EVNEFEN.frmReportsViewer(crp, "Daily Roll")
            x.ShowDialog()
            x.Dispose()
        End If
        ' Options are saved even when nothing was shown. Slots one to six hold by-class, print
        ' numbers, print message, blank lines, layout name and row height, the same slots the load
        ' handler reads.
        MyUserSettings.propUserOption1 = CStr(chkByClass.Checked)
        MyUserSettings.propUserOption2 = CStr(chkPrintNumbers.Checked)
        MyUserSettings.propUserOption3 = CStr(chkPrintMessage.Checked)
        MyUserSettings.propUserOption4 = CStr(ExtraBlankLines)
        ' The layout is stored as a name string, and the load handler compares it with Portrait,
        ' Landscape and Custom.
        If rdoPortrait.Checked Then
            MyUserSettings.propUserOption5 = "Protrait"
        ElseIf rdoLandscape.Checked Then
            MyUserSettings.propUserOption5 = "Landscape"
        ElseIf rdoCustom.Checked Then
            MyUserSettings.propUserOption5 = "Custom"
        Else
            MyUserSettings.propUserOption5 = "Protrait"
        End If
        MyUserSettings.propUserOption6 = CStr(RowHeight)
        MyUserSettings.UpdateDefault()
    End Sub

    ''' <summary>
    ''' Binds the visible classes (TypeID 1) to the list box, proposes a week number and restores
    ''' the saved options, using defaults where a stored value is empty or 0.
    ''' </summary>
    Private Sub CtrlDailyRollSelection_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim dtClasses As DataTable = gblDBConnector.GetDataTable("select * from Classifications where TypeID = 1  and Visible = True  order by Name")
        dtClasses.TableName = "Class"
        dsReportDataSet.Tables.Add(dtClasses)
        lbClasses.DataSource = dtClasses
        lbClasses.DisplayMember = "Name"
        ' Taking the Monday of today's week and adding 7 days gives a date in the following week,
        ' so the box starts on next week. Setting the text also fires TextChanged, which validates
        ' it and shows the date range.
        Dim datNextWeek As System.DateTime = clsYearWeekDates.GetMondayDateFromDate(DateTime.Today)
        txtWeekNo.Text = clsYearWeekDates.GetYWFromDate(DateAdd(DateInterval.Day, 7, datNextWeek))

        ' Check For User Default Settings
        MyUserSettings = New clsUserDefaults("PrintDailyRolls")

        ' An empty stored value means no settings have been saved yet, so By Class defaults to on.
        If modLibrary.dbNullCheck(MyUserSettings.propUserOption1) = "" Then
            chkByClass.Checked = True
        Else
            chkByClass.Checked = modLibrary.BoolCheck(MyUserSettings.propUserOption1)
        End If
        chkPrintNumbers.Checked = modLibrary.BoolCheck(MyUserSettings.propUserOption2)
        chkPrintMessage.Checked = modLibrary.BoolCheck(MyUserSettings.propUserOption3)
        If modLibrary.NumCheck(MyUserSettings.propUserOption4) = 0 Then
            ' A stored 0 or non-numeric value gives 5 blank lines.
            ExtraBlankLines = 5
        Else
            ExtraBlankLines = CInt(modLibrary.NumCheck(MyUserSettings.propUserOption4))
        End If

        txtExtraBlankLines.Text = CStr(ExtraBlankLines)
        ' Each radio is set from the stored layout name; a value matching none of the three leaves
        ' all of them clear, and the check below then picks Portrait.
        rdoPortrait.Checked = (MyUserSettings.propUserOption5 = "Portrait")
        rdoLandscape.Checked = (MyUserSettings.propUserOption5 = "Landscape")
        rdoCustom.Checked = (MyUserSettings.propUserOption5 = "Custom")

        If Not rdoPortrait.Checked() And Not rdoLandscape.Checked And Not rdoCustom.Checked Then
            rdoPortrait.Checked = True
        End If

        ' A missing or zero stored height becomes 350, the same default Print uses.
        RowHeight = modLibrary.NumCheck(MyUserSettings.propUserOption6)
        If RowHeight = 0 Then
            RowHeight = 350
        End If
        txtRowHeight.Text = CStr(RowHeight)
    End Sub

    ''' <summary>
    ''' Clears SelectedWeek on every change and restores it only when a full entry passes
    ''' ValidateYearWeek. It then shows Monday to Sunday of that week in the label; entries of three
    ''' characters or fewer leave the label unchanged.
    ''' </summary>
    Private Sub txtWeekNo_TextChanged(ByVal sender As Object, ByVal e As EventArgs) Handles txtWeekNo.TextChanged
        SelectedWeek = ""
        If txtWeekNo.Text.Length > 3 Then
            If clsYearWeekDates.ValidateYearWeek(txtWeekNo.Text) = False Then
                MsgBox("Not a Valid Week Number", MsgBoxStyle.OkOnly, "Year Week Number")
                lblWeekEndingDate.Text = ""
                Exit Sub
            End If
            Dim datMonday As DateTime = modLibrary.DateCheck(GetMondayDateFromYW(txtWeekNo.Text))
            ' The week's last day is Monday plus 6 days.
            lblWeekEndingDate.Text = datMonday & " - " & DateAdd(DateInterval.Day _
            , 6, datMonday)
            SelectedWeek = txtWeekNo.Text
            BackColor = SystemColors.Control
        End If
    End Sub

    ''' <summary>
    ''' Queries the week's bookings and turns them into DailyRoll rows. Blank filler rows go in at
    ''' each group break so a new group starts on fresh space, the final group is padded, and a
    ''' whole blank page can be appended. Any exception shows its message and sets dtReportDataTable
    ''' to Nothing.
    ''' </summary>
    Private Sub CreateReportDataAccountTransaction()
        Try
            Dim dtTEMP As DataTable
            Dim strSQL As String

            ' Each of the seven dates is an offset of 0 to 6 days from this Monday.
            Dim datMonday As DateTime = GetMondayDateFromYW(SelectedWeek)


            ' Builds a SQL IN list of quoted yyyy-MM-dd dates. With Monday and Wednesday checked
            ' it becomes ('Monday date','Monday plus 2 date') after the trailing comma is trimmed.
            Dim WeekDays As String = "("
            If bMondaySelected Then WeekDays &= "'" & datMonday.ToString("yyyy-MM-dd") & "',"
            If bTuesdaySelected Then WeekDays &= "'" & datMonday.AddDays(1).ToString("yyyy-MM-dd") & "',"
            If bWednesdaySelected Then WeekDays &= "'" & datMonday.AddDays(2).ToString("yyyy-MM-dd") & "',"
            If bThursdaySelected Then WeekDays &= "'" & datMonday.AddDays(3).ToString("yyyy-MM-dd") & "',"
            If bFridaySelected Then WeekDays &= "'" & datMonday.AddDays(4).ToString("yyyy-MM-dd") & "',"
            If bSaturdaySelected Then WeekDays &= "'" & datMonday.AddDays(5).ToString("yyyy-MM-dd") & "',"
            If bSundaySelected Then WeekDays &= "'" & datMonday.AddDays(6).ToString("yyyy-MM-dd") & "',"
            WeekDays = WeekDays.TrimEnd(","c)
            WeekDays &= ")"
            ' An empty list is allowed only when a blank page is requested. The list then falls
            ' back to Monday alone so the IN clause stays valid, which still brings in Monday's
            ' bookings.
            If WeekDays = "()" And chkAddBlankPage.Checked = False Then
                MsgBox("Please select at least one weekday")
                Exit Sub
            End If
            If WeekDays = "()" Then WeekDays = "('" & datMonday.ToString("yyyy-MM-dd") & "')"

            Dim strDay As String = ""
            Dim drRow As DataRow
            ' strAlertGUID holds the previous row's class GUID; starting it at the empty GUID
            ' means the first row never triggers a group break.
            Dim objAlertGUID As System.Guid = System.Guid.Empty
            Dim strAlertGUID As String = objAlertGUID.ToString
            Dim strClassName As String = ""
            Dim datLastTransDate As Date = Nothing
            ' PageLines is rows per page: 33, or 25 for landscape and custom. RowsPrinted counts
            ' rows in the current group since the last break.
            Dim PreviousDayOfWeekNo As Integer = 1
            Dim DayOfWeekNo As Integer = 0
            Dim RowsPending As Integer = 0
            ' The blank-line cap is read from the box text here, not from the ExtraBlankLines
            ' field.
            Dim RowsToPrint As Integer = modLibrary.NumCheck(txtExtraBlankLines.Text)
            Dim bIsPossiblyNewClass As Boolean = False
            Dim PageLines As Integer = 33
            Dim RowsPrinted As Integer = 0
            Dim strClasses As String = ""
            Dim strOrderBy As String = ""

            ' In by-class mode the query is limited to the selected classes and sorted by date,
            ' class, then child, so each class-and-day group is contiguous. Otherwise sorting by
            ' date alone makes each day one group.
            If chkByClass.Checked Then
                For Each objItem As DataRowView In lbClasses.SelectedItems
                    strClasses = strClasses & "'" & objItem.Item("ClassificationsGUID") & "',"
                Next
                strClasses = " and ClassGUID in (" & strClasses.TrimEnd(","c) & ")"
                strOrderBy = " Order by AccountTransactions.TransDate, Classifications.Name, Children.Surname, Children.Firstname"
            Else
                strOrderBy = " Order by AccountTransactions.TransDate, Children.Surname, Children.Firstname"
            End If

            ' With no class selected the list would read in (), which is invalid SQL, so it is
            ' replaced with the single value '0'.
            If strClasses = " and ClassGUID in ()" Then strClasses = " and ClassGUID in ('0')"
            If rdoLandscape.Checked Or rdoCustom.Checked Then PageLines = 25
            ' Joins bookings to sessions, classes and children, filtered to the week, the chosen
            ' dates and session names not containing ISS. The week text has backslashes and single
            ' quotes escaped before it is embedded.
            strSQL = " Select AccountTransactions.Absent as Absent, AccountTransactions.TransDate as BookingDate," _
                    & " AccountTransactions.EntryGuid," _
                    & " AccountTransactions.FeeGenerated, AccountTransactions.SessionType, " _
                    & " Sessions.Name  as SessionName, " _
                    & " Classifications.ClassificationsGUID as ClassGUID, Classifications.Name as  ClassName," _
                    & " Classifications.Comments as ClassMessage, " _
                    & " Children.ChildrenGuid  as ChildGuid, concat_ws(' ',Children.Surname, Children.Firstname)  as ChildsFullName " _
                    & " From  AccountTransactions, Sessions, Classifications, Children " _
                    & " Where " _
                    & " AccountTransactions.EntryGuid = Sessions.SessionsGuid " _
                    & " and Sessions.ClassGuid = Classifications.ClassificationsGUID " _
                    & " and AccountTransactions.ChildGuid = Children.ChildrenGuid " _
                    & " and AccountTransactions.YearWeek = " _
                    & "'" & SelectedWeek.Replace("\", "\\").Replace("'", "''") & "' " _
                    & " and AccountTransactions.TransDate In " & WeekDays _
                    & "  and Sessions.Name Not Like '%ISS%' " _
                    & strClasses & strOrderBy
            dtTEMP = gblDBConnector.GetDataTable(strSQL)
            ' A new typed DailyRoll table replaces any previous one, so every run starts from an
            ' empty table.
            dtReportDataTable = New dsReportsRolls.DailyRollDataTable
            Dim dr As dsReportsRolls.DailyRollRow
            Dim strAbsence As String = ""
            For Each datTEMProw As DataRow In dtTEMP.Rows
                Dim TransDate As Date
                Date.TryParse(datTEMProw.Item("BookingDate").ToString, TransDate)
                ' Weekday with Monday as the first day gives 1 for Monday through 7 for Sunday;
                ' this number, not the date, is compared to detect a day change.
                DayOfWeekNo = Weekday(datTEMProw.Item("BookingDate"), FirstDayOfWeek.Monday)

                ' Break rule: in by-class mode a change of class GUID or weekday starts a new
                ' group; otherwise only a weekday change does.
                If Not (strAlertGUID = System.Guid.Empty.ToString) Then
                    If chkByClass.Checked = True Then
                        If (strAlertGUID <> datTEMProw.Item("ClassGuid")) Or _
                            (PreviousDayOfWeekNo <> DayOfWeekNo) Then
                            bIsPossiblyNewClass = True
                        End If
                    Else
                        ' Ignore By Class and just split by date
                        If Not (PreviousDayOfWeekNo = DayOfWeekNo) Then
                            bIsPossiblyNewClass = True
                        End If
                    End If
                End If

                If bIsPossiblyNewClass = True Then
                    ' Check for blank space and make new page
                    RowsPending = (PageLines - (RowsPrinted Mod PageLines))
                    If RowsPending <= RowsToPrint Then
                        ' Continue not enough space
                    Else
                        RowsPending = RowsToPrint
                    End If

                    ' Filler rows copy the previous row's date, weekday and class heading so they
                    ' stay with the group that just ended; they carry zzz as the name and 0 as
                    ' ChildID.
                    While RowsPending > 0
                        dr = dtReportDataTable.NewRow()

                        dr("BookingDate") = datLastTransDate
                        dr("DayOfWeekNo") = PreviousDayOfWeekNo
                        dr("ChildsFullName") = "zzz"
                        dr("ClassName") = strClassName
                        dr("ChildID") = 0
                        dtReportDataTable.Rows.Add(dr)
                        RowsPending -= 1
                    End While

                    ' Resetting the count measures page space from the start of the new group.
                    RowsPrinted = 0
                    bIsPossiblyNewClass = False
                End If

                Try
                    ' Gives the abbreviated weekday, day, abbreviated month and year with double
                    ' spaces between parts. If TryParse failed, TransDate keeps its default value.
                    strDay = Format(TransDate, "ddd,  dd MMM  yyyy")
                Catch ex As Exception
                End Try

                ' BoolCheck on the Absent column decides whether AbsenceIndicator reads Absent or
                ' is empty.
                If modLibrary.BoolCheck(datTEMProw.Item("Absent")) Then
                    strAbsence = "Absent"
                Else
                    strAbsence = ""
                End If

                drRow = dtReportDataTable.NewRow()

                drRow("BookingDate") = datTEMProw.Item("BookingDate")
                drRow("DayOfWeekNo") = DayOfWeekNo
                ' With session names on, the trimmed session name is added in brackets after the
                ' child's name.
                If chkSessionNames.Checked Then
                    drRow("ChildsFullName") = datTEMProw.Item("ChildsFullName") & " (" & Trim(datTEMProw.Item("SessionName")) & ")"
                Else
                    drRow("ChildsFullName") = datTEMProw.Item("ChildsFullName")
                End If

                drRow("ChildID") = datTEMProw.Item("ChildGuid")
                drRow("ClassMessage") = dbNullCheck(datTEMProw.Item("ClassMessage"))
                drRow("AbsenceIndicator") = strAbsence


                ' These previous-row values drive the next row's break test and the filler rows it
                ' may add.
                strAlertGUID = datTEMProw.Item("ClassGuid")
                datLastTransDate = datTEMProw.Item("BookingDate")
                PreviousDayOfWeekNo = DayOfWeekNo
                Dim PreviousChildsFullName As String = datTEMProw.Item("ChildsFullName")
                ' The group heading is the class name with the day in by-class mode, otherwise a
                ' general sign-on heading with the day. It is also kept in strClassName for filler
                ' rows.
                If chkByClass.Checked = True Then
                    drRow("ClassName") = " " & datTEMProw.Item("ClassName") & " - " & strDay
                    strClassName = " " & datTEMProw.Item("ClassName") & " - " & strDay
                Else
                    drRow("ClassName") = " Sign On Roll for - " & strDay
                    strClassName = " Sign On Roll for - " & strDay
                End If
                RowsPrinted = RowsPrinted + 1
                dtReportDataTable.Rows.Add(drRow)
            Next
            ' check for extra blank lines
            RowsPending = (PageLines - (RowsPrinted Mod PageLines))
            If RowsPending <= RowsToPrint Then
                ' Continue not enough space
            Else
                RowsPending = RowsToPrint
            End If

            While RowsPending > 0
                dr = dtReportDataTable.NewRow()

                dr("BookingDate") = datLastTransDate
                dr("DayOfWeekNo") = PreviousDayOfWeekNo
                dr("ChildsFullName") = "zzz"
                dr("ClassName") = strClassName
                dtReportDataTable.Rows.Add(dr)
                RowsPending -= 1
            End While
            ' A blank page adds exactly PageLines filler rows under a plain Sign On Roll heading,
            ' dated like the last data row.
            If chkAddBlankPage.Checked Then
                RowsPending = PageLines
                While RowsPending > 0
                    dr = dtReportDataTable.NewRow()
                    dr("BookingDate") = datLastTransDate
                    dr("DayOfWeekNo") = PreviousDayOfWeekNo
                    dr("ChildsFullName") = "zzz"
                    dr("ClassName") = "Sign On Roll "
                    dr("ChildID") = System.Guid.Empty.ToString
                    dtReportDataTable.Rows.Add(dr)
                    RowsPending -= 1
                End While
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
            dtReportDataTable = Nothing
        End Try
    End Sub


    ''' <summary>
    ''' The class list only affects the query in by-class mode, so it is visible only then.
    ''' </summary>
    Private Sub chkByClass_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkByClass.CheckedChanged
        lbClasses.Visible = chkByClass.Checked
    End Sub

    ''' <summary>
    ''' One button toggles between selecting every class and clearing the selection, and its caption
    ''' flips to show the next action.
    ''' </summary>
    Private Sub butSelectAll_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles butSelectAll.Click
        If butSelectAll.Text = "All" Then
            For I As Integer = 0 To lbClasses.Items.Count - 1
                lbClasses.SetSelected(I, True)
            Next
            butSelectAll.Text = "Clear"
        Else
            For I As Integer = 0 To lbClasses.Items.Count - 1
                lbClasses.SetSelected(I, False)
            Next
            butSelectAll.Text = "All"
        End If
    End Sub

    ''' <summary>
    ''' Writes the week's bookings into a fixed workbook with one sheet per class, each listing that
    ''' class's children from row 1. Classes are not filtered; ordering by class name keeps each
    ''' class's rows together so each sheet is built in one pass.
    ''' </summary>
    Private Sub CreateDataTableForExcelExport()
        Try
            Dim dtTEMP As DataTable
            Dim strSQL As String

            Dim datMonday As DateTime = GetMondayDateFromYW(SelectedWeek)


            Dim WeekDays As String = "("
            If bMondaySelected Then WeekDays &= "'" & datMonday.ToString("yyyy-MM-dd") & "',"
            If bTuesdaySelected Then WeekDays &= "'" & datMonday.AddDays(1).ToString("yyyy-MM-dd") & "',"
            If bWednesdaySelected Then WeekDays &= "'" & datMonday.AddDays(2).ToString("yyyy-MM-dd") & "',"
            If bThursdaySelected Then WeekDays &= "'" & datMonday.AddDays(3).ToString("yyyy-MM-dd") & "',"
            If bFridaySelected Then WeekDays &= "'" & datMonday.AddDays(4).ToString("yyyy-MM-dd") & "',"
            If bSaturdaySelected Then WeekDays &= "'" & datMonday.AddDays(5).ToString("yyyy-MM-dd") & "',"
            If bSundaySelected Then WeekDays &= "'" & datMonday.AddDays(6).ToString("yyyy-MM-dd") & "',"
            WeekDays = WeekDays.TrimEnd(","c)
            WeekDays &= ")"
            If WeekDays = "()" And chkAddBlankPage.Checked = False Then
                MsgBox("Please select at least one weekday")
                Exit Sub
            End If
            If WeekDays = "()" Then WeekDays = "('" & datMonday.ToString("yyyy-MM-dd") & "')"

            Dim DayOfWeekNo As Integer = 0
            Dim dr As System.Data.DataRow
            Dim dtReportDataTableEx As New DataTable
            dtReportDataTableEx.Columns.Add("Firstname", GetType(System.String))
            dtReportDataTableEx.Columns.Add("Surname", GetType(System.String))
            dtReportDataTableEx.Columns.Add("ChildsFullName", GetType(System.String))
            dtReportDataTableEx.Columns.Add("YearWeek", GetType(System.String))
            dtReportDataTableEx.Columns.Add("Classname", GetType(System.String))
            dtReportDataTableEx.Columns.Add("DayOfWeek", GetType(System.String))
            dtReportDataTableEx.Columns.Add("BookingDate", GetType(System.DateTime))
            dtReportDataTableEx.Columns.Add("DayOfWeekNo", GetType(System.String))
            dtReportDataTableEx.Columns.Add("AbsenceIndicator", GetType(System.String))

            Dim RowCount As Integer = 0
            Dim strClasses As String = ""
            Dim strOrderBy As String = ""
            strOrderBy = " Order by Classifications.Name, AccountTransactions.TransDate, Children.Surname, Children.Firstname"

            If strClasses = " and ClassGUID in ()" Then strClasses = " and ClassGUID in ('0')"
            strSQL = " Select AccountTransactions.Absent as Absent, AccountTransactions.TransDate as BookingDate," _
                    & " AccountTransactions.EntryGuid," _
                    & " AccountTransactions.FeeGenerated, AccountTransactions.SessionType, " _
                    & " Sessions.Name  as SessionName, " _
                    & " Classifications.ClassificationsGUID as ClassGUID, Classifications.Name as  ClassName," _
                    & " Classifications.Comments as ClassMessage, " _
                    & " Children.ChildrenGuid  as ChildGuid, concat_ws(' ',Children.Surname, Children.Firstname)  as ChildsFullName," _
                    & " Children.CRN, Children.Surname, Children.Firstname " _
                    & " From  AccountTransactions, Sessions, Classifications, Children " _
                    & " Where " _
                    & " AccountTransactions.EntryGuid = Sessions.SessionsGuid " _
                    & " and Sessions.ClassGuid = Classifications.ClassificationsGUID " _
                    & " and AccountTransactions.ChildGuid = Children.ChildrenGuid " _
                    & " and AccountTransactions.YearWeek = " _
                    & "'" & SelectedWeek.Replace("\", "\\").Replace("'", "''") & "' " _
                    & " and AccountTransactions.TransDate In " & WeekDays _
                    & "  and Sessions.Name Not Like '%ISS%' " _
                    & strClasses & strOrderBy
            dtTEMP = gblDBConnector.GetDataTable(strSQL)

            Dim strAbsence As String = ""
            ' Builds an intermediate table so the Excel loop reads only the columns it writes.
            For Each datTEMProw As DataRow In dtTEMP.Rows
                Dim TransDate As Date
                Date.TryParse(datTEMProw.Item("BookingDate").ToString, TransDate)
                DayOfWeekNo = Weekday(datTEMProw.Item("BookingDate"), FirstDayOfWeek.Monday)
                If BoolCheck(datTEMProw.Item("Absent")) Then
                    strAbsence = "Absent"
                Else
                    strAbsence = ""
                End If

                dr = dtReportDataTableEx.NewRow()

                dr.Item("BookingDate") = datTEMProw.Item("BookingDate")
                dr.Item("DayOfWeekNo") = DayOfWeekNo
                dr.Item("ChildsFullName") = datTEMProw.Item("ChildsFullName")
                dr.Item("Firstname") = datTEMProw.Item("Firstname")
                dr.Item("Surname") = datTEMProw.Item("Surname")
                dr.Item("AbsenceIndicator") = strAbsence
                dr.Item("ClassName") = datTEMProw.Item("ClassName")

                RowCount = RowCount + 1
                dtReportDataTableEx.Rows.Add(dr)
            Next
            Dim ExcelApp As New Microsoft.Office.Interop.Excel.Application
            ' The workbook path is fixed, so the file must already exist there; a failure to open
            ' goes to the catch and its message.
            Dim workbook As Microsoft.Office.Interop.Excel.Workbook = ExcelApp.Workbooks.Open("C:\KMData\TestSS.xlsx")
            Dim sheet As Microsoft.Office.Interop.Excel.Worksheet
            Dim colFirstname As Integer = 1
            Dim colSurname As Integer = 2
            Dim colChildsFullname As Integer = 3
            Dim colClassName As Integer = 4
            ExcelApp.AlertBeforeOverwriting = False
            Dim xlRow As Integer = 1
            Dim xlClassName As String = ""
            For Each xlDataRow As Object In dtReportDataTableEx.Rows
                ' A new class name replaces any sheet of the same name: the old one is deleted, a
                ' fresh sheet is added and named, the workbook is saved after each step, and
                ' writing restarts at row 1.
                If xlClassName <> (xlDataRow.item("ClassName")) Then
                    xlClassName = (xlDataRow.item("ClassName"))
                    xlRow = 1
                    Dim bSheetExists As Boolean = False
                    For Each wsExisting As Object In workbook.Worksheets
                        If wsExisting.Name = xlClassName Then
                            wsExisting.delete
                            workbook.Save
                            sheet = workbook.Worksheets.Add
                            sheet.Name = xlClassName
                            workbook.Save
                            bSheetExists = True
                            Exit For
                        End If
                    Next
                    If bSheetExists = False Then
                        sheet = workbook.Worksheets.Add
                        sheet.Name = xlClassName
                        workbook.Save
                    End If
                    sheet = workbook.Worksheets.Item(xlClassName)
                End If

                sheet.Cells(xlRow, colFirstname).Value = xlDataRow.item("ChildsFullName")

                sheet.Cells(xlRow, colChildsFullname).Value = xlDataRow.item("Surname")
                sheet.Cells(xlRow, colSurname).Value = xlDataRow.item("Firstname")
                sheet.Cells(xlRow, colClassName).Value = xlDataRow.item("ClassName")
                xlRow += 1
                ' DoEvents lets the form repaint while each row is written.
                Application.DoEvents()
            Next

            workbook.Save


            ' Each COM object is released through NAR after use: sheet first, then the closed
            ' workbook, then Excel after Quit. When no rows were read, sheet is Nothing and NAR
            ' ignores the resulting exception.
            NAR(sheet)
            workbook.Close()
            NAR(workbook)
            ExcelApp.Application.Quit()
            NAR(ExcelApp)

        Catch ex As Exception
            MsgBox(ex.Message)

        End Try
    End Sub

    ''' <summary>
    ''' Writes the week's bookings into a fixed workbook as one sheet per weekday, with classes side
    ''' by side in columns and children listed from row 4. Rows arrive sorted newest date first,
    ''' then class, surname and first name, so each day and each class within it forms one
    ''' contiguous run. On failure the workbook is closed unsaved and Excel is shut down and
    ''' released.
    ''' </summary>
    Private Sub CreateDataTableForExcelExport_ByDateByClassByChild()
        ' Declared outside the Try so the catch can close and release whatever was opened.
        Dim ExcelApp As Microsoft.Office.Interop.Excel.Application = Nothing
        Dim workbook As Microsoft.Office.Interop.Excel.Workbook = Nothing
        Try
            Dim dtTEMP As DataTable
            Dim strSQL As String

            Dim datMonday As DateTime = GetMondayDateFromYW(SelectedWeek)


            Dim WeekDays As String = "("
            If bMondaySelected Then WeekDays &= "'" & datMonday.ToString("yyyy-MM-dd") & "',"
            If bTuesdaySelected Then WeekDays &= "'" & datMonday.AddDays(1).ToString("yyyy-MM-dd") & "',"
            If bWednesdaySelected Then WeekDays &= "'" & datMonday.AddDays(2).ToString("yyyy-MM-dd") & "',"
            If bThursdaySelected Then WeekDays &= "'" & datMonday.AddDays(3).ToString("yyyy-MM-dd") & "',"
            If bFridaySelected Then WeekDays &= "'" & datMonday.AddDays(4).ToString("yyyy-MM-dd") & "',"
            If bSaturdaySelected Then WeekDays &= "'" & datMonday.AddDays(5).ToString("yyyy-MM-dd") & "',"
            If bSundaySelected Then WeekDays &= "'" & datMonday.AddDays(6).ToString("yyyy-MM-dd") & "',"
            WeekDays = WeekDays.TrimEnd(","c)
            WeekDays &= ")"
            If WeekDays = "()" And chkAddBlankPage.Checked = False Then
                MsgBox("Please select at least one weekday")
                Exit Sub
            End If
            If WeekDays = "()" Then WeekDays = "('" & datMonday.ToString("yyyy-MM-dd") & "')"

            Dim strClassName As String = ""
            Dim datLastTransDate As Date = Nothing
            Dim PreviousDayOfWeekNo As Integer = 1
            Dim DayOfWeekNo As Integer = 0
            Dim RowsPending As Integer = 0
            Dim RowsToPrint As Integer = modLibrary.NumCheck(txtExtraBlankLines.Text)
            Dim dr As System.Data.DataRow
            Dim dtReportDataTableEx As New DataTable
            dtReportDataTableEx.Columns.Add("Firstname", GetType(System.String))
            dtReportDataTableEx.Columns.Add("Surname", GetType(System.String))
            dtReportDataTableEx.Columns.Add("ChildsFullName", GetType(System.String))
            dtReportDataTableEx.Columns.Add("YearWeek", GetType(System.String))
            dtReportDataTableEx.Columns.Add("Classname", GetType(System.String))
            dtReportDataTableEx.Columns.Add("DayOfWeek", GetType(System.String))
            dtReportDataTableEx.Columns.Add("BookingDate", GetType(System.DateTime))
            ' MTWTF holds the weekday name of the booking date and chooses the sheet each row goes
            ' to.
            dtReportDataTableEx.Columns.Add("MTWTF", GetType(System.String))
            dtReportDataTableEx.Columns.Add("DayOfWeekNo", GetType(System.String))
            dtReportDataTableEx.Columns.Add("AbsenceIndicator", GetType(System.String))

            Dim RowCount As Integer = 0
            Dim strClasses As String = ""
            Dim strOrderBy As String = ""
            ' Descending date order keeps each day's rows together; each run of one weekday name
            ' becomes one sheet.
            strOrderBy = " Order by AccountTransactions.TransDate Desc, Classifications.Name, " _
                & " Children.Surname, Children.Firstname"

            If strClasses = " and ClassGUID in ()" Then strClasses = " and ClassGUID in ('0')"
            strSQL = " Select AccountTransactions.Absent as Absent, AccountTransactions.TransDate as BookingDate," _
                    & " AccountTransactions.EntryGuid," _
                    & " AccountTransactions.FeeGenerated, AccountTransactions.SessionType, " _
                    & " Sessions.Name  as SessionName, " _
                    & " Classifications.ClassificationsGUID as ClassGUID, Classifications.Name as  ClassName," _
                    & " Classifications.Comments as ClassMessage, " _
                    & " Children.ChildrenGuid  as ChildGuid, concat_ws(' ',Children.Surname, Children.Firstname)  as ChildsFullName," _
                    & " Children.CRN, Children.Surname, Children.Firstname " _
                    & " From  AccountTransactions, Sessions, Classifications, Children " _
                    & " Where " _
                    & " AccountTransactions.EntryGuid = Sessions.SessionsGuid " _
                    & " and Sessions.ClassGuid = Classifications.ClassificationsGUID " _
                    & " and AccountTransactions.ChildGuid = Children.ChildrenGuid " _
                    & " and AccountTransactions.YearWeek = " _
                    & "'" & SelectedWeek.Replace("\", "\\").Replace("'", "''") & "' " _
                    & " and AccountTransactions.TransDate In " & WeekDays _
                    & "  and Sessions.Name Not Like '%ISS%' " _
                    & strClasses & strOrderBy
            dtTEMP = gblDBConnector.GetDataTable(strSQL)

            Dim strAbsence As String = ""
            For Each datTEMProw As DataRow In dtTEMP.Rows
                Dim TransDate As Date
                Date.TryParse(datTEMProw.Item("BookingDate").ToString, TransDate)
                DayOfWeekNo = Weekday(datTEMProw.Item("BookingDate"), FirstDayOfWeek.Monday)
                If BoolCheck(datTEMProw.Item("Absent")) Then
                    strAbsence = "Absent"
                Else
                    strAbsence = ""
                End If

                dr = dtReportDataTableEx.NewRow()

                dr.Item("BookingDate") = datTEMProw.Item("BookingDate")
                dr.Item("DayOfWeekNo") = Format(DayOfWeekNo, "dddd")
                dr.Item("MTWTF") = Format(datTEMProw.Item("BookingDate"), "dddd")
                dr.Item("ChildsFullName") = datTEMProw.Item("ChildsFullName")
                dr.Item("Firstname") = datTEMProw.Item("Firstname")
                dr.Item("Surname") = datTEMProw.Item("Surname")
                dr.Item("AbsenceIndicator") = strAbsence
                dr.Item("ClassName") = datTEMProw.Item("ClassName")

                RowCount = RowCount + 1
                dtReportDataTableEx.Rows.Add(dr)
            Next
            ExcelApp = New Microsoft.Office.Interop.Excel.Application
            ' With alerts off, Excel does not ask for confirmation when the weekday sheets are
            ' deleted below.
            ExcelApp.DisplayAlerts = False
            workbook = ExcelApp.Workbooks.Open("C:\KMData\Children_ByDateClassChild.xlsx")

            ' Excel is visible, so the user sees the sheets being filled.
            ExcelApp.Visible = True
            Dim sheet As Microsoft.Office.Interop.Excel.Worksheet
            Dim rownumber As Integer = 2
            Dim colMonday As Integer = 1
            Dim colTuesday As Integer = 2
            Dim colWednesday As Integer = 3
            Dim colThursday As Integer = 4
            ExcelApp.AlertBeforeOverwriting = False
            ExcelApp.DisplayAlerts = False
            Try
                ' Any existing Monday to Sunday sheets are removed first so the weekday sheets can
                ' be added again under the same names.
                For Each dayName In {"Monday", "Tuesday", "Wednesday", "Thursday", "Friday", "Saturday", "Sunday"}
                    Dim bSheetExists As Boolean = False
                    ' The inner loop only detects whether a sheet of that name exists; the delete
                    ' goes through Sheets by name.
                    For Each sheet In workbook.Worksheets
                        If (sheet.Name = dayName) Then
                            bSheetExists = True
                            Exit For
                        End If
                    Next
                    If bSheetExists = True Then workbook.Sheets(dayName).delete
                Next
            Catch ex As Exception
                ' A failure while removing old sheets is only reported, and the export continues.
                MsgBox(ex.Message)

            End Try
            workbook.Save
            ' Layout: row 1 column 3 holds the day name, row 3 holds class headings, child names
            ' start at row 4, and column 1 holds a running count.
            Dim xlRow As Integer = 4
            Dim xlClassName As String = ""
            Dim xlDateIndex As String = ""
            Dim bSheetExists2 As Boolean = False
            Dim cnt As Integer = 1
            workbook.Application.DisplayAlerts = False
            For Each xlDataRow As Object In dtReportDataTableEx.Rows
                ' A new weekday name starts a new sheet named after it and clears the class
                ' tracking, so the first class on each sheet goes in column 3.
                If xlDateIndex <> (xlDataRow.item("MTWTF")) Then
                    xlDateIndex = (xlDataRow.item("MTWTF"))
                    xlRow = 4
                    ' Worksheets.Add puts the new sheet before the active one and makes it active.
                    ' With dates arriving newest first, the finished tabs therefore run in
                    ' ascending date order from the left.
                    sheet = workbook.Worksheets.Add
                    sheet.Name = xlDateIndex
                    sheet = workbook.Worksheets.Item(xlDateIndex)
                    sheet.Cells(1, 3).value = xlDateIndex
                    sheet.Range("C1", "C1").Font.Size = 20
                    bSheetExists2 = True
                    xlClassName = ""
                End If
                ' A class change moves to the next class column, with rownumber used as the column
                ' index. It is column 3 for a sheet's first class, then 3 further right for each
                ' later class (3, 6, 9). The heading goes in row 3, names restart at row 4, and
                ' the count returns to 1.
                If xlClassName <> (xlDataRow.item("ClassName")) Then
                    If bSheetExists2 = True Then
                        rownumber = 3 'void double offset
                    Else
                        rownumber += 3
                    End If
                    xlClassName = (xlDataRow.item("ClassName"))
                    sheet.Cells(3, rownumber).value = xlDataRow.item("ClassName")
                    xlRow = 4

                    cnt = 1

                    bSheetExists2 = False
                End If
                ' Column 1 gets the child's position within the current class, starting at 1.
                sheet.Cells(xlRow, 1).value = cnt
                sheet.Cells(xlRow, rownumber).value = xlDataRow.item("ChildsFullName")
                cnt += 1
                xlRow += 1
                Application.DoEvents()
            Next
            workbook.Save


            ' Released in order: the worksheets collection, the closed workbook, then Excel after
            ' Quit.
            NAR(workbook.Worksheets)
            workbook.Close()
            NAR(workbook)
            ExcelApp.Application.Quit()
            NAR(ExcelApp)

        Catch ex As Exception
            ' Cleanup closes the workbook without saving and quits Excel. Each call sits inside
            ' its own Try, so a failure there cannot interrupt releasing the other objects.
            MsgBox(ex.Message)
            If Not IsNothing(workbook) Then
                Try
                    workbook.Close(False)
                Catch
                End Try
                NAR(workbook)
            End If
            If Not IsNothing(ExcelApp) Then
                Try
                    ExcelApp.Quit()
                Catch
                End Try
                NAR(ExcelApp)
            End If

        End Try
    End Sub

    ''' <summary>
    ''' Calls ReleaseComObject until the runtime reference count reaches 0, so the wrapper is fully
    ''' released even when it was referenced several times. Any exception, including one for
    ''' Nothing, is ignored. Assigning Nothing affects only this ByVal parameter; callers' variables
    ''' keep their references.
    ''' </summary>
    Private Sub NAR(ByVal o As Object)
        Try
            Do While (System.Runtime.InteropServices.Marshal.ReleaseComObject(o) > 0)
            Loop
        Catch
        Finally
            o = Nothing
        End Try
    End Sub

End Class
