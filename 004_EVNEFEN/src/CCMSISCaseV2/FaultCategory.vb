' Defines this namespace's own fault category enum, Timeout 0 through Other 5, separate from
' same-named enums elsewhere; the XML serializer writes each value as its member name.
Option Strict Off
Option Explicit On

Imports System
Imports System.CodeDom.Compiler


Namespace CCMSISCaseV2

    '''<summary>
    '''An enumeration of known fault categories.
    '''</summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.2612.0"),  _
     System.Serializable(),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://api.socialservices.gov.au/Common")>  _
    Public Enum FaultCategory

        Timeout

        Unreachable

        ValidationError

        UnknownOperation

        InternalServerError

        Other
    End Enum

End Namespace
