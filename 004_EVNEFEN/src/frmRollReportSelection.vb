' Lets the user pick a report type from a list box, then hosts the matching selection control in
' Panel1 and passes Print and Excel export on to that control. Load builds the list from database
' counts, user options and the centre name. When the form is constructed with a report name, Load
' also selects the Bookings or Teachers roll entry by itself. mCurrCtrl is the shared state. Only
' one hosted control exists at a time, because RemoveCurrentPanel disposes the old one before any
' new one is added.
Partial Public Class frmRollReportSelection

    ''' <summary>
    ''' Compared with the list's SelectedIndex, so a cleared selection (index -1) leaves the current
    ''' panel in place instead of removing it.
    ''' </summary>
    Private mLastIndex As Integer = -1
    ''' <summary>
    ''' The control now shown in Panel1, or Nothing. Print and export cast it to IPrint or
    ''' IExcelExport, and the cast throws InvalidCastException if the control does not implement
    ''' that interface.
    ''' </summary>
    Private mCurrCtrl As System.Windows.Forms.Control
    ''' <summary>
    ''' Year-week passed to the hosted control when Load auto-selects a report.
    ''' </summary>
    Private AutoYearWeek As String = ""
    ''' <summary>
    ''' Read only by Load, where "Bookings" or "TeachersRoll" triggers auto-selection and any other
    ''' value leaves the form waiting for the user.
    ''' </summary>
    Private AutoReportName As String = ""

    ''' <summary>
    ''' Only stores the year-week and report name. Load runs after the constructor, so both values
    ''' are set by the time Load reads them.
    ''' </summary>
    Sub New(Optional ByVal RunInAutoMode As Boolean = False, Optional ByVal RunForYearWeek As String = "", Optional ByVal NameOfReport As String = "")

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        AutoYearWeek = RunForYearWeek
        AutoReportName = NameOfReport

    End Sub

    ''' <summary>
    ''' Disposes the previous control first, then creates a new one only when the item text exactly
    ''' matches one of the branches. An item with no matching branch leaves Panel1 empty. The If
    ''' blocks are independent, but the list's texts are distinct, so at most one of them matches.
    ''' </summary>
    Private Sub lbClassificationType_SelectedIndexChanged(sender As Object, e As EventArgs) Handles lbClassificationType.SelectedIndexChanged
        If lbClassificationType.SelectedIndex <> mLastIndex Then
            RemoveCurrentPanel()
            If lbClassificationType.SelectedItem = "Roll - Daily" Then
                mCurrCtrl = New CtrlDailyRollSelection
                Panel1.Controls.Add(mCurrCtrl)
            End If
            If lbClassificationType.SelectedItem = "Roll - Weekly" Then
                mCurrCtrl = New CtrlWeeklyRollByGroupSelection
                Panel1.Controls.Add(mCurrCtrl)
            End If
            If lbClassificationType.SelectedItem = "Roll - Teachers" Then
                ' The same control class serves "Teachers Food Chart" further down, told apart
                ' only by the title string it is given.
                mCurrCtrl = New CtrlTeachersRollSelection("Teachers Roll")
                Panel1.Controls.Add(mCurrCtrl)
            End If
            If lbClassificationType.SelectedItem = "Roll - YD Excursions" Then
                mCurrCtrl = New CtrlYDExcursions("Young Discovers Excursions Roll")
                Panel1.Controls.Add(mCurrCtrl)
            End If
            If lbClassificationType.SelectedItem = "Roll - Absences" Then
                mCurrCtrl = New CtrlAbsencesRollSelection("Absences Roll")
                Panel1.Controls.Add(mCurrCtrl)
            End If
            If lbClassificationType.SelectedItem = "Roll - Transport from Transport" Then
                mCurrCtrl = New CtrlSchoolTransport("Transport by Transport Bookings")
                Panel1.Controls.Add(mCurrCtrl)
            End If
            If lbClassificationType.SelectedItem = "Roll - Transport from Attendances" Then
                mCurrCtrl = New CtrlSchoolTransportByAttendance("Transport by Attendaces Bookings")
                Panel1.Controls.Add(mCurrCtrl)
            End If
            If lbClassificationType.SelectedItem = "Teachers Food Chart" Then
                mCurrCtrl = New CtrlTeachersRollSelection("Teachers Food Chart")
                Panel1.Controls.Add(mCurrCtrl)
            End If
            If lbClassificationType.SelectedItem = "Roll - Daily by School" Then
                mCurrCtrl = New CtrlDailyRollBySchoolSelection("Daily by School")
                Panel1.Controls.Add(mCurrCtrl)
            End If
            If lbClassificationType.SelectedItem = "Roll - Weekly by School" Then
                mCurrCtrl = New ctrlWeeklyBySchoolSelection("Weekly by School")
                Panel1.Controls.Add(mCurrCtrl)
            End If
            If lbClassificationType.SelectedItem = "Bookings - Report" Then
                mCurrCtrl = New CtrlBookingsSelection(False, "")
                Panel1.Controls.Add(mCurrCtrl)
            End If

            If lbClassificationType.SelectedItem = "Bookings - Class Percentages" Then
                mCurrCtrl = New CtrlBookingsAndClassPercentages
                Panel1.Controls.Add(mCurrCtrl)
            End If
            If lbClassificationType.SelectedItem = "Booking Vs Entitlements" Then
                mCurrCtrl = New CtrlBookingsVsEntitlements
                Panel1.Controls.Add(mCurrCtrl)
            End If
            If lbClassificationType.SelectedItem = "Roll - Term" Then
                ' Grows the form before sizing the control, for example a parent 1000 high gives a
                ' form 750 high. This throws if the form has no MdiParent.
                Me.Height = Me.MdiParent.Height - 250
                mCurrCtrl = New CrtlQuaterlyRollSelection("Term Roll")
                ' Matches the panel's height after the form resize, so the control fills the panel
                ' vertically.
                mCurrCtrl.Height = Panel1.Height
                Panel1.Controls.Add(mCurrCtrl)
            End If
            If lbClassificationType.SelectedItem = "Excursion - Confirmations" Then
                mCurrCtrl = New CrtlExcursionConfirmationsSelection("Excursion - Confirmations")
                mCurrCtrl.Height = Panel1.Height
                Panel1.Controls.Add(mCurrCtrl)
            End If
            If lbClassificationType.SelectedItem = "Excursion - Prority By Class" Then
                ' The same control class also serves the "By Excursion" listing, and the string
                ' passed in picks the mode.
                mCurrCtrl = New CtrlExcursionListingByClass("By Class")
                mCurrCtrl.Height = Panel1.Height
                Panel1.Controls.Add(mCurrCtrl)
            End If
            If lbClassificationType.SelectedItem = "Excursion - Prority By Excursion" Then
                mCurrCtrl = New CtrlExcursionListingByClass("By Excursion")
                mCurrCtrl.Height = Panel1.Height
                Panel1.Controls.Add(mCurrCtrl)
            End If
            If lbClassificationType.SelectedItem = "Excursion - Roll" Then
                mCurrCtrl = New CtrlExcursionRoll
                mCurrCtrl.Height = Panel1.Height
                Panel1.Controls.Add(mCurrCtrl)
            End If
            If lbClassificationType.SelectedItem = "Groups - Roll" Then
                mCurrCtrl = New CtrlWeeklyGroupSelection
                mCurrCtrl.Height = Panel1.Height
                Panel1.Controls.Add(mCurrCtrl)
            End If

            If lbClassificationType.SelectedItem = "New Roll - Daily" Then
                mCurrCtrl = New CtrlDailyRollSelectionTest()
                mCurrCtrl.Height = Panel1.Height
                Panel1.Controls.Add(mCurrCtrl)
            End If
        End If
    End Sub



    ''' <summary>
    ''' Does nothing when no report type is selected.
    ''' </summary>
    Private Sub btnPrint_Click(sender As Object, e As EventArgs) Handles btnPrint.Click
        If mCurrCtrl IsNot Nothing Then
            DirectCast(mCurrCtrl, IPrint).Print()
        End If
    End Sub

    Private Sub frmRollReportSelection_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' User option 1 of these defaults, when it is "True", adds the YD Excursions entry.
        Dim ThisUser As New clsUserDefaults("YDExcursionsRoll")

        ' Contains is case-sensitive, so only a centre name with "Echidna" in exactly this case
        ' shows the export button.
        butExcelExport.Visible = clsCentreDetails.CentreName.Contains("Echidna")

        ' Counts the school classifications. Any count above zero adds the two transport entries
        ' and the two by-school entries.
        Dim SchoolTransport As Integer = gblDBConnector.GetSQLValue("Select Count(ClassificationsGuid) as CountSchools From Classifications Where TypeID = " & TypeOfClassification.SchoolsType)

        ' Rebuilds the list from empty, so the order of the Add calls is the order the user sees.
        lbClassificationType.Items.Clear()
        lbClassificationType.Items.Add("Roll - Daily")
        lbClassificationType.Items.Add("Roll - Weekly")
        lbClassificationType.Items.Add("Roll - Term")
        lbClassificationType.Items.Add("Roll - Teachers")

        ' Or evaluates both sides, so the user option is read even for a super user.
        If dbNullCheck(ThisUser.propUserOption1) = "True" Or clsCentreDetails.IsSuperUser Then
            lbClassificationType.Items.Add("Roll - YD Excursions")
        End If

        lbClassificationType.Items.Add("Roll - Absences")

        If SchoolTransport > 0 Then
            lbClassificationType.Items.Add("Roll - Transport from Transport")
            lbClassificationType.Items.Add("Roll - Transport from Attendances")
            lbClassificationType.Items.Add("Roll - Daily by School")
            lbClassificationType.Items.Add("Roll - Weekly by School")
        End If


        lbClassificationType.Items.Add("Bookings - Report")
        lbClassificationType.Items.Add("Bookings - Class Percentages")
        lbClassificationType.Items.Add("Booking Vs Entitlements")
        lbClassificationType.Items.Add("Teachers Food Chart")


        ' The same count query, here on excursion classifications. It gates the four excursion
        ' entries.
        If gblDBConnector.GetSQLValue("Select Count(ClassificationsGuid) as CountSchools From Classifications Where TypeID = " & TypeOfClassification.ExcursionType) > 0 Then
            lbClassificationType.Items.Add("Excursion - Confirmations")
            lbClassificationType.Items.Add("Excursion - Prority By Class")
            lbClassificationType.Items.Add("Excursion - Prority By Excursion")
            lbClassificationType.Items.Add("Excursion - Roll")
        End If

        If gblDBConnector.GetSQLValue("Select Count(ClassificationsGuid) as CountSchools From Classifications Where TypeID = " & TypeOfClassification.ChildGroups) > 0 Then
            lbClassificationType.Items.Add("Groups - Roll")
        End If

        lbClassificationType.Items.Add("New Roll - Daily")


        ' SetSelected raises SelectedIndexChanged, which first builds a normal
        ' CtrlBookingsSelection(False, ""). RemoveCurrentPanel then disposes that control so the
        ' auto-mode one, given AutoYearWeek, replaces it. If the entry is not found, the auto
        ' control is still added.
        If AutoReportName = "Bookings" Then
            Dim I As Integer
            For I = 0 To lbClassificationType.Items.Count - 1
                If lbClassificationType.Items(I).ToString = "Bookings - Report" Then
                    lbClassificationType.SetSelected(I, True)
                    Exit For
                End If
            Next
            RemoveCurrentPanel()
            mCurrCtrl = New CtrlBookingsSelection(True, AutoYearWeek)
            Panel1.Controls.Add(mCurrCtrl)
            ' Processes pending window messages so the newly added control is laid out and painted
            ' before Load returns.
            Application.DoEvents()

        End If

        ' Works the same way as the Bookings case, but for the Teachers roll control in auto mode.
        If AutoReportName = "TeachersRoll" Then
            Dim I As Integer
            For I = 0 To lbClassificationType.Items.Count - 1
                If lbClassificationType.Items(I).ToString = "Roll - Teachers" Then
                    lbClassificationType.SetSelected(I, True)
                    Exit For
                End If
            Next
            RemoveCurrentPanel()
            mCurrCtrl = New CtrlTeachersRollSelection("Teachers Roll", True, AutoYearWeek)
            Panel1.Controls.Add(mCurrCtrl)
            Application.DoEvents()
        End If

    End Sub

    ''' <summary>
    ''' Detaches the control from Panel1 before disposing it. Resetting the field to Nothing makes
    ''' Print and export do nothing until a new report is chosen.
    ''' </summary>
    Private Sub RemoveCurrentPanel()
        If mCurrCtrl IsNot Nothing Then
            If Panel1.Controls.Contains(mCurrCtrl) Then
                Panel1.Controls.Remove(mCurrCtrl)
            End If
            mCurrCtrl.Dispose()
            mCurrCtrl = Nothing
        End If
    End Sub

    ''' <summary>
    ''' Does nothing when no report type is selected, and the button is visible only for the centre
    ''' names allowed in Load.
    ''' </summary>
    Private Sub butExcelExport_Click(sender As Object, e As EventArgs) Handles butExcelExport.Click
        If mCurrCtrl IsNot Nothing Then
            DirectCast(mCurrCtrl, IExcelExport).ExcelExport()
        End If
    End Sub
End Class
