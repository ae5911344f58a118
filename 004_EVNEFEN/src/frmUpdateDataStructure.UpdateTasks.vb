' Manages database schema maintenance for the form and supplies a cached wrapper for the
' crtCCBEstimator report. One button builds the three QKFS tables, and another runs
' UpdateKMTables. CreateNewTables builds a fresh database. ExecutePostDatabaseUpdateTasks reads
' the stored DatabaseVersion and runs each data fix whose version constant is higher, logging
' progress to txtUpdateMessage. The report class answers Crystal Reports' ICachedReport questions
' with fixed values and creates new crtCCBEstimator instances on request.
Imports VALLANOR.CCS.Client
Imports System.ComponentModel
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.ReportSource
Imports CrystalDecisions.Shared

Partial Public Class frmUpdateDataStructure
    Inherits System.Windows.Forms.Form

    Private Sub butQKFSTables_Click(sender As Object, e As EventArgs) Handles butQKFSTables.Click
        ' Each table has its own Try, so a failure on one table is logged as "- Failed" and the
        ' following tables are still attempted.
        Try
            ' CreateTable is given only the table name and its guid key column. Every other column
            ' comes from the single ALTER TABLE that follows. If either call throws, CreateTrigger
            ' is skipped for that table.
            Call gblDBConnector.CreateTable("QKFSForecasts", "QKFSForecastsGuid")
            ' One ALTER statement adds every column at once. The TinyInt(1) flag defaults to '0',
            ' so rows inserted without Simulate count as not simulated.
            Call gblDBConnector.ExecuteNonQuery("ALTER TABLE QKFSForecasts 
                ADD COLUMN      CreatedOn                   datetime        ,
                ADD COLUMN      CreatedBy                   VarChar(50)     ,
                ADD COLUMN      SoftwareType                VarChar(50)     ,
                ADD COLUMN      ForecastType                Integer         ,
                ADD COLUMN      ForecastPeriod              Integer         ,
                ADD COLUMN      ForecastYear                VarChar(4)      ,
                ADD COLUMN      AgreementNumber             VarChar(50)     ,
                ADD COLUMN      YourDescription             VarChar(100)    ,
                ADD COLUMN      BeneficiaryAccountNumber    VarChar(50)     ,
                ADD COLUMN      Simulate                    TinyInt(1) NULL DEFAULT '0' ,
                ADD COLUMN      Forecastname                VarChar(100)    ,
                ADD COLUMN      ForecastStatus              VarChar(20)     ")
            txtUpdateMessage.Text += vbCrLf & " QKFSForecasts Table "
            Call gblDBConnector.CreateTrigger("QKFSForecasts", "QKFSForecastsGuid")
        Catch ex As Exception
            txtUpdateMessage.Text += vbCrLf & " QKFSForecasts Table - Failed"
        End Try

        Try
            Call gblDBConnector.CreateTable("QKFSPrograms", "QKFSProgramsGuid")
            Call gblDBConnector.ExecuteNonQuery("ALTER TABLE QKFSPrograms 
                ADD COLUMN      CreatedOn                   datetime        ,
                ADD COLUMN      CreatedBy                   VarChar(50)     ,
                ADD COLUMN      programId                   VarChar(50)     ,
                ADD COLUMN      ForecastGuid                VarChar(50)     ,
                ADD COLUMN      programOutOfPocketFee        Decimal(10,4)  ,
                ADD COLUMN      programKnownEnrolments       Integer                     ,
                ADD COLUMN      programUnknownEnrolments     Integer                     ,
                ADD COLUMN      programUnknownKfsPlus        Integer                     ,
                ADD COLUMN      programUnknownFtb            Integer                     ")
            txtUpdateMessage.Text += vbCrLf & " QKFSPrograms Table "
            Call gblDBConnector.CreateTrigger("QKFSPrograms", "QKFSProgramsGuid")
        Catch ex As Exception
            txtUpdateMessage.Text += vbCrLf & " QKFSPrograms Table - Failed"
        End Try

        Try
            Call gblDBConnector.CreateTable("QKFSProgramDays", "QKFSProgramDaysGuid")
            ' Each row carries a WeekNumber and five weekday flags. Each flag defaults to 0, so a
            ' new row starts with no days set.
            Call gblDBConnector.ExecuteNonQuery("ALTER TABLE QKFSProgramDays 
                ADD COLUMN      CreatedOn                   datetime        ,
                ADD COLUMN      CreatedBy                   VarChar(50)     ,
                ADD COLUMN      programGuid                 VarChar(50)     ,
                ADD COLUMN      WeekNumber                  integer         ,
                ADD COLUMN      Monday          TinyInt(1) NULL DEFAULT '0' ,
                ADD COLUMN      Tuesday         TinyInt(1) NULL DEFAULT '0' ,
                ADD COLUMN      Wednesday       TinyInt(1) NULL DEFAULT '0' ,
                ADD COLUMN      Thursday        TinyInt(1) NULL DEFAULT '0' ,
                ADD COLUMN      Friday          TinyInt(1) NULL DEFAULT '0'  ")
            txtUpdateMessage.Text += vbCrLf & " QKFSProgramDays Table "
            Call gblDBConnector.CreateTrigger("QKFSProgramDays", "QKFSProgramDaysGuid")
        Catch ex As Exception
            txtUpdateMessage.Text += vbCrLf & " QKFSProgramDays Table - Failed"
        End Try
        ' Shown whether or not any table failed, so the "- Failed" lines in txtUpdateMessage are
        ' the only sign of a problem.
        MsgBox("Tables Completed")
        Exit Sub
    End Sub

#Region " Definitions "

    ''' <summary>
    ''' Each constant is a Decimal literal, the @ suffix, compared exactly against the stored
    ''' DatabaseVersion. A post-update step runs only when the stored version is strictly below its
    ''' constant.
    ''' </summary>
    Private Const ADD_KINDYHUB_OPTION_TO_CHILDREN = 6.14@
    Private Const IS_SCHOOLAGE_FLAG_DB_VERSION = 7.02@
    Private Const INCLUDE_SIGNATURES_MIN_DB_VERSION = 7.04@
    Private Const FIX_INVALID_CCS_PAYMENTS = 7.06@
    Private Const SESSION_STILL_VISIBLE = 7.07@
    Private Const CLASSIFICATIONS_VISIBLE = 7.12@

#End Region


    Private Async Sub ButUpdateNow_Click(sender As Object, e As EventArgs) Handles butUpdateNow.Click
        ' UpdateKMTables(0) is handed to ExecuteStep as a delegate with its label. The button is
        ' then disabled so the update can't be started twice from this form, and Close is
        ' revealed.
        ExecuteStep(Sub() UpdateKMTables(0), "Update Database")
        butClose.Visible = True
        butUpdateNow.Enabled = False
    End Sub

    ''' <summary>
    ''' Builds the tables of a new database (frmSetMySQLConnection): the base tables of Create New
    ''' Tables, then UpdateKMTables for the tables and columns that only it adds.
    ''' </summary>
    Friend Sub CreateNewTables()
        butCreateNew_Click(butCreateNew, EventArgs.Empty)
        UpdateKMTables(0)
        ' The first upgrade steps (CheckforUpdates) add columns to these two before later steps
        ' create them; a new database has them from the start.
        gblDBConnector.CreateTable("QKFSForecastTransactions", "QKFSForecastTransactionsGuid")
        gblDBConnector.CreateTable("NSWStartStrongSettings", "NSWStartStrongSettingsGuid")
    End Sub

    Private Async Function ExecutePostDatabaseUpdateTasks() As Task

        ' Only the first CentreDetails row is read. DecCheck turns the returned value into a
        ' Decimal for the threshold tests.
        Dim gblTempDBVersion As Decimal = DecCheck(gblDBConnector.GetSQLValue("Select DatabaseVersion From CentreDetails  LIMIT 1"))
        Dim restartRequired As Boolean = False

        ' Example: a stored version of 7.05 skips this test and the ones at 7.02 and 7.04. It runs
        ' the Sessions/Classifications visibility step (below 7.07) and the CCS payment fix (below
        ' 7.06), and no restart follows.
        If gblTempDBVersion < 6.629 Then gblDBConnector.ExecuteNonQuery("Update CentreDetails Set EstimateCCS = True")

        If gblTempDBVersion < IS_SCHOOLAGE_FLAG_DB_VERSION Then
            txtUpdateMessage.Text += vbCrLf & "Updating Default School Age"
            ' This is the only step that sets restartRequired.
            UpdateDefaultSchoolAge()
            restartRequired = True
        End If

        If gblTempDBVersion < INCLUDE_SIGNATURES_MIN_DB_VERSION Then
            txtUpdateMessage.Text += vbCrLf & "Setting Include Signature Default Value"
            gblDBConnector.ExecuteNonQuery("Update CentreDetails Set IncludeSignatureOnReports = True")
        End If

        If gblTempDBVersion < SESSION_STILL_VISIBLE Then
            txtUpdateMessage.Text += vbCrLf & "Setting Session Visible Default Value"
            gblDBConnector.ExecuteNonQuery("Update Sessions Set Visible = True")
            ' The TypeOfClassification.ClassType value is concatenated into the SQL, so only
            ' classifications of that type become visible.
            gblDBConnector.ExecuteNonQuery("Update Classifications Set Visible = True Where TypeID = " & TypeOfClassification.ClassType)
        End If

        If gblTempDBVersion < FIX_INVALID_CCS_PAYMENTS Then
            ' The payment fix is awaited before the restart check. Each status message is appended
            ' to txtUpdateMessage through uiDispatcher.Invoke rather than directly from the
            ' callback.
            Await MaintenanceRoutines.FixInvalidCCSPaymentsRecords(Sub(statusUpdate As MaintenanceStatusUpdate) uiDispatcher.Invoke(Sub() txtUpdateMessage.Text += vbCrLf & statusUpdate.Message))
        End If

        ' Restart comes last, so every version-gated step, including the awaited payment fix, has
        ' finished first.
        If restartRequired Then
            Utils.Restart()
        End If

    End Function

End Class

''' <summary>
''' Implements ICachedReport with fixed answers. Every setter discards its value, so assigning
''' IsCacheable, ShareDBLogonInfo or CacheTimeOut has no effect unless a subclass overrides them.
''' </summary>
<ToolboxBitmap(GetType(ExportOptions), "report.bmp")> _
Public Class CachedcrtCCBEstimator
    Inherits Component
    Implements ICachedReport

    Public Sub New()
        MyBase.New()
    End Sub

    Public Overridable Property IsCacheable() As Boolean Implements ICachedReport.IsCacheable
        Get
            Return True
        End Get
        Set(ByVal value As Boolean)
        End Set
    End Property

    Public Overridable Property ShareDBLogonInfo() As Boolean Implements ICachedReport.ShareDBLogonInfo
        Get
            Return False
        End Get
        Set(ByVal value As Boolean)
        End Set
    End Property

    Public Overridable Property CacheTimeOut() As TimeSpan Implements ICachedReport.CacheTimeOut
        Get
            ' The timeout is taken from CachedReportConstants.DEFAULT_TIMEOUT each time the
            ' property is read.
            Return CachedReportConstants.DEFAULT_TIMEOUT
        End Get
        Set(ByVal value As TimeSpan)
        End Set
    End Property

    Public Overridable Function CreateReport() As ReportDocument Implements ICachedReport.CreateReport
        ' A new crtCCBEstimator is built on each call. The component's Site is passed on so the
        ' report sits in the same container.
        Dim rpt As ReportDocument = New crtCCBEstimator
        rpt.Site = Site
        Return rpt
    End Function

    Public Overridable Function GetCustomizedCacheKey(ByVal request As RequestContext) As String Implements ICachedReport.GetCustomizedCacheKey
        ' Returning Nothing supplies no customized key for the request.
        Return Nothing
    End Function
End Class
