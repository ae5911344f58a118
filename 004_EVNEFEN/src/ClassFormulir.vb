' Provides a list item carrying colours, bold flag, text and a data payload, shown by its text,
' plus a panel that fills itself with its BackColor at an alpha set by Opacity.
Imports System.ComponentModel
Imports VALLANOR.CCS.Client.Extensions
Imports CcsService
Imports DordaNia.Services
Public Class ListBoxStyledItem


    Public Property ForeColor As Color

    Public Property BackColor As Color

    Public Property Text As String

    Private _Data As Object

    Public Property Data As Object
        Get
            Return _Data
        End Get
        Set(value As Object)
            _Data = value
        End Set
    End Property

    Public Property IsFontBold As Boolean


    Public Overrides Function ToString() As String
        Return Me.Text
    End Function

End Class

Public Class TransparentPanel

    Inherits Panel

    Const WS_EX_TRANSPARENT As Integer = &H20

    Private _opacity As Integer = 50

    Public Sub New()

        MyBase.New()

        ' Opaque skips background erasing, so only the alpha fill in OnPaint covers what lies
        ' beneath.
        Me.SetStyle(ControlStyles.Opaque, True)
    End Sub

    <DefaultValue(50)> _
    Public Property Opacity As Integer
        Get
            Return _opacity
        End Get
        Set(value As Integer)
            ' Opacity is a percentage, so values outside 0 to 100 are rejected.
            If value < 0 OrElse value > 100 Then
                Throw New ArgumentException("value must be between 0 and 100")
            End If
            _opacity = value
        End Set
    End Property

    Protected Overrides ReadOnly Property CreateParams As CreateParams
        Get
            Dim cp = MyBase.CreateParams
            ' The transparent extended style lets windows behind the panel show through its fill.
            cp.ExStyle = cp.ExStyle Or WS_EX_TRANSPARENT

            Return cp
        End Get
    End Property

    Protected Overrides Sub OnPaint(ByVal e As PaintEventArgs)

        ' Opacity 50 gives alpha CInt(127.5), which rounds to 128.
        Using b = New SolidBrush(Color.FromArgb(CInt(Opacity * 255 / 100), Me.BackColor))

            e.Graphics.FillRectangle(b, Me.ClientRectangle)

        End Using

        MyBase.OnPaint(e)
    End Sub
End Class
