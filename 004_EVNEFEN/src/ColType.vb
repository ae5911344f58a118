''' <summary>
''' Column types passed to IDatabase.AddField; VarChar is 0, the default value.
''' </summary>
Public Enum ColType
    VarChar
    [Integer]
    [Long]
    [Date]
    GUID
    Currency
    Memo
    [Boolean]
    MEDIUMBLOB
End Enum
