''' <summary>
''' Holds one attendance entry: a child and class on a date, with separate sign-in, sign-out and
''' absence records, each carrying its own signature and name/phone pair, plus a week key, archive
''' flag, session name and origin. Every property is a plain get/set over its private field, with no
''' validation, conversion or change notification, so whatever callers assign is exactly what they
''' read back.
''' </summary>
Public Class BookingListFormItem

    ''' <summary>
    ''' Until assigned, every String field here is Nothing and every Boolean is False, so readers
    ''' should not assume an empty string for an unfilled entry.
    ''' </summary>
    Dim _Id As String
    Dim _ChildName As String
    Dim _ClassName As String
    ''' <summary>
    ''' A Date cannot be Nothing; if never set it holds Date.MinValue, and any time-of-day part in
    ''' an assigned value is kept as given.
    ''' </summary>
    Dim _AttendanceDate As Date
    ''' <summary>
    ''' Both times are raw strings and are never parsed, so their format, and whether sign-out
    ''' follows sign-in, rests with callers.
    ''' </summary>
    Dim _SignInTime As String
    Dim _SignOutTime As String
    Dim _SignInSignature As String
    Dim _SignOutSignature As String
    ''' <summary>
    ''' The absence flag is independent of the sign-in and sign-out fields; nothing here clears
    ''' those when it is set or requires the absence signature to be filled.
    ''' </summary>
    Dim _IsAbsent As Boolean
    Dim _AbsentSignature As String
    ''' <summary>
    ''' Three name/phone pairs follow, one for each of sign-in, sign-out and absence, and they are
    ''' stored separately even when they repeat the same person.
    ''' </summary>
    Dim _SignInIdentifyName As String
    Dim _SignInIdentifyPhone As String
    Dim _SignOutIdentifyName As String
    Dim _SignOutIdentifyPhone As String
    Dim _SignAbsentIdentifyName As String
    Dim _SignAbsentIdentifyPhone As String
    ''' <summary>
    ''' YearWeek is stored on its own and is not derived from AttendanceDate, so the two only agree
    ''' if whoever fills the entry sets both consistently.
    ''' </summary>
    Dim _YearWeek As String
    Dim _IsArchived As Boolean
    Dim _SessionName As String
    Dim _Origin As String

    Public Property Id As String
        Get
            Return _Id
        End Get
        Set(value As String)
            _Id = value
        End Set
    End Property
    Public Property ChildName As String
        Get
            Return _ChildName
        End Get
        Set(value As String)
            _ChildName = value
        End Set
    End Property
    Public Property ClassName As String
        Get
            Return _ClassName
        End Get
        Set(value As String)
            _ClassName = value
        End Set
    End Property
    Public Property AttendanceDate As Date
        Get
            Return _AttendanceDate
        End Get
        Set(value As Date)
            ' Stores the value unchanged, including any time component, so comparisons by day must
            ' strip the time themselves.
            _AttendanceDate = value
        End Set
    End Property
    Public Property SignInTime As String
        Get
            Return _SignInTime
        End Get
        Set(value As String)
            _SignInTime = value
        End Set
    End Property
    Public Property SignOutTime As String
        Get
            Return _SignOutTime
        End Get
        Set(value As String)
            _SignOutTime = value
        End Set
    End Property
    Public Property SignInSignature As String
        Get
            Return _SignInSignature
        End Get
        Set(value As String)
            _SignInSignature = value
        End Set
    End Property

    Public Property SignOutSignature As String
        Get
            Return _SignOutSignature
        End Get
        Set(value As String)
            _SignOutSignature = value
        End Set
    End Property
    Public Property IsAbsent As Boolean
        Get
            Return _IsAbsent
        End Get
        Set(value As Boolean)
            ' Only the flag changes; AbsentSignature and the absence name/phone pair keep whatever
            ' values they already held.
            _IsAbsent = value
        End Set
    End Property
    Public Property AbsentSignature As String
        Get
            Return _AbsentSignature
        End Get
        Set(value As String)
            _AbsentSignature = value
        End Set
    End Property
    Public Property SignInIdentifyName As String
        Get
            Return _SignInIdentifyName
        End Get
        Set(value As String)
            _SignInIdentifyName = value
        End Set
    End Property
    Public Property SignInIdentifyPhone As String
        Get
            Return _SignInIdentifyPhone
        End Get
        Set(value As String)
            _SignInIdentifyPhone = value
        End Set
    End Property
    Public Property SignOutIdentifyName As String
        Get
            Return _SignOutIdentifyName
        End Get
        Set(value As String)
            _SignOutIdentifyName = value
        End Set
    End Property
    Public Property SignOutIdentifyPhone As String
        Get
            Return _SignOutIdentifyPhone
        End Get
        Set(value As String)
            _SignOutIdentifyPhone = value
        End Set
    End Property
    Public Property SignAbsentIdentifyName As String
        Get
            Return _SignAbsentIdentifyName
        End Get
        Set(value As String)
            _SignAbsentIdentifyName = value
        End Set
    End Property
    Public Property SignAbsentIdentifyPhone As String
        Get
            Return _SignAbsentIdentifyPhone
        End Get
        Set(value As String)
            _SignAbsentIdentifyPhone = value
        End Set
    End Property
    Public Property YearWeek As String
        Get
            Return _YearWeek
        End Get
        Set(value As String)
            _YearWeek = value
        End Set
    End Property
    Public Property IsArchived As Boolean
        Get
            Return _IsArchived
        End Get
        Set(value As Boolean)
            _IsArchived = value
        End Set
    End Property
    Public Property SessionName As String
        Get
            Return _SessionName
        End Get
        Set(value As String)
            _SessionName = value
        End Set
    End Property
    Public Property Origin As String
        Get
            Return _Origin
        End Get
        Set(value As String)
            _Origin = value
        End Set
    End Property
End Class
