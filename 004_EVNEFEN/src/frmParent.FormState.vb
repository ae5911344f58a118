' Two private flags pass every read and write straight through to CmpFormChanged1, so the form
' keeps no copy of either value.
Partial Public Class frmParent
    Inherits System.Windows.Forms.Form

    Private Property formChanged() As Boolean
        Get
            Return CmpFormChanged1.Changed
        End Get
        Set(ByVal value As Boolean)
            ' Assigns the value directly without comparing it to the current one.
            CmpFormChanged1.Changed = value
        End Set
    End Property

    Private Property Loading() As Boolean
        Get
            Return CmpFormChanged1.Loading
        End Get
        Set(value As Boolean)
            ' Like formChanged, this only forwards to CmpFormChanged1 and stores nothing on the
            ' form.
            CmpFormChanged1.Loading = value
        End Set
    End Property

End Class
