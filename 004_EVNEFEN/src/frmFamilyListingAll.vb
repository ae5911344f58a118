''' <summary>
''' Shows every visible family in a grid, lets the user tick families, and prints a family report
''' through the shared database connector and a report viewer dialog. OnLoad fills the grid with
''' each family's guid and name. The print handler takes one of three paths. With personal details
''' and the first or second list option, it prints a simple list of families and children and
''' returns early without reading the ticks. Otherwise it loads all family and child detail rows,
''' copies only the ticked families' rows into a second dataset, and shows or hides report sections
''' from the checkboxes. The remaining handlers tick or untick every row and enable or disable the
''' list options and the grid.
''' </summary>
Public Class frmFamilyListingAll

    Dim dsFamilies As New DataSet
    Dim dtFamilies As New DataTable

    Dim SelectedSession As String
    Dim SelectedWeek As String
    Dim sql_Display As String
    Dim sql_Print As String

    ''' <summary>
    ''' Holds the detail rows for every visible child of every visible family; it is refilled on
    ''' each print and is only the source the ticked rows are copied from.
    ''' </summary>
    Dim datasetFamilies As dsReportListings
    ''' <summary>
    ''' Receives copies of only the ticked families' rows and becomes the detailed report's data
    ''' source.
    ''' </summary>
    Dim datasetForPrinting As dsReportListings
    Dim ds As New DataSet

    Protected Overrides Sub OnLoad(ByVal e As EventArgs)
        MyBase.OnLoad(e)
        ' The enrolment checkbox is hidden, so the user never changes it, although the print
        ' handler still reads its state.
        chkEnrolmentDetails.Visible = False

        ' * populate the datagrid with list of families

        Dim strSQL As String = ""

        strSQL = " SELECT DISTINCT " & _
                                " Families.FamilyGuid, " & _
                                " Families.GuardiansTitle, Families.GuardiansSurname, Families.GuardiansFirstName," & _
                                " concat_ws(' ',Families.GuardiansSurname, Families.GuardiansFirstName) as GuardiansName, " & _
                                " Families.GuardiansStreet, GuardiansSuburb.Name AS GuardiansSuburb, GuardiansSuburb.Text1 AS GuardiansState, GuardiansSuburb.Text2 AS GuardiansPostcode, " & _
                                " Families.GuardiansHomePhone, Families.GuardiansMobilePhone, Families.GuardiansEmployerName, Families.GuardiansEmployerPhone, " & _
                                " Families.PartnersTitle, Families.PartnersFirstName, Families.PartnersSurname, Families.PartnersStreet, PartnersSuburb.Name AS PartnersSuburb, PartnersSuburb.Text1 AS PartnersState, PartnersSuburb.Text2 AS PartnersPostCode, Families.PartnersHomePhone, Families.PartnersMobilePhone, Families.PartnersEmployerName, Families.PartnersEmployerPhone, " & _
                                " Families.EmergenceyContact1 AS EContact1, Families.EmergenceyPhone1 AS EPhone1, Families.EmergenceyMobile1 AS EMobile1, Families.EmergenceyContact2 AS EContact2, Families.EmergenceyPhone2 AS EPhone2, Families.EmergenceyMobile2 AS EMobile2, Families.EmergenceyContact3 AS EContact3, Families.EmergenceyPhone3 AS EPhone3, Families.EmergenceyMobile3 AS EMobile3," & _
                                " Families.AcceptArrangements, Families.MedicareNo, Families.Comments " & _
                                " From Classifications As PartnersSuburb RIGHT Join ((Families INNER Join Children On Families.FamilyGuid = Children.FamilyGuid) " & _
                                " LEFT Join Classifications As GuardiansSuburb On Families.GuardiansSuburbGuid = GuardiansSuburb.ClassificationsGuid) ON PartnersSuburb.ClassificationsGuid = Families.PartnersSuburbGuid " & _
                                " Where Families.Visible = True " & _
                                " Order By Families.GuardiansSurname, Families.GuardiansFirstName "

        ' This replaces the query above before it is run, so only the guid and display name are
        ' loaded; the guid becomes the colFamilyGuid cell that printing matches on. concat_ws
        ' skips NULL parts, so a family with no first name shows the surname alone.
        strSQL = " SELECT " & _
                                " Families.FamilyGuid," & _
                                " concat_ws(' ',Families.GuardiansSurname, Families.GuardiansFirstName) as GuardiansName " & _
                                " From Families " & _
                                " Where Families.Visible = True " & _
                                " Order By Families.GuardiansSurname, Families.GuardiansFirstName "

        dtFamilies = gblDBConnector.GetDataTable(strSQL)

        ' Only the designed grid columns appear, which keeps the colSelect and colFamilyGuid cells
        ' at fixed names for the other handlers.
        dgvFamilies.AutoGenerateColumns = False
        dgvFamilies.DataSource = dtFamilies
    End Sub

    Private Sub btnPrintSelected_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPrintSelected.Click

        ' * get correct details
        Dim strSQL As String
        Dim strSQL2A As String
        Dim strSQL2B As String
        Dim strSQL3 As String
        Dim strSQL4 As String


        ' The two list reports are checked first and both return, so the emergency, notes and
        ' child-name boxes and the grid ticks have no effect when personal details is ticked with
        ' either list option.
        If chkPersonalDetails.Checked And radList1.Checked Then

            ' Lists one row per child of each visible family; the inner join leaves out families
            ' with no children, and DISTINCT removes rows that are identical.
            strSQL3 = " SELECT DISTINCT " &
                " Children.Surname as ChildSurname, " &
                "   Children.Firstname as ChildFirstName, " &
                "   Children.DOB as ChildDOB, " &
                "   Children.CRN as ChildCRN, " &
                " GuardiansSurname as GuardianSurname, GuardiansFirstName as GuardianFirstName, GuardiansDOB as GuardianDOB, Families.CRN as GuardianCRN,  " &
                " GuardiansMobilePhone as GuardianPhone " &
                " From Families INNER JOIN Children ON Families.FamilyGuid = Children.FamilyGuid " &
                " WHERE Families.Visible = True " &
                " ORDER BY GuardiansSurname, GuardiansFirstName, Children.Firstname "


            ' A local with the same name as the form field, so the field is left untouched.
            Dim dsFamilies As New dsReportsListingsMySql

            gblDBConnector.FillDataTable(dsFamilies.FamiliesAndChildren, strSQL3)

            'use the dataset as the datasource for the Report object
            Dim rptFamiliesPersonalDetails As New crtFamilyListOnly
            rptFamiliesPersonalDetails.SetDataSource(dsFamilies)
            ' The centre name is given to the report formula as a single-quoted literal, and any
            ' apostrophe in it is doubled so the literal still parses.
            rptFamiliesPersonalDetails.DataDefinition.FormulaFields("CentreName").Text = "'" & clsCentreDetails.CentreName.Replace("'", "''") & "'"

            '  display the report
            Dim frmDisplayReport As New frmReportsViewer(rptFamiliesPersonalDetails, "Family Listing")
            frmDisplayReport.ShowDialog()

            Return

        End If


        If chkPersonalDetails.Checked And radList2.Checked Then

            ' This list filters on the child's Visible flag, not the family's, and sorts by child
            ' name first; the vbCrLf pieces only break the SQL text into lines.
            strSQL4 = " SELECT DISTINCT " & vbCrLf & _
                 "                                Children.Surname, Children.Firstname, GuardiansSurname, GuardiansFirstName," & vbCrLf & _
                 "                                concat_ws(' ', Children.Surname, Children.FirstName) AS ChildsFullName, " & vbCrLf & _
                 "                                concat_ws(' ', GuardiansSurname, GuardiansFirstName) AS GuardiansFullName," & vbCrLf & _
                 "                                concat_ws(' ', PartnersSurname,  PartnersFirstName)  AS PartnersFullName," & vbCrLf & _
                 "                                GuardiansMobilePhone, PartnersMobilePhone, EMail, Email2 " & vbCrLf & _
                 "                             From  Families INNER JOIN Children ON Families.FamilyGuid = Children.FamilyGuid" & vbCrLf & _
                 "                             WHERE Children.Visible = True" & vbCrLf & _
                 "                             ORDER BY Children.Surname, Children.Firstname, GuardiansSurname, GuardiansFirstName "

            Dim dsFamilies As New dsReportsListingsMySql

            gblDBConnector.FillDataTable(dsFamilies.FamiliesAndChildren, strSQL4)

            'use the dataset as the datasource for the Report object
            Dim rptFamiliesPersonalDetails As New crtFamilyListOnly2
            rptFamiliesPersonalDetails.SetDataSource(dsFamilies)

            '  display the report
            Dim frmDisplayReport As New frmReportsViewer(rptFamiliesPersonalDetails, "Family Listing")
            frmDisplayReport.ShowDialog()

            Return

        End If


        strSQL = ""

        ' Returns one row per visible child of a visible family. The left join keeps families with
        ' no guardian suburb and the right join keeps those with no partner suburb, and suburb
        ' Text1 and Text2 give the state and postcode. A ticked family with no visible children
        ' therefore contributes nothing.
        strSQL = " Select DISTINCT " & _
        " Children.Firstname, Children.Surname, Children.DOB, " & _
        " Families.FamilyGuid, Families.GuardiansTitle, Families.GuardiansSurname, Families.GuardiansFirstName, concat_ws(' ',Families.GuardiansSurname, Families.GuardiansFirstName)  as GuardiansName, " & _
        " Families.GuardiansStreet, GuardiansSuburb.Name AS GuardiansSuburb, GuardiansSuburb.Text1 AS GuardiansState, GuardiansSuburb.Text2 AS GuardiansPostcode, " & _
        " Families.GuardiansHomePhone, Families.GuardiansMobilePhone, Families.GuardiansEmployerName, Families.GuardiansEmployerPhone, " & _
        " Families.Email, " & _
        " Families.PartnersTitle, Families.PartnersFirstName, Families.PartnersSurname, " & _
        " Families.PartnersStreet, PartnersSuburb.Name AS PartnersSuburb, PartnersSuburb.Text1 AS PartnersState, PartnersSuburb.Text2 AS PartnersPostCode, " & _
        " Families.PartnersHomePhone, Families.PartnersMobilePhone, Families.PartnersEmployerName, Families.PartnersEmployerPhone, " & _
        " Families.Email2, " & _
        " Families.EmergenceyContact1 AS EContact1, Families.EmergenceyPhone1 AS EPhone1, Families.EmergenceyMobile1 AS EMobile1, " & _
        " Families.EmergenceyContact2 AS EContact2, Families.EmergenceyPhone2 AS EPhone2, Families.EmergenceyMobile2 AS EMobile2,  " & _
        " Families.EmergenceyContact3 AS EContact3, Families.EmergenceyPhone3 AS EPhone3, Families.EmergenceyMobile3 AS EMobile3, " & _
        " Families.AcceptArrangements, Families.MedicareNo, Families.Comments " & _
        " From Classifications As PartnersSuburb RIGHT Join ((Families INNER Join Children On Families.FamilyGuid = Children.FamilyGuid) LEFT Join Classifications As GuardiansSuburb On Families.GuardiansSuburbGuid = GuardiansSuburb.ClassificationsGuid) ON PartnersSuburb.ClassificationsGuid = Families.PartnersSuburbGuid " & _
         " Where Families.Visible = True And Children.Visible = True " & _
         " Order By Families.GuardiansSurname, Families.GuardiansFirstName "

        datasetFamilies = New dsReportListings

        ' All families are loaded in one query, and the selection is applied in memory below
        ' instead of in the SQL.
        gblDBConnector.FillDataTable(datasetFamilies.FamiliesPrint, strSQL)

        datasetForPrinting = New dsReportListings


        For Each dRow As DataGridViewRow In dgvFamilies.Rows
            If dRow.Cells("colSelect").Value = True Then
                Dim dataRows As DataRow()
                Dim intRowCount As Integer
                Dim intRowCtr As Integer
                Dim strGuid = String.Format("{0}", dRow.Cells("colFamilyGuid").Value.ToString)
                ' The guid is quoted as a string literal in the DataTable filter, with any
                ' apostrophes doubled. For example, a family with three visible children yields
                ' three matching rows, and each is copied.
                dataRows = datasetFamilies.FamiliesPrint.Select("FamilyGuid = '" & strGuid.Replace("'", "''") & "'")
                intRowCount = dataRows.Length

                For intRowCtr = 0 To intRowCount - 1

                    ' Comments are read from the database again for each child row, so that three
                    ' rows mean three identical lookups. DOB is passed through DateCheck only when
                    ' notes are ticked.
                    If chkFamilyNotes.Checked Then
                        Dim FN As String = gblDBConnector.GetSQLValue("Select Comments From Families Where FamilyGuid = '" & strGuid.Replace("'", "''") & "'")
                        dataRows(intRowCtr).Item("Comments") = FN
                        dataRows(intRowCtr).Item("DOB") = DateCheck(dataRows(intRowCtr).Item("DOB"))
                    End If

                    ' ImportRow copies the row together with its row state, so rows edited above
                    ' arrive marked as modified.
                    datasetForPrinting.FamiliesPrint.ImportRow(dataRows(intRowCtr))

                Next
                ' Commits every imported row to the unchanged state after each ticked family.
                datasetForPrinting.AcceptChanges()
            End If
        Next


        Dim rptFamiliesListing As New crtFamilyDetailsReport

        ' Each option switches the suppression of a named section in the detailed report, so these
        ' section names must match the report's section names.
        If chkPersonalDetails.Checked Then
            rptFamiliesListing.ReportDefinition.Sections("GroupHeaderSection2").SectionFormat.EnableSuppress = False
        Else
            rptFamiliesListing.ReportDefinition.Sections("GroupHeaderSection2").SectionFormat.EnableSuppress = True
        End If

        If chkEmergencyContacts.Checked Then
            rptFamiliesListing.ReportDefinition.Sections("GroupHeaderEmergencies").SectionFormat.EnableSuppress = False
        Else
            rptFamiliesListing.ReportDefinition.Sections("GroupHeaderEmergencies").SectionFormat.EnableSuppress = True
        End If

        If chkFamilyNotes.Checked Then
            rptFamiliesListing.ReportDefinition.Sections("GroupHeaderFamilyNotes").SectionFormat.EnableSuppress = False
            ' When notes are shown, the section is also given a fixed height of 2000 in report
            ' units.
            rptFamiliesListing.ReportDefinition.Sections("GroupHeaderFamilyNotes").Height = 2000
        Else
            rptFamiliesListing.ReportDefinition.Sections("GroupHeaderFamilyNotes").SectionFormat.EnableSuppress = True
        End If

        If chkChildNames.Checked Then
            rptFamiliesListing.ReportDefinition.Sections("GroupHeaderChildren").SectionFormat.EnableSuppress = False
        Else
            rptFamiliesListing.ReportDefinition.Sections("GroupHeaderChildren").SectionFormat.EnableSuppress = True
        End If

        ' Enrolment details appear only when both the enrolment and child-name boxes are ticked;
        ' every other combination suppresses that section.
        If chkEnrolmentDetails.Checked Then
            If chkChildNames.Checked Then
                rptFamiliesListing.ReportDefinition.Sections("EnrollmentDetails").SectionFormat.EnableSuppress = False
            Else
                rptFamiliesListing.ReportDefinition.Sections("EnrollmentDetails").SectionFormat.EnableSuppress = True
            End If
        Else
            rptFamiliesListing.ReportDefinition.Sections("EnrollmentDetails").SectionFormat.EnableSuppress = True
        End If


        ' The data source is set after the section settings. If no family is ticked, the dataset
        ' is empty and the report prints no family rows.
        rptFamiliesListing.SetDataSource(datasetForPrinting)
        rptFamiliesListing.DataDefinition.FormulaFields("CentreName").Text = "'" & clsCentreDetails.CentreName.Replace("'", "''") & "'"

        Dim frmDisplayDetailsReport As New frmReportsViewer(rptFamiliesListing, "Family Listing")
        frmDisplayDetailsReport.ShowDialog()


    End Sub

    ''' <summary>
    ''' The button's caption serves as the toggle state: while it reads "Select All", a click ticks
    ''' every row and changes the caption to "Deselect All", and the next click reverses both.
    ''' Ticking rows by hand leaves the caption unchanged.
    ''' </summary>
    Private Sub butSelect_Click(sender As Object, e As EventArgs) Handles butSelect.Click

        Dim blnChecked As Boolean

        If butSelect.Text = "Select All" Then
            butSelect.Text = "Deselect All"
            blnChecked = True
        Else
            butSelect.Text = "Select All"
            blnChecked = False
        End If


        With dgvFamilies
            For Each dRow As DataGridViewRow In .Rows
                dRow.Cells("colSelect").Value = blnChecked
            Next
        End With

    End Sub

    Private Sub frmFamilyListingAll_Load(sender As Object, e As EventArgs) Handles MyBase.Load

    End Sub

    ''' <summary>
    ''' The list options are usable only while personal details is ticked. The grid is disabled only
    ''' when the second list option is also chosen; for example, ticking personal details with the
    ''' second list selected greys out the grid.
    ''' </summary>
    Private Sub chkPersonalDetails_CheckedChanged(sender As Object, e As EventArgs) _
            Handles chkPersonalDetails.CheckedChanged
        radList1.Enabled = chkPersonalDetails.Checked
        radList2.Enabled = chkPersonalDetails.Checked
        dgvFamilies.Enabled = Not (radList2.Checked And chkPersonalDetails.Checked)
    End Sub

    ''' <summary>
    ''' Uses the same expression as the checkbox handler, so the grid's enabled state follows
    ''' whichever of the two controls changed last.
    ''' </summary>
    Private Sub radList2_CheckedChanged(sender As Object, e As EventArgs) Handles radList2.CheckedChanged
        dgvFamilies.Enabled = Not (radList2.Checked And chkPersonalDetails.Checked)
    End Sub
End Class
