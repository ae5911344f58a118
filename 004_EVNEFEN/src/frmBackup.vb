' Backs up the database file to a folder the user picks, either as a plain copy or inside a zip
' archive. On load, the saved folder is read from the UserDefaults row keyed 'BackupScreen', and
' that row is created if it is missing. Picking a folder writes it back to the same row and to
' strDistinationFolder. The backup click reads that field, checks the drive and folder, then
' copies or zips gblXMLDB.DatabaseLocation.
Imports System.IO
Imports System.IO.Compression
Imports EVNEFEN.Vars

Public Class frmBackup
    ''' <summary>
    ''' Destination folder shared by all three handlers; it starts as the saved value and is
    ''' replaced whenever a non-empty folder is chosen.
    ''' </summary>
    Dim strDistinationFolder As String = ""
    Dim strDistinationFilename As String = ""
    Dim strFileCurrentLocation As String = ""
    Dim strFileName As String = ""

    Private Sub frmBackup_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Dim blnAddRecord As Boolean = False
        Dim _conn As New MySql.Data.MySqlClient.MySqlConnection(gblConnectionString)
        Dim _reader As MySql.Data.MySqlClient.MySqlDataReader = gblDBConnector.GetDataReader("Select * from UserDefaults Where UserCurrentLocation = 'BackupScreen' ", _conn)

        If _reader.Read Then
            strDistinationFolder = dbNullCheck(_reader.Item("UserOption6"))
            blnAddRecord = True
        End If
        _conn.Dispose()
        _reader.Close()
        ' Inserting the row when none exists gives the Update in butSelectDistination_Click a row
        ' to change.
        If Not blnAddRecord Then
            gblDBConnector.ExecuteNonQuery("Insert into UserDefaults  (UserCurrentLocation) Values ('BackupScreen') ")
        End If

        txtDistinationFolder.Text = strDistinationFolder

    End Sub

    Private Sub butSelectDistination_Click(sender As Object, e As EventArgs) Handles butSelectDistination.Click
        Dim fileDialog As FolderBrowserDialog = New FolderBrowserDialog()
        fileDialog.RootFolder = Environment.SpecialFolder.Desktop
        fileDialog.SelectedPath = txtDistinationFolder.Text
        fileDialog.Description = "Select Drive For Backup"

        If fileDialog.ShowDialog() = DialogResult.OK Then
            txtDistinationFolder.Text = Trim(fileDialog.SelectedPath)
        End If

        ' This runs even when the dialog is cancelled, so an existing non-empty path is written
        ' again unchanged.
        If txtDistinationFolder.Text.Length > 0 Then
            ' EscapeString escapes the backslashes and quotes in the path so it survives inside
            ' the SQL string literal.
            gblDBConnector.ExecuteNonQuery("Update UserDefaults set UserOption6 = '" & MySql.Data.MySqlClient.MySqlHelper.EscapeString(txtDistinationFolder.Text) & "' Where UserCurrentLocation ='BackupScreen'")
            strDistinationFolder = txtDistinationFolder.Text
        End If

        fileDialog.Dispose()

    End Sub


    Private Sub butBackup_Click(sender As Object, e As EventArgs) Handles butBackup.Click
        ' The first three characters are the drive root, e.g. "E:\Backups" gives "E:\". An empty
        ' folder gives "", which Exists reports as missing, so the backup stops here.
        If IO.Directory.Exists(Mid(strDistinationFolder, 1, 3)) = False Then
            MsgBox("Destination Device is not attached or visible to this computer.", MsgBoxStyle.OkOnly, "Sorry - Can Not Start Backup.")
            Exit Sub
        End If

        If Len(Trim(strDistinationFolder)) Then
            If CountCharacter("\", strDistinationFolder) > 1 Then
                MsgBox("Destination Directory not found on this device.", MsgBoxStyle.OkOnly, "Really . . ")

                Exit Sub
            Else

                ' CreateDirectory builds every missing level and does nothing if the folder
                ' already exists, so the check below only fails when creation did not take effect.
                System.IO.Directory.CreateDirectory(strDistinationFolder)
                If System.IO.Directory.Exists(strDistinationFolder) = False Then
                    MsgBox("Destination Directory not found on this device." & ControlChars.NewLine & "Try Selecting or Creating New Folder", MsgBoxStyle.OkOnly, "Error - Try Again ")
                    Exit Sub
                End If
            End If

        End If

        Dim bolBackupWasSuccessful As Boolean = True

        lblPleaseWait.Visible = True
        lblPleaseWait.Text = "Executing the backup..."
        ' Lets the label repaint before the copy below blocks the UI thread.
        Application.DoEvents()

        If String.IsNullOrEmpty(gblXMLDB.DatabaseName) Then
            gblXMLDB.DatabaseName = Path.GetFileName(gblXMLDB.DatabaseLocation)
        End If

        ' Removes apostrophes, then drops the last six characters, so a 10-character name keeps
        ' its first 4. A name shorter than six characters gives Mid a negative length, which makes
        ' it throw.
        strFileName = Mid(gblXMLDB.DatabaseName.Replace("'", ""), 1, Len(gblXMLDB.DatabaseName.Replace("'", "")) - 6)

        If chkSaveToZipFile.Checked Then
            ' Month and day are padded to two digits, so the third day of the third month gives
            ' "_…0303.zip" after the year.
            Dim zipDestFileName As String = Path.Combine(strDistinationFolder, strFileName) & "_" & Today.Year & Today.Month.ToString("#00") & Today.Day.ToString("#00") & ".zip"
            If IO.File.Exists(zipDestFileName) Then
                ' ZipArchiveMode.Create cannot open a file that already exists, so a second backup
                ' on the same day gets a timestamp down to hundredths of a second instead.
                zipDestFileName = Path.Combine(strDistinationFolder, $"{strFileName}_{DateTime.Now:yyyyMMddHHmmssff}.zip")
                Try
                    Using zip As ZipArchive = ZipFile.Open(zipDestFileName, ZipArchiveMode.Create)
                        ' The entry is named after DatabaseName, while its bytes are read from
                        ' DatabaseLocation.
                        zip.CreateEntryFromFile(gblXMLDB.DatabaseLocation, Path.GetFileName(gblXMLDB.DatabaseName), CompressionLevel.Fastest)
                    End Using
                Catch ex As Exception
                    lblPleaseWait.Visible = False
                    bolBackupWasSuccessful = False
                    MsgBox("There was a problem backing up your Database" & vbNewLine & ex.Message, MsgBoxStyle.OkOnly, "Backup Not Successful")
                End Try

            Else

                Try
                    Using zip As ZipArchive = ZipFile.Open(zipDestFileName, ZipArchiveMode.Create)
                        zip.CreateEntryFromFile(gblXMLDB.DatabaseLocation, Path.GetFileName(gblXMLDB.DatabaseName), CompressionLevel.Fastest)
                    End Using
                Catch ex As Exception
                    lblPleaseWait.Visible = False
                    bolBackupWasSuccessful = False
                    MsgBox("There was a problem backing up your Database" & vbNewLine & ex.Message, MsgBoxStyle.OkOnly, "Backup Not Successful")
                End Try

            End If

        Else

            Try
                Dim dest As String = Path.Combine(strDistinationFolder, gblXMLDB.DatabaseName)
                ' The final True overwrites an earlier copy with the same name in the destination.
                My.Computer.FileSystem.CopyFile(gblXMLDB.DatabaseLocation, dest, True)
            Catch ex As Exception
                lblPleaseWait.Visible = False
                bolBackupWasSuccessful = False
                MsgBox("There was a problem backing up your Database" & vbNewLine & ex.Message, MsgBoxStyle.OkOnly, "Backup Not Successful")
            End Try

        End If

        ' Stays True only if no Catch above ran, so the green message appears only when the copy
        ' or zip finished.
        If bolBackupWasSuccessful Then
            lblPleaseWait.Text = "Backup Complete - You have done a good thing."
            lblPleaseWait.ForeColor = Color.Green
        End If

    End Sub

    ''' <summary>
    ''' Counts how many characters of value equal ch; an empty value returns 0.
    ''' </summary>
    Function CountCharacter(ByVal value As String, ByVal ch As Char) As Integer
        Dim cnt As Int32 = 0
        For Each c As Char In value
            If c = ch Then cnt = cnt + 1
        Next

        Return cnt
    End Function
End Class
