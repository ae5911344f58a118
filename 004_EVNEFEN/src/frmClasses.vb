' Edits one classification row of the "Class" table in a shared DataSet, or creates one when no
' row is given. The constructors store the row and DataSet, then Init copies the row's columns
' into the text boxes. For OSHC centres only, Init also shows the care-type combo and selects its
' item. Save checks the inputs, writes them into the row, pushes the DataSet to the database and
' closes with OK. Close returns Cancel without touching the row.
Imports MySql.Data.MySqlClient
Partial Public Class frmClasses
    Dim dr As DataRow
    Dim ds As DataSet

    ''' <summary>
    ''' Passing no row puts the form in add mode, so Save will create a new row.
    ''' </summary>
    Public Sub New(ByVal ds As DataSet)
        Me.New(ds, Nothing)
    End Sub

    Public Sub New(ByVal ds As DataSet, ByVal row As DataRow)
        ' The row is stored before Init runs because Init reads it to fill the controls.
        dr = row
        Me.ds = ds
        InitializeComponent()
        Init()
    End Sub

    Public Sub Init()
        Dim type As Integer
        If Not (dr Is Nothing) Then
            txtShortCode.Text = dr.Item("Code").ToString
            txtDescription.Text = dr.Item("Name").ToString
            txtMaximum.Text = dr.Item("Maximum").ToString
            txtChildrenPer1Staff.Text = dr.Item("Text1").ToString
            txtMessage.Text = dr.Item("Comments").ToString
            ' Only the OSHC case changes the form. It maps the stored care type to combo item 0
            ' for after-school, 1 for before-school and 2 for vacation care. A DBNull or any other
            ' value leaves the combo's selection as it was.
            Select Case clsCentreDetails.CentreType
                Case TypeOfCentre.LongDayCare
                    type = TypeOfCare.LongDayCare
                Case TypeOfCentre.OSHC
                    If Not IsDBNull(dr.Item("TypeOfCare")) Then
                        type = CType(dr.Item("TypeOfCare"), Integer)
                        If type = TypeOfCare.AfterSchoolCare Then
                            cmbTOC.SelectedIndex = 0
                        ElseIf type = TypeOfCare.BeforeSchoolCare Then
                            cmbTOC.SelectedIndex = 1
                        ElseIf type = TypeOfCare.VacationalCare Then
                            cmbTOC.SelectedIndex = 2
                        End If
                    End If
                Case TypeOfCentre.PreSchool
                    type = TypeOfCare.PreSchoolCare
                Case TypeOfCentre.Occasional
                    type = TypeOfCare.OccasionalCare
            End Select
            Select Case clsCentreDetails.CentreType
                Case TypeOfCentre.LongDayCare

                Case TypeOfCentre.OSHC

                Case TypeOfCentre.Occasional

            End Select
        End If
        ' This runs in both add and edit mode, so a new OSHC class also gets the combo.
        Select Case clsCentreDetails.CentreType
            Case TypeOfCentre.OSHC
                lblTOC.Visible = True
                cmbTOC.Visible = True
            Case Else
                lblTOC.Visible = False
                cmbTOC.Visible = False
        End Select
    End Sub

    ''' <summary>
    ''' A new row joins the table only once the checks pass.
    ''' </summary>
    Private Sub btnSave_Click(sender As Object, e As EventArgs) Handles btnSave.Click
        Dim dt As DataTable
        Dim maximum As Integer
        dt = ds.Tables.Item("Class")
        ' A name of exactly 4 characters passes, and 3 is refused.
        If Len(txtDescription.Text) < 4 Then
            MsgBox("Please enter a valid name greater than 4 characters")
            Exit Sub
        End If
        If txtMaximum.Text = "" Then
            MsgBox("Please enter a valid maximum greater than 1")
            Exit Sub
        End If
        ' The whole text must be a whole number, so "1" or text that is not a number is refused
        ' and "2" passes.
        If Not Integer.TryParse(txtMaximum.Text, maximum) OrElse maximum <= 1 Then
            MsgBox("Please enter a valid maximum greater than 1")
            Exit Sub
        End If
        ' A new row gets its GUID, centre and Visible flag and joins the table before the user
        ' fields are written. The writes below then fill a new row and an edited row alike.
        If dr Is Nothing Then
            dr = dt.NewRow
            dr("ClassificationsGuid") = System.Guid.NewGuid.ToString
            dr("CentreGuid") = clsCentreDetails.CentreGUID
            dr("Visible") = True
            dt.Rows.Add(dr)
        End If
        dr("Code") = txtShortCode.Text
        dr("Name") = txtDescription.Text
        dr("Maximum") = maximum
        dr("Text1") = txtChildrenPer1Staff.Text
        dr("Comments") = txtMessage.Text
        dr("TypeID") = TypeOfClassification.ClassType
        ' Only the date is stored, as text, without the time of day.
        dr("ModifiedOn") = Today.ToString
        dr("ModifiedBy") = clsCentreDetails.KMLoginFullName
        Select Case clsCentreDetails.CentreType
            Case TypeOfCentre.LongDayCare
                dr("TypeOfCare") = TypeOfCare.LongDayCare
            Case TypeOfCentre.OSHC
                ' With no item selected (index -1), the TypeOfCare column is left as it was.
                If cmbTOC.SelectedIndex = 0 Then
                    dr("TypeOfCare") = TypeOfCare.AfterSchoolCare
                ElseIf cmbTOC.SelectedIndex = 1 Then
                    dr("TypeOfCare") = TypeOfCare.BeforeSchoolCare
                ElseIf cmbTOC.SelectedIndex = 2 Then
                    dr("TypeOfCare") = TypeOfCare.VacationalCare
                End If
            Case TypeOfCentre.Occasional
                dr("TypeOfCare") = TypeOfCare.OccasionalCare
            Case TypeOfCentre.PreSchool
                dr("TypeOfCare") = TypeOfCare.PreSchoolCare
            Case Else

        End Select
        Call SaveToDB()
    End Sub

    Private Sub SaveToDB()
        Dim da As Common.DbDataAdapter
        Dim dbCon As IDbConnection

        da = gblDBConnector.GetDataAdapter
        dbCon = gblDBConnector.GetDBConnection
        da = gblDBConnector.BuildDataAdapter(dbCon, "select * from Classifications", "Class")
        ' Update sends the rows the DataSet marks as added or modified. Setting DialogResult
        ' afterwards closes the dialog, and an exception from Update skips that step.
        da.Update(ds)
        Me.DialogResult = Windows.Forms.DialogResult.OK
    End Sub

    Private Sub btnClose_Click(sender As Object, e As EventArgs) Handles btnClose.Click
        ' Nothing has been written to the row at this point, because only Save writes the fields.
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
    End Sub
End Class
