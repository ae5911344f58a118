' Loads the user list into a grid and sets the form's care-type controls and authorised-person
' fields for the current centre. OnLoad fills a table from UserDetails, puts a blank row at the
' top and binds it through a BindingSource. It then shows care-type buttons by centre type and
' fills the authorised-person boxes. The SelectionChanged handler reads the row chosen in that
' grid and refreshes the KM options and CCMS details from it.
Imports VALLANOR.CCS.Client
Imports System.Drawing
Imports Janus.Windows.GridEX
Imports Janus
Imports System.Windows.Forms
Imports System.Windows
Imports Janus.Windows
Imports MySql.Data.MySqlClient
Imports System.Drawing.Text
Imports System.Data.SqlClient

Partial Public Class frmUsers
    Inherits System.Windows.Forms.Form

    Private ds As New DataSet
    Dim CancelRow As Integer = -1

    Public Sub New()
        InitializeComponent()
    End Sub

    Protected Overrides Sub OnLoad(ByVal e As System.EventArgs)
        MyBase.OnLoad(e)

        Dim Font_Sans As Font
        Font_Sans = New Font("Sans Serif", 12, Drawing.FontStyle.Regular)

        ds = New DataSet : dt = New DataTable
        ' concat_ws joins Surname and Firstname with one space and skips NULL parts, so
        ' colUserName is never NULL because of one missing name.
        gblDBConnector.FillDataTable(dt, "Select *, concat_ws(' ',Surname, Firstname) as colUserName from UserDetails Order by Surname, Firstname ")
        ' The table name must match the DataMember given to the BindingSource below, or the
        ' binding cannot find the table.
        dt.TableName = "KM_UserDetails"

        ds.Tables.Add(dt)

        'Create An Empty Row
        dr = dt.NewRow()
        ' AcceptChanges marks the blank row Unchanged, so a later update of this table does not
        ' treat it as a new row to insert.
        dr("Surname") = "" : dt.Rows.InsertAt(dr, 0) : dr.AcceptChanges()
        bs1 = New BindingSource(ds, "KM_UserDetails")

        ' With auto-generation off, the grid shows only its designer-defined columns, not every
        ' column that the SELECT returns.
        dgvUsers.AutoGenerateColumns = False
        dgvUsers.DataSource = bs1
        butTypeOfCare1.Visible = False
        butTypeOfCare2.Visible = False
        butTypeOfCare3.Visible = False
        ' OSHC leaves this reset value in place, so the authorisation check below gets it for that
        ' centre type.
        SelectedCCBApprovalID = ""

        gpbCarerAddress.Visible = False

        Select Case clsCentreDetails.CentreType
            Case TypeOfCentre.LongDayCare
                butTypeOfCare1.Visible = True
                butTypeOfCare1.Text = "LDC"
                lblDisplayTOC.Text = "LDC"
                SelectedCCBApprovalID = clsCentreDetails.ServiceCCBApprovalIDLDC
                txtCCBApprovalID.Text = SelectedCCBApprovalID
            Case TypeOfCentre.Occasional
                butTypeOfCare1.Visible = True
                lblDisplayTOC.Text = "OCC"
                butTypeOfCare1.Text = "OCC"
                SelectedCCBApprovalID = clsCentreDetails.ServiceCCBApprovalIDOCC
                txtCCBApprovalID.Text = SelectedCCBApprovalID

            Case TypeOfCentre.OSHC
                butTypeOfCare1.Visible = True
                butTypeOfCare1.Text = "BSC"
                ' Each OSHC button is enabled only when its approval ID compares greater than an
                ' empty string.
                butTypeOfCare1.Enabled = If(clsCentreDetails.ServiceCCBApprovalIDBSC > "", True, False)

                butTypeOfCare2.Visible = True
                butTypeOfCare2.Text = "ASC"
                butTypeOfCare2.Enabled = If(clsCentreDetails.ServiceCCBApprovalIDASC > "", True, False)

                butTypeOfCare3.Visible = True
                butTypeOfCare3.Text = "VAC"
                butTypeOfCare3.Enabled = If(clsCentreDetails.ServiceCCBApprovalIDVAC > "", True, False)

            Case TypeOfCentre.PreSchool
                ' Preschool centres lose the second tab page; later pages move down one index.
                tabUsers.TabPages.RemoveAt(1)
                butTypeOfCare1.Visible = True
                butTypeOfCare1.Text = "PS"
                lblDisplayTOC.Text = "PS"
                SelectedCCBApprovalID = clsCentreDetails.ServiceCCBApprovalIDPS
                txtCCBApprovalID.Text = SelectedCCBApprovalID

        End Select

        'Validate If Authorised Person is set
        If SetAuthorisedPersonDetails(SelectedCCBApprovalID, Nothing) = "Current User not Authorised Yet" Then
            txtAuthorisedPersonFirstname.Clear()
            txtAuthorisedPersonLastname.Clear()
            txtAuthorisedPersonID.Clear()

            lblUnAuthorisedMessage.Visible = False
        Else
            txtAuthorisedPersonFirstname.Text = clsCentreDetails.AuthorisedPersonnelFirstName
            txtAuthorisedPersonLastname.Text = clsCentreDetails.AuthorisedPersonnelLastName
            txtAuthorisedPersonID.Text = clsCentreDetails.AuthorisedPersonnelID
            lblUnAuthorisedMessage.Visible = False

        End If


        ' Only a login user ID of exactly 100 makes the three authorised-person boxes editable.
        If clsCentreDetails.KMLoginUserID = 100 Then
            txtAuthorisedPersonFirstname.Enabled = True
            txtAuthorisedPersonLastname.Enabled = True
            txtAuthorisedPersonID.Enabled = True

            txtAuthorisedPersonFirstname.ReadOnly = False
            txtAuthorisedPersonLastname.ReadOnly = False
            txtAuthorisedPersonID.ReadOnly = False
        End If


    End Sub

#Region "Event Handlers"
    Private Sub dgvUsers_SelectionChanged(sender As Object, e As EventArgs) Handles dgvUsers.SelectionChanged
        ' While this flag is set, selection changes are ignored.
        If frmUsersFormOpeningForFirstTime = True Then Exit Sub

        Dim r As DataRow = Nothing
        'Validate which Row is displayed.
        If dgvUsers.SelectedRows.Count > 0 Then
            ' The grid is bound to a BindingSource over a DataTable, so each bound item is a
            ' DataRowView whose Row is the underlying DataRow.
            r = CType(CType(dgvUsers.SelectedRows(0).DataBoundItem, DataRowView).Row, DataRow)
        End If
        If r IsNot Nothing Then
            RefreshScreen_KMOptions(r)
            RefreshScreen_CCMSDetails()
        Else
            ' This message appears whenever no grid row is selected.
            MsgBox("No Record Selected")
        End If

    End Sub
#End Region

End Class
