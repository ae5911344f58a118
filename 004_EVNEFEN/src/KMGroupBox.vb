''' <summary>
''' A group box whose caption sits on a coloured header band (HeaderColor, HeaderFont). With
''' IsTransparent the box takes the parent's background.
''' </summary>
Public Class KMGroupBox
    Inherits GroupBox

    Private _headerColor As Color = Color.LightSkyBlue
    Private _headerFont As Font
    Private _isTransparent As Boolean

    Public Sub New()
        SetStyle(ControlStyles.UserPaint Or ControlStyles.AllPaintingInWmPaint Or ControlStyles.OptimizedDoubleBuffer Or ControlStyles.ResizeRedraw Or ControlStyles.SupportsTransparentBackColor, True)
    End Sub

    Public Property HeaderColor As Color
        Get
            Return _headerColor
        End Get
        Set(value As Color)
            _headerColor = value
            Invalidate()
        End Set
    End Property

    Public Property HeaderFont As Font
        Get
            Return If(_headerFont, Font)
        End Get
        Set(value As Font)
            _headerFont = value
            Invalidate()
        End Set
    End Property

    Public Property IsTransparent As Boolean
        Get
            Return _isTransparent
        End Get
        Set(value As Boolean)
            _isTransparent = value
            If value Then BackColor = Color.Transparent
        End Set
    End Property

    Private ReadOnly Property HeaderHeight As Integer
        Get
            Return HeaderFont.Height + 6
        End Get
    End Property

    Protected Overrides Sub OnPaint(e As PaintEventArgs)
        Dim header As New Rectangle(0, 0, Width - 1, HeaderHeight)
        Using brush As New SolidBrush(HeaderColor)
            e.Graphics.FillRectangle(brush, header)
        End Using
        TextRenderer.DrawText(e.Graphics, Text, HeaderFont, New Rectangle(6, 0, Width - 12, HeaderHeight), ForeColor, TextFormatFlags.VerticalCenter Or TextFormatFlags.Left Or TextFormatFlags.EndEllipsis)
        Using pen As New Pen(HeaderColor)
            e.Graphics.DrawRectangle(pen, 0, 0, Width - 1, Height - 1)
        End Using
    End Sub
End Class
