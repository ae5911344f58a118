''' <summary>
''' Pairs any object with display text, where ToString returns the text, or the object's own string
''' when the text is Nothing.
''' </summary>
Public Class CheckBoxViewItem
    Public Property Item As Object
    Public Property Text As String

    Public Sub New()

    End Sub

    Public Sub New(ByVal item As Object, ByVal text As String)
        Me.Item = item
        Me.Text = text
    End Sub

    Public Overrides Function ToString() As String
        Return If(Text, If(Item?.ToString(), Nothing))
    End Function
End Class
