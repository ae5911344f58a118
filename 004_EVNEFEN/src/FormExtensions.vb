Imports Serilog
Imports System.Runtime.CompilerServices
Imports System.Windows.Threading

Module FormExtensions
    ''' <summary>
    ''' Call this extension method to make sure that the given checked list box has all checkboxes unchecked.
    ''' </summary>
    <Extension>
    Public Sub UncheckAll(control As CheckedListBox)
        For Each index As Integer In control.CheckedIndices
            control.SetItemChecked(index, False)
        Next
    End Sub

    <Extension>
    Public Sub CheckItem(Of TItem)(control As CheckedListBox, predicate As Func(Of TItem, Boolean))
        For i = 0 To control.Items.Count - 1
            ' CType throws if an item is not a TItem. Items that fail the predicate are left as
            ' they are, never unchecked.
            Dim item = CType(control.Items(i), TItem)

            If predicate.Invoke(item) Then
                control.SetItemChecked(i, True)
            End If
        Next
    End Sub

    ''' <summary>
    ''' Shows confirmation message, returns the button that was clicked (Yes or No)
    ''' </summary>
    <Extension>
    Public Function ShowConfirm(form As Form, message As String, Optional ByVal title As String = "Confirmation") As DialogResult
        Return MessageBox.Show(form, message, title, MessageBoxButtons.YesNo, MessageBoxIcon.Question)
    End Function

    ''' <summary>
    ''' Shows an Unsuccessful message
    ''' </summary>
    ''' <param name="sourceForm">The Form of which the Exception occured in</param>
    ''' <param name="ex">The Exception that was caught</param>
    ''' <param name="title">Custom Title, Optional</param>
    <Extension>
    Sub ShowErrorMessage(sourceForm As Form, ex As Exception, Optional title As String = "Unsuccessful")
        ' The full exception goes to the log, while the dialog shows only messages.
        Log.Error(ex, "Generic Error {formName}", sourceForm.Name)

        Dim message As String = ex.Message

        ' Message priority is an aggregate inner exception's messages, then a single inner
        ' exception's message, then the outer message. Only one level of nesting is looked at.
        Dim inner = ex.InnerException
        If inner IsNot Nothing Then
            message = inner.Message
        End If

        Dim innerAggregate As AggregateException = TryCast(ex.InnerException, AggregateException)

        If innerAggregate IsNot Nothing Then
            message = String.Join(Environment.NewLine, innerAggregate.InnerExceptions.Select(Function(e) e.Message))
        End If

        Call sourceForm.ShowErrorMessage(message, title)
    End Sub

    ''' <summary>
    ''' Shows an ERROR message, thread-safe so it won't crash the thread if called from other threads
    ''' </summary>
    ''' <param name="errorMessage">Main message to show</param>
    ''' <param name="title">Title for the MessageBox</param>
    <Extension>
    Sub ShowErrorMessage(form As Form, errorMessage As String, Optional title As String = "Unsuccessful")
        ' Off the UI thread, Invoke blocks the caller until the dialog closes, and the given form
        ' owns it. On the UI thread, frmMDIParent.Instance owns it.
        If form.InvokeRequired Then
            form.Invoke(Sub()
                            MessageBox.Show(form, errorMessage, title, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                        End Sub)

            Exit Sub
        End If

        MessageBox.Show(frmMDIParent.Instance, errorMessage, title, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
    End Sub

    ''' <summary>
    ''' The form forms of the calls below, as written inside a form: ShowErrorMessage(Me, ...).
    ''' </summary>
    <Extension>
    Public Function ShowConfirm(form As Form, sourceForm As Form, message As String, Optional ByVal title As String = "Confirmation") As DialogResult
        Return sourceForm.ShowConfirm(message, title)
    End Function

    <Extension>
    Sub ShowErrorMessage(form As Form, sourceForm As Form, ex As Exception, Optional title As String = "Unsuccessful")
        sourceForm.ShowErrorMessage(ex, title)
    End Sub

    <Extension>
    Sub ShowErrorMessage(form As Form, sourceForm As Form, errorMessage As String, Optional title As String = "Unsuccessful")
        sourceForm.ShowErrorMessage(errorMessage, title)
    End Sub

    <Extension>
    Public Sub RunOnLoaded(form As Form, sourceForm As Form, action As Action)
        sourceForm.RunOnLoaded(action)
    End Sub

    <Extension>
    Public Sub RunOnLoaded(form As Form, sourceForm As Form, action As Func(Of Task))
        sourceForm.RunOnLoaded(action)
    End Sub

    ''' <summary>
    ''' Utility extension method that executes a given action when the form is first loaded.
    ''' </summary>
    <System.Runtime.CompilerServices.Extension()>
    Public Sub RunOnLoaded(form As Form, action As Action)
        ' A WinForms timer (Mono's message loop never runs a WPF DispatcherTimer). It ticks on the
        ' UI thread once the pending messages (the rest of Load, layout) are handled, and is
        ' disposed at its first tick so the action runs only once. Call it from the UI thread.
        Dim timer As New System.Windows.Forms.Timer With {.Interval = 1}
        AddHandler timer.Tick, Sub()
                                   timer.Dispose()
                                   action?.Invoke()
                               End Sub
        timer.Start()
    End Sub

    ''' <summary>
    ''' Utility extension method that executes a given action when the form is first loaded.
    ''' </summary>
    <System.Runtime.CompilerServices.Extension()>
    Public Sub RunOnLoaded(form As Form, action As Func(Of Task))
        Dim timer As New System.Windows.Forms.Timer With {.Interval = 1}
        AddHandler timer.Tick, Async Sub()
                                   timer.Dispose()
                                   Await action()
                               End Sub
        timer.Start()
    End Sub
End Module
