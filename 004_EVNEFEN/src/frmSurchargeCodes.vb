''' <summary>
''' Edits one surcharge entry, kept as a row in the "Classifications" table of a shared DataSet,
''' with a short code, a description, an amount and GST and CCS eligibility flags. Passing a row to
''' the constructor makes Init copy its values into the controls. The one-argument constructor
''' passes Nothing, so Save adds a new row. Save rejects short descriptions, copies the controls
''' back, tags the row as a surcharge, writes the DataSet through a data adapter and closes with OK.
''' Close returns Cancel. On load the eligibility label may be renamed, depending on the centre's
''' year-week.
''' </summary>
Public Class frmSurchargeCodes
    Dim ds As DataSet
    Dim selectedRow As DataRow

    Sub New(ds As DataSet, dr As DataRow)

        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        Me.ds = ds
        Me.selectedRow = dr
        Init()

    End Sub
    Sub New(ds As DataSet)

        Me.New(ds, Nothing)

    End Sub

    Private Sub Init()

        If Not IsNothing(Me.selectedRow) Then
            With Me.selectedRow
                txtShortCode.Text = .Item("Code").ToString
                txtDescription.Text = .Item("Name").ToString
                txtSurchargeAmt.Text = DBToDec(.Item("SubsidyValue"))
                chkIncludeGST.Checked = DBToBool(.Item("IncludesGST"))     'NB "IncludesGST" stores includes GST - not include - to be consistent with previous DB
                chkCCBEligible.Checked = DBToBool(.Item("CCSEligible"))

            End With
        End If

    End Sub


    Private Sub btnSave_Click(sender As Object, e As EventArgs) Handles btnSave.Click
        Dim tbl = ds.Tables("Classifications")
        If Len(txtDescription.Text) < 4 Then
            MsgBox("Please enter a valid name greater than 4 characters")
            Exit Sub
        Else
            ' With no row from the constructor, a fresh row gets a new GUID, the current centre
            ' and Visible set to True, and is added to the table before the fields are set.
            If selectedRow Is Nothing Then
                selectedRow = tbl.NewRow
                selectedRow("ClassificationsGuid") = System.Guid.NewGuid.ToString
                selectedRow("CentreGuid") = clsCentreDetails.CentreGUID
                selectedRow("Visible") = True
                tbl.Rows.Add(selectedRow)
            End If
            selectedRow("Code") = txtShortCode.Text
            selectedRow("Name") = txtDescription.Text
        End If


        selectedRow("SubsidyValue") = StringDecToDB(txtSurchargeAmt.Text)
        selectedRow("IncludesGST") = chkIncludeGST.Checked
        selectedRow("CCSEligible") = chkCCBEligible.Checked
        selectedRow("TypeID") = TypeOfClassification.SurchargeType


        SaveToDB()

    End Sub

    Private Sub SaveToDB()
        gblDBConnector.GetDataAdapter()
        Dim cn As IDbConnection = gblDBConnector.GetDBConnection()
        Dim da As System.Data.Common.DbDataAdapter = gblDBConnector.BuildDataAdapter(cn, "select * from Classifications", "Classifications")
        da.Update(ds)
        Me.DialogResult = Windows.Forms.DialogResult.OK
    End Sub

    Private Sub btnClose_Click(sender As Object, e As EventArgs) Handles btnClose.Click
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
    End Sub

    Private Sub frmSurchargeCodes_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        ' Only when the centre's year-week reaches this value is the label renamed; before that it
        ' keeps its designer text.
        If clsCentreDetails.CentreYearWeek >= "1827" Then
            lblCCBEligible.Text = "CCS Eligible"
        End If
    End Sub
End Class
