Partial Public Class frmCCSEnrolmentArrangement
    Inherits System.Windows.Forms.Form

    ' Property will track either any changes to the form or if a new record needs to be saved
    ' ------------------------------------------------------

    Public Property IsFormChanged() As Boolean
        Get
            Return _isFormChanged
        End Get
        Set(ByVal value As Boolean)
            ' The setter only stores the flag. It raises no event and does not touch any control,
            ' so callers must set and clear it themselves.
            _isFormChanged = value
        End Set
    End Property

    ' Property will prevent the user from amending the form if it is read only
    ' -----------------------------------------------------------------------
    Public Property IsReadOnly As Boolean
        Get
            ' No separate field backs this. Read-only state is read straight from pnMain, so any
            ' code that enables or disables pnMain also changes what this property returns.
            Return Not pnMain.Enabled
        End Get
        Set(ByVal value As Boolean)
            ' Disabling the panel also disables every control inside it. Controls placed outside
            ' pnMain stay editable.
            pnMain.Enabled = Not value
        End Set
    End Property

End Class
