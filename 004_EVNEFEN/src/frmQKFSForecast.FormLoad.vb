' Prepares the forecast setup form on load: fills the program group and the child and teacher
' combos, sets button and message visibility, and shows the test link option only for the centre
' flag.
Imports JWT
Imports VALLANOR.CCS.Client
Imports System.Windows.Forms.DataVisualization.Charting
Imports EVNEFEN.KM_Crypto
Imports AAA.Exceptions
Imports Ionic.Zip
Imports System.Net.Http

Partial Public Class frmQKFSForecast
    Inherits System.Windows.Forms.Form


    Private Sub frmQKFSSetup_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        RefreshProgramGroup()

        LoadChildrenToCombo()

        LoadTeachersToCombo()
        ShowHideButtons()

        lblSelectAProgramMessage.Visible = True

        ' The test link option is visible only while clsCentreDetails.IsIxririoPassword is True.
        ' For everyone else it stays hidden.
        chkUseTestLink1.Visible = clsCentreDetails.IsIxririoPassword



        ' The query tab is taken off the form entirely rather than hidden.
        QKFSSetup.TabPages.Remove(tpQuery)


        ' Both time pickers share one handler.
        AddHandler dtpStartTime.ValueChanged, AddressOf Me.StartFinishChanged
        AddHandler dtpEndTime.ValueChanged, AddressOf Me.StartFinishChanged

    End Sub
    Private Sub ShowHideButtons()
        Dim intCount = Vars.gblDBConnector.GetSQLValue("Select Count(*) from QKFSForecasts")
        butCreateProgramDays.Visible = 0
    End Sub


End Class
