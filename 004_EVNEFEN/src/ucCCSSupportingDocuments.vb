' A Windows Forms control where the user picks local files, tags each with a document type and
' queues them in a grid for upload; a second grid shows documents the host passes in through
' LoadDocuments. The queue is a DataTable bound to gdNewSupportingDocuments. It is created on Load
' and replaced with a fresh empty table whenever the queue is cleared. Adding a file takes three
' steps: select the file, choose a type and optionally edit the name, then add it. The host fills
' the type list with SetDocumentTypes, handles UploadDocumentsRequested, and then reads the queue
' with ParseDocumentsAsCCSDocs or GetNewDocuments.
Imports System.ComponentModel
Imports System.IO
Imports System.Text.RegularExpressions
Imports System.Windows.Threading
Imports VALLANOR.CCS.Client.Entities.Common
Imports KMPlatform.Extensions

Public Class ucCCSSupportingDocuments
    Public Event UploadDocumentsRequested()

    Private _showUploadDocumentsButton As Boolean = True
    ''' <summary>
    ''' Stays Nothing until Load runs, and the property setters use it only to choose between Invoke
    ''' and a direct write.
    ''' </summary>
    Private uiDispatcher As Dispatcher

    <DefaultValue(True)>
    Public Property IsUploadedDocumentsVisible() As Boolean
        Get
            Return gdSupportingDocuments.Visible
        End Get
        Set(value As Boolean)
            ' After Load, the change is marshalled through Invoke to the control's thread; before
            ' Load the grid is set directly.
            If uiDispatcher IsNot Nothing Then
                Me.Invoke(New MethodInvoker(Sub() Me.gdSupportingDocuments.Visible = value))
            Else
                gdSupportingDocuments.Visible = value
            End If
        End Set
    End Property

    <DefaultValue(True)>
    Public Property ShowUploadDocumentButton() As Boolean
        Get
            Return _showUploadDocumentsButton
        End Get
        Set(value As Boolean)
            ' The flag is stored separately because list changes also show and hide this button,
            ' and btnAddNewDocument_Click reads the flag to decide whether it reappears.
            _showUploadDocumentsButton = value

            If uiDispatcher IsNot Nothing Then
                Me.Invoke(New MethodInvoker(Sub() Me.btnUploadDocuments.Visible = value))
            Else
                btnUploadDocuments.Visible = value
            End If
        End Set
    End Property

    Private Sub ucCCSSupportingDocuments_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        uiDispatcher = System.Windows.Threading.Dispatcher.CurrentDispatcher

        ' The table starts empty with the five columns that adding, parsing and copying rely on.
        Me.gdNewSupportingDocuments.DataSource = CreateSupportingDocumentListTemplate()
    End Sub

    Public Sub SetDocumentTypes(documents As IReadOnlyDictionary(Of String, String))
        SetDocumentTypes(documents.AsEnumerable())
    End Sub

    Public Sub SetDocumentTypes(documents As IEnumerable(Of KeyValuePair(Of String, String)))
        cbDocumentTypes.ValueMember = "Key"
        cbDocumentTypes.DisplayMember = "Value"

        ' The resulting table must have Key and Value columns, because the placeholder row below
        ' writes to them.
        Dim dataTable = documents.ToDataTableWithKeyInValueColumn()

        Dim firstRow = dataTable.NewRow()
        firstRow.Item("Key") = String.Empty
        firstRow.Item("Value") = "(Select)"

        ' The "(Select)" row with an empty key sits at index 0, which the add handler treats as no
        ' choice and which the reset returns to.
        dataTable.Rows.InsertAt(firstRow, 0)

        cbDocumentTypes.DataSource = dataTable
    End Sub

    Private Sub btnRemoveAllDocumentsToUpload_Click(sender As Object, e As EventArgs) Handles btnRemoveAllDocumentsToUpload.Click
        Dim answer = Me.ParentForm.ShowConfirm("Are you sure?", "Confirmation")

        ' Any answer other than Yes leaves the queue untouched.
        If answer <> DialogResult.Yes Then Exit Sub

        gdNewSupportingDocuments.DataSource = CreateSupportingDocumentListTemplate()

        btnUploadDocuments.Visible = False
        btnRemoveAllDocumentsToUpload.Visible = False
    End Sub

    Private Sub btnSelectDocument_Click(sender As Object, e As EventArgs) Handles btnSelectDocument.Click
        ' Cancelling the dialog leaves the type and name inputs disabled.
        If dialogSupportingDocument.ShowDialog() <> DialogResult.OK Then Exit Sub

        EnableNewSupportingDocumentOptions()

        cbDocumentTypes.Focus()

        Dim selectedFile = dialogSupportingDocument.FileName

        txtDocumentName.Text = Path.GetFileName(selectedFile)
        ' Text shows only the file name, which the user may edit to change the stored name, while
        ' Tag keeps the full path for reading the file later.
        txtDocumentName.Tag = selectedFile
    End Sub

    Private Sub btnAddNewDocument_Click(sender As Object, e As EventArgs) Handles btnAddNewDocument.Click
        ' Index 0 is the placeholder and -1 means nothing is selected, so both cases block the
        ' add.
        If cbDocumentTypes.SelectedIndex <= 0 Then
            MessageBox.Show("Select the document type.", "Validation", MessageBoxButtons.OK, MessageBoxIcon.Information)

            Exit Sub
        End If

        Dim supportingDocumentsTable = CType(gdNewSupportingDocuments.DataSource, DataTable)
        Dim file As New FileInfo(CStr(txtDocumentName.Tag))

        ' The name that will be stored is checked against names already listed. It is escaped
        ' because it sits inside a quoted filter expression.
        If supportingDocumentsTable.Select($"fileName = '{RemoveSpecialCharacters(If(String.IsNullOrEmpty(txtDocumentName.Text), file.Name, txtDocumentName.Text)).EscapeToSql()}'").Count > 0 Then
            MessageBox.Show("Document already in the list, please change its name..", "Validation", MessageBoxButtons.OK, MessageBoxIcon.Information)

            Exit Sub
        End If

        Dim newRow = supportingDocumentsTable.NewRow()

        ' documentType stores the display text of the chosen row, and documentTypeId stores its
        ' key.
        newRow("documentType") = CType(cbDocumentTypes.SelectedItem, DataRowView)("Value")
        newRow("documentTypeId") = cbDocumentTypes.SelectedValue
        ' An empty name falls back to the file's own name. For example, "Invoice #3 (final).pdf"
        ' is stored as "Invoice 3 (final).pdf", the same cleaned value the duplicate check
        ' compared.
        newRow("fileName") = RemoveSpecialCharacters(If(String.IsNullOrEmpty(txtDocumentName.Text), file.Name, txtDocumentName.Text))
        newRow("filePath") = file.FullName
        newRow("mimeType") = CCSHelpers.GetMineTypeFromFileExtension(file.Extension)

        supportingDocumentsTable.Rows.Add(newRow)

        ResetNewSupportingDocumentOptions()

        ' The upload button follows ShowUploadDocumentButton, while the clear-all button appears
        ' whenever the queue has a row.
        Me.btnUploadDocuments.Visible = _showUploadDocumentsButton
        Me.btnRemoveAllDocumentsToUpload.Visible = True
    End Sub

    Private Sub btnCancelAddDocument_Click(sender As Object, e As EventArgs) Handles btnCancelAddDocument.Click
        ResetNewSupportingDocumentOptions()
    End Sub

    Private Sub btnUploadDocuments_Click(sender As Object, e As EventArgs) Handles btnUploadDocuments.Click
        RaiseUploadDocumentsRequested()
    End Sub

    Private Sub EnableNewSupportingDocumentOptions()
        cbDocumentTypes.Enabled = True
        txtDocumentName.Enabled = True
        btnAddNewDocument.Visible = True
        btnCancelAddDocument.Visible = True
    End Sub

    Private Sub ResetNewSupportingDocumentOptions()
        cbDocumentTypes.SelectedIndex = 0
        txtDocumentName.Text = String.Empty
        txtDocumentName.Tag = String.Empty
        cbDocumentTypes.Enabled = False
        txtDocumentName.Enabled = False
        btnAddNewDocument.Visible = False
        btnCancelAddDocument.Visible = False
    End Sub

    Private Function CreateSupportingDocumentListTemplate() As DataTable
        Dim documentDataTable = New DataTable()

        documentDataTable.Columns.Add("documentType", GetType(String))
        documentDataTable.Columns.Add("documentTypeId", GetType(String))
        documentDataTable.Columns.Add("fileName", GetType(String))
        documentDataTable.Columns.Add("filePath", GetType(String))
        documentDataTable.Columns.Add("mimeType", GetType(String))

        Return documentDataTable
    End Function

    Private Sub RaiseUploadDocumentsRequested()
        RaiseEvent UploadDocumentsRequested()
    End Sub

    ''' <summary>
    ''' Builds one SupportingDocument per queued row, each stamped with the same sourceId, and reads
    ''' file bytes from filePath at call time. Returns an empty array when no table is bound.
    ''' </summary>
    Public Function ParseDocumentsAsCCSDocs(sourceId As String) As IList(Of SupportingDocument)
        Dim supportingDocuments As New List(Of SupportingDocument)
        Dim supportingDocumentsTable = CType(gdNewSupportingDocuments.DataSource, DataTable)

        If supportingDocumentsTable Is Nothing Then
            Return supportingDocuments.ToArray()
        End If

        For Each row As DataRow In supportingDocumentsTable.Rows
            Dim supportingDocument As New SupportingDocument()

            supportingDocument.DocumentType = CStr(row("documentTypeId"))
            supportingDocument.FileName = CStr(row("fileName"))
            supportingDocument.MIMEType = CStr(row("mimeType"))
            supportingDocument.Id = sourceId

            Try
                supportingDocument.FileContent = File.ReadAllBytes(CStr(row("filePath")))
            Catch ex As Exception
                ' If one file cannot be read, the whole call fails with a message naming it, and
                ' documents built so far are discarded.
                Throw New Exception($"Error to read the document {supportingDocument.FileName} with message {ex.Message}")
            End Try

            supportingDocuments.Add(supportingDocument)
        Next

        Return supportingDocuments.ToArray()
    End Function

    Public Function GetNewDocuments() As DataTable
        Dim supportingDocumentsTable = CType(gdNewSupportingDocuments.DataSource, DataTable)

        ' Callers get a copy, so changing it does not alter the bound grid. Before Load, no table
        ' is bound and the result is Nothing.
        Return supportingDocumentsTable?.Copy()
    End Function

    Public Sub LoadDocuments(documents As DataTable)
        Me.gdSupportingDocuments.DataSource = documents
    End Sub

    Public Sub ResetNewDocumentsUI()
        ResetNewSupportingDocumentOptions()

        Me.gdNewSupportingDocuments.DataSource = CreateSupportingDocumentListTemplate()

        Me.btnUploadDocuments.Visible = False
        Me.btnRemoveAllDocumentsToUpload.Visible = False
    End Sub

    ''' <summary>
    ''' Each run of characters other than ASCII letters, digits, parentheses, whitespace,
    ''' underscore, period and hyphen is removed, so "Résumé.pdf" becomes "Rsum.pdf".
    ''' </summary>
    Private Function RemoveSpecialCharacters(input As String) As String
        Return Regex.Replace(input, "[^a-zA-Z0-9\(\)\s_.-]+", "", RegexOptions.Compiled)
    End Function
End Class
