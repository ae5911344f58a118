' Shows a grid of the centre booking summary for the year-week and child guid passed to the
' constructor, fetching it when the form loads.
Imports KM.Common
Imports KM.Common.Utility
Imports CrystalDecisions.CrystalReports.Engine
Public Class frmCCSCentreSummary

    Private mYearWeek As String
    Private mChildGuid As Guid
    Private mDataTable As DataTable

    Public Sub New(ByVal yw As String, ByVal childGuid As Guid)
        MyBase.New

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        Me.mYearWeek = yw
        Me.mChildGuid = childGuid

    End Sub

    ''' <summary>
    ''' The base call comes first, so the Load event handler runs before the summary is fetched with
    ''' the values the constructor stored.
    ''' </summary>
    Protected Overrides Sub OnLoad(ByVal e As System.EventArgs)
        MyBase.OnLoad(e)
        Dim gen As New clsAccountGenerator
        mDataTable = gen.GetCentreBookingSummary(Me.mYearWeek, Me.mChildGuid)

        grdSummary.DataSource = mDataTable

        ' The title shows the year-week string exactly as it was passed in.
        KmGroupBox1.Text = "Summary For " & Me.mYearWeek
    End Sub
    Private Sub btnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClose.Click

        Me.Close()
    End Sub

    Private Sub frmCCSCentreSummary_Load(sender As Object, e As EventArgs) Handles MyBase.Load

    End Sub
End Class
