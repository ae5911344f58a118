''' <summary>
''' A settings form for the centre's web login ID: loading fills the text box from the centre's
''' administration row, and Save cleans and validates the text before updating CentreDetails.
''' </summary>
Public Class frmOnlineEnrolmentsSettings
    Dim uiDispatcher As Windows.Threading.Dispatcher
    Dim strPortalPassword As String
    Dim CentreDetailsRow As DataRow

    Private Sub frmOnlineEnrolmentsSend_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        LoadData()

    End Sub

    Private Sub LoadData()
        CentreDetailsRow = clsAdminManager.GetCentreDetailsFromAdministrationDataTable(clsCentreDetails.CentreGUID)
        txtCentreID.Text = CentreDetailsRow("CentreWebLoginID").ToString
    End Sub

    Private Sub butSave_Click(sender As Object, e As EventArgs) Handles butSave.Click

        ' All spaces are removed, so " ab 12 " becomes "ab12".
        Dim CentreWebLoginID As String = txtCentreID.Text.Replace(" ", "").Trim
        ' The check uses the upper-cased ID, while the update saves the ID in the case it was
        ' typed.
        Dim blValid As String = clsAdminManager.ValidCentreWebLoginID(clsCentreDetails.CentreGUID, UCase(CentreWebLoginID))
        If blValid = "OK" Then
            clsAdminManager.ExecuteNonQuery_Admin(String.Format(" Update  CentreDetails Set CentreWebLoginID = '{0}' Where CentreGuid = '{1}' ", CentreWebLoginID.Replace("'", "''"), clsCentreDetails.CentreGUID))

        Else
            ' Any result other than "OK" is shown to the user as the message.
            MsgBox(blValid, MsgBoxStyle.OkOnly, "Unique ID Required")
        End If

    End Sub
End Class
