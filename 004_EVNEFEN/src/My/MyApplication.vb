Namespace My
    Partial Friend Class MyApplication

        Private Sub MyApplication_Startup(sender As Object, e As Microsoft.VisualBasic.ApplicationServices.StartupEventArgs) Handles Me.Startup
            ' As WinForms does, an exception a handler lets out is shown and the program goes on (Mono would end it).
            AddHandler System.Windows.Forms.Application.ThreadException, Sub(s, t) If New ThreadExceptionDialog(t.Exception).ShowDialog() = DialogResult.Abort Then System.Windows.Forms.Application.Exit()
            Dim objSimple3Des As New Simple3Des("KM7Key")   'Create new Simple3DES object so that we can decrypt the Database password
            Dim blnCheck As Boolean = False                 'Flag to determine if the details in the db config file are correct
            Dim blnReadOK As Boolean = False
            Dim strFaultMessage As String

            gblXMLFileName = FindXMLFileName()
            ' When the settings file cannot be read nothing in this block runs. blnCheck stays
            ' False and the setup form is shown.
            If ReadCompanyXMLFile() Then
                gblDBConnector = New MySqlDB(gblXMLDB)
                Dim strServerName As String = gblXMLDB.ServerName
                Dim strDBName As String = gblXMLDB.DatabaseName
                Dim strUserName As String = gblXMLDB.SQLUserName
                Dim strPassword As String = ""
                ' A settings file that still holds this literal default password uses it as
                ' stored. Any other value goes through DecryptData, so it must be in the form
                ' produced with the same key.
                If gblXMLDB.SQLPassword = "pw1234" Then
                    'This is the Default Config record created so skip the decryption
                    strPassword = gblXMLDB.SQLPassword
                Else
                    strPassword = objSimple3Des.DecryptData(gblXMLDB.SQLPassword)   'Decrypt the password
                End If

                ' This string is set before any upgrade runs, because AddForecastTransactions
                ' opens its own connection from it. Convert zero datetime makes MySQL zero dates
                ' read as DateTime.MinValue instead of raising an error.
                gblConnectionString = String.Format("Server={0};Database={1};Uid={2};Pwd={3}; convert zero datetime=True ", strServerName, strDBName, strUserName, strPassword)
                ' In VB an empty string compares equal to vbNullString. A blank or missing server
                ' name therefore skips the connection attempt and goes to the setup form.
                If strServerName <> vbNullString Then
                    Dim objConnection As MySql.Data.MySqlClient.MySqlConnection = gblDBConnector.GetDBConnection
                    Try
                        ' Open throws for an unreachable server, wrong credentials or a missing
                        ' database. All of these land in the Catch.
                        objConnection.Open()
                        ' If the read fails but a version above zero was still loaded, the
                        ' upgrades run and the read is retried once. At version 0 no upgrade runs
                        ' and blnReadOK stays False, which leads to the setup form below.
                        blnReadOK = clsCentreDetails.RefreshCentreDetails()
                        If blnReadOK = False Then
                            If clsCentreDetails.DatabaseVersion > 0 Then
                                ' An exception thrown by any upgrade step is caught below. Its
                                ' message is shown and startup goes to the connection setup form.
                                CheckforUpdates(clsCentreDetails.DatabaseVersion)
                                blnReadOK = clsCentreDetails.RefreshCentreDetails()
                            End If
                        End If
                        objConnection.Close()
                        ' This is set even when blnReadOK is still False. It records that the
                        ' connection worked, which selects the first branch below.
                        blnCheck = True
                    Catch ex As Exception
                        blnCheck = False 'Unable to connect to the database
                        strFaultMessage = ex.Message
                        ' Only the "Unknown database" case is shortened to that phrase; any other
                        ' error message is shown in full.
                        If strFaultMessage.Contains("Unknown database") Then strFaultMessage = "Unknown database"
                        MessageBox.Show(strFaultMessage)
                    End Try
                Else
                    blnCheck = False
                End If
            End If

            ' Here blnCheck True with blnReadOK False means the server answered but the centre
            ' details still could not be read, even after upgrading. The ElseIf covers everything
            ' else: the settings file could not be read, the server name was blank, or an
            ' exception was raised. End stops the process straight away, so neither the login nor
            ' the main form appears. The program has to be started again after the setup form
            ' closes.
            If blnCheck And Not blnReadOK Then
                'If we have an XML file, but the Centre Details could not be read...
                frmSetMySQLConnection.ShowDialog()
                End
            ElseIf Not blnCheck Or Not blnReadOK Then
                'we do not have the XML file or connection failed
                'Use the XML form to collect the info
                Dim NewfrmSetXML As New frmSetMySQLConnection
                NewfrmSetXML.ShowDialog()
                End
            End If

            'If we have an XML file and the Centre details(DB Version) have been read
            'then proceed to opening the login
            If blnCheck And blnReadOK Then
                'Now check for any updates
                CheckforUpdates(clsCentreDetails.DatabaseVersion)

                ' A Cancel result sets e.Cancel, which stops the startup so the main form is never
                ' shown.
                Dim objLogin As New FrmLogin    'MDIParent variable is already defined
                'Show the login screen
                'The MDIParent form is already loaded so dont pass to form constructor
                If objLogin.ShowDialog() = Windows.Forms.DialogResult.Cancel Then
                    ' Cancel authentication => cancel startup routine
                    e.Cancel = True
                End If
                ' A form shown with ShowDialog is hidden, not disposed, when it closes, so it is
                ' released here.
                objLogin.Dispose()
            End If
        End Sub

        ''' <summary>
        ''' Every test below reads clsCentreDetails.DatabaseVersion, so RefreshCentreDetails must
        ''' have loaded it before this runs. The stored version changes only at the end, so every
        ''' step whose threshold is above the starting version runs in one pass. The steps are
        ''' ordered by which tables they depend on, not by version. For example, a database at 7.56
        ''' runs AddEntitlements, AddParentPortalOption, AddEarlyWorksFlag,
        ''' CheckClassificationDefaults, AddQKFSTransitionToSchool, AddCentreDetail, AddChildsPhone
        ''' and AddForecastToEnrolments. It then runs AddQKFSTransitionToSchool and AddCentreDetail
        ''' a second time, and finally AddForecastTransactions.
        ''' </summary>
        Private Sub CheckforUpdates(ByVal DBVersion As Decimal)
            'This code goes through the Database update script changes
            'It must be called just before the Login form is displayed

            'NOTE: Important this is only called after the Database version
            'has been read from the database and gblConnectionstring is set with the db location
            'This is needed for the file(7.11 onwards) for updating drop-down values Ie.Customreports
            'without the need to load the form

            'Version Numbers used as a reference
            Dim dbl7_65 As Double
            Dim dbl7_66 As Double
            Dim dbl7_68 As Double
            Dim dbl7_69 As Double
            Dim dbl7_7 As Double
            Dim dbl7_8 As Double
            Dim dbl8 As Double

            'Create a Decimal version of the database version
            Dim dblDBV_Chng748 As Decimal = 7.48
            Dim dblDBV_Chng746 As Decimal = 7.46
            Dim dblDBV_Chng747 As Decimal = 7.47
            Dim dblDBV_Chng749 As Decimal = 7.49
            Dim dblDBV_Chng75 As Decimal = 7.5
            Dim dblDBV_Chng751 As Decimal = 7.51
            Dim dblDBV_Chng754 As Decimal = 7.54
            Dim dblDBV_Chng755 As Decimal = 7.55
            Dim dblDBV_Chng756 As Decimal = 7.56
            Dim dblDBV_Chng757 As Decimal = 7.57
            Dim dblDBV_Chng758 As Decimal = 7.58

            'Set the version numbers before the flag to save carrying out the same process twice
            dbl7_65 = 7.65
            dbl7_66 = 7.66
            dbl7_68 = 7.68
            dbl7_69 = 7.69
            dbl7_7 = 7.7
            dbl7_8 = 7.8
            dbl8 = 8

            ' A Decimal version converts to the same nearest Double as the literal. A stored 8 is
            ' therefore not below dbl8 and skips AddEntitlements, and a stored 7.65 compares equal
            ' to dbl7_65.
            If Convert.ToDouble(clsCentreDetails.DatabaseVersion) < (dbl8) Then
                'add entitlements table
                AddEntitlements()
            End If

            If Convert.ToDouble(clsCentreDetails.DatabaseVersion) < (dbl7_8) Then
                'Add parent portal option from 7.8 
                AddParentPortalOption()

            End If

            If Convert.ToDouble(clsCentreDetails.DatabaseVersion) < (dbl7_7) Then
                'Add Early works Flag
                AddEarlyWorksFlag()

            End If

            'API QKFS Work has requested a change from Brief 7.52 from a numeric
            'to a Text value being held in the Gender field
            If Convert.ToDouble(clsCentreDetails.DatabaseVersion) < (dbl7_69) Then
                Call CheckClassificationDefaults(TypeOfClassification.EmployeeQualifications)

            End If

            ' Below 7.65 both of these steps run here and again in the blocks near the end of this
            ' method. Anything added to them must cope with running twice in the same pass.
            If Convert.ToDouble(clsCentreDetails.DatabaseVersion) < (dbl7_65) Then
                'Add field for the converted from use with QKFS
                'Then set default values(this is to allow us to correctly find the Child/qkfs relationships)
                AddQKFSTransitionToSchool()

                'Centre Detail has been changed also Number to use - Number is OK
                'dbl_7_52 Use New Centre details
                AddCentreDetail()

            End If

            'Add the Child's phone Number
            If clsCentreDetails.DatabaseVersion < dblDBV_Chng758 Then
                AddChildsPhone()
            End If

            'Create the QKFS Result Table
            If clsCentreDetails.DatabaseVersion < dblDBV_Chng748 Then
                CreateQKFSResultsTable()
            End If

            'Create the QKFS  Tables
            If clsCentreDetails.DatabaseVersion < dblDBV_Chng748 Then
                ' CreateStateFunding and AddForecastTransactions add columns to QKFSPrograms, and
                ' AddForecastToEnrolments adds columns to QKFSProgramEnrolments. Both tables are
                ' created here. Because 7.48 is above 7.46, any database old enough for
                ' CreateStateFunding gets these tables first in the same pass.
                CreateQKFSTables()
            End If

            'Create State Funding Lists / Child tables and State Funding amounts
            If clsCentreDetails.DatabaseVersion < dblDBV_Chng746 Then
                ' This changes QKFSPrograms, so it has to stay after the CreateQKFSTables call
                ' above.
                CreateStateFunding()
            End If

            'Add Parent Gap  field to accounts table
            If clsCentreDetails.DatabaseVersion < dblDBV_Chng747 Then
                ADDParentGap()
            End If

            'ADD Aquittal fields
            If clsCentreDetails.DatabaseVersion < dblDBV_Chng749 Then
                ADDAcquittalFeilds()
            End If

            'Add ACCS Start Date to Children Table
            If clsCentreDetails.DatabaseVersion < dblDBV_Chng75 Then
                ' These Decimal comparisons are exact, and 7.5 equals 7.50. A database at 7.5
                ' therefore skips this step.
                ChildAccsStartDate()
            End If

            'Insert parentChildInvoices field into Customreports
            If clsCentreDetails.DatabaseVersion < dblDBV_Chng751 Then
                AddCustomReports()
            End If

            'Add Court Order/Photos permissions to the child record
            '(do this here to avoid out of sync updates when using new functionality with current database version)
            If clsCentreDetails.DatabaseVersion < dblDBV_Chng754 Then
                ' Both of these run under the same 7.54 threshold, so they are always applied
                ' together.
                AddPermissionsForChildren()
                AddStartStrongCSVTable()
            End If

            'Add NSWSEID to the Centre Details (do this here to avoid out of sync updates when using new functionality with current database version)
            If clsCentreDetails.DatabaseVersion < dblDBV_Chng755 Then
                AddNSWSEID()
            End If

            If clsCentreDetails.DatabaseVersion < dblDBV_Chng757 Then
                AddForecastToEnrolments()
            End If

            '-------------------------------------------------------------------------
            'The files versionnumber is >=7.51
            'We have already upgraded to the new Version of the DB so carry out any version upgrades
            '(This is to allow the database version to be upgraded without the user having to go into the
            'preferences page and store the data).
            If Convert.ToDouble(clsCentreDetails.DatabaseVersion) < dbl7_65 Then
                'Add field for the converted from use with QKFS
                'Then set default values(this is to allow us to correctly find the Child/qkfs relationships)
                AddQKFSTransitionToSchool()
            End If
            ' This block and the 7.65 block just above run after CreateQKFSTables and
            ' CreateStateFunding. For a database below 7.46 they repeat AddQKFSTransitionToSchool
            ' and AddCentreDetail once NSWStartStrongSettings has been created. The threshold here
            ' is 7.66, so a database at exactly 7.65 gets AddCentreDetail only from this block.
            If Convert.ToDouble(clsCentreDetails.DatabaseVersion) < dbl7_66 Then
                'Centre Detail has been changed also Number to use - Number is OK
                'dbl_7_52 Use New Centre details
                AddCentreDetail()
            End If
            If Convert.ToDouble(clsCentreDetails.DatabaseVersion) < dbl7_68 Then
                'Create the Forecast Transaction Table
                AddForecastTransactions()
            End If

            ' This is written only after every step has returned. An exception part way through
            ' leaves the old version stored, so the next start repeats the whole set. It is also
            ' written on every call, even when no step ran, so any stored version is replaced by
            ' DefaultDatabaseVersion.
            gblDBConnector.ExecuteNonQuery("Update CentreDetails set DatabaseVersion = " & DefaultDatabaseVersion)

        End Sub

        'Below are all the Database Changes that can be called by the Check
        Private Sub AddEntitlements()
            gblDBConnector.CreateTable("CCSEntitlements", "CCSEntitlementsGuid")
            gblDBConnector.AddField("AbsenceCount", "CCSEntitlements", ColType.Integer)
            gblDBConnector.AddField("AbsencesAvailableNoEvidence", "CCSEntitlements", ColType.Integer)
            gblDBConnector.AddField("AccsHourlyRateCapIncreasePercentage", "CCSEntitlements", ColType.Currency, 8)
            gblDBConnector.AddField("AnnualCapReached", "CCSEntitlements", ColType.Boolean)
            gblDBConnector.AddField("ApportionedHoursPerFortnight", "CCSEntitlements", ColType.Integer)
            gblDBConnector.AddField("CcsPercentage", "CCSEntitlements", ColType.Currency, 8)
            gblDBConnector.AddField("CcsTotalHoursPerFortnight", "CCSEntitlements", ColType.Currency, 8)
            gblDBConnector.AddField("CcsWithholdingPercentage", "CCSEntitlements", ColType.Currency, 8)
            gblDBConnector.AddField("DateOfEntitlement", "CCSEntitlements", ColType.Date)
            gblDBConnector.AddField("EnrolmentId", "CCSEntitlements", ColType.VarChar, 50)
            gblDBConnector.AddField("PaidAbsences", "CCSEntitlements", ColType.Integer)
            gblDBConnector.AddField("PreschoolExemption", "CCSEntitlements", ColType.Boolean)
            gblDBConnector.AddField("ServiceId", "CCSEntitlements", ColType.VarChar, 50)
            gblDBConnector.AddField("UnpaidAbsences", "CCSEntitlements", ColType.Integer)
            gblDBConnector.AddField("ChildGuid", "CCSEntitlements", ColType.VarChar, 50)
            gblDBConnector.AddField("ChildName", "CCSEntitlements", ColType.VarChar, 50)
            gblDBConnector.AddField("EnrolmentID", "QKFSForecastTransactions", ColType.VarChar, 50)

        End Sub
        Private Sub AddParentPortalOption()
            gblDBConnector.AddField("ParentPortal", "Families", ColType.Boolean)
            gblDBConnector.AddField("ParentPortalPin", "Families", ColType.VarChar, 10)

        End Sub
        Private Sub AddEarlyWorksFlag()
            gblDBConnector.AddField("EarlyWorks", "Children", ColType.Boolean)
        End Sub
        ''' <summary>
        ''' Besides the new table, this adds three columns to QKFSPrograms, which CreateQKFSTables
        ''' creates earlier in the same pass for databases below 7.48.
        ''' </summary>
        Private Sub AddForecastTransactions()
            'Create the Forecast Transactions Table
            gblDBConnector.CreateTable("QKFSForecastTransactions", "QKFSForecastTransactionsGuid")
            gblDBConnector.AddField("ChildGuid", "QKFSForecastTransactions", ColType.VarChar, 50)
            gblDBConnector.AddField("EnrolmentID", "QKFSForecastTransactions", ColType.VarChar, 50)
            gblDBConnector.AddField("YearWeek", "QKFSForecastTransactions", ColType.VarChar, 4)
            gblDBConnector.AddField("TransDate", "QKFSForecastTransactions", ColType.Date)
            gblDBConnector.AddField("CcsPercent", "QKFSForecastTransactions", ColType.Currency, 8)
            gblDBConnector.AddField("WithholdingPercent", "QKFSForecastTransactions", ColType.Currency, 8)
            gblDBConnector.AddField("CcsHoursCovered", "QKFSForecastTransactions", ColType.Currency, 8)
            gblDBConnector.AddField("CalcFreeKindy", "QKFSForecastTransactions", ColType.Currency, 8)
            gblDBConnector.AddField("ProgramStartTime", "QKFSForecastTransactions", ColType.Date)
            gblDBConnector.AddField("ProgramFinishTime", "QKFSForecastTransactions", ColType.Date)
            gblDBConnector.AddField("ProgramHours", "QKFSForecastTransactions", ColType.Currency, 8)
            gblDBConnector.AddField("ProgramCost", "QKFSForecastTransactions", ColType.Currency, 8)
            gblDBConnector.AddField("SessionStartTime", "QKFSForecastTransactions", ColType.Date)
            gblDBConnector.AddField("SessionFinishTime", "QKFSForecastTransactions", ColType.Date)
            gblDBConnector.AddField("SessionHours", "QKFSForecastTransactions", ColType.Currency, 8)
            gblDBConnector.AddField("SessionCost", "QKFSForecastTransactions", ColType.Currency, 8)
            gblDBConnector.AddField("ProgramStartTime", "QKFSPrograms", ColType.Date)
            gblDBConnector.AddField("ProgramFinishTime", "QKFSPrograms", ColType.Date)
            gblDBConnector.AddField("programHours", "QKFSPrograms", ColType.Currency)

            ' This uses gblConnectionString directly rather than gblDBConnector. The string must
            ' therefore be set before CheckforUpdates is called.
            Using dbConnect As New MySql.Data.MySqlClient.MySqlConnection
                dbConnect.ConnectionString = gblConnectionString
                dbConnect.Open()
                Using myData As New DataSet
                    Using stateFundingAdapter As New MySql.Data.MySqlClient.MySqlDataAdapter("Select * From Classifications Where TypeID = " & TypeOfClassification.StateFunding & " and Code = 'QKFS-Free'", dbConnect)

                        stateFundingAdapter.Fill(myData, "StateFunding")
                        ' Need to see is Free Kindy is present and add if needed
                        ' Need to add if we are working in Queensland (I have hardcoded this and should not)
                        If UCase(clsCentreDetails.State) = "QLD" Then
                            Dim stateFunding As DataRow
                            ' The adapter has already filtered on TypeID and Code, so an empty
                            ' result means no QKFS-Free row exists yet. Exactly one row is added,
                            ' and a later run finds it and adds none.
                            Dim QldFreeResult() As DataRow = myData.Tables("StateFunding").Select("Code = 'QKFS-Free'")
                            If IsNothing(QldFreeResult) Or QldFreeResult.Length = 0 Then
                                stateFunding = myData.Tables("StateFunding").NewRow
                                stateFunding("Code") = "QKFS-Free"
                                stateFunding("Name") = "QLD Free Kindy"
                                stateFunding("TypeID") = TypeOfClassification.StateFunding
                                stateFunding("ClassificationsGuid") = System.Guid.NewGuid.ToString
                                ' CentreGuid comes from clsCentreDetails, so the centre details
                                ' must have been read before this step runs.
                                stateFunding("CentreGuid") = clsCentreDetails.CentreGUID
                                stateFunding("Visible") = True
                                myData.Tables("StateFunding").Rows.Add(stateFunding)
                            End If
                        End If
                        'End of Free Kindy Check

                        Using cb As New MySql.Data.MySqlClient.MySqlCommandBuilder(stateFundingAdapter)
                            ' The command builder supplies the INSERT for the row added above.
                            ' Only rows added to this DataSet are sent.
                            stateFundingAdapter.Update(myData, "StateFunding")
                        End Using   'cmdBuilder

                    End Using   'Classification Adapter

                End Using   'MyData

            End Using       'dbConnect

        End Sub
        ''' <summary>
        ''' DeleteField drops the columns along with any data in them. Below 7.65 this step can run
        ''' twice in one pass, so every call here must cope with the column already being added or
        ''' already removed.
        ''' </summary>
        Private Sub AddCentreDetail()
            gblDBConnector.AddField("KIOSKUser", "CentreDetails", ColType.VarChar, 50)
            gblDBConnector.AddField("KIOSKPassword", "CentreDetails", ColType.VarChar, 50)
            gblDBConnector.AddField("KIOSKPin", "CentreDetails", ColType.VarChar, 50)

            'Delete these fields - they were never used
            gblDBConnector.DeleteField("OasisDigitalKey", "CentreDetails")
            gblDBConnector.DeleteField("OasisExcelFilePath", "CentreDetails")
        End Sub
        ''' <summary>
        ''' The first four columns go on NSWStartStrongSettings, which is created by
        ''' CreateStateFunding. For databases below 7.46 this step runs again after that table
        ''' exists.
        ''' </summary>
        Private Sub AddQKFSTransitionToSchool()
            ' Needed for transition to school flag
            gblDBConnector.AddField("FundingReceived3YearOlds", "NSWStartStrongSettings", ColType.Currency, 8)
            gblDBConnector.AddField("AnnualAmountPerChild3YearOlds", "NSWStartStrongSettings", ColType.Currency, 8)
            gblDBConnector.AddField("NumberOfWeeks3YearOlds", "NSWStartStrongSettings", ColType.Integer)
            gblDBConnector.AddField("WeeklyAmountPerChild3YearOlds", "NSWStartStrongSettings", ColType.Currency, 8)
            gblDBConnector.AddField("StartStrong3Years", "Children", ColType.Boolean)
            gblDBConnector.AddField("QKFSTransitionToSchool", "Children", ColType.Integer)
            ' The default is applied in a separate call, so it has to follow the AddField that
            ' creates the column.
            gblDBConnector.AddDefaultToField("QKFSTransitionToSchool", "Children", ColType.Integer, 0)
            gblDBConnector.AddField("QKFSChildIsRefugeeOrHumanitarianVisaHolder", "Children", ColType.Boolean)
            gblDBConnector.AddField("QKFSChildIsRefugeeOrHumanitarianVisaHolderCode", "Children", ColType.Integer)
            gblDBConnector.AddField("QKFSChildIsRefugeeOrHumanitarianVisaHolderDescription", "Children", ColType.VarChar, 100)
            gblDBConnector.AddField("QKFSchildIsTemporaryResidentVisaHolder", "Children", ColType.Boolean)
            gblDBConnector.AddField("QKFSchildIsTemporaryResidentVisaHolderCode", "Children", ColType.Integer)
            gblDBConnector.AddField("QKFSchildIsTemporaryResidentVisaHolderDescription", "Children", ColType.VarChar, 100)
        End Sub
        Private Sub AddChildsPhone()
            gblDBConnector.AddField("ChildsPhone", "Children", ColType.VarChar, 50)
        End Sub
        Private Sub AddForecastToEnrolments()
            'Add field to link the enolment with the forecast
            gblDBConnector.AddField("QKFSForecastsGuid", "QKFSProgramEnrolments", ColType.VarChar, 50)
            gblDBConnector.AddField("Year", "QKFSProgramEnrolments", ColType.VarChar, 50)
            gblDBConnector.AddField("Period", "QKFSProgramEnrolments", ColType.VarChar, 50)
            ' ForecastLodged and AcquittalLodged go on QKFSProgramEnrolments, which
            ' CreateQKFSTables creates when the database is below 7.48.
            gblDBConnector.AddField("ForecastLodged", "QKFSProgramEnrolments", ColType.Boolean, 1)
            gblDBConnector.AddField("AcquittalLodged", "QKFSProgramEnrolments", ColType.Boolean, 1)
        End Sub
        Private Sub CreateQKFSResultsTable()
            'Create the Database table for QKFSResults
            gblDBConnector.CreateTable("QKFSResults", "QKFSResultsGuid")
            gblDBConnector.AddField("Year", "QKFSResults", ColType.VarChar, 50)
            gblDBConnector.AddField("Period", "QKFSResults", ColType.VarChar, 50)
            gblDBConnector.AddField("Summary", "QKFSResults", ColType.VarChar, 50)
            gblDBConnector.AddField("Programs", "QKFSResults", ColType.VarChar, 50)
            gblDBConnector.AddField("ID", "QKFSResults", ColType.VarChar, 50)
            gblDBConnector.AddField("Agreement", "QKFSResults", ColType.VarChar, 50)
            gblDBConnector.AddField("Description", "QKFSResults", ColType.VarChar, 50)
            gblDBConnector.AddField("Beneficiary", "QKFSResults", ColType.VarChar, 50)
            gblDBConnector.AddField("Type", "QKFSResults", ColType.VarChar, 50)
            gblDBConnector.AddField("createdAt", "QKFSResults", ColType.VarChar, 50)
            gblDBConnector.AddField("createdBy", "QKFSResults", ColType.VarChar, 50)
            gblDBConnector.AddField("modifiedAt", "QKFSResults", ColType.VarChar, 50)
            gblDBConnector.AddField("modifiedBy", "QKFSResults", ColType.VarChar, 50)
            gblDBConnector.AddField("KnownEnrolments", "QKFSResults", ColType.VarChar, 50)
            gblDBConnector.AddField("FullTime", "QKFSResults", ColType.VarChar, 50)
            gblDBConnector.AddField("TotalPayment", "QKFSResults", ColType.VarChar, 50)
            gblDBConnector.AddField("UnknownEnrolments", "QKFSResults", ColType.VarChar, 50)
            gblDBConnector.AddField("Affordability", "QKFSResults", ColType.VarChar, 50)
            gblDBConnector.AddField("UnknownKindyPlus", "QKFSResults", ColType.VarChar, 50)
            gblDBConnector.AddField("UnknownFtb", "QKFSResults", ColType.VarChar, 50)
            gblDBConnector.AddField("StandardSubsidy", "QKFSResults", ColType.VarChar, 50)
            gblDBConnector.AddField("UniversalInclusion", "QKFSResults", ColType.VarChar, 50)
            gblDBConnector.AddField("AriaTeacher", "QKFSResults", ColType.VarChar, 50)
            gblDBConnector.AddField("AriaViability", "QKFSResults", ColType.VarChar, 50)
            gblDBConnector.AddField("serviceAriaRating", "QKFSResults", ColType.VarChar, 50)
            gblDBConnector.AddField("SummaryID", "QKFSResults", ColType.VarChar, 50)
            gblDBConnector.AddField("Child", "QKFSResults", ColType.VarChar, 50)
            gblDBConnector.AddField("FullTime", "QKFSResults", ColType.VarChar, 50)
            gblDBConnector.AddField("Eligible", "QKFSResults", ColType.VarChar, 50)
            gblDBConnector.AddField("KindyPlus", "QKFSResults", ColType.VarChar, 50)
            gblDBConnector.AddField("FTB", "QKFSResults", ColType.VarChar, 50)
            gblDBConnector.AddField("ChildDetailsID", "QKFSResults", ColType.VarChar, 50)
            gblDBConnector.AddField("childIdentifier", "QKFSResults", ColType.VarChar, 50)
        End Sub
        Private Sub AddNSWSEID()
            'Added for NSW Start Strong
            gblDBConnector.AddField("NSWSEID", "CentreDetails", ColType.VarChar, 50)
        End Sub
        Private Sub AddStartStrongCSVTable()
            'Start Strong table
            gblDBConnector.CreateTable("StartStrongCSV", "StartStrongCSVGuid")
            gblDBConnector.AddField("SEID", "StartStrongCSV", ColType.VarChar, 50)
            gblDBConnector.AddField("ServiceName", "StartStrongCSV", ColType.VarChar, 100)
            gblDBConnector.AddField("ServiceAddress1", "StartStrongCSV", ColType.VarChar, 50)
            gblDBConnector.AddField("ServiceAddress2", "StartStrongCSV", ColType.VarChar, 50)
            gblDBConnector.AddField("ServiceSuburb", "StartStrongCSV", ColType.VarChar, 50)
            gblDBConnector.AddField("ServicePostCode", "StartStrongCSV", ColType.VarChar, 50)
            gblDBConnector.AddField("ChildsFirstname", "StartStrongCSV", ColType.VarChar, 50)
            gblDBConnector.AddField("ChildsSurname", "StartStrongCSV", ColType.VarChar, 50)
            gblDBConnector.AddField("ChildsEnrolmentID", "StartStrongCSV", ColType.VarChar, 50)
            gblDBConnector.AddField("ChildsGender", "StartStrongCSV", ColType.VarChar, 50)
            gblDBConnector.AddField("ChildsDateOfBirth", "StartStrongCSV", ColType.VarChar, 50)
            gblDBConnector.AddField("ChildsAddress1", "StartStrongCSV", ColType.VarChar, 50)
            gblDBConnector.AddField("ChildsAddress2", "StartStrongCSV", ColType.VarChar, 50)
            gblDBConnector.AddField("ChildsSuburb", "StartStrongCSV", ColType.VarChar, 50)
            gblDBConnector.AddField("ChildsPostCode", "StartStrongCSV", ColType.VarChar, 50)
            gblDBConnector.AddField("AboriginalOrTS", "StartStrongCSV", ColType.VarChar, 5)
            gblDBConnector.AddField("LanguageBackground", "StartStrongCSV", ColType.VarChar, 5)
            gblDBConnector.AddField("SessionsAttended", "StartStrongCSV", ColType.Integer)
            gblDBConnector.AddField("HoursAttended", "StartStrongCSV", ColType.Currency)
            gblDBConnector.AddField("SessionsAbsent", "StartStrongCSV", ColType.Integer)
            gblDBConnector.AddField("TotalFeesCharged", "StartStrongCSV", ColType.Currency)
            gblDBConnector.AddField("TotalCCS", "StartStrongCSV", ColType.Currency)
            gblDBConnector.AddField("TotalACCS", "StartStrongCSV", ColType.Currency)
            gblDBConnector.AddField("DeclarationFormSigned", "StartStrongCSV", ColType.VarChar, 50)
            gblDBConnector.AddField("TotalFeeReliefReduction", "StartStrongCSV", ColType.Currency)
            gblDBConnector.AddField("DateOfFirstFeeReliefPayment", "StartStrongCSV", ColType.Date)
            gblDBConnector.AddField("DateOfLastFeeReliefPayment", "StartStrongCSV", ColType.Date)
        End Sub
        Private Sub AddPermissionsForChildren()
            'Data for the 3 preferences
            gblDBConnector.AddField("CourtOrderInPlace", "Children", ColType.Boolean)
            gblDBConnector.AddField("AllowPhotosForObservations", "Children", ColType.Boolean)
            gblDBConnector.AddField("AllowPhotosForSocialMedia", "Children", ColType.Boolean)

            ' The defaults are set only after all three columns exist. The same three columns and
            ' defaults are then applied to WaitingListPendingChildren, so keep both tables in step
            ' when changing either one.
            gblDBConnector.AddDefaultToField("CourtOrderInPlace", "Children", ColType.Boolean, "0")
            gblDBConnector.AddDefaultToField("AllowPhotosForObservations", "Children", ColType.Boolean, "0")
            gblDBConnector.AddDefaultToField("AllowPhotosForSocialMedia", "Children", ColType.Boolean, "0")

            gblDBConnector.AddField("CourtOrderInPlace", "WaitingListPendingChildren", ColType.Boolean)
            gblDBConnector.AddField("AllowPhotosForObservations", "WaitingListPendingChildren", ColType.Boolean)
            gblDBConnector.AddField("AllowPhotosForSocialMedia", "WaitingListPendingChildren", ColType.Boolean)

            gblDBConnector.AddDefaultToField("CourtOrderInPlace", "WaitingListPendingChildren", ColType.Boolean, "0")
            gblDBConnector.AddDefaultToField("AllowPhotosForObservations", "WaitingListPendingChildren", ColType.Boolean, "0")
            gblDBConnector.AddDefaultToField("AllowPhotosForSocialMedia", "WaitingListPendingChildren", ColType.Boolean, "0")
        End Sub
        Private Sub AddCustomReports()
            gblDBConnector.AddField("ReportHeader1", "CustomReports", ColType.VarChar, 50)
            gblDBConnector.AddField("ReportHeader2", "CustomReports", ColType.VarChar, 50)
            gblDBConnector.AddField("ReportFooter1", "CustomReports", ColType.VarChar, 50)
            gblDBConnector.AddField("ReportFooter2", "CustomReports", ColType.VarChar, 50)
            ' Width1 to Width8 are not added here. They must already exist in CustomReports for
            ' their defaults to be set.
            gblDBConnector.AddDefaultToField("Width1", "CustomReports", ColType.Currency, "0")
            gblDBConnector.AddDefaultToField("Width2", "CustomReports", ColType.Currency, "0")
            gblDBConnector.AddDefaultToField("Width3", "CustomReports", ColType.Currency, "0")
            gblDBConnector.AddDefaultToField("Width4", "CustomReports", ColType.Currency, "0")
            gblDBConnector.AddDefaultToField("Width5", "CustomReports", ColType.Currency, "0")
            gblDBConnector.AddDefaultToField("Width6", "CustomReports", ColType.Currency, "0")
            gblDBConnector.AddDefaultToField("Width7", "CustomReports", ColType.Currency, "0")
            gblDBConnector.AddDefaultToField("Width8", "CustomReports", ColType.Currency, "0")
        End Sub
        Private Sub ChildAccsStartDate()
            'Add ACCS start date
            gblDBConnector.AddField("ChildAccsStartDate", "Children", ColType.Date)
        End Sub
        Private Sub ADDAcquittalFeilds()
            'New Fields for Aquittal
            gblDBConnector.AddField("childDiscretionaryStartDate", "Children", ColType.Date)
            gblDBConnector.AddField("childHealthCareCardStartDate", "Children", ColType.Date)
            gblDBConnector.AddField("childDeptVeteranAffairsCardStartDate", "Children", ColType.Date)
            gblDBConnector.AddField("childMultiBirthStartDate", "Children", ColType.Date)
            gblDBConnector.AddField("childFormalProtectionCareStartDate", "Children", ColType.Date)
            gblDBConnector.AddField("QKFSChildFormalProtectionCareStartDate", "Children", ColType.Date)
            gblDBConnector.AddField("childKinshipCareStartDate", "Children", ColType.Date)

            gblDBConnector.AddField("AddedBy", "QKFSPrograms", ColType.VarChar, 50)
        End Sub
        Private Sub ADDParentGap()
            gblDBConnector.AddField("ParentGap", "AccountSummary", ColType.Currency, 8)
        End Sub
        ''' <summary>
        ''' This also creates NSWStartStrongSettings, which AddQKFSTransitionToSchool extends. It
        ''' adds columns to QKFSPrograms, so it depends on CreateQKFSTables having run first.
        ''' </summary>
        Private Sub CreateStateFunding()
            'Table 1. State Funding Table
            gblDBConnector.CreateTable("StateFundingLists", "StateFundingListsGuid")
            gblDBConnector.AddField("FundingTypeGuid", "StateFundingLists", ColType.VarChar, 50)
            gblDBConnector.AddField("ChildGuid", "StateFundingLists", ColType.VarChar, 50)

            gblDBConnector.AddField("StateFunding", "Children", ColType.Boolean)
            gblDBConnector.AddField("ChildHealthCareCard", "Children", ColType.Boolean)
            gblDBConnector.AddField("ChildDeptVeteranAffairsCard", "Children", ColType.Boolean)
            gblDBConnector.AddField("childFamilyTaxBenefitA", "Children", ColType.Boolean)
            gblDBConnector.AddField("childFamilyTaxBenefitB", "Children", ColType.Boolean)


            'TABLE 2 complete
            gblDBConnector.AddField("programUnknownKindyPlus", "QKFSPrograms", ColType.Integer)
            ' The replacement column programUnknownKindyPlus is added before programUnknownKfsPlus
            ' is dropped.
            gblDBConnector.DeleteField("programUnknownKfsPlus", "QKFSPrograms")


            'Add Uniminor childs
            gblDBConnector.AddField("QKFSInclude", "Children", ColType.Boolean)

            'Add QKFS States Funding field to child record
            gblDBConnector.AddField("QKFSDailyAmount", "Children", ColType.Currency)

            gblDBConnector.AddField("QKFSAuthenticationID", "CentreDetails", ColType.Currency)

            gblDBConnector.AddField("QKFSInclude", "Children", ColType.Boolean)
            gblDBConnector.AddField("QKFSChildFormalProtectionCare", "Children", ColType.Boolean)

            'Funding per child per state use for NSW Start Strong
            gblDBConnector.CreateTable("NSWStartStrongSettings", "NSWStartStrongSettingsGuid")
            gblDBConnector.AddField("Year", "NSWStartStrongSettings", ColType.VarChar, 4)
            gblDBConnector.AddField("FundingReceived", "NSWStartStrongSettings", ColType.Currency, 8)
            gblDBConnector.AddField("AnnualAmountPerChild", "NSWStartStrongSettings", ColType.Currency, 8)
            gblDBConnector.AddField("NumberOfWeeks", "NSWStartStrongSettings", ColType.Integer)
            gblDBConnector.AddField("WeeklyAmountPerChild", "NSWStartStrongSettings", ColType.Currency, 8)

            gblDBConnector.AddField("StartStrong", "Children", ColType.Boolean)

            'dblDBV_Chng747 Add state funding field to AccountSummary
            gblDBConnector.AddField("StateFundingAmount", "AccountSummary", ColType.Currency, 2)
        End Sub
        ''' <summary>
        ''' This creates QKFSForecasts, QKFSPrograms, QKFSProgramDays, QKFSProgramEnrolments,
        ''' QKFSForecastPrograms and QKFSProgramTeachers. Later steps add columns to QKFSPrograms
        ''' and QKFSProgramEnrolments, so this must stay ahead of them in CheckforUpdates.
        ''' </summary>
        Private Sub CreateQKFSTables()
            'Create the Database table for the QFKK Session details
            'Modify the Centre Detail and Children table first
            gblDBConnector.AddField("QKFSSecretKey", "CentreDetails", ColType.VarChar, 50)
            gblDBConnector.AddField("QKFSClientKey", "CentreDetails", ColType.VarChar, 50)
            gblDBConnector.AddField("QKFSAgreementNumber", "CentreDetails", ColType.VarChar, 50)
            gblDBConnector.AddField("QKFSBeneficiaryAccountNumber", "CentreDetails", ColType.VarChar, 50)
            gblDBConnector.AddField("QKFSProgramType", "CentreDetails", ColType.VarChar, 50)
            gblDBConnector.AddField("KindergartenTeacher", "CentreEmployees", ColType.Boolean)

            'Programme Employees
            gblDBConnector.AddField("QualificationStatus", "CentreEmployees", ColType.VarChar, 1)
            gblDBConnector.AddField("QualificationDescription", "CentreEmployees", ColType.VarChar, 50)

            'Forecast Information (Top level table)
            gblDBConnector.CreateTable("QKFSForecasts", "QKFSForecastsGuid")
            gblDBConnector.AddField("CentreGuid", "QKFSForecasts", ColType.VarChar, 50)
            gblDBConnector.AddField("SoftwareType", "QKFSForecasts", ColType.VarChar, 50)
            gblDBConnector.AddField("Type", "QKFSForecasts", ColType.VarChar, 1)
            gblDBConnector.AddField("Period", "QKFSForecasts", ColType.VarChar, 1)
            gblDBConnector.AddField("StartYearWeek", "QKFSForecasts", ColType.VarChar, 4)
            gblDBConnector.AddField("EndYearWeek", "QKFSForecasts", ColType.VarChar, 4)
            gblDBConnector.AddField("Year", "QKFSForecasts", ColType.VarChar, 4)
            gblDBConnector.AddField("AgreementNumber", "QKFSForecasts", ColType.VarChar, 50)
            gblDBConnector.AddField("ForecastName", "QKFSForecasts", ColType.VarChar, 100)
            gblDBConnector.AddField("YourDescription", "QKFSForecasts", ColType.VarChar, 100)
            gblDBConnector.AddField("BeneficiaryAccountNumber", "QKFSForecasts", ColType.VarChar, 50)
            gblDBConnector.AddField("Simulate", "QKFSForecasts", ColType.Boolean)
            gblDBConnector.AddField("Status", "QKFSForecasts", ColType.VarChar, 20)

            'Programs Detail
            gblDBConnector.CreateTable("QKFSPrograms", "QKFSProgramsGuid")
            gblDBConnector.AddField("CentreGuid", "QKFSPrograms", ColType.VarChar, 50)
            gblDBConnector.AddField("ProgramId", "QKFSPrograms", ColType.VarChar, 50)
            gblDBConnector.AddField("programKnownEnrolments", "QKFSPrograms", ColType.Integer)
            gblDBConnector.AddField("programUnknownEnrolments", "QKFSPrograms", ColType.Integer)
            gblDBConnector.AddField("programUnknownFtb", "QKFSPrograms", ColType.Integer)
            gblDBConnector.AddField("programOutOfPocketFee", "QKFSPrograms", ColType.Integer)
            gblDBConnector.AddField("programHours", "QKFSPrograms", ColType.Currency)
            gblDBConnector.AddField("ProgramStartTime", "QKFSPrograms", ColType.Date)
            gblDBConnector.AddField("ProgramFinishTime", "QKFSPrograms", ColType.Date)
            gblDBConnector.AddField("programHours", "QKFSPrograms", ColType.Currency)
            'QKFSPrograms
            'ProgramId = Classification.Code of the Programme description 
            '<Program description... >
            'programKnownEnrolments
            'programUnknownEnrolments
            'programUnknownFtb One of the following: true. false
            'programUnknownKindyPlus One of the following: true. false
            'programOutOfPocketFee

            'Programme Days
            gblDBConnector.CreateTable("QKFSProgramDays", "QKFSProgramDaysGuid")
            gblDBConnector.AddField("QKFSForecastGuid", "QKFSProgramDays", ColType.VarChar, 50)
            gblDBConnector.AddField("QKFSProgramGuid", "QKFSProgramDays", ColType.VarChar, 50)
            gblDBConnector.AddField("PeriodNumber", "QKFSProgramDays", ColType.Integer)
            gblDBConnector.AddField("Year", "QKFSProgramDays", ColType.VarChar, 4)
            gblDBConnector.AddField("YearWeek", "QKFSProgramDays", ColType.VarChar, 4)
            gblDBConnector.AddField("WeekNumber", "QKFSProgramDays", ColType.Integer)
            gblDBConnector.AddField("DisplayDates", "QKFSProgramDays", ColType.VarChar, 50)
            gblDBConnector.AddField("Monday", "QKFSProgramDays", ColType.VarChar, 1)
            gblDBConnector.AddField("Tuesday", "QKFSProgramDays", ColType.VarChar, 1)
            gblDBConnector.AddField("Wednesday", "QKFSProgramDays", ColType.VarChar, 1)
            gblDBConnector.AddField("Thursday", "QKFSProgramDays", ColType.VarChar, 1)
            gblDBConnector.AddField("Friday", "QKFSProgramDays", ColType.VarChar, 1)
            gblDBConnector.AddField("CentreGuid", "QKFSProgramDays", ColType.VarChar, 50)


            'Programme Enrolments
            gblDBConnector.CreateTable("QKFSProgramEnrolments", "QKFSProgramEnrolmentsGuid")
            gblDBConnector.AddField("CentreGuid", "QKFSProgramEnrolments", ColType.VarChar, 50)
            gblDBConnector.AddField("ChildrenGuid", "QKFSProgramEnrolments", ColType.VarChar, 50)
            gblDBConnector.AddField("QKFSProgramGuid", "QKFSProgramEnrolments", ColType.VarChar, 50)
            gblDBConnector.AddField("ChildsFullName", "QKFSProgramEnrolments", ColType.VarChar, 50)
            gblDBConnector.AddField("ChildsDOB", "QKFSProgramEnrolments", ColType.Date)

            'Forecast Programs (Top level table)
            gblDBConnector.CreateTable("QKFSForecastPrograms", "QKFSForecastProgramsGuid")
            gblDBConnector.AddField("CentreGuid", "QKFSForecastPrograms", ColType.VarChar, 50)
            gblDBConnector.AddField("QKFSForecastGuid", "QKFSForecastPrograms", ColType.VarChar, 50)
            gblDBConnector.AddField("QKFSProgramGuid", "QKFSForecastPrograms", ColType.VarChar, 50)
            gblDBConnector.AddField("QKFSForecastName", "QKFSForecastPrograms", ColType.VarChar, 50)
            gblDBConnector.AddField("QKFSProgramName", "QKFSForecastPrograms", ColType.VarChar, 50)


            'Program Teachers (Top level table)
            gblDBConnector.CreateTable("QKFSProgramTeachers", "QKFSProgramTeachersGuid")
            gblDBConnector.AddField("CentreGuid", "QKFSProgramTeachers", ColType.VarChar, 50)
            gblDBConnector.AddField("CentreEmployeesGuid", "QKFSProgramTeachers", ColType.VarChar, 50)
            gblDBConnector.AddField("QKFSProgramGuid", "QKFSProgramTeachers", ColType.VarChar, 50)
            gblDBConnector.AddField("teacherNameFirst", "QKFSProgramTeachers", ColType.VarChar, 50)
            gblDBConnector.AddField("teacherNameLast", "QKFSProgramTeachers", ColType.VarChar, 50)
            gblDBConnector.AddField("teacherFullName", "QKFSProgramTeachers", ColType.VarChar, 50)
            gblDBConnector.AddField("teacherQualificationStatus", "QKFSProgramTeachers", ColType.VarChar, 50)
            gblDBConnector.AddField("teacherQualificationDescription", "QKFSProgramTeachers", ColType.VarChar, 50)


            'New Children Fields
            gblDBConnector.AddField("QKFSChildDiscretionary", "Children", ColType.Boolean)

            'dblDBV_Chng749 - field for "Repeater"
            gblDBConnector.AddField("QKFSChildRepeating", "Children", ColType.Boolean)

            '" section for ACCS
            gblDBConnector.AddField("QKFSChildAccs", "Children", ColType.Boolean)
            '7.5 Flag to check if the Child is to be included in the template 
            gblDBConnector.AddField("QKFSInclude", "Children", ColType.Boolean)
            gblDBConnector.AddField("QKFSChildKinshipCare", "Children", ColType.Boolean)


            'Update the Children table to have the new QKFS fields
            gblDBConnector.AddField("QKFSChildMultiBirth", "Children", ColType.Boolean)
            gblDBConnector.AddField("QKFSChildIsRefugeeOrHumanitarianVisaHolder", "Children", ColType.Boolean)

            gblDBConnector.AddField("QKFSchildIsTemporaryResidentVisaHolder", "Children", ColType.Boolean)
            gblDBConnector.AddField("QKFSVisaTypeCode", "Children", ColType.VarChar, 10)
            gblDBConnector.AddField("QKFSVisaTypeDescription", "Children", ColType.VarChar, 100)

            gblDBConnector.AddField("QKFSChildOutOfPocketFee", "Children", ColType.Currency)
            gblDBConnector.AddField("QKFSDailyAmount", "Children", ColType.Currency)

            'Delete Single KFS Plus field
            gblDBConnector.DeleteField("QKFSChildKFS", "Children")
            'Delete unused fields
            gblDBConnector.DeleteField("QKFSFamilyTaxBenefitA", "Families")
            gblDBConnector.DeleteField("QKFSFamilyTaxBenefitB", "Families")
            gblDBConnector.DeleteField("QKFSDeptVeteranAffairsCard", "Families")
            gblDBConnector.DeleteField("QKFSHealthCareCard", "Families")
        End Sub
    End Class
End Namespace
