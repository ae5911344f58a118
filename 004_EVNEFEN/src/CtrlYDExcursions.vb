Option Strict Off
Option Explicit On

Imports CrystalDecisions.CrystalReports.Engine

''' <summary>
''' The Young Discoverers excursions roll: the excursion roll of CtrlExcursionRoll with the extra
''' columns of the 'Custom Excursions Roll' setup (Settings - Custom Roll Setup, YD only).
''' </summary>
Public Class CtrlYDExcursions
    Inherits CtrlExcursionRoll
    Implements IPrint

    Private strReportFormat As String

    Public Sub New(ReportFormat As String)
        MyBase.New()

        ' This call is required by the designer.
        InitializeComponent()
        strReportFormat = ReportFormat
    End Sub

    Public Shadows Sub Print() Implements IPrint.Print
        If Len(txtWeekNo.Text) <> 4 Then
            MsgBox("Hey - Dont forget to enter a valid week number.", , "Week Number 1st")
            Exit Sub
        End If

        Dim drHeading As DataRow = gblDBConnector.GetDataTable("Select * from CustomReports Where Name = 'Custom Excursions Roll'").AsEnumerable().FirstOrDefault()
        ' Without a saved 'Custom Excursions Roll' row there are no columns to print.
        If drHeading Is Nothing Then
            MsgBox("You can setup custom headings from " & ControlChars.NewLine _
                   & "Custom Roll Setup", MsgBoxStyle.OkOnly _
                   , "Setup Required")
            Exit Sub
        End If

        Dim objDataSet As New dsExcursions
        objDataSet.Tables.Clear()
        objDataSet.Tables.Add(CreateReportAccount())

        Dim objcrtExcursion As ReportDocument = New crtExcursionRoll
        objcrtExcursion.SetDataSource(objDataSet)
        objcrtExcursion.DataDefinition.FormulaFields("CentreName").Text = "'" & clsCentreDetails.CentreName.Replace("'", "''") & "'"
        ' A column with a width of 0 is left out of the roll.
        For i As Integer = 1 To 8
            If modLibrary.NumCheck(drHeading("Width" & i)) > 0 Then
                objcrtExcursion.DataDefinition.FormulaFields("Heading" & i).Text = "'" & modLibrary.dbNullCheck(drHeading("Heading" & i).ToString).Replace("'", "''") & "'"
            End If
        Next

        Try
            Dim frmReports As New frmReportsViewer(objcrtExcursion, strReportFormat)
            frmReports.ShowDialog()
            frmReports.Dispose()
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    Private Sub ll_Settings_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles ll_Settings.LinkClicked
        Dim frmCustomReportSetup As New frmCustomRollSetup("Print Rolls Screen")
        frmCustomReportSetup.Show()
    End Sub

End Class
