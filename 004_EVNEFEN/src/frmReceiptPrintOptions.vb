' Lets the user email a family's receipt. On load it fills the email fields from that family's row
' and sets the subject from SubjectText. The email button then sends receipt number
' ReceiptNoToPrint for SingleFamilyGuid on a background task, locking the buttons until it ends.
' The caller must set these public fields before the form loads.
Imports System.Threading.Tasks
Imports System.Windows.Threading
Imports Serilog
Imports DordaNia.Services.Families.Receipts

Public Class frmReceiptPrintOptions

    Private WithEvents mReceiptandRefunds As ReceiptandRefunds

    Public ReceiptNoToPrint As Long
    Public SingleFamilyGuid As String
    Public SubjectText As String

    'Variables for handling running tasks in the background

    Private Sub frmReceiptPrintOptions_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Const FuncName As String = "Form Load"


        mReceiptandRefunds = New ReceiptandRefunds

        Me.Left = frmMDIParent.Left + 200
        Me.Top = frmMDIParent.Top + 200

        'Populate e-mails
        Me.RunOnLoaded(
            Sub()
                Dim sqlstr As String

                ' Backslashes and single quotes in the GUID are doubled before it is embedded in
                ' the quoted SQL literal.
                sqlstr = "Select  Email, Email2,IncludeEmail1, IncludeEmail2, concat(GuardiansFirstName, ' ', GuardiansSurname) as GuardiansName From Families Where FamilyGUID = '" & Replace(Replace(SingleFamilyGuid, "\", "\\"), "'", "''") & "'"

                'Firstly show the parent e-mail options if they exist
                Dim dtData As DataTable
                Dim drData As DataRow

                dtData = gblDBConnector.GetDataTable(sqlstr)
                ' FirstOrDefault returns Nothing when no family matches, so the email fields stay
                ' blank and only the subject is filled.
                drData = dtData.Select.FirstOrDefault

                ' The control updates go through Invoke so they run on the form's own thread.
                Me.Invoke(New MethodInvoker(
                        Sub()
                            If drData IsNot Nothing Then
                                txtGuardianEmail.Text = String.Format("{0}", drData("EMail"))
                                txtPartnerEmail.Text = String.Format("{0}", drData("EMail2"))
                                chkIncludeEmail2.Checked = BoolCheck(drData("IncludeEmail2"))
                            End If
                            Me.txtEmailSubject.Text = SubjectText
                        End Sub))
            End Sub)

    End Sub

    Private Sub BeginLongTask()
        Me.Invoke(New MethodInvoker(
            Sub()
                butEmail.Enabled = False
                butPrint.Enabled = False
                Me.UseWaitCursor = True
            End Sub))
    End Sub

    ''' <summary>
    ''' Paired with BeginLongTask. It is called from Finally, so the buttons come back even when
    ''' sending throws.
    ''' </summary>
    Private Sub FinishLongTask()
        Me.Invoke(New MethodInvoker(
            Sub()
                butEmail.Enabled = True
                butPrint.Enabled = True
                Me.UseWaitCursor = False
            End Sub))
    End Sub

    Private Sub butPrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles butPrint.Click

    End Sub

    Private Async Sub butEmail_Click(sender As Object, e As EventArgs) Handles butEmail.Click
        Const FuncName As String = "Email Button"

        Dim emailSucceeded As Boolean

        emailSucceeded = True

        Try

            BeginLongTask()

            ' Awaiting the Task.Run keeps the form responsive while sending, and the code after it
            ' resumes on the UI thread.
            Await Task.Run(
                Sub()
                    ' Apostrophes are removed from the message and the result is trimmed before it
                    ' is passed on.
                    mReceiptandRefunds.EmailFamilyReceipt("Receipt", ReceiptNoToPrint, SingleFamilyGuid, Me.txtEmailSubject.Text, Trim(Me.txtEmailMessage.Text.Replace("'", "")))
                End Sub)

        Catch ex As Exception
            ' Clearing the flag suppresses the "Sent" label and the completion dialog below.
            emailSucceeded = False
            Me.ShowErrorMessage(ex, "Unsuccessful")
        Finally
            FinishLongTask()
        End Try

        'Display 'Complete'
        If emailSucceeded = True Then Me.lblProgressText.Text = "Sent"
        ' Lets the "Sent" label repaint before the modal MsgBox blocks.
        Application.DoEvents()

        If emailSucceeded = True Then
            MsgBox("Receipt Sent", MsgBoxStyle.OkOnly, "Complete")
            ' On a modally shown form, setting DialogResult closes it and reports OK to the
            ' caller.
            Me.DialogResult = System.Windows.Forms.DialogResult.OK
        End If

    End Sub

End Class
