Imports System.Drawing.Drawing2D
Imports System.Drawing.Imaging
Imports System.IO

''' <summary>
''' Scales images for display, reports and upload.
''' </summary>
Public NotInheritable Class ImageUtils

    Private Sub New()
    End Sub

    ''' <summary>
    ''' A new image of exactly width by height holding the whole picture, stretched if needed.
    ''' </summary>
    Public Shared Function ResizeImage(image As Image, width As Integer, height As Integer) As Image
        Dim result As New Bitmap(width, height)
        Using g = Graphics.FromImage(result)
            g.InterpolationMode = InterpolationMode.HighQualityBicubic
            g.DrawImage(image, 0, 0, width, height)
        End Using
        Return result
    End Function

    ''' <summary>
    ''' Scales the image to fit within maxWidth by maxHeight, keeping its proportions. A 300 by 150
    ''' image within 150 by 150 becomes 150 by 75.
    ''' </summary>
    Public Shared Function ResizeImageConstrained(image As Image, maxWidth As Integer, maxHeight As Integer) As Image
        Dim ratio = Math.Min(maxWidth / image.Width, maxHeight / image.Height)
        Return ResizeImage(image, Math.Max(1, CInt(image.Width * ratio)), Math.Max(1, CInt(image.Height * ratio)))
    End Function

    ''' <summary>
    ''' Draws the image file at width by height on a white background (so a transparent signature
    ''' prints dark on white) and returns it as PNG bytes.
    ''' </summary>
    Public Shared Function ResizeBase64ImageAndFixTransparentBackground(imageFile As FileInfo, width As Integer, height As Integer) As Byte()
        Using source = Image.FromStream(New MemoryStream(File.ReadAllBytes(imageFile.FullName)))
            Using result As New Bitmap(width, height)
                Using g = Graphics.FromImage(result)
                    g.Clear(Color.White)
                    g.InterpolationMode = InterpolationMode.HighQualityBicubic
                    g.DrawImage(source, 0, 0, width, height)
                End Using
                Using ms As New MemoryStream
                    result.Save(ms, ImageFormat.Png)
                    Return ms.ToArray()
                End Using
            End Using
        End Using
    End Function
End Class
