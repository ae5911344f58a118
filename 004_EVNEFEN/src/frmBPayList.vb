' Builds a list of visible children with their guardian's name and family BPay reference number,
' sorted by the chosen radio button, and shows it in a modal Crystal report viewer. The SQL joins
' Children to Families on FamilyID, the rows fill dsBPayList's table, and the report gets the
' centre name and title as formula fields.
Imports CrystalDecisions.CrystalReports.Engine

Public Class frmBPayList
    Private Sub btnPrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPrint.Click
        Dim lOrder As String = ""

        ' The first checked radio button wins; if none is checked, lOrder stays empty and rows
        ' come back in no set order.
        Select Case True
            Case rbPrintByFamily.Checked
                    lOrder = " Order By Families.GuardiansSurname, Families.GuardiansFirstName "
              
            Case rbPrintByChild.Checked
                lOrder = " Order By Children.Surname, Children.Firstname "
            Case rbPrintByBPayCode.Checked
                    lOrder = " Order By BPayReferenceNumber "
               
        End Select

        Dim rptObj As New crtBPayList
        ' Each name is the trimmed, upper-cased surname followed by the trimmed first name, joined
        ' by one space.
        Dim sSQL As String = " Select concat_ws(' ',UCase(Trim(Families.GuardiansSurname)), Trim(Families.GuardiansFirstName)) as FamilyName, concat_ws(' ',UCase(Trim(SurName)), Trim(FirstName)) AS ChildName, Families.BPayReferenceNumber AS BPayCode " &
                            " From Children, Families " & _
                            " Where Children.FamilyID  = Families.ID " & _
                            "And Children.Visible = True " & _
                            lOrder
        Dim ds As New dsBPayList()
        Vars.gblDBConnector.FillDataTable(ds.dtBPayList, sSQL)

        rptObj.SetDataSource(ds)
        ' Formula text must be a quoted string literal, so single quotes are doubled: O'Brien
        ' becomes 'O''Brien'.
        rptObj.DataDefinition.FormulaFields("CentreName").Text = "'" & clsCentreDetails.CentreName.Replace("'", "''") & "'"
        rptObj.DataDefinition.FormulaFields("ReportTitle").Text = "'Family Listing - BPay Numbers '"
        Dim frmReport As New frmReportsViewer(rptObj, "BPay List")
        frmReport.ShowDialog()
    End Sub
End Class
