' Provides one shared instance that builds paths for generated documents under a root folder and
' returns FileInfo objects for them. The root is resolved on the first read of GetRootFolder and
' cached afterwards. It sits beside the database file when that location is an absolute path, and
' otherwise under the common application data folder. Each Create method picks a fixed sub-folder,
' makes sure it exists, and passes the name through RemoveSpecialCharacters. It then deletes any
' existing file there and returns a FileInfo without creating the file itself.
Imports System.IO

Public Class FileManager

    Private Shared ReadOnly FamilyStatementSubFolderPath As String = "FamilyStatements"
    Private Shared ReadOnly FamilyStatementParentPortalSubFolderPath = "Upload"
    Private Shared ReadOnly ImmunisationReportsSubFolderPath As String = "ImmunisationReports"
    Private Shared ReadOnly ExcursionConfirmationSubFolderPath As String = "ExcursionConfirmations"
    Private Shared ReadOnly ReceiptSubFolderPath As String = "ReceiptConfirmations"
    Private Shared ReadOnly VerificationSubFolderPath As String = "VerificationForms"

    ''' <summary>
    ''' The private constructor leaves Instance as the only way to obtain a FileManager.
    ''' </summary>
    Private Shared _Instance As New FileManager()
    Public Shared ReadOnly Property Instance() As FileManager
        Get
            Return _Instance
        End Get
    End Property

    Private Sub New()
    End Sub

    ''' <summary>
    ''' Empty until ResolveRootFolder runs; it is read only through GetRootFolder.
    ''' </summary>
    Private rootFolder As String

    Private Sub ResolveRootFolder()

        Dim newRootFolder As String

        If Not Path.IsPathRooted(gblXMLDB.DatabaseLocation) Then
            newRootFolder = Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.CommonApplicationData), "DordaNia")
        Else
            Dim dbFile As New FileInfo(gblXMLDB.DatabaseLocation)
            ' For a database at D:\Data\centre.xml, the root becomes D:\Data\centre.
            newRootFolder = Path.Combine(dbFile.DirectoryName, dbFile.Name.Replace(dbFile.Extension, ""))
        End If

        ' The folder is created before being cached, so the cached root existed when it was
        ' resolved.
        EnsureDirectoryExists(newRootFolder)

        rootFolder = newRootFolder

    End Sub

    Private Sub EnsureDirectoryExists(directoryPath As String)
        If Not Directory.Exists(directoryPath) Then
            Directory.CreateDirectory(directoryPath)
        End If
    End Sub

    Public ReadOnly Property GetRootFolder As String
        Get
            ' Resolution runs only while rootFolder is empty, so a later change of the database
            ' location is not picked up.
            If String.IsNullOrEmpty(rootFolder) Then
                ResolveRootFolder()
            End If
            Return rootFolder
        End Get
    End Property

    Public ReadOnly Property GetFamilyStatementsFolderPath As String
        Get
            Return Path.Combine(GetRootFolder, FamilyStatementSubFolderPath)
        End Get
    End Property

    Private Sub DeleteFileIfExists(fullPath As String)
        Dim file As New FileInfo(fullPath)
        Try
            If file.Exists Then
                file.Delete()
            End If
        Catch ex As Exception
            ' Wraps any delete error with the path in the message and keeps the original as the
            ' inner exception.
            Throw New Exception($"Fail to delete the file {fullPath}.", ex)
        End Try
    End Sub

    Public Function CreateFile(fileName As String, Optional subFolder As String = Nothing, Optional deleteIfExists As Boolean = False) As FileInfo
        Dim targetPath As String

        ' A blank or whitespace subFolder means the root folder itself.
        targetPath = If(String.IsNullOrWhiteSpace(subFolder), GetRootFolder, Path.Combine(GetRootFolder, subFolder))
        EnsureDirectoryExists(targetPath)

        Dim file As New FileInfo(Path.Combine(targetPath, RemoveSpecialCharacters(fileName)))
        ' Only an existing file is deleted. The returned FileInfo is not created on disk, so the
        ' caller must write it.
        If deleteIfExists AndAlso file.Exists Then
            file.Delete()
        End If

        Return file
    End Function

    Public Function CreatePDFFile(fileName As String) As FileInfo
        Dim pdfFile As FileInfo
        pdfFile = CreateFile(fileName, FamilyStatementSubFolderPath, deleteIfExists:=True)
        Return pdfFile
    End Function

    Public Function CreateFamilyStatementFile(fileName As String, Destination As String) As FileInfo

        Dim pdfFile As FileInfo
        ' Only the value "Upload" chooses the upload sub-folder. Anything else, including Nothing,
        ' falls back to the family statements folder.
        If Destination = "Upload" Then
            pdfFile = CreateFile(fileName, FamilyStatementParentPortalSubFolderPath, deleteIfExists:=True)
        Else
            pdfFile = CreateFile(fileName, FamilyStatementSubFolderPath, deleteIfExists:=True)
        End If
        Return pdfFile

    End Function

    Public Function CreateImmunisationReportFile(fileName As String) As FileInfo
        Return CreateFile(fileName, ImmunisationReportsSubFolderPath, deleteIfExists:=True)
    End Function

    Public Function CreateExcursionConfirmationFile(fileName As String) As FileInfo
        Return CreateFile(fileName, ExcursionConfirmationSubFolderPath, deleteIfExists:=True)
    End Function

    Public Function CreateVerificationFile(fileName As String) As FileInfo
        Return CreateFile(fileName, VerificationSubFolderPath, deleteIfExists:=True)
    End Function

    Public Function CreateReceiptFile(fileName As String) As FileInfo
        Return CreateFile(fileName, ReceiptSubFolderPath, deleteIfExists:=True)
    End Function

End Class
