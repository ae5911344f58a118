Partial Public Class frmQKFSForecast
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer

    Dim FormStatus As Object = "Loading"
    Dim ds_ProgramGroup As DataSet = New DataSet
    Dim SelectedQKFSForecastGuid As Object = ""
    Dim SelectedQKFSProgramGuid As Object = ""
    Dim SelectedQKFSProgramsGuid As Object = ""
    Dim SelectedProgramType As Object = 0
    Dim PrintSelectedProgramName As Object = ""
    Dim PrintForecastHeading As Object = ""

    Public Sub New()
        InitializeComponent()
    End Sub

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The Finally runs the base form's Dispose even if disposing the designer components
        ' throws.
        Try
            ' Designer components are released only on an explicit Dispose, not from the
            ' finalizer, and only if any were created.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

End Class
