''' <summary>
''' Report sort field and direction choices; None and Asc are the defaults, at 0.
''' </summary>
Public Enum ReportOrderByEnum
    None
    Name
    Age
    Birthday
End Enum
Public Enum ReportOrderTypeEnum
    Asc
    Desc
End Enum
