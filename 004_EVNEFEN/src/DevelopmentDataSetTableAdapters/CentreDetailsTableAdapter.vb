' Loads and saves rows of the CentreDetails table on a MySQL database through the typed
' CentreDetailsDataTable. InitConnection builds the connection from the
' DevelopmentConnectionString setting. InitCommandCollection builds the one SELECT query, which
' both Fill and GetData install as the adapter's select command before reading. Fill loads into a
' table the caller supplies and can clear it first, while GetData returns a new table. The four
' Update overloads pass a table, the dataset's CentreDetails table, one row or an array of rows to
' the same adapter to write changes back.
Option Strict Off
Option Explicit On

Namespace DevelopmentDataSetTableAdapters
    
    Partial Public Class CentreDetailsTableAdapter
        Inherits Global.System.ComponentModel.Component
        
        ''' <summary>
        ''' Connection built by InitConnection, which sets only its connection string and does not
        ''' open it.
        ''' </summary>
        Private _connection As Global.MySql.Data.MySqlClient.MySqlConnection
        
        ''' <summary>
        ''' Queries this adapter can run; InitCommandCollection puts exactly one command here, at
        ''' index 0, and Fill and GetData both use it.
        ''' </summary>
        Private _commandCollection() As Global.MySql.Data.MySqlClient.MySqlCommand
        
        ''' <summary>
        ''' Creates a new MySqlConnection on each call and points it at DevelopmentConnectionString
        ''' from application settings, so a changed setting takes effect only when this runs again.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Private Sub InitConnection()
            Me._connection = New Global.MySql.Data.MySqlClient.MySqlConnection
            Me._connection.ConnectionString = My.MySettings.Default.DevelopmentConnectionString
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Private Sub InitCommandCollection()
            ' MySqlCommand(0) {} gives an upper bound of 0, so the array has one slot; adding a
            ' query means raising this bound and filling the new index.
            Me._commandCollection = New Global.MySql.Data.MySqlClient.MySqlCommand(0) {}
            Me._commandCollection(0) = New Global.MySql.Data.MySqlClient.MySqlCommand()
            ' Uses the Connection property rather than the _connection field, so the command uses
            ' whatever connection that property returns.
            Me._commandCollection(0).Connection = Me.Connection
            ' Names each column explicitly and has no WHERE clause, so every Fill or GetData reads
            ' all rows of CentreDetails; a column added to the table is not read until it is added
            ' to this list.
            Me._commandCollection(0).CommandText = "SELECT ID, ChgDate, ChgUser, CentreDetailsGUID, Name, RegoNo, RegoNo1, RegoNo2, RegoN"& _ 
                "o3, LicExpiryDate, LicExpiryDate1, LicExpiryDate2, LicExpiryDate3, GroupCode, Str"& _ 
                "eet, SuburbID, Phone, Fax, ACN, ABN, TypeOfCentre, Notes, YearWeek, SystemDate, S"& _ 
                "tandardHourlyRate, UseJETOption, UseBirthdayReminders, UseImmunisationReminders, "& _ 
                "UseFamilyReminders, UsePhotos, UseMultiCentres, GridColumnRatio, UseTransportOpti"& _ 
                "on, UseExcursionsOption, DeactivateCCMS, CCMSTransactionsHaveAccurred, Authorised"& _ 
                "Signatory, ReceiptMessage, SpecialFlag, BackGroundColour, BackGroundColourCode, E"& _ 
                "nrolmentUpdatedDate, CCBApprovalIDLDC, CCBApprovalIDBSC, CCBApprovalIDASC, CCBApp"& _ 
                "rovalIDVAC, CCBApprovalIDOCC, CCBApprovalIDFDC, CCBApprovalIDPS, CCBApprovalIDIHC"& _ 
                ", CCBApprovalIDNAN, CCBApprovalDateLDC, CCBApprovalDateBSC, CCBApprovalDateASC, C"& _ 
                "CBApprovalDateVAC, CCBApprovalDateFDC, CCBApprovalDatePS, CCBApprovalDateOCC, CCB"& _ 
                "ApprovalDateIHC, CCBApprovalDateNAN, CCMSStartWeek, CCMSLogonID, CCMSPassword, CC"& _ 
                "MSPayeeID, CCMSPayeeUsername, CCMSPayeePassword, CCMSOrganisationID, KM_StartWeek"& _ 
                ", KM_RegoNoLDC, KM_RegoNoBSC, KM_RegoNoASC, KM_RegoNoVAC, KM_RegoNoOCC, KM_RegoNo"& _ 
                "FDC, KM_RegoNoPS, KM_RegoNoNAN, KM_ExpiryDateLDC, KM_ExpiryDateBSC, KM_ExpiryDate"& _ 
                "ASC, KM_ExpiryDateVAC, KM_ExpiryDateOCC, KM_ExpiryDateFDC, KM_ExpiryDatePS, KM_Ex"& _ 
                "piryDateNAN, CCMSPaymentsLastDownloaded, EziClientCode, EziBranchCode, EziDebitEm"& _ 
                "ail, EziDebitManualEntry, EziDebitDigitalKey, EziDebitDownloadedDate, EMailReports"& _ 
                "To, StatementMessage, Disclaimer, BankAccountName, BankName, BankBSB, BankAccount"& _ 
                "No, BPayBillerCode, BPayCustomerPrefix, DisplaySystemReminder, EmailAddress, Email"& _ 
                "Incoming, EmailOutgoing, EmailUserName, EmailPassword, EmailPort, EmailSSL, EmailC"& _ 
                "lient, SigPath, StatementLogoPath, LogonImagePath, SignatoryName, SignatoryPositi"& _ 
                "on, ProxyUserName, ProxyUserPassword, DatabaseVersion, ProgramConverted, KFunding"& _ 
                "Scheme, KFundingYearlyAmount, KFundingWeeksPerYear, KFundingDaysPerWeek, KFunding"& _ 
                "AmountAllocatedPerSession, KFundingAmountAllocatedPerWeek, DisplayCCITSToolBar, D"& _ 
                "isplayCCMSToolBar, KioskType, OasisExcelFilePath, OasisDigitalKey, KMKioskDigital"& _ 
                "Key, KioskLastChangesId, BookingsUploadedDateUtc, EziDebitCustomerId, EziDebitCus"& _ 
                "tomerReference, SupportExpiryDate, KioskExpiryDate, OpeningTime, ClosingTime, Max"& _ 
                "NumberOfChildren, ServiceType, ServiceID, SuburbGuid, ShowCCSToolBar, DisplayCCMS"& _ 
                "Options, ShowCCMSToolBar, CentreDetailsID, UseGlobalBookings, ModifiedOn, Modifie"& _ 
                "dBy, CCSDeviceRegistrationStatus, CCSDeviceName, CCSDeviceExpiryOn, CCSDeviceKeyE"& _ 
                "xpiryOn, CCSPRODAOrgId, CCSRSAPrivateKeyXML, CCSProviderId FROM CentreDetails"
            ' Text makes CommandText run as SQL rather than as a stored procedure name.
            Me._commandCollection(0).CommandType = Global.System.Data.CommandType.Text
        End Sub
        
        ''' <summary>
        ''' Sets command 0 as the select command before each fill, so the result does not depend on
        ''' which command the adapter held before. When ClearBeforeFill is true, existing rows are
        ''' removed first; otherwise the rows already in the table are kept. The result is the count
        ''' reported by Adapter.Fill, for example 3 when three centre records are read.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
         Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter"),  _
         Global.System.ComponentModel.DataObjectMethodAttribute(Global.System.ComponentModel.DataObjectMethodType.Fill, true)>  _
        Public Overloads Overridable Function Fill(ByVal dataTable As DevelopmentDataSet.CentreDetailsDataTable) As Integer
            Me.Adapter.SelectCommand = Me.CommandCollection(0)
            If (Me.ClearBeforeFill = true) Then
                dataTable.Clear
            End If
            Dim returnValue As Integer = Me.Adapter.Fill(dataTable)
            Return returnValue
        End Function
        
        ''' <summary>
        ''' Starts from a new, empty CentreDetailsDataTable, so no ClearBeforeFill check is needed;
        ''' the count from Adapter.Fill is discarded and the caller gets only the table.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
         Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter"),  _
         Global.System.ComponentModel.DataObjectMethodAttribute(Global.System.ComponentModel.DataObjectMethodType.[Select], true)>  _
        Public Overloads Overridable Function GetData() As DevelopmentDataSet.CentreDetailsDataTable
            Me.Adapter.SelectCommand = Me.CommandCollection(0)
            Dim dataTable As DevelopmentDataSet.CentreDetailsDataTable = New DevelopmentDataSet.CentreDetailsDataTable()
            Me.Adapter.Fill(dataTable)
            Return dataTable
        End Function
        
        ''' <summary>
        ''' Passes the whole table to Adapter.Update, which writes back its changed rows and returns
        ''' the number of rows it reports as affected.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
         Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter")>  _
        Public Overloads Overridable Function Update(ByVal dataTable As DevelopmentDataSet.CentreDetailsDataTable) As Integer
            Return Me.Adapter.Update(dataTable)
        End Function
        
        ''' <summary>
        ''' Selects the table inside the dataset by the literal name CentreDetails, so renaming that
        ''' table in the dataset breaks this overload at run time without a compile error.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
         Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter")>  _
        Public Overloads Overridable Function Update(ByVal dataSet As DevelopmentDataSet) As Integer
            Return Me.Adapter.Update(dataSet, "CentreDetails")
        End Function
        
        ''' <summary>
        ''' Wraps the single row in a one-element array so that it takes the same row-array path as
        ''' the overload below.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
         Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter")>  _
        Public Overloads Overridable Function Update(ByVal dataRow As Global.System.Data.DataRow) As Integer
            Return Me.Adapter.Update(New Global.System.Data.DataRow() {dataRow})
        End Function
        
        ''' <summary>
        ''' Sends only the given rows, so changed rows that are not in the array stay pending in
        ''' their tables.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
         Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter")>  _
        Public Overloads Overridable Function Update(ByVal dataRows() As Global.System.Data.DataRow) As Integer
            Return Me.Adapter.Update(dataRows)
        End Function
    End Class
    
End Namespace
