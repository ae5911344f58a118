' Shows a modal grid of the guardians whose families have a visible child matching a given CRN, or
' sharing the CRN of a given child GUID, and returns the row the user double-clicks. The shared
' Select functions create the form, call a ShowDialog method that builds escaped SQL, loads the
' grid and the child's name, and then read SelectedGuardian before disposing of the form.
' SelectedGuardian stays Nothing unless a record row is double-clicked.
Imports MySql.Data.MySqlClient

Public Class frmSelectChildGuardian

    Private Const FamilyQuery = "Select GuardiansFirstName as GuardianFirstName,
	                                               GuardiansSurname as GuardianLastName,
	                                               CRN as GuardianCRN,
	                                               concat_ws(', ', GuardiansSurname, GuardiansFirstName) as GuardianName,
                                                   GuardiansDOB as GuardianDOB,
	                                               FamilyGuid
                                            From Families "
    ''' <summary>
    ''' Children with a null or empty CRN are excluded, so an empty CRN matches no family.
    ''' </summary>
    Private Const FamilyWhereByChildCrn = "Where FamilyGuid in (select FamilyGuid from children where IF(CRN Is null, 0, length(CRN)) > 0 And crn = '{0}' And visible = True)"
    ''' <summary>
    ''' This finds the child's CRN from its GUID and then matches every family with a child holding
    ''' that CRN. The visible check applies only to the child looked up by GUID.
    ''' </summary>
    Private Const FamilyWhereByChildGuid = "Where FamilyGuid in (select FamilyGuid from children where IF(CRN Is null, 0, length(CRN)) > 0 And CRN in (select CRN from children where ChildrenGuid = '{0}' And visible = True))"
    ''' <summary>
    ''' When several visible children share the CRN, the first by surname and then first name
    ''' supplies the label.
    ''' </summary>
    Private Const ChildNameQueryByChildCrn = "select concat_ws(' ',Surname,FirstName) as ChildName from children where CRN = '{0}' And visible = True Order By Surname, Firstname LIMIT 1"
    Private Const ChildNameQueryByChildGuid = "select concat_ws(' ',Surname,FirstName) as ChildName from children where ChildrenGuid = '{0}' And visible = True LIMIT 1"

    Private _selectedGuardian As GuardianDetails = Nothing

    Public Class GuardianDetails

        Private _name As String
        Private _firstName As String
        Private _lastName As String
        Private _familyGuid As String
        Private _guardianCRN As String
        Private _guardianDOB As Date

        Public ReadOnly Property Name As String
            Get
                ' Name is always built from the last and first names, for example "Smith, Jo". It
                ' is not read from the query's GuardianName column.
                Return $"{_lastName}, {_firstName}"
            End Get
        End Property

        Public Property FirstName As String
            Get
                Return _firstName
            End Get
            Protected Friend Set(value As String)
                _firstName = value
            End Set
        End Property

        Public Property LastName As String
            Get
                Return _lastName
            End Get
            Protected Friend Set(value As String)
                _lastName = value
            End Set
        End Property

        Public Property FamilyGuid As String
            Get
                Return _familyGuid
            End Get
            Protected Friend Set(value As String)
                _familyGuid = value
            End Set
        End Property
        Public Property CRN As String
            Get
                Return _guardianCRN
            End Get
            Protected Friend Set(value As String)
                _guardianCRN = value
            End Set
        End Property

        Public Property GuardianDateOfBirth As Date
            Get
                Return _guardianDOB
            End Get
            Set(value As Date)
                _guardianDOB = value
            End Set
        End Property

    End Class

    Public ReadOnly Property SelectedGuardian As GuardianDetails
        Get
            Return _selectedGuardian
        End Get
    End Property

    Private Sub LoadForm(ByVal familyQuery As String, ByVal childName As String)
        ' Clearing the previous pick means a form that is shown again never returns a stale
        ' guardian.
        _selectedGuardian = Nothing
        gdGuardians.DataSource = gblDBConnector.GetDataTable(familyQuery)
        lblChildName.Text = childName
    End Sub

    Private Sub gdGuardians_RowDoubleClick(sender As Object, e As Janus.Windows.GridEX.RowActionEventArgs) Handles gdGuardians.RowDoubleClick
        SetGuardianAndCloseDialog()
    End Sub

    Private Sub SetGuardianAndCloseDialog()
        ' Only record rows are accepted. Double-clicking any other row type leaves the dialog open
        ' with nothing selected.
        If gdGuardians.GetRow.RowType = Janus.Windows.GridEX.RowType.Record Then
            Dim RecordRow As DataRowView = gdGuardians.GetRow.DataRow

            ' Interpolating each cell turns DBNull into an empty string, and an empty date of
            ' birth becomes Date.MinValue.
            Dim selectedGuardian As New GuardianDetails With {
                .CRN = $"{RecordRow.Item("GuardianCRN")}",
                .FamilyGuid = $"{RecordRow.Item("FamilyGuid")}",
                .FirstName = $"{RecordRow.Item("GuardianFirstName")}",
                .LastName = $"{RecordRow.Item("GuardianLastName")}",
                .GuardianDateOfBirth = If(String.IsNullOrEmpty($"{RecordRow.Item("GuardianDOB")}"), Date.MinValue, RecordRow.Item("GuardianDOB"))
            }
            _selectedGuardian = selectedGuardian
            Me.Close()
        End If
    End Sub

    Private Function GetChildName(ByVal query As String) As String
        ' Interpolation makes a missing row or a null value an empty label rather than Nothing.
        Return $"{gblDBConnector.GetSQLValue(query)}"
    End Function

    Private Shared Function EscapeSqlValue(ByVal value As String) As String
        ' A Nothing value stays Nothing, and String.Format then inserts an empty string for it.
        If value Is Nothing Then Return Nothing
        Return MySqlHelper.EscapeString(value)
    End Function

    Public Sub ShowDialogByChildCrn(ByVal childCrn As String)
        ' The value is escaped before being formatted into the SQL text, because the queries are
        ' built by string substitution, not parameters.
        Dim safeChildCrn As String = EscapeSqlValue(childCrn)
        Dim queryChildName as string = GetChildName(string.format(ChildNameQueryByChildCrn, safeChildCrn))
        Dim queryFamilies as string = $"{FamilyQuery} {String.Format(FamilyWhereByChildCrn, safeChildCrn)}"
        LoadForm(queryFamilies, queryChildName)
        ' ShowDialog blocks until the form closes, so SelectedGuardian is final when this returns.
        ShowDialog()
    End Sub

    Public Sub ShowDialogByChildGuid(ByVal childGuid As String)
        Dim safeChildGuid As String = EscapeSqlValue(childGuid)
        Dim queryChildName as string = GetChildName(string.format(ChildNameQueryByChildGuid, safeChildGuid))
        Dim queryFamilies as string = $"{FamilyQuery} {String.Format(FamilyWhereByChildGuid, safeChildGuid)}"
        LoadForm(queryFamilies, queryChildName)
        ShowDialog()
    End Sub

    Public Shared Function SelectGuardianByChildCRN(ByVal childCrn As String) As GuardianDetails
        Using form As New frmSelectChildGuardian
            form.ShowDialogByChildCrn(childCrn)
            ' The Return value is read before Using disposes of the form, and it is Nothing if the
            ' user closed the dialog without choosing.
            Return form.SelectedGuardian
        End Using
    End Function

    Public Shared Function SelectGuardianByChildGuid(ByVal childGuid As String) As GuardianDetails
        Using form As New frmSelectChildGuardian
            form.ShowDialogByChildGuid(childGuid)
            Return form.SelectedGuardian
        End Using
    End Function

End Class
