''' <summary>
''' Implemented by types that offer one parameterless Excel export action.
''' </summary>
Public Interface IExcelExport
    Sub ExcelExport()
End Interface
