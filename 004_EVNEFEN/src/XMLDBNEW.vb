''' <summary>
''' Carries one company's database connection settings, two web-service endpoint addresses with
''' built-in defaults, and an updated-by stamp, all as read-write properties whose setters store
''' values unchecked. DatabaseType decides the back end: DBManager.GetDatabase compares it with the
''' same text as the DBTYPE constants and hands the whole object to the connector it builds.
''' DBManager.SetDatabaseSettings fills a fresh instance and keeps it as gblXMLDB only after that
''' connector connects. MainConnectionString is a bare public field, filled by
''' DataStructure.CheckDBVersion from the connector's own connection string rather than built here.
''' </summary>
Public Class XMLDBNEW

    Public Const WINDOWS_AUTH = "Windows"
    Public Const SQL_AUTH = "SQL"

    Public Const DBTYPE_SQL = "SQL"
    Public Const DBTYPE_MYSQL = "MYSQL"
    Public Const DBTYPE_ACCESS = "ACCDB"

    Private _UpdatedBy As String
    Private _UpdateDate As Date

    Private _FaCSIA_URL As String = "https://ccms.dss.gov.au/SPInterface/provider.interface"
    Private _EziPayments_URL As String = "https://test.paymentxchange.com.au/PaymentExchange.asmx"

    Private _SourceSystemCodeType As String


    'Database type (SQL, MYSQL or ACCDB)
    Private _DatabaseType As String

    'Database Location connection (FOLDER)
    Private _DatabaseLocation As String

    'Database NAme or file name (appending ACCDB)
    Private _DatabaseName As String

    'Server Name Only for SQL Connetion
    Private _ServerName As String

    'Server Windows Authorization or SQL
    Private _ServerAuthentication As String = XMLDBNEW.WINDOWS_AUTH

    'SQL User name
    Private _SQLUserName As String

    'SQL Password (the default config record's "pw1234" is used as it stands, not decrypted)
    Private _SQLPassword As String = "pw1234"

    Public MainConnectionString As String


    Public Property UpdatedBy() As String
        Get
            Return _UpdatedBy
        End Get
        Set(ByVal sVal As String)
            _UpdatedBy = sVal
        End Set
    End Property

    Public Property UpdateDate() As Date
        Get
            Return _UpdateDate
        End Get
        Set(ByVal sVal As Date)
            _UpdateDate = sVal
        End Set
    End Property

    Public Property FaCSIA_URL() As String
        Get
            Return _FaCSIA_URL
        End Get
        Set(ByVal sVal As String)
            _FaCSIA_URL = sVal
        End Set
    End Property

    Public Property EziPayments_URL() As String
        Get
            Return _EziPayments_URL
        End Get
        Set(ByVal sVal As String)
            _EziPayments_URL = sVal
        End Set
    End Property

    Public Property SourceSystemCodeType() As String
        Get
            Return _SourceSystemCodeType
        End Get
        Set(ByVal sVal As String)
            _SourceSystemCodeType = sVal
        End Set
    End Property

    Public Property DatabaseType() As String
        Get
            Return _DatabaseType
        End Get
        Set(ByVal sVal As String)
            _DatabaseType = sVal
        End Set
    End Property

    Public Property DatabaseLocation() As String
        Get
            Return _DatabaseLocation
        End Get
        Set(ByVal sVal As String)
            _DatabaseLocation = sVal
        End Set
    End Property

    Public Property DatabaseName() As String
        Get
            Return _DatabaseName
        End Get
        Set(ByVal sVal As String)
            _DatabaseName = sVal
        End Set
    End Property

    Public Property ServerName() As String
        Get
            Return _ServerName
        End Get
        Set(ByVal sVal As String)
            _ServerName = sVal
        End Set
    End Property

    Public Property ServerAuthentication() As String
        Get
            Return _ServerAuthentication
        End Get
        Set(ByVal sVal As String)
            _ServerAuthentication = sVal
        End Set
    End Property

    Public Property SQLUserName() As String
        Get
            Return _SQLUserName
        End Get
        Set(ByVal sVal As String)
            _SQLUserName = sVal
        End Set
    End Property

    Public Property SQLPassword() As String
        Get
            Return _SQLPassword
        End Get
        Set(ByVal sVal As String)
            _SQLPassword = sVal
        End Set
    End Property

End Class
