''' <summary>
''' Reports whether the BCPPaymentsEnabled centre setting, read as a Boolean, is True.
''' </summary>
Public Class CentreSettingsHelper

    Public Shared Function IsBCPSupportEnabled() As Boolean
        Return CentreSettingsManager.GetValue(Of Boolean)("BCPPaymentsEnabled", True) = True
    End Function

End Class
