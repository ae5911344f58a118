''' <summary>
''' Collects a child's waiting-list dates and priority and writes them to that child's Children row.
''' The caller sets ChildID, ChildName and any existing dates or priority through the properties
''' before showing the form. Load fills the text boxes and a priority list drawn from
''' Classifications. Save validates both dates, runs the UPDATE and closes. PageCancelled is true
''' after Cancel or a load error and false after a successful save, and the caller reads it and the
''' updated properties once the form has closed.
''' </summary>
Public Class frmWaitingListGatherDates

    Private mlngChildID As Long
    Private mstrChildName As String
    Private mstrDateApplied As String
    Private mstrDateRequired As String
    ''' <summary>
    ''' Holds a Classifications ID, and 0 when no priority was chosen on save.
    ''' </summary>
    Private mlngPriority As Long
    Private mblnCancelled As Boolean


    Public Property ChildID() As Long
        Get
            ChildID = mlngChildID
        End Get
        Set(ByVal Value As Long)
            mlngChildID = Value
        End Set
    End Property


    Public Property ChildName() As String
        Get
            ChildName = mstrChildName
        End Get
        Set(ByVal Value As String)
            mstrChildName = Value
        End Set
    End Property


    Public Property DateApplied() As String
        Get
            DateApplied = mstrDateApplied
        End Get
        Set(ByVal Value As String)
            mstrDateApplied = Value
        End Set
    End Property


    Public Property DateRequired() As String
        Get
            DateRequired = mstrDateRequired
        End Get
        Set(ByVal Value As String)
            mstrDateRequired = Value
        End Set
    End Property


    Public Property Priority() As Long
        Get
            Priority = mlngPriority
        End Get
        Set(ByVal Value As Long)
            mlngPriority = Value
        End Set
    End Property


    Public Property PageCancelled() As Boolean
        Get
            PageCancelled = mblnCancelled
        End Get
        Set(ByVal Value As Boolean)

        End Set
    End Property

    Private Sub frmWaitingListGatherDates_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Try

            'on load
            mblnCancelled = False

            'stick the name of the child at the top of the screen
            'so that the user knows which child you are entering data for
            lblChildName.Text = mstrChildName

            'if we already have a date applied, display it
            'otherwise, default a value...
            If Len(mstrDateApplied) > 0 Then
                txtDateApplied.Text = mstrDateApplied
            Else
                ' With no stored date, the field defaults to today's date in the machine's short
                ' date format.
                txtDateApplied.Text = FormatDateTime(Now(), DateFormat.ShortDate)
            End If

            'we may already have a date required to display
            txtDateRequired.Text = mstrDateRequired

            ' Name is aliased to PriorityName so it matches the DisplayMember set below, and Code
            ' fixes the list order.
            Dim tbl As DataTable = Vars.gblDBConnector.GetDataTable("SELECT ID, Name as PriorityName FROM Classifications WHERE TypeID = " & TypeOfClassification.WaitingListPriorityType & " ORDER BY Code")
            tbl.TableName = "Priorities"
            ' A blank row with a null ID goes first so the user can pick no priority. Save turns
            ' that choice into NULL through the IsDBNull check.
            Dim newrow As DataRow = tbl.NewRow
            newrow.Item("ID") = DBNull.Value
            newrow.Item("PriorityName") = ""
            tbl.Rows.InsertAt(newrow, 0)
            ' Marks the inserted row as unchanged, so the table holds no pending addition.
            newrow.AcceptChanges()

            cmbPriority.DataSource = tbl
            cmbPriority.DisplayMember = "PriorityName"
            cmbPriority.ValueMember = "ID"

            cmbPriority.SelectedValue = mlngPriority

        Catch ex As Exception

            MsgBox("Unexpected error while loading form. " & Err.Description, MsgBoxStyle.Critical, "Error")

            ' Flags the form as cancelled so the caller treats a failed load the same as Cancel.
            mblnCancelled = True
            Me.Close()

        End Try

    End Sub


    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click

        mblnCancelled = True

        Me.Close()

    End Sub

    Private Sub cmdSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdSave.Click

        Try

            Dim strError As String = ""

            'assign entered values to variables
            mstrDateApplied = Trim(txtDateApplied.Text)
            mstrDateRequired = Trim(txtDateRequired.Text)
            ' Choosing the blank row gives DBNull, and having no selection at all gives Nothing.
            ' Both count as no priority.
            Dim blnNoPriority As Boolean = IsDBNull(cmbPriority.SelectedValue) OrElse cmbPriority.SelectedValue Is Nothing
            If blnNoPriority Then
                mlngPriority = 0
            Else
                mlngPriority = CType(cmbPriority.SelectedValue, Long)
            End If

            'check we have a decent applied date
            If Len(mstrDateApplied) = 0 Then
                ' Messages are added to one string so that every problem appears in a single
                ' message box.
                strError &= "Please provide a 'Date Applied'" & vbCr
            Else
                If Not IsDate(mstrDateApplied) Then
                    strError &= "The 'Date Applied' is not in a valid date format" & vbCr
                End If
            End If

            'check we have a decent required date
            If mstrDateRequired.Length = 0 Then
                strError &= "Please provide a 'Date Required'" & vbCr
            Else
                If Not IsDate(mstrDateRequired) Then
                    strError &= "The 'Date Required' is not in a valid date format" & vbCr
                End If
            End If

            ' The record is written only when both dates are present and pass IsDate.
            If strError.Length = 0 Then

                ' A blank priority writes NULL rather than 0. For example, choosing ID 3 writes
                ' "WaitListPriority = 3".
                Dim strSQL As String = "UPDATE Children SET WaitListDateApplied = " & FormatDateForDBEntry(mstrDateApplied) & ", WaitListDateRequired = " & FormatDateForDBEntry(mstrDateRequired) & ", WaitListPriority = " & IIf(blnNoPriority, "NULL", CStr(mlngPriority)) & " WHERE ID = " & mlngChildID

                Vars.gblDBConnector.ExecuteNonQuery(strSQL)

                'given we have a valid record, then assume we wont cancel without being prompted
                mblnCancelled = False

                Me.Close()

            Else

                MsgBox(strError, MsgBoxStyle.Information, "Mandatory Vales")

            End If

        Catch ex As Exception

            ' On a save error the form stays open and the flag is left as it was, so the user can
            ' retry or cancel.
            MsgBox("Unexpected error while saving. " & Err.Description, MsgBoxStyle.Critical, "Error")

        End Try

    End Sub
End Class
