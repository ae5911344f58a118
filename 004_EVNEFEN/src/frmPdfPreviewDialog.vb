' Shows a modal preview of a MigraDoc document, which is either given directly or produced by a
' task that may not have started yet. From the preview the user can page, zoom, save to PDF,
' print, or pass the document to an email callback. The shared ShowDocumentDialog overloads set
' the document or the generator before showing the form, and Load then either fills the preview at
' once or defers generation until loading finishes. Generation and email are wrapped in
' BeginLongTask and FinishLongTask, which toggle isWorking, the flag FormClosing checks before
' refusing to close. Save, print and email each work on a clone of the previewed document.
Imports MigraDoc.DocumentObjectModel
Imports MigraDoc.Rendering
Imports MigraDoc.Rendering.Forms
Imports System.Threading.Tasks
Imports System.Windows.Threading
Imports System.Drawing.Printing

Public Class frmPdfPreviewDialog

    ''' <summary>
    ''' Keys are the Zoom values applied to the preview and the strings are the combo box captions,
    ''' bound in Load through DisplayMember "Value" and ValueMember "Key".
    ''' </summary>
    Private ZoomDataSource As New Dictionary(Of Zoom, String) From {
        {Zoom.OriginalSize, "Original Size"},
        {Zoom.FullPage, "Full Page"},
        {Zoom.BestFit, "Best Fit"},
        {Zoom.Percent25, "25 %"},
        {Zoom.Percent50, "50 %"},
        {Zoom.Percent75, "75 %"},
        {Zoom.Percent100, "100 %"},
        {Zoom.Percent150, "150 %"},
        {Zoom.Percent200, "200 %"},
        {Zoom.Percent400, "400 %"}}
    ''' <summary>
    ''' Reads and writes the button's Visible flag directly, so callers can set it before the dialog
    ''' is shown.
    ''' </summary>
    Public Property ShowSendEmailButton As Boolean
        Get
            Return btnSendEmail.Visible
        End Get
        Set(value As Boolean)
            btnSendEmail.Visible = value
        End Set
    End Property
    ''' <summary>
    ''' Optional callback; when it is Nothing, the email button does nothing, and otherwise the
    ''' dialog stays busy until the returned task completes.
    ''' </summary>
    Public OnSendEmail As Func(Of SendEmailEventArgs, Task)
    Public document As Document
    ''' <summary>
    ''' When set, this wins over document in Load, and it may be a cold task that OnUpdateDocument
    ''' starts itself.
    ''' </summary>
    Public documentGenerator As Task(Of Document)
    Private Sub frmPdfPreviewDialog_Load(sender As Object, e As EventArgs) Handles MyBase.Load


        ' ToList turns the dictionary into a list of KeyValuePair items, which is the type
        ' cboxZoom_DropDownClosed casts SelectedItem back to.
        cboxZoom.ComboBox.DataSource = ZoomDataSource.ToList
        cboxZoom.ComboBox.DisplayMember = "Value"
        cboxZoom.ComboBox.ValueMember = "Key"
        If Not documentGenerator Is Nothing Then
            ' Generation waits until the form has finished loading, so the progress bar shows
            ' instead of Load blocking.
            Me.RunOnLoaded(Sub() OnUpdateDocument(Me, EventArgs.Empty))
        Else
            SetDocument(document)
        End If
    End Sub
    ''' <summary>
    ''' Goes through Invoke because it is called both from Load on the UI thread and from the
    ''' Task.Run worker in OnUpdateDocument.
    ''' </summary>
    Private Sub SetDocument(document As Document)
        Me.Invoke(New MethodInvoker(Sub()
                                Me.DocumentPreview1.Document = document
                            End Sub))
    End Sub
    Private Sub UpdatePageCounter()
        ' For example, page 2 of 5 at BestFit reads "2 of 5 [BestFit]", since the Zoom enum prints
        ' its member name.
        tsLabelPageCount.Text = $"{DocumentPreview1.Page} of {DocumentPreview1.PageCount} [{DocumentPreview1.Zoom}]"
    End Sub

    Private Sub tsbSave_Click(sender As Object, e As EventArgs) Handles tsbSave.Click
        saveFileDialog.InitialDirectory = Environment.GetFolderPath(Environment.SpecialFolder.MyDocuments)

        If (saveFileDialog.ShowDialog = DialogResult.OK) Then

            Try
                Using stream As System.IO.Stream = saveFileDialog.OpenFile()
                    If stream IsNot Nothing Then
                        ' The renderer gets a clone, not the document object the preview control
                        ' holds.
                        Dim pdfRenderer = New PdfDocumentRenderer With {
                            .Document = DocumentPreview1.Document.Clone
                        }
                        pdfRenderer.RenderDocument()
                        ' True asks the renderer to close the stream after writing, and the Using
                        ' block disposes it as well.
                        pdfRenderer.Save(stream, True)
                        Const sCaption As String = "Info"
                        If MessageBox.Show("File saved successfully. Do you wish to open file ?", sCaption, MessageBoxButtons.YesNo, MessageBoxIcon.Information) = DialogResult.Yes Then
                            ' Starting the saved path opens it with whatever application is
                            ' associated with the file type.
                            Process.Start(saveFileDialog.FileName)
                        End If

                    End If
                End Using
            Catch ex As Exception
                Me.ShowErrorMessage(ex, "Unsuccessful")
            End Try

        End If
    End Sub

    Public Shared Sub ShowDocumentDialog(document As Document)
        ' The dialog is disposed as soon as the modal window closes.
        Using dialog As New frmPdfPreviewDialog With {.document = document}
            dialog.ShowDialog()
        End Using
    End Sub
    Public Shared Sub ShowDocumentDialog(documentGenerator As Task(Of Document))
        Using dialog As New frmPdfPreviewDialog With {.documentGenerator = documentGenerator}
            dialog.ShowDialog()
        End Using
    End Sub
    Private Sub BeginLongTask()
        ' The flag is set on the calling thread, while the control changes are marshalled to the
        ' UI thread.
        isWorking = True
        Me.Invoke(New MethodInvoker(Sub()
                                Me.Panel1.Enabled = False
                                Me.DocumentPreview1.Enabled = False
                                tspbarLoading.Visible = True
                                Me.UseWaitCursor = True
                            End Sub))
    End Sub
    Private Sub FinishLongTask()
        isWorking = False
        Me.Invoke(New MethodInvoker(Sub()
                                Me.Panel1.Enabled = True
                                Me.DocumentPreview1.Enabled = True
                                tspbarLoading.Visible = False
                                Me.UseWaitCursor = False
                            End Sub))

    End Sub
    Private isWorking As Boolean = False
    Private Sub frmPdfPreviewDialog_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        ' While a long task runs, closing is cancelled, which is why OnUpdateDocument clears
        ' isWorking before calling Close.
        If (isWorking) Then
            e.Cancel = True
            Me.ShowErrorMessage("I still doing some working here, wait a bit please.", "Unsuccessful")
        End If

    End Sub

    Private Sub btnNextPage_Click(sender As Object, e As EventArgs) Handles btnNextPage.Click
        DocumentPreview1.NextPage()
    End Sub

    Private Sub btnPreviousPage_Click(sender As Object, e As EventArgs) Handles btnPreviousPage.Click
        DocumentPreview1.PrevPage()
    End Sub

    Private Sub cboxZoom_DropDownClosed(sender As Object, e As EventArgs) Handles cboxZoom.DropDownClosed
        If (cboxZoom.SelectedItem IsNot Nothing) Then
            ' The cast relies on the items being the KeyValuePair list bound in Load.
            Dim SelectedItem = DirectCast(cboxZoom.SelectedItem, KeyValuePair(Of Zoom, String))
            DocumentPreview1.Zoom = SelectedItem.Key
        End If
    End Sub

    Private Sub btnPrint_Click(sender As Object, e As EventArgs) Handles btnPrint.Click
        ' The page range defaults to the whole document, from 1 to PageCount, and print-to-file
        ' starts ticked.
        Dim dialog = New PrintDialog With {
            .AllowSomePages = True,
            .ShowHelp = False,
            .AllowPrintToFile = True,
            .PrinterSettings = New PrinterSettings With {
            .Collate = True,
            .PrintToFile = True,
            .MinimumPage = 1,
            .MaximumPage = Me.DocumentPreview1.PageCount,
            .FromPage = 1,
            .ToPage = Me.DocumentPreview1.PageCount
            }
        }
        If (dialog.ShowDialog() <> DialogResult.OK) Then Exit Sub
        ' Prints a clone using the settings from the dialog, including any page range the user
        ' chose.
        Dim printer = New PdfSharpPrintDocument(DocumentPreview1.Document.Clone)
        printer.Print(dialog.PrinterSettings)
    End Sub

    Private Sub DocumentPreview1_PageChanged(sender As Object, e As System.EventArgs) Handles DocumentPreview1.PageChanged
        UpdatePageCounter()
    End Sub

    Private Sub DocumentPreview1_ZoomChanged(sender As Object, e As System.EventArgs) Handles DocumentPreview1.ZoomChanged
        UpdatePageCounter()
    End Sub

    Private Async Sub OnUpdateDocument(sender As Object, e As EventArgs)
        Try

            BeginLongTask()
            Await Task.Run(Sub()
                               ' A task built with New Task is still in the Created state and must
                               ' be started here, while one already running is only waited on.
                               If (documentGenerator.Status = TaskStatus.Created) Then
                                   documentGenerator.Start()
                               End If
                               ' Wait wraps a generator failure in an AggregateException, which
                               ' reaches the Catch below once the Await completes.
                               documentGenerator.Wait()
                               SetDocument(documentGenerator.Result)
                           End Sub)
        Catch ex As Exception
            Me.ShowErrorMessage(ex, "Unsuccessful")
            ' isWorking is cleared first so that FormClosing does not cancel this Close, and
            ' FinishLongTask then runs in Finally.
            isWorking = False
            Me.Close()
        Finally
            FinishLongTask()
        End Try

    End Sub

    Private Async Sub btnSendEmail_Click(sender As Object, e As EventArgs) Handles btnSendEmail.Click
        If Me.OnSendEmail IsNot Nothing Then
            Try
                BeginLongTask()
                ' Awaiting keeps the form busy and blocks closing until the callback's task
                ' finishes or throws.
                Await OnSendEmail(New SendEmailEventArgs(DocumentPreview1.Document.Clone))
            Catch ex As Exception
                Me.ShowErrorMessage(ex, "Unsuccessful")
            Finally
                FinishLongTask()
            End Try
        End If

    End Sub
End Class
