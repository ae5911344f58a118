Imports System.IO

Public NotInheritable Class FileUtils

    Private Sub New()
    End Sub

    ''' <summary>
    ''' Writes the content to a file of that name in the temp folder, replacing one already there,
    ''' and returns its full path.
    ''' </summary>
    Public Shared Function SaveToTemp(content As Byte(), fileName As String) As String
        Dim filePath = Path.Combine(Path.GetTempPath(), Utils.RemoveSpecialCharacters(fileName))
        File.WriteAllBytes(filePath, content)
        Return filePath
    End Function
End Class
