Imports System.Collections.ObjectModel
Imports System.Runtime.CompilerServices

Module CollectionExtensions
    ''' <summary>
    ''' Gets or defaults from the Dictionary.
    ''' </summary>
    <Extension()>
    Public Function GetOrDefault(Of TKey, TValue)(
            source As IDictionary(Of TKey, TValue),
            key As TKey,
            defaultValue As TValue) As TValue

        ' A null key or a null dictionary returns defaultValue instead of throwing.
        If key Is Nothing OrElse Not If(source?.ContainsKey(key), False) Then
            Return defaultValue
        End If

        Return source(key)
    End Function

    ''' <summary>
    ''' Gets or defaults from the Read-Only Dictionary.
    ''' </summary>
    <Extension()>
    Public Function GetOrDefault(Of TKey, TValue)(
            source As IReadOnlyDictionary(Of TKey, TValue),
            key As TKey,
            defaultValue As TValue) As TValue

        If key Is Nothing OrElse Not If(source?.ContainsKey(key), False) Then
            Return defaultValue
        End If

        Return source(key)
    End Function

    ''' <summary>
    ''' Converts a Dictionary to a Read-Only Dictionary.
    ''' </summary>
    <Extension()>
    Public Function AsReadOnly(Of TKey, TValue)(
            source As IDictionary(Of TKey, TValue)) As IReadOnlyDictionary(Of TKey, TValue)

        ' ReadOnlyDictionary wraps source rather than copying it, so later changes to source show
        ' through. A null source throws.
        Return New ReadOnlyDictionary(Of TKey, TValue)(source)
    End Function

    ''' <summary>
    ''' Gets or Creates from the Dictionary.
    ''' </summary>
    <Extension()>
    Public Function GetOrAdd(Of TKey, TValue)(
            source As IDictionary(Of TKey, TValue),
            key As TKey,
            valueCreator As Func(Of TValue)) As TValue

        ' valueCreator runs only when the key is missing. A stored value is returned as is, even
        ' when it is Nothing.
        If Not source.ContainsKey(key) Then
            source.Add(key, valueCreator.Invoke())
        End If

        Return source(key)
    End Function

    ''' <summary>
    ''' Converts a list of KeyValuePair into DataTable
    ''' this results in a DataTable with two columns, Key and Value
    ''' </summary>
    <Extension()>
    Public Function ToDataTable(Of TKey, TValue)(source As IEnumerable(Of KeyValuePair(Of TKey, TValue))) As DataTable
        Dim dt As New DataTable
        ' The columns have no type, so they default to String and keys and values are stored as
        ' strings.
        dt.Columns.Add("Key")
        dt.Columns.Add("Value")

        For Each keyPair In source
            Dim dr = dt.NewRow()
            dr("Key") = keyPair.Key
            dr("Value") = keyPair.Value
            dt.Rows.Add(dr)
        Next

        Return dt
    End Function

    <Extension()>
    Public Function ToDataTableWithSelectOnFirstRow(Of TKey, TValue)(source As IEnumerable(Of KeyValuePair(Of TKey, TValue)), Optional selectKeyValue As String = "") As DataTable
        Dim dt As New DataTable
        dt.Columns.Add("Key")
        dt.Columns.Add("Value")

        ' The placeholder row comes first so a bound list opens on "(Select)". Its key is
        ' selectKeyValue, "" by default.
        Dim firstRow = dt.NewRow()
        firstRow("Key") = selectKeyValue
        firstRow("Value") = "(Select)"
        dt.Rows.Add(firstRow)

        For Each keyPair In source
            Dim dr = dt.NewRow()
            dr("Key") = keyPair.Key
            dr("Value") = keyPair.Value
            dt.Rows.Add(dr)
        Next

        Return dt
    End Function

    ''' <summary>
    ''' Converts a list of KeyValuePair into DataTable
    ''' this results in a DataTable with two columns, Key (KeyValue) and Value
    ''' </summary>
    <Extension()>
    Public Function ToDataTableWithKeyInValueColumn(Of TKey, TValue)(source As IEnumerable(Of KeyValuePair(Of TKey, TValue))) As DataTable
        Dim dt As New DataTable
        dt.Columns.Add("Key")
        dt.Columns.Add("Value")

        For Each keyPair In source
            Dim dr = dt.NewRow()
            dr("Key") = keyPair.Key
            ' Key 5 with Value "Monday" gives Value "5 - Monday", with Key kept as 5.
            dr("Value") = $"{keyPair.Key} - {keyPair.Value}"
            dt.Rows.Add(dr)
        Next

        Return dt
    End Function

    ''' <summary>
    ''' Converts  list of objects into DataTable.
    ''' </summary>
    <Extension()>
    Public Function ToDataTable(Of TObject As Class)(source As IEnumerable(Of TObject)) As DataTable
        Dim dt As New DataTable
        ' Columns follow GetProperties order, which is not guaranteed to be declaration order.
        Dim properties = GetType(TObject).GetProperties()

        ' DataTable columns can't be Nullable(Of T), so T is used and nulls are stored as DBNull.
        For Each prop In properties
            'handle nullable columns
            dt.Columns.Add(prop.Name, If(Nullable.GetUnderlyingType(prop.PropertyType), prop.PropertyType))
        Next prop

        ' A null or empty source still returns the columns, so a bound grid keeps its headers.
        ' Count enumerates the source once more.
        If source Is Nothing OrElse source.Count = 0 Then
            Return dt
        End If

        For Each obj As TObject In source
            Dim dr = dt.NewRow()

            For Each prop In properties
                Dim val = prop.GetValue(obj)
                ' Nothing is stored as DBNull.Value, which is how a DataRow marks a null.
                dr(prop.Name) = If(val, DBNull.Value)
            Next prop

            dt.Rows.Add(dr)
        Next obj

        Return dt
    End Function

    ''' <summary>
    ''' Converts an array to IList. Handles the null array.
    ''' </summary>
    <Extension()>
    Public Function ToListSafe(Of TType)(source As TType()) As IList(Of TType)
        ' A null array gives an empty list. Otherwise the elements are copied into a new list.
        Return New List(Of TType)(If(source, New TType() {}))
    End Function
End Module
