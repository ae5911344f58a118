''' <summary>
''' Declares frmBondReceipts with an empty body that adds no members or behaviour.
''' </summary>
Public Class frmBondReceipts

End Class
