''' <summary>
''' Builds a printable family listing for the classes picked in a list box and one year-week. On
''' load the list is filled with visible class classifications and the week box is set to the
''' current week. Setting that text fires the text-changed handler, which validates the week, shows
''' its seven-day range and stores it in SelectedWeek. The print button reads SelectedWeek and
''' queries families whose children have session transactions in the chosen classes that week. It
''' then adjusts each row and hands the data to a report whose sections are shown or hidden by the
''' check boxes.
''' </summary>
Public Class frmFamilyListingByClass
    Dim dsFamilies As DataSet = New DataSet
    Dim dtFamilies As DataTable = New DataTable

    Dim SelectedSession As String
    ''' <summary>
    ''' Holds the week text only after txtWeekNo_TextChanged has accepted it. Every edit clears it
    ''' first, so it stays empty while the box holds a short or invalid entry. The print query reads
    ''' this value, not the box.
    ''' </summary>
    Dim SelectedWeek As String
    Dim sql_Display As String
    Dim sql_Print As String

    ''' <summary>
    ''' Owns the class table loaded in OnLoad, which is also the list box's data source.
    ''' </summary>
    Dim ds As New DataSet

    Protected Overrides Sub OnLoad(e As EventArgs)
        MyBase.OnLoad(e)
        ' Only classifications of the class type with Visible = 1 are offered, sorted by name.
        ' Each row carries the ClassificationsGuid that the print query filters on.
        Dim dt = gblDBConnector.GetDataTable("Select * from Classifications where TypeID = " & TypeOfClassification.ClassType & " and Visible = 1 order by Name")
        dt.TableName = "Class"
        ds.Tables.Add(dt)
        lbClasses.DataSource = dt
        lbClasses.DisplayMember = "Name"
        Dim d As DateTime
        d = Today
        ' Setting the text raises txtWeekNo_TextChanged, which fills SelectedWeek and the date
        ' label, so the current week can be printed without any typing.
        txtWeekNo.Text = clsYearWeekDates.GetYWFromDate(d)
        ' Starts hidden because chkChildNames_CheckedChanged shows it only while child names is
        ' ticked.
        chkEnrolmentDetails.Visible = False
        txtWeekNo.Focus()
    End Sub

    Private Sub btnPrintSelected_Click(sender As Object, e As EventArgs) Handles btnPrintSelected.Click
        Dim rpt As New crtFamilyDetailsReport
        Dim dsPrint As New dsReportListings
        Dim sql As String
        Dim sql1 As String
        Dim SelectedClass As String
        Dim sqlWhere As String
        Dim chkyw As Boolean
        Dim row As DataRowView
        ' Checks the box text again, but the query itself uses SelectedWeek as set by the
        ' text-changed handler.
        chkyw = clsYearWeekDates.ValidateYearWeek(txtWeekNo.Text)
        If chkyw = True Then
            sql = ""
            sql1 = ""
            sqlWhere = ""
            ' Each selected class GUID is quoted, with inner apostrophes doubled, and followed by
            ' a comma. Two selections a and b give 'a','b' once the trailing comma is trimmed.
            For Each row In lbClasses.SelectedItems
                sql1 &= "'" & row("ClassificationsGuid").ToString.Replace("'", "''") & "',"
            Next
            sql1 = sql1.TrimEnd(",")
            ' No selection would leave an empty IN () clause, so printing stops here.
            If Trim(sql1) = "" Then
                MsgBox("No Classes Selected", vbExclamation, "Missing Something ?")
                Exit Sub
            End If
            sqlWhere = sqlWhere + " and ClassNames.ClassificationsGuid in (" + sql1 + ")"
            ' Pre-school centres get a query without CCSEnrolments. The other branch inner-joins
            ' CCSEnrolments on the child, so it drops children with no enrolment row and repeats a
            ' child once per enrolment, ordered by arrangement start date. Both keep only
            ' EntryType 2 transactions whose session belongs to a selected class in SelectedWeek.
            ' DISTINCT collapses rows only when every selected column matches.
            If clsCentreDetails.CentreType = TypeOfCentre.PreSchool Then
                sql = " Select DISTINCT ClassNames.TypeID, ClassNames.ID, AccountTransactions.YearWeek, " _
                            + " Children.Firstname, Children.Surname, Children.DOB, " _
                            + " Families.ID As FamilyID, Families.GuardiansTitle, Families.GuardiansSurname, Families.GuardiansFirstName, Families.GuardiansStreet, GuardiansSuburb.Name As GuardiansSuburb, " _
                            + " Families.FamilyGuid, GuardiansSuburb.Text1 As GuardiansState, GuardiansSuburb.Text2 As GuardiansPostcode, Families.GuardiansHomePhone, Families.GuardiansMobilePhone, " _
                            + "  Families.GuardiansEmployerName, Families.GuardiansEmployerPhone, Families.PartnersTitle, Families.PartnersFirstName, Families.PartnersSurname, Families.PartnersStreet, " _
                            + "  PartnersSuburb.Name As PartnersSuburb, PartnersSuburb.Text1 As PartnersState, PartnersSuburb.Text2 As PartnersPostCode, PartnersHomePhone, PartnersMobilePhone, " _
                            + " Families.PartnersEmployerName, Families.PartnersEmployerPhone , " _
                            + "  Families.EmergenceyContact1 As EContact1, Families.EmergenceyPhone1 As EPhone1, Families.EmergenceyMobile1 As EMobile1, Families.EmergenceyContact2 As EContact2, " _
                            + " Families.EmergenceyPhone2 As EPhone2, Families.EmergenceyMobile2 As EMobile2, Families.EmergenceyContact3 As EContact3, Families.EmergenceyPhone3 As EPhone3, " _
                            + "  Families.EmergenceyMobile3 As EMobile3, Families.AcceptArrangements, Families.MedicareNo, Families.Comments, " _
                            + "  Families.EMail, Families.Email2 " _
                            + "  FROM  Classifications As PartnersSuburb RIGHT JOIN (((Families INNER JOIN Children On Families.FamilyGuid = Children.FamilyGuid) INNER JOIN (AccountTransactions INNER JOIN (Sessions INNER JOIN Classifications As ClassNames On Sessions.ClassGuid = ClassNames.ClassificationsGuid) On AccountTransactions.EntryGuid = Sessions.SessionsGuid) On Children.ChildrenGuid = AccountTransactions.ChildGUID) LEFT JOIN Classifications As GuardiansSuburb On Families.GuardiansSuburbGuid = GuardiansSuburb.ClassificationsGuid) On PartnersSuburb.ClassificationsGuid = Families.PartnersSuburbGuid " _
                            + " WHERE ClassNames.TypeID = 1 And AccountTransactions.EntryType = 2 And AccountTransactions.YearWeek  = '" + Replace(SelectedWeek, "'", "''") + "'" + sqlWhere + " ORDER BY Families.GuardiansSurname, Families.GuardiansFirstName, Children.Firstname"
            Else
                sql = " SELECT DISTINCT ClassNames.TypeID, ClassNames.ID, AccountTransactions.YearWeek, " _
                                + " Children.Firstname, Children.Surname, Children.DOB, " _
                                + " Families.ID as FamilyID, Families.GuardiansTitle, Families.GuardiansSurname, Families.GuardiansFirstName, Families.GuardiansStreet, GuardiansSuburb.Name AS GuardiansSuburb, " _
                                + " Families.FamilyGuid, GuardiansSuburb.Text1 AS GuardiansState, GuardiansSuburb.Text2 AS GuardiansPostcode, Families.GuardiansHomePhone, Families.GuardiansMobilePhone, " _
                                + " Families.GuardiansEmployerName, Families.GuardiansEmployerPhone, Families.PartnersTitle, Families.PartnersFirstName, Families.PartnersSurname, Families.PartnersStreet, " _
                                + " PartnersSuburb.Name AS PartnersSuburb, PartnersSuburb.Text1 AS PartnersState, PartnersSuburb.Text2 AS PartnersPostCode, PartnersHomePhone, PartnersMobilePhone, " _
                                + " Families.PartnersEmployerName, Families.PartnersEmployerPhone , " _
                                + "  Families.EmergenceyContact1 AS EContact1, Families.EmergenceyPhone1 AS EPhone1, Families.EmergenceyMobile1 AS EMobile1, Families.EmergenceyContact2 AS EContact2, " _
                                + " Families.EmergenceyPhone2 AS EPhone2, Families.EmergenceyMobile2 AS EMobile2, Families.EmergenceyContact3 AS EContact3, Families.EmergenceyPhone3 AS EPhone3, " _
                                + " Families.EmergenceyMobile3 AS EMobile3, Families.AcceptArrangements, Families.MedicareNo, Families.Comments, " _
                                + " Families.EMail, Families.Email2, " _
                                + " CCSEnrolments.enrolmentID, CCSEnrolments.arrangementType, CCSEnrolments.arrangementStartDate, CCSEnrolments.arrangementEndDate, CCSEnrolments.latestStatus " _
                                + " FROM CCSEnrolments INNER JOIN (Classifications AS PartnersSuburb RIGHT JOIN (((Families INNER JOIN Children ON Families.FamilyGuid = Children.FamilyGuid) INNER JOIN (AccountTransactions INNER JOIN (Sessions INNER JOIN Classifications AS ClassNames ON Sessions.ClassGuid = ClassNames.ClassificationsGuid) ON AccountTransactions.EntryGuid = Sessions.SessionsGuid) ON Children.ChildrenGuid = AccountTransactions.ChildGUID) LEFT JOIN Classifications AS GuardiansSuburb ON Families.GuardiansSuburbGuid = GuardiansSuburb.ClassificationsGuid) ON PartnersSuburb.ClassificationsGuid = Families.PartnersSuburbGuid) ON CCSEnrolments.ChildGuid = Children.ChildrenGuid " _
                                + " WHERE ClassNames.TypeID = 1 And AccountTransactions.EntryType = 2 And AccountTransactions.YearWeek  = '" + Replace(SelectedWeek, "'", "''") + "'" + sqlWhere + " ORDER BY Families.GuardiansSurname, Families.GuardiansFirstName, Children.Firstname, CCSEnrolments.arrangementStartDate "

            End If
            ' Fills the typed FamiliesPrint table that the report is bound to, replacing nothing
            ' else in dsPrint.
            gblDBConnector.FillDataTable(dsPrint.FamiliesPrint, sql)
            With dsPrint.FamiliesPrint
                Dim ServiceCCBID As String
                ' Runs once per filled row. With no rows the body never runs and the report opens
                ' empty.
                For i As Long = 0 To .Count - 1
                    ' The first matching approval ID wins, in the order ASC, BSC, LDC, PS, VAC. If
                    ' none match, or the row has no approval ID, EnrolmentTOC is left as filled. An
                    ' empty ID would equal every approval ID the centre has not set.
                    ServiceCCBID = .Rows(i)("CCBApprovalID").ToString
                    If ServiceCCBID = "" Then
                    ElseIf ServiceCCBID = clsCentreDetails.ServiceCCBApprovalIDASC Then
                        .Rows(i).Item("EnrolmentTOC") = "ASC"
                    ElseIf ServiceCCBID = clsCentreDetails.ServiceCCBApprovalIDBSC Then
                        .Rows(i).Item("EnrolmentTOC") = "BSC"
                    ElseIf ServiceCCBID = clsCentreDetails.ServiceCCBApprovalIDLDC Then
                        .Rows(i).Item("EnrolmentTOC") = "LDC"
                    ElseIf ServiceCCBID = clsCentreDetails.ServiceCCBApprovalIDPS Then
                        .Rows(i).Item("EnrolmentTOC") = "PS"
                    ElseIf ServiceCCBID = clsCentreDetails.ServiceCCBApprovalIDVAC Then
                        .Rows(i).Item("EnrolmentTOC") = "VAC"
                    End If
                    ' When family notes are wanted, Comments is overwritten by a separate lookup
                    ' on FamilyGuid. That is one query per row, so a family listed for several
                    ' children is looked up several times.
                    If chkFamilyNotes.Checked = True Then
                        Dim Comments2 As String
                        Comments2 = gblDBConnector.GetSQLValue("Select Comments From Families Where FamilyGuid = '" & .Rows(i)("FamilyGuid").ToString.Replace("'", "''") & "'")
                        .Rows(i).Item("Comments") = Comments2
                    End If
                Next
            End With

            ' Each check box toggles suppression of one named report section. The names here must
            ' match those in the report definition.
            If chkPersonalDetails.Checked = True Then
                rpt.ReportDefinition.Sections("GroupHeaderSection2").SectionFormat.EnableSuppress = False
            Else
                rpt.ReportDefinition.Sections("GroupHeaderSection2").SectionFormat.EnableSuppress = True
            End If
            If chkEmergencyContacts.Checked = True Then
                rpt.ReportDefinition.Sections("GroupHeaderEmergencies").SectionFormat.EnableSuppress = False
            Else
                rpt.ReportDefinition.Sections("GroupHeaderEmergencies").SectionFormat.EnableSuppress = True
            End If
            If chkFamilyNotes.Checked = True Then
                rpt.ReportDefinition.Sections("GroupHeaderFamilyNotes").SectionFormat.EnableSuppress = False
            Else
                rpt.ReportDefinition.Sections("GroupHeaderFamilyNotes").SectionFormat.EnableSuppress = True
            End If
            If chkChildNames.Checked = True Then
                rpt.ReportDefinition.Sections("GroupHeaderChildren").SectionFormat.EnableSuppress = False
            Else
                rpt.ReportDefinition.Sections("GroupHeaderChildren").SectionFormat.EnableSuppress = True
            End If
            ' Enrolment details need both boxes ticked. Hiding chkEnrolmentDetails does not untick
            ' it, so the child-names test stops a stale tick from showing the section.
            If chkEnrolmentDetails.Checked = True AndAlso chkChildNames.Checked = True Then
                rpt.ReportDefinition.Sections("EnrollmentDetails").SectionFormat.EnableSuppress = False
            Else
                rpt.ReportDefinition.Sections("EnrollmentDetails").SectionFormat.EnableSuppress = True
            End If
            ' The section flags are set before binding, and the formula after, so the viewer
            ' receives a fully configured report.
            rpt.SetDataSource(dsPrint)
            ' The formula text is a quoted string literal, so apostrophes in the centre name are
            ' doubled to keep the formula valid.
            rpt.DataDefinition.FormulaFields("CentreName").Text = "'" + clsCentreDetails.CentreName.Replace("'", "''") + "'"
            Dim f As New frmReportsViewer(rpt, "Family Listing")
            ' The viewer is modal, so it is disposed only after the user closes it.
            f.ShowDialog()
            f.Dispose()
        Else
            MsgBox("Hey - Dont forget to enter a valid week number.", MsgBoxStyle.OkOnly, "Week Number 1st")
        End If
    End Sub

    Private Sub chkChildNames_CheckedChanged(sender As Object, e As EventArgs) Handles chkChildNames.CheckedChanged
        ' Ties the enrolment box's visibility to child names, because the enrolment section is
        ' suppressed whenever child names is off.
        chkEnrolmentDetails.Visible = chkChildNames.Checked
    End Sub

    Private Sub txtWeekNo_TextChanged(sender As Object, e As EventArgs) Handles txtWeekNo.TextChanged
        Dim sd As DateTime
        SelectedWeek = ""
        ' Entries of three characters or fewer are skipped, so no message appears at each
        ' keystroke while a week is typed. SelectedWeek stays empty until the entry is valid.
        If txtWeekNo.Text.Length > 3 Then
            If clsYearWeekDates.ValidateYearWeek(txtWeekNo.Text) = False Then
                MsgBox("Not a Valid Week Number", MsgBoxStyle.OkOnly, "Year Week Number")
                lblWeekEndingDate.Text = ""
                Exit Sub
            Else
                ' The label shows the week's Monday and the date six days later. For example, a
                ' Monday on the 3rd gives a range ending on the 9th.
                sd = DateCheck(GetMondayDateFromYW(txtWeekNo.Text))
                lblWeekEndingDate.Text = sd & " - " & DateAdd(DateInterval.Day, 6, sd)
                SelectedWeek = txtWeekNo.Text
            End If
        End If
    End Sub

    Private Sub frmFamilyListingByClass_Load(sender As Object, e As EventArgs) Handles MyBase.Load

    End Sub
End Class
