' Declares local COM definitions for the Excel types the program touches: two enums, a cell range,
' its font, and the worksheet function object. Range and Font are IDispatch-only, so each member
' reaches Excel through IDispatch::Invoke using its DispId. Member order there does not matter,
' but every DispId must match Excel's. A Range yields other Ranges through Find and its Font
' through Font, and Ranges are passed into WorksheetFunction's counting functions as their first
' argument.
Imports EVNEFEN
Imports System.Runtime.InteropServices
Imports System.Runtime.CompilerServices

Namespace Global.Microsoft.Office.Interop.Excel

    ''' <summary>
    ''' The TypeIdentifier scope GUID and full type name make this enum equivalent to Excel's own.
    ''' The numbers must therefore stay as they are, because Excel receives the raw integer values.
    ''' </summary>
    <TypeIdentifier("00020813-0000-0000-c000-000000000046", "Microsoft.Office.Interop.Excel.XlSearchDirection")> _
    Public Enum XlSearchDirection As Integer
        ''' <summary>
        ''' xlNext is 1; Find below uses it as its default search direction.
        ''' </summary>
        xlNext = 1
        xlPrevious = 2
    End Enum

    ''' <summary>
    ''' The members are listed out of numeric order. Only the assigned values count when the enum is
    ''' passed to Excel, so no value may be changed or renumbered.
    ''' </summary>
    <TypeIdentifier("00020813-0000-0000-c000-000000000046", "Microsoft.Office.Interop.Excel.XlSaveAsAccessMode")> _
    Public Enum XlSaveAsAccessMode As Integer
        xlExclusive = 3
        xlNoChange = 1
        xlShared = 2
    End Enum

    ''' <summary>
    ''' Range is dispatch-only and also enumerable, so For Each over a Range yields its cells.
    ''' </summary>
    <ComImport()> _
    <InterfaceType(ComInterfaceType.InterfaceIsIDispatch)> _
    <Guid("00020846-0000-0000-C000-000000000046")> _
    <TypeIdentifier()> _
    Public Interface Range
        Inherits IEnumerable

        <MethodImpl(MethodImplOptions.PreserveSig Or MethodImplOptions.InternalCall)> _
        <DispId(237)> _
        Function AutoFit() As <MarshalAs(UnmanagedType.Struct)> Object

        ''' <summary>
        ''' Count is the number of cells in the range.
        ''' </summary>
        <DispId(118)> _
        ReadOnly Property Count() As Integer

        ''' <summary>
        ''' This is the default member (DispId 0). range(r, c) returns the cell at row r and column
        ''' c, counted from 1 relative to the range's top-left corner. With one argument it indexes
        ''' the cells in order.
        ''' </summary>
        <DispId(0)> _
        Default Property _Default(<[In](), [Optional](), MarshalAs(UnmanagedType.Struct)> ByVal RowIndex As Object, _
            <[In](), [Optional](), MarshalAs(UnmanagedType.Struct)> ByVal ColumnIndex As Object) _
            As <MarshalAs(UnmanagedType.Struct)> Object

        ''' <summary>
        ''' Every argument except SearchDirection is an optional VARIANT. SearchDirection is typed
        ''' as the enum, and DefaultParameterValue makes an omitted value go to Excel as 1 (xlNext).
        ''' Excel returns Nothing when no cell matches, so callers must check the result before
        ''' reading Row or Value from it.
        ''' </summary>
        <MethodImpl(MethodImplOptions.PreserveSig Or MethodImplOptions.InternalCall)> _
        <DispId(398)> _
        Function Find(<[In](), MarshalAs(UnmanagedType.Struct)> ByVal What As Object, _
            <[In](), [Optional](), MarshalAs(UnmanagedType.Struct)> Optional ByVal After As Object = Nothing, _
            <[In](), [Optional](), MarshalAs(UnmanagedType.Struct)> Optional ByVal LookIn As Object = Nothing, _
            <[In](), [Optional](), MarshalAs(UnmanagedType.Struct)> Optional ByVal LookAt As Object = Nothing, _
            <[In](), [Optional](), MarshalAs(UnmanagedType.Struct)> Optional ByVal SearchOrder As Object = Nothing, _
            <[In](), [Optional](), DefaultParameterValue(XlSearchDirection.xlNext)> Optional ByVal SearchDirection As XlSearchDirection = XlSearchDirection.xlNext, _
            <[In](), [Optional](), MarshalAs(UnmanagedType.Struct)> Optional ByVal MatchCase As Object = Nothing, _
            <[In](), [Optional](), MarshalAs(UnmanagedType.Struct)> Optional ByVal MatchByte As Object = Nothing, _
            <[In](), [Optional](), MarshalAs(UnmanagedType.Struct)> Optional ByVal SearchFormat As Object = Nothing) _
            As <MarshalAs(UnmanagedType.Interface)> Range

        ''' <summary>
        ''' This returns the Font of the whole range, so any change to it applies to every cell at
        ''' once.
        ''' </summary>
        <DispId(146)> _
        ReadOnly Property Font() As <MarshalAs(UnmanagedType.Interface)> Font

        ''' <summary>
        ''' Row is the 1-based sheet row of the range's first cell. It is usable on a Find result to
        ''' learn where the match sits.
        ''' </summary>
        <DispId(257)> _
        ReadOnly Property Row() As Integer

        ''' <summary>
        ''' Value is read and written as a VARIANT. A multi-cell range gives back a 2-D array
        ''' instead of a single value. The optional argument is passed through to Excel unchanged.
        ''' </summary>
        <DispId(6)> _
        Property Value(<[In](), [Optional](), MarshalAs(UnmanagedType.Struct)> Optional ByVal RangeValueDataType As Object = Nothing) As <MarshalAs(UnmanagedType.Struct)> Object
    End Interface

    <ComImport()> _
    <InterfaceType(ComInterfaceType.InterfaceIsIDispatch)> _
    <Guid("0002084D-0000-0000-C000-000000000046")> _
    <TypeIdentifier()> _
    Public Interface Font
        ''' <summary>
        ''' Bold and Size are typed as Object instead of Boolean and Double because, over a range
        ''' whose cells differ, Excel may return a value that is not of the plain type.
        ''' </summary>
        <DispId(96)> _
        Property Bold() As <MarshalAs(UnmanagedType.Struct)> Object

        <DispId(104)> _
        Property Size() As <MarshalAs(UnmanagedType.Struct)> Object
    End Interface

    ''' <summary>
    ''' This exposes Excel's worksheet functions to code. Results come back as Double, just as the
    ''' functions return them in a cell.
    ''' </summary>
    <ComImport()> _
    <Guid("00020845-0000-0000-C000-000000000046")> _
    <InterfaceType(ComInterfaceType.InterfaceIsIDispatch)> _
    <TypeIdentifier()> _
    Public Interface WorksheetFunction

        ''' <summary>
        ''' CountIf counts the cells in Arg1 that meet the criterion in Arg2, for example "&gt;5" or
        ''' "Paid". A count of 3 arrives as 3.0.
        ''' </summary>
        <MethodImpl(MethodImplOptions.PreserveSig Or MethodImplOptions.InternalCall)> _
        <DispId(16730)> _
        Function CountIf(<[In](), MarshalAs(UnmanagedType.Interface)> ByVal Arg1 As Range, _
            <[In](), MarshalAs(UnmanagedType.Struct)> ByVal Arg2 As Object) As Double

        ''' <summary>
        ''' CountIfs takes criteria as range/criterion pairs: (Arg1, Arg2), (Arg3, Arg4) and so on
        ''' up to (Arg29, Arg30), which is at most 15 pairs. Only the first pair is required. For
        ''' example, CountIfs(colA, "&gt;5", colB, "Y") counts the rows where both conditions hold.
        ''' </summary>
        <MethodImpl(MethodImplOptions.PreserveSig Or MethodImplOptions.InternalCall)> _
        <DispId(16865)> _
        Function CountIfs(<[In](), MarshalAs(UnmanagedType.Interface)> ByVal Arg1 As Range, _
            <[In](), MarshalAs(UnmanagedType.Struct)> ByVal Arg2 As Object, _
            <[In](), [Optional](), MarshalAs(UnmanagedType.Struct)> Optional ByVal Arg3 As Object = Nothing, _
            <[In](), [Optional](), MarshalAs(UnmanagedType.Struct)> Optional ByVal Arg4 As Object = Nothing, _
            <[In](), [Optional](), MarshalAs(UnmanagedType.Struct)> Optional ByVal Arg5 As Object = Nothing, _
            <[In](), [Optional](), MarshalAs(UnmanagedType.Struct)> Optional ByVal Arg6 As Object = Nothing, _
            <[In](), [Optional](), MarshalAs(UnmanagedType.Struct)> Optional ByVal Arg7 As Object = Nothing, _
            <[In](), [Optional](), MarshalAs(UnmanagedType.Struct)> Optional ByVal Arg8 As Object = Nothing, _
            <[In](), [Optional](), MarshalAs(UnmanagedType.Struct)> Optional ByVal Arg9 As Object = Nothing, _
            <[In](), [Optional](), MarshalAs(UnmanagedType.Struct)> Optional ByVal Arg10 As Object = Nothing, _
            <[In](), [Optional](), MarshalAs(UnmanagedType.Struct)> Optional ByVal Arg11 As Object = Nothing, _
            <[In](), [Optional](), MarshalAs(UnmanagedType.Struct)> Optional ByVal Arg12 As Object = Nothing, _
            <[In](), [Optional](), MarshalAs(UnmanagedType.Struct)> Optional ByVal Arg13 As Object = Nothing, _
            <[In](), [Optional](), MarshalAs(UnmanagedType.Struct)> Optional ByVal Arg14 As Object = Nothing, _
            <[In](), [Optional](), MarshalAs(UnmanagedType.Struct)> Optional ByVal Arg15 As Object = Nothing, _
            <[In](), [Optional](), MarshalAs(UnmanagedType.Struct)> Optional ByVal Arg16 As Object = Nothing, _
            <[In](), [Optional](), MarshalAs(UnmanagedType.Struct)> Optional ByVal Arg17 As Object = Nothing, _
            <[In](), [Optional](), MarshalAs(UnmanagedType.Struct)> Optional ByVal Arg18 As Object = Nothing, _
            <[In](), [Optional](), MarshalAs(UnmanagedType.Struct)> Optional ByVal Arg19 As Object = Nothing, _
            <[In](), [Optional](), MarshalAs(UnmanagedType.Struct)> Optional ByVal Arg20 As Object = Nothing, _
            <[In](), [Optional](), MarshalAs(UnmanagedType.Struct)> Optional ByVal Arg21 As Object = Nothing, _
            <[In](), [Optional](), MarshalAs(UnmanagedType.Struct)> Optional ByVal Arg22 As Object = Nothing, _
            <[In](), [Optional](), MarshalAs(UnmanagedType.Struct)> Optional ByVal Arg23 As Object = Nothing, _
            <[In](), [Optional](), MarshalAs(UnmanagedType.Struct)> Optional ByVal Arg24 As Object = Nothing, _
            <[In](), [Optional](), MarshalAs(UnmanagedType.Struct)> Optional ByVal Arg25 As Object = Nothing, _
            <[In](), [Optional](), MarshalAs(UnmanagedType.Struct)> Optional ByVal Arg26 As Object = Nothing, _
            <[In](), [Optional](), MarshalAs(UnmanagedType.Struct)> Optional ByVal Arg27 As Object = Nothing, _
            <[In](), [Optional](), MarshalAs(UnmanagedType.Struct)> Optional ByVal Arg28 As Object = Nothing, _
            <[In](), [Optional](), MarshalAs(UnmanagedType.Struct)> Optional ByVal Arg29 As Object = Nothing, _
            <[In](), [Optional](), MarshalAs(UnmanagedType.Struct)> Optional ByVal Arg30 As Object = Nothing) As Double
    End Interface

End Namespace
