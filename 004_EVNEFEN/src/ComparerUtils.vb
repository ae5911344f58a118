' Compares two objects property by property through reflection. It recurses into nested
' class-typed properties and walks sequences element by element. The public entry IsObjectsEquals
' reads the public properties of the type argument, skips any excluded names, and compares strings
' ignoring case and surrounding spaces. Deeper levels go through IsObjectsEqualsInternal, which
' reads properties of the runtime type and compares strings exactly. Sequences become object
' sequences through AsObjectSequence and are matched by position in IsArrayEquals, which calls
' back into IsObjectsEqualsInternal for each pair. The two methods alternate this way until they
' reach value types or Nothing.
Imports System.Reflection

Public MustInherit Class ComparerUtils

    Private Sub New()
    End Sub

    Public Shared Function IsObjectsEquals(Of TObjectType)(leftObject As TObjectType, rightObject As TObjectType, Optional excludeProperties As String() = Nothing) As Boolean

        ' Properties come from TObjectType rather than the runtime type, so members that exist
        ' only on a derived type of the passed objects are never compared.
        Dim properties = GetType(TObjectType).GetProperties()
        Dim excludePropertiesList = excludeProperties.ToListSafe()
        For Each propertyInfo In properties
            If excludePropertiesList.Contains(propertyInfo.Name) Then
                Continue For
            End If

            Dim leftObjectValue = propertyInfo.GetValue(leftObject)
            Dim rightObjectValue = propertyInfo.GetValue(rightObject)
            ' Both Nothing counts as equal. If only one is Nothing, the branches below decide: a
            ' Nothing string formats as empty, so Nothing and "  " match here.
            If leftObjectValue Is Nothing AndAlso rightObjectValue Is Nothing Then
                Continue For
            End If

            ' This is checked before the IEnumerable branch because String implements IEnumerable.
            ' As a result "Abc " and "abc" count as equal instead of going through an exact
            ' element match.
            If propertyInfo.PropertyType.Name = "String" Then
                If String.Compare(String.Format("{0}", leftObjectValue).Trim(), String.Format("{0}", rightObjectValue).Trim(), True) = 0 Then
                    Continue For
                End If

                Return False
            ElseIf GetType(IEnumerable).IsAssignableFrom(propertyInfo.PropertyType) Then
                If IsArrayEquals(AsObjectSequence(leftObjectValue), AsObjectSequence(rightObjectValue)) Then
                    Continue For
                End If

                Return False
            ElseIf propertyInfo.PropertyType.Name <> "String" AndAlso propertyInfo.PropertyType.IsClass Then
                If IsObjectsEqualsInternal(leftObjectValue, rightObjectValue) Then
                    Continue For
                End If
                Return False
            Else
                If Not Object.Equals(leftObjectValue, rightObjectValue) Then
                    Return False
                End If
            End If

        Next

        Return True

    End Function

    ''' <summary>
    ''' Properties are taken from the runtime type of leftObject and read from rightObject through
    ''' the same PropertyInfo.
    ''' </summary>
    Private Shared Function IsObjectsEqualsInternal(leftObject As Object, rightObject As Object) As Boolean

        If leftObject Is Nothing AndAlso rightObject Is Nothing Then
            Return True
        ElseIf leftObject Is Nothing OrElse rightObject Is Nothing Then
            Return False
        ElseIf leftObject.GetType().IsValueType Then
            Return Object.Equals(leftObject, rightObject)
        End If

        Dim properties = leftObject.GetType().GetProperties()
        For Each propertyInfo In properties

            Dim leftObjectValue = propertyInfo.GetValue(leftObject)
            Dim rightObjectValue = propertyInfo.GetValue(rightObject)
            If leftObjectValue Is Nothing AndAlso rightObjectValue Is Nothing Then
                Continue For
            End If

            ' Unlike the public entry, a string property falls to the last branch and is compared
            ' exactly with Object.Equals, so "abc" and "ABC " differ at nested levels.
            If propertyInfo.PropertyType.Name <> "String" AndAlso GetType(IEnumerable).IsAssignableFrom(propertyInfo.PropertyType) Then
                If IsArrayEquals(AsObjectSequence(leftObjectValue), AsObjectSequence(rightObjectValue)) Then
                    Continue For
                End If
                Return False
            ElseIf propertyInfo.PropertyType.Name <> "String" AndAlso propertyInfo.PropertyType.IsClass Then
                If IsObjectsEqualsInternal(leftObjectValue, rightObjectValue) Then
                    Continue For
                End If
                Return False
            Else
                If Not Object.Equals(leftObjectValue, rightObjectValue) Then
                    Return False
                End If
            End If

        Next

        Return True

    End Function

    ''' <summary>
    ''' Lengths must match before the index loop. Each element pair then goes through the full
    ''' nested comparison.
    ''' </summary>
    Public Shared Function IsArrayEquals(leftArray As Object(), rightArray As Object()) As Boolean

        If leftArray Is Nothing AndAlso rightArray Is Nothing Then
            Return True
        ElseIf leftArray Is Nothing OrElse rightArray Is Nothing Then
            Return False
        ElseIf leftArray.Length <> rightArray.Length Then
            Return False

        End If

        For index = 0 To leftArray.Length - 1
            Dim leftObject As Object = leftArray(index)
            Dim rightObject As Object = rightArray(index)
            If Not IsObjectsEqualsInternal(leftObject, rightObject) Then
                Return False
            End If
        Next

        Return True

    End Function

    ''' <summary>
    ''' Count and ElementAtOrDefault each walk the sequence from its start, so elements are matched
    ''' strictly by position.
    ''' </summary>
    Public Shared Function IsArrayEquals(leftArray As IEnumerable(Of Object), rightArray As IEnumerable(Of Object)) As Boolean

        If leftArray Is Nothing AndAlso rightArray Is Nothing Then
            Return True
        ElseIf leftArray Is Nothing OrElse rightArray Is Nothing Then
            Return False
        ElseIf leftArray.Count <> rightArray.Count Then
            Return False

        End If

        For index = 0 To leftArray.Count - 1
            Dim leftObject As Object = leftArray.ElementAtOrDefault(index)
            Dim rightObject As Object = rightArray.ElementAtOrDefault(index)
            If Not IsObjectsEqualsInternal(leftObject, rightObject) Then
                Return False
            End If
        Next

        Return True

    End Function

    ''' <summary>
    ''' Nothing passes through as Nothing so IsArrayEquals can apply its null rules. Callers pass
    ''' only values whose declared property type implements IEnumerable.
    ''' </summary>
    Private Shared Function AsObjectSequence(value As Object) As IEnumerable(Of Object)
        If value Is Nothing Then
            Return Nothing
        End If
        Return CType(value, IEnumerable).Cast(Of Object)()
    End Function

End Class
