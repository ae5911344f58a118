''' <summary>
''' Two plain EventArgs subclasses pass data to event handlers: one holds record counts and a fee
''' total as settable properties, the other holds a single message string.
''' </summary>
Public Class GenerateProgressEventArgs
    Inherits System.EventArgs

    ''' <summary>
    ''' The setters do not check these counts against each other, so TotalProcessed may exceed
    ''' TotalRecords, and either may be negative.
    ''' </summary>
    Private _TotalRecords As Integer
    Private _TotalProcessed As Integer
    ''' <summary>
    ''' Decimal keeps currency sums exact, and the total stays zero until it is set.
    ''' </summary>
    Private _TotalFeeGenerated As Decimal

    Public Property TotalRecords() As Integer
        Get
            Return _TotalRecords
        End Get
        Set(ByVal value As Integer)
            _TotalRecords = value
        End Set
    End Property

    Public Property TotalProcessed() As Integer
        Get
            Return _TotalProcessed
        End Get
        Set(ByVal value As Integer)
            _TotalProcessed = value
        End Set
    End Property
    Public Property TotalFeeGenerated() As Decimal
        Get
            Return _TotalFeeGenerated
        End Get
        Set(ByVal value As Decimal)
            _TotalFeeGenerated = value
        End Set
    End Property

End Class
Public Class GenerateMessageEventArgs
    Inherits System.EventArgs

    ''' <summary>
    ''' The message is Nothing until it is set, so handlers may receive Nothing.
    ''' </summary>
    Private _Message As String
    Public Property Message() As String
        Get
            Return _Message
        End Get
        Set(ByVal value As String)
            _Message = value
        End Set
    End Property

End Class
