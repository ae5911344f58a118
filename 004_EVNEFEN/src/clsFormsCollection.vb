''' <summary>
''' Typed wrapper over CollectionBase that stores Form objects; Add returns the same form for
''' chaining.
''' </summary>
Public Class clsFormsCollection : Inherits CollectionBase


    Public Function Add(ByVal FormObject As Form) As Form

        List.Add(FormObject)
        Return FormObject

    End Function

    Public Sub Remove(ByVal FormObject As Form)

        List.Remove(FormObject)

    End Sub


End Class
