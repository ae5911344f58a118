''' <summary>
''' Shows the children whose CCS hours or percentage changed in the last synchronisation, old values
''' beside new, as frmCCSEnrolmentEntitlementList hands them over.
''' </summary>
Public Class frmCCSEnrolmentDisplayUpdates

    Private ReadOnly changes As DataTable

    Public Sub New(changes As DataTable)
        InitializeComponent()
        Me.changes = changes
    End Sub

    Private Sub frmCCSEnrolmentDisplayUpdates_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        grdUpdates.DataSource = changes
        grdUpdates.RootTable.Columns("ChildrenGUID").Visible = False
        grdUpdates.RootTable.Columns("FamilyBenefitsHaveChanged").Visible = False
        grdUpdates.RootTable.Columns("ChildsName").Caption = "Child"
        lblCount.Text = $"{changes.Rows.Count} child(ren) with new CCS hours or percentage."
    End Sub

    Private Sub btnClose_Click(sender As Object, e As EventArgs) Handles btnClose.Click
        Close()
    End Sub
End Class
