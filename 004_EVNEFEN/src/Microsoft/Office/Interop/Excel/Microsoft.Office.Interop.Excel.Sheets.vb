' Declares a local COM view of Excel's sheet collection that supports adding sheets, enumerating
' them, and looking them up by name or position. Each call is routed to Excel by dispatch ID. The
' TypeIdentifier and Guid attributes make this interface type-equivalent to Excel's own
' definition.
Imports EVNEFEN
Imports System.Runtime.InteropServices
Imports System.Runtime.CompilerServices

Namespace Global.Microsoft.Office.Interop.Excel

    <ComImport()> _
    <Guid("000208D7-0000-0000-C000-000000000046")> _
    <TypeIdentifier()> _
    Public Interface Sheets
        Inherits IEnumerable

        ''' <summary>
        ''' Add passes all four optional positions as VARIANTs. LCIDConversion(4) has the runtime
        ''' put the current locale ID at unmanaged index 4, right after Before, After, Count and
        ''' Type. The new sheet comes back as a late-bound Object, so callers cast it to the sheet
        ''' type they expect.
        ''' </summary>
        <MethodImpl(MethodImplOptions.InternalCall)> _
        <LCIDConversion(4)> _
        <DispId(181)> _
        Function Add(<[In](), [Optional](), MarshalAs(UnmanagedType.Struct)> Optional ByVal Before As Object = Nothing, _
            <[In](), [Optional](), MarshalAs(UnmanagedType.Struct)> Optional ByVal After As Object = Nothing, _
            <[In](), [Optional](), MarshalAs(UnmanagedType.Struct)> Optional ByVal Count As Object = Nothing, _
            <[In](), [Optional](), MarshalAs(UnmanagedType.Struct)> Optional ByVal Type As Object = Nothing) _
            As <MarshalAs(UnmanagedType.IDispatch)> Object

        ''' <summary>
        ''' DispId -4 is the COM new-enumerator ID. The custom marshaler wraps Excel's IEnumVARIANT
        ''' as a .NET IEnumerator, so For Each works over the sheets. Shadows is needed because
        ''' IEnumerable already declares GetEnumerator.
        ''' </summary>
        <MethodImpl(MethodImplOptions.InternalCall)> _
        <DispId(-4)> _
        Shadows Function GetEnumerator() As <MarshalAs(UnmanagedType.CustomMarshaler, MarshalType:="System.Runtime.InteropServices.CustomMarshalers.EnumeratorToEnumVariantMarshaler, CustomMarshalers, Version=2.0.0.0, Culture=neutral, PublicKeyToken=b03f5f7f11d50a3a")> IEnumerator

        ''' <summary>
        ''' DispId 0 makes this the COM default value member, so sheets(index) in VB resolves here.
        ''' </summary>
        <DispId(0)> _
        Default ReadOnly Property _Default(<[In](), MarshalAs(UnmanagedType.Struct)> ByVal Index As Object) As <MarshalAs(UnmanagedType.IDispatch)> Object

        ''' <summary>
        ''' The same sheet as the default member: by name or by 1-based position.
        ''' </summary>
        ReadOnly Property Item(<[In](), MarshalAs(UnmanagedType.Struct)> ByVal Index As Object) As <MarshalAs(UnmanagedType.IDispatch)> Object

    End Interface

End Namespace
