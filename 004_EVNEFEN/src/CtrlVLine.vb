''' <summary>
''' Paints a black vertical line down the control's left edge, full height.
''' </summary>
Public Class CtrlVLine

    Inherits System.Windows.Forms.Control

    Protected Overrides Sub OnPaint(ByVal e As PaintEventArgs)
        MyBase.OnPaint(e)
        e.Graphics.DrawLine(Pens.Black, 0, 0, 0, Me.Height)
    End Sub
End Class
