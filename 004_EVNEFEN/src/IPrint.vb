''' <summary>
''' Implemented by types that can print through one parameterless call.
''' </summary>
Public Interface IPrint
    Sub Print()
End Interface
