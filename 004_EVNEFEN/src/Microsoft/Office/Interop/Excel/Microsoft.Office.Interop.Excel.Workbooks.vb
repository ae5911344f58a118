' Declares a local COM view of Excel's open-workbook collection: create a workbook, open one from
' a file, fetch one by index, or close them all. Calls bind by dispatch ID. Several methods carry
' LCIDConversion, so the runtime adds the caller's locale ID to the unmanaged argument list. Each
' workbook comes back typed as the Workbook interface, not a late-bound Object.
Imports EVNEFEN
Imports System.Runtime.InteropServices
Imports System.Runtime.CompilerServices

Namespace Global.Microsoft.Office.Interop.Excel

    <ComImport()> _
    <Guid("000208DB-0000-0000-C000-000000000046")> _
    <TypeIdentifier()> _
    Public Interface Workbooks
        Inherits IEnumerable

        ''' <summary>
        ''' Template is an optional VARIANT. LCIDConversion(1) puts the locale ID at unmanaged index
        ''' 1, directly after Template.
        ''' </summary>
        <MethodImpl(MethodImplOptions.InternalCall)> _
        <DispId(181)> _
        <LCIDConversion(1)> _
        Function Add(<[In](), [Optional](), MarshalAs(UnmanagedType.Struct)> Optional ByVal Template As Object = Nothing) As <MarshalAs(UnmanagedType.Interface)> Workbook

        ''' <summary>
        ''' Close takes no managed arguments, so LCIDConversion(0) makes the locale ID the only
        ''' unmanaged argument.
        ''' </summary>
        <MethodImpl(MethodImplOptions.InternalCall)> _
        <DispId(277)> _
        <LCIDConversion(0)> _
        Sub Close()

        ''' <summary>
        ''' This is the default member (DispId 0), so workbooks(index) resolves to it. The index is
        ''' a VARIANT and may hold a position or a name.
        ''' </summary>
        <DispId(0)> _
        Default ReadOnly Property _Default(<[In](), MarshalAs(UnmanagedType.Struct)> ByVal Index As Object) As <MarshalAs(UnmanagedType.Interface)> Workbook

        ''' <summary>
        ''' Only Filename is required and is sent as a BSTR. The other fourteen arguments are
        ''' optional VARIANTs. Counting from Filename at index 0 to CorruptLoad at index 14 gives
        ''' fifteen managed arguments, so LCIDConversion(15) appends the locale ID after the last
        ''' one. [ReadOnly] is bracketed because ReadOnly is a VB keyword.
        ''' </summary>
        <MethodImpl(MethodImplOptions.InternalCall)> _
        <DispId(1923)> _
        <LCIDConversion(15)> _
        Function Open(<[In](), MarshalAs(UnmanagedType.BStr)> ByVal Filename As String, _
            <[In](), [Optional](), MarshalAs(UnmanagedType.Struct)> Optional ByVal UpdateLinks As Object = Nothing, _
            <[In](), [Optional](), MarshalAs(UnmanagedType.Struct)> Optional ByVal [ReadOnly] As Object = Nothing, _
            <[In](), [Optional](), MarshalAs(UnmanagedType.Struct)> Optional ByVal Format As Object = Nothing, _
            <[In](), [Optional](), MarshalAs(UnmanagedType.Struct)> Optional ByVal Password As Object = Nothing, _
            <[In](), [Optional](), MarshalAs(UnmanagedType.Struct)> Optional ByVal WriteResPassword As Object = Nothing, _
            <[In](), [Optional](), MarshalAs(UnmanagedType.Struct)> Optional ByVal IgnoreReadOnlyRecommended As Object = Nothing, _
            <[In](), [Optional](), MarshalAs(UnmanagedType.Struct)> Optional ByVal Origin As Object = Nothing, _
            <[In](), [Optional](), MarshalAs(UnmanagedType.Struct)> Optional ByVal Delimiter As Object = Nothing, _
            <[In](), [Optional](), MarshalAs(UnmanagedType.Struct)> Optional ByVal Editable As Object = Nothing, _
            <[In](), [Optional](), MarshalAs(UnmanagedType.Struct)> Optional ByVal Notify As Object = Nothing, _
            <[In](), [Optional](), MarshalAs(UnmanagedType.Struct)> Optional ByVal Converter As Object = Nothing, _
            <[In](), [Optional](), MarshalAs(UnmanagedType.Struct)> Optional ByVal AddToMru As Object = Nothing, _
            <[In](), [Optional](), MarshalAs(UnmanagedType.Struct)> Optional ByVal Local As Object = Nothing, _
            <[In](), [Optional](), MarshalAs(UnmanagedType.Struct)> Optional ByVal CorruptLoad As Object = Nothing) _
            As <MarshalAs(UnmanagedType.Interface)> Workbook
    End Interface

End Namespace
