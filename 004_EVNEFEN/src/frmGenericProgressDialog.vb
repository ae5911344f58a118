Imports System.Windows.Threading

Public Class frmGenericProgressDialog


    ' Handles form closing with progress dialog
    Private CanBeClosed As Boolean = True

    Public ProcessTask As Task

    Private Sub frmGenericProgressDialog_Load(sender As Object, e As EventArgs) Handles Me.Load


        Me.RunOnLoaded(
    Sub()
        ' Started only once the form has loaded, so the task's progress calls find the form
        ' shown. The task must not already be started, or Start throws.
        ProcessTask?.Start()
    End Sub)

    End Sub

    ''' <summary>
    ''' This function shows the progress bar.
    ''' </summary>
    ''' <param name="progressBarMaxValue"></param>
    Public Sub BeginProgress(ByVal progressBarMaxValue As Integer)

        'Show the progress bar with specified max value.
        Me.Invoke(New MethodInvoker(Sub()

                                Me.CanBeClosed = False
                                Me.btnClose.Visible = False
                                Me.pgbProgress.Maximum = progressBarMaxValue

                            End Sub))

    End Sub

    Public Sub FinishProgress()

        'complete the progress bar.
        Me.Invoke(New MethodInvoker(Sub()

                                Me.CanBeClosed = True
                                Me.btnClose.Visible = True

                                Me.pgbProgress.Value = Me.pgbProgress.Maximum

                            End Sub))

    End Sub

    Public Sub AddMessage(ByVal message As String)

        'Add message in listbox.
        Me.Invoke(New MethodInvoker(Sub()

                                Dim idx As Integer
                                idx = Me.lsbProgress.Items.Add(message)
                                ' Selecting the new item scrolls the list to it.
                                Me.lsbProgress.SelectedIndex = idx

                            End Sub))

    End Sub

    Public Sub IncrementProgress(Optional ByVal value As Integer = 1)

        'Increase the progress bar value.
        Me.Invoke(New MethodInvoker(Sub()

                                ' Stops one short of Maximum; FinishProgress fills the bar.
                                If (Me.pgbProgress.Value + value) < Me.pgbProgress.Maximum Then

                                    Me.pgbProgress.Increment(value)

                                End If

                            End Sub))

    End Sub

    Private Sub frmGenericProgressDialog_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing

        ' Blocks every close, including the title bar button, while progress runs.
        If Not Me.CanBeClosed Then

            e.Cancel = True

        End If

    End Sub

    Private Sub btnClose_Click(sender As Object, e As EventArgs) Handles btnClose.Click

        If Me.CanBeClosed Then

            Me.Close()

        End If

    End Sub

    Private Sub btnCancel_Click(sender As Object, e As EventArgs) Handles btnCancel.Click

        Me.Close()

    End Sub

End Class
