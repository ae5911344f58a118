' Stores and finds kiosk signature images on disk, in one folder per centre. The root folder is
' resolved once, on first use, from the database location and then cached, and every path hangs
' off KioskData\<centre id> under it. SaveSignature writes files beneath that centre folder,
' GetSignaturesPath lists the files of one booking in one year-week, and DeleteOldFoldersForCentre
' prunes old subfolders. Callers reach the class only through the shared Instance, since the
' constructor is private.
Imports System.IO

Public Class KioskSignatureManagement
    Public Const SIGN_IN_FILENAME As String = "signin.png"
    Public Const SIGN_OUT_FILENAME As String = "signout.png"
    Public Const ABSENT_FILENAME As String = "absent.png"
    Private Shared _singletonInstance As KioskSignatureManagement

    Private rootFolder As String = Nothing

    Private Sub New()

    End Sub
    ''' <summary>
    ''' A relative database location falls back to common application data\DordaNia. Otherwise
    ''' the folder holding the database is used. The folder is created if missing.
    ''' </summary>
    Private Sub ResolveRootFolder()
        Dim resolvedFolder As String
        If (Not Path.IsPathRooted(Vars.gblXMLDB.DatabaseLocation)) Then
            resolvedFolder = Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.CommonApplicationData), "DordaNia")
        Else
            resolvedFolder = Path.GetDirectoryName(Vars.gblXMLDB.DatabaseLocation)
        End If
        If (Not Directory.Exists(resolvedFolder)) Then
            Directory.CreateDirectory(resolvedFolder)
        End If
        rootFolder = resolvedFolder
    End Sub

    ''' <summary>
    ''' Calls ResolveRootFolder only while rootFolder is empty, so the location stays fixed after
    ''' the first read even if the database location changes later.
    ''' </summary>
    Public ReadOnly Property GetRootFolder As String
        Get
            If (String.IsNullOrEmpty(rootFolder)) Then
                ResolveRootFolder()
            End If
            Return Path.Combine(rootFolder, "KioskData")
        End Get
    End Property

    Public ReadOnly Property GetRootFolderForCentre As String
        Get
            Return Path.Combine(GetRootFolder, clsCentreDetails.CentreGUID)
        End Get
    End Property

    ''' <summary>
    ''' Takes a file path and creates its parent directory, including any missing ancestors.
    ''' </summary>
    Private Sub CreateFolderIfNotExists(fullPath As String)
        Dim di As New DirectoryInfo(Path.GetDirectoryName(fullPath))
        If Not di.Exists Then
            di.Create()
        End If
    End Sub

    Private Sub DeleteFileIfExists(fullPath As String)
        Dim fileInfo As New FileInfo(fullPath)
        Try
            If fileInfo.Exists Then
                fileInfo.Delete()
            End If
        Catch ex As Exception
            Throw New Exception($"Fail to delete the file {fullPath}.", ex)
        End Try
    End Sub

    ''' <summary>
    ''' Creates the centre folder if it is missing. Otherwise it deletes, with their contents, the
    ''' direct subfolders created more than 30 days ago. A folder that cannot be deleted is passed
    ''' over, so the others are still pruned.
    ''' </summary>
    Public Sub DeleteOldFoldersForCentre()

        If (Not Directory.Exists(GetRootFolderForCentre)) Then
            Directory.CreateDirectory(GetRootFolderForCentre)
        Else
            Dim dirInfo = (From dir As String In Directory.GetDirectories(GetRootFolderForCentre)
                           Select New DirectoryInfo(dir))
            For Each d As DirectoryInfo In dirInfo
                Try
                    If (d.CreationTime < DateTime.Now.AddDays(-30)) Then
                        d.Delete(True)
                    End If
                Catch ex As Exception

                End Try
            Next
        End If
    End Sub

    Public Sub SaveSignature(fileContent() As Byte, relativePath As String)
        Dim fullPath As String = Path.Combine(GetRootFolderForCentre, relativePath)
        CreateFolderIfNotExists(fullPath)
        ' The file is deleted first because OpenOrCreate does not truncate; writing a shorter
        ' image over a longer one would otherwise leave the old trailing bytes.
        DeleteFileIfExists(fullPath)
        Try
            Using fileStream As FileStream = IO.File.Open(fullPath, FileMode.OpenOrCreate)
                fileStream.Write(fileContent, 0, fileContent.Length)
            End Using
        Catch ex As Exception
            Throw New Exception($"Fail to write into the file {fullPath}.", ex)
        End Try
    End Sub

    ''' <summary>
    ''' Keys are file names, so the filename constants above serve as lookup keys. Empty files are
    ''' skipped, and a missing folder gives an empty dictionary rather than an error.
    ''' </summary>
    Public Function GetSignaturesPath(yearWeek As String, bookingId As String) As Dictionary(Of String, FileInfo)
        Dim content As Dictionary(Of String, FileInfo)
        Dim folder As String = Path.Combine(GetRootFolderForCentre, yearWeek, bookingId)
        Dim di As New DirectoryInfo(folder)
        If di.Exists Then
            content = (From f As FileInfo In di.GetFiles()
                       Where f.Length > 0
                       Select f).ToDictionary(Function(f) f.Name)
        Else
            content = New Dictionary(Of String, FileInfo)
        End If

        Return content
    End Function

    ''' <summary>
    ''' The instance is created on first access and reused after that.
    ''' </summary>
    Public Shared ReadOnly Property Instance() As KioskSignatureManagement
        Get
            If _singletonInstance Is Nothing Then
                _singletonInstance = New KioskSignatureManagement()
            End If
            Return _singletonInstance
        End Get
    End Property
End Class
