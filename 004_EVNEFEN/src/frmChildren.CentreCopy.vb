' Copies one child, with its family and account transactions, from the data read through
' Vars.gblDBConnector into a fixed MySQL destination database, placing every copied row under a
' fixed destination centre. The handler works through three stages in a fixed order: family, then
' child, then transactions, all on one open destination connection. Each stage fills a named table
' in the shared DataSet with the matching destination rows. It then builds new rows from the
' source rows, and a MySqlCommandBuilder-backed adapter inserts them. The family and child stages
' are skipped whole when a matching row already exists, while transactions are checked one by one
' by their GUID.
Imports MySql.Data.MySqlClient
Imports System.ComponentModel
Imports DordaNia.Services
Partial Public Class frmChildren
    Inherits Form

    ''' <summary>
    ''' Runs on the Click event of butRestore. The only inputs are the ChildrenGuid and FamilyGuid
    ''' columns of dr, and the destination server, database and centre are all fixed inside the
    ''' method.
    ''' </summary>
    Private Sub butCopyToNewCentre_All_Click(sender As Object, e As EventArgs) Handles butRestore.Click

        ' A DBNull ChildrenGuid stops the copy before any connection is opened, so nothing is
        ' written anywhere.
        If Not IsDBNull(dr.Item("ChildrenGuid")) Then
            Dim strString As String = dr.Item("ChildrenGuid")
        Else
            MsgBox("No Child Selected", , "Child not Found")
            Exit Sub
        End If

        ' The destination connection details are fixed here rather than read from configuration,
        ' so every run writes to the same server and database.
        Dim strServer As String = "db1.centre-hosting.example"
        Dim strDatabase As String = "centre_db"
        Dim strUid As String = "centre_db"
        Dim strPwd As String = "PASSWORD_PLACEHOLDER"

        ' The copy works from the selected row's child and family.
        Dim ChildGuid As String = dr.Item("ChildrenGuid").ToString()
        Dim FamilyGuid As String = dr.Item("FamilyGuid").ToString()
        ' This value replaces CentreGuid on every family, child and transaction row written below;
        ' all other GUIDs keep their source values.
        Dim strDestinationCentre As String = "5b5d6dd9-1894-4322-8336-bffb64158696"

        ' With convert zero datetime=True, the MySQL connector returns zero dates such as
        ' 0000-00-00 as DateTime.MinValue instead of throwing while the adapters fill the tables.
        Dim strConnection As String = String.Format("Server={0};Database={1};Uid={2};Pwd={3}; convert zero datetime=True", strServer, strDatabase, strUid, strPwd)

        Dim boolFamilyExists As Boolean = False

        Dim dtChildren As New DataTable
        dtChildren.TableName = "DestinationFamily"
        Dim dtExisting As New DataTable
        Dim ds As New DataSet
        ' The connection stays open across all three adapters, so each Fill and Update reuses it
        ' instead of opening its own.
        Using sql As New MySqlConnection(strConnection)
            sql.Open()

            ' The select serves two purposes: it shows whether the family is already at the
            ' destination, and it gives the command builder the table and column shape it uses to
            ' generate the INSERT for da.Update.
            Using da As New MySqlDataAdapter(String.Format("Select * From Families Where FamilyGuid  = '{0}'  ", FamilyGuid), sql)
                Using dbAdapter As New MySqlCommandBuilder(da)
                    ' Fill creates the DestinationFamily table inside ds with the destination's
                    ' columns, so NewRow below produces rows shaped for the destination, not for
                    ' the source.
                    da.Fill(ds, "DestinationFamily")

                    ' If even one destination row has this FamilyGuid, the family is treated as
                    ' already copied and no family row is added.
                    If ds.Tables("DestinationFamily").Rows.Count > 0 Then
                        boolFamilyExists = True
                    End If

                    If Not boolFamilyExists Then

                        ' The source family is read with the same FamilyGuid filter. The loop
                        ' therefore normally adds one row; an empty result adds nothing, and the
                        ' Update then has nothing to write.
                        Dim dt As DataTable = Vars.gblDBConnector.GetDataTable(String.Format("Select * From Families Where FamilyGuid = '{0}' ", FamilyGuid))

                        Try

                            For Each mRow In dt.Rows
                                ' This local row comes from the destination-shaped table.
                                ' Assigning a column that the destination lacks throws, and the
                                ' Catch below handles it.
                                Dim dr As DataRow = ds.Tables("DestinationFamily").NewRow

                                ' The source FamilyGuid is kept, so the child and transactions
                                ' copied below point at this family.
                                dr("FamilyGuid") = FamilyGuid
                                ' Only CentreGuid and Visible differ from the source. Every other
                                ' column is copied value for value, including DBNull.
                                dr("CentreGuid") = strDestinationCentre

                                dr("GuardiansTitle") = mRow("GuardiansTitle")
                                dr("GuardiansFirstName") = mRow("GuardiansFirstName")

                                dr("GuardiansSurname") = mRow("GuardiansSurname")
                                dr("GuardiansStreet") = mRow("GuardiansStreet")
                                dr("GuardiansDOB") = mRow("GuardiansDOB")
                                dr("GuardiansHomePhone") = mRow("GuardiansHomePhone")

                                dr("GuardiansMobilePhone") = mRow("GuardiansMobilePhone")
                                dr("GuardiansEmployerName") = mRow("GuardiansEmployerName")
                                dr("GuardiansEmployerPhone") = mRow("GuardiansEmployerPhone")
                                dr("ParentGuardianServiceClientID") = mRow("ParentGuardianServiceClientID")
                                dr("EMail") = mRow("EMail") 'Parent 1 email '
                                dr("Email2") = mRow("Email2") 'Parent 2 email '
                                dr("IncludeEmail1") = mRow("IncludeEmail1")

                                dr("GovNotes") = mRow("GovNotes")
                                dr("EmergenceyContact1") = mRow("EmergenceyContact1")
                                dr("EmergenceyPhone1") = mRow("EmergenceyPhone1")
                                dr("EmergenceyMobile1") = mRow("EmergenceyMobile1")
                                dr("EmergenceyContact2") = mRow("EmergenceyContact2")
                                dr("EmergenceyPhone2") = mRow("EmergenceyPhone2")
                                dr("EmergenceyMobile2") = mRow("EmergenceyMobile2")
                                dr("EmergenceyContact3") = mRow("EmergenceyContact3")
                                dr("EmergenceyPhone3") = mRow("EmergenceyPhone3")
                                dr("EmergenceyMobile3") = mRow("EmergenceyMobile3")
                                dr("PartnersTitle") = mRow("PartnersTitle") 'Partner 1 title'
                                dr("PartnersFirstName") = mRow("PartnersFirstName")
                                dr("PartnersSurname") = mRow("PartnersSurname")
                                dr("PartnersStreet") = mRow("PartnersStreet")
                                dr("PartnersHomePhone") = mRow("PartnersHomePhone")
                                dr("PartnersMobilePhone") = mRow("PartnersMobilePhone")
                                dr("AcceptArrangements") = mRow("AcceptArrangements")
                                dr("PartnersEmployerName") = mRow("PartnersEmployerName")
                                dr("PartnersEmployerPhone") = mRow("PartnersEmployerPhone")
                                dr("DoctorsName") = mRow("DoctorsName")
                                dr("DoctorsStreet") = mRow("DoctorsStreet")
                                dr("DoctorsPhone") = mRow("DoctorsPhone")
                                dr("DentistName") = mRow("DentistName")
                                dr("DentistPhone") = mRow("DentistPhone")
                                dr("Comments") = mRow("Comments")


                                dr("Drawer") = mRow("Drawer")
                                dr("BankID") = mRow("BankID")
                                dr("Branch") = mRow("Branch")
                                dr("PrintStatement") = mRow("PrintStatement")
                                dr("EziReference") = mRow("EziReference")
                                dr("EziYourSystemReference") = mRow("EziYourSystemReference")
                                dr("EziYourGeneralReference") = mRow("EziYourGeneralReference")
                                dr("EziStatusCode") = mRow("EziStatusCode")
                                dr("EziStatusDescription") = mRow("EziStatusDescription")
                                dr("EziDebit") = mRow("EziDebit")
                                dr("EziDebitMaxAmount") = mRow("EziDebitMaxAmount")
                                dr("EziContractStartDate") = mRow("EziContractStartDate")
                                dr("EziSmsPaymentReminder") = mRow("EziSmsPaymentReminder")
                                dr("EziSmsFailedNotification") = mRow("EziSmsFailedNotification")

                                dr("EziSmsExpiredCard") = mRow("EziSmsExpiredCard")
                                dr("EziPaymentMethod") = mRow("EziPaymentMethod")
                                dr("CCExpiry") = mRow("CCExpiry")
                                dr("MedicareNo") = mRow("MedicareNo")
                                dr("HealthCareNo") = mRow("HealthCareNo")
                                dr("LicenceNo") = mRow("LicenceNo")
                                dr("EziPhone") = mRow("EziPhone")

                                dr("CRN") = mRow("CRN")
                                dr("BPayReferenceNumber") = mRow("BPayReferenceNumber")
                                ' Visible is forced to True whatever the source holds, so the
                                ' copied family is shown at the destination.
                                dr("Visible") = True
                                dr("IsPartnerContactKioskVisible") = mRow("IsPartnerContactKioskVisible")
                                dr("IsEmergencyContact1KioskVisible") = mRow("IsEmergencyContact1KioskVisible")
                                dr("IsEmergencyContact2KioskVisible") = mRow("IsEmergencyContact2KioskVisible")
                                dr("IsEmergencyContact3KioskVisible") = mRow("IsEmergencyContact3KioskVisible")
                                ' The row is only marked as Added in memory here; nothing reaches
                                ' the destination until da.Update runs.
                                ds.Tables("DestinationFamily").Rows.Add(dr)

                            Next

                        Catch ex As Exception
                            ' An exception ends the loop but not the method. Rows added before the
                            ' failure are still written by the Update that follows, and the child
                            ' and transaction stages still run.
                            MessageBox.Show(ex.ToString)
                        End Try
                        ' Update sends one INSERT, generated by the command builder, for each row
                        ' in the Added state. When the family already existed, this line is never
                        ' reached.
                        da.Update(ds, "DestinationFamily")
                    End If
                End Using
            End Using
            ' The child stage runs whatever the family stage did, so a child can be copied under a
            ' family that was already at the destination.
            Dim boolChildExists As Boolean = False
            Using da As New MySqlDataAdapter(String.Format("Select * From Children Where ChildrenGuid = '{0}' ", ChildGuid), sql)
                Using dbAdapter As New MySqlCommandBuilder(da)
                    ' This Fill adds a second table, DestinationChild, to the same DataSet; the
                    ' DestinationFamily table filled earlier stays in ds untouched.
                    da.Fill(ds, "DestinationChild")

                    ' An existing child is reported by the FirstName and Surname of its first
                    ' destination row, and the copy of the child row is then skipped.
                    If ds.Tables("DestinationChild").Rows.Count > 0 Then
                        boolChildExists = True
                        Dim displayMessage As String = String.Format("Child: {0}  {1}  Already exists ", ds.Tables("DestinationChild").Rows(0).Item("FirstName"), ds.Tables("DestinationChild").Rows(0).Item("Surname"))
                        MessageBox.Show(displayMessage)
                    End If

                    ' Skipping here affects only the child row. The transaction stage below still
                    ' runs, so a run for a child already at the destination can still add its
                    ' missing transactions.
                    If Not boolChildExists Then


                        Dim dtSourceChildren As DataTable = Vars.gblDBConnector.GetDataTable(String.Format("Select * From Children Where ChildrenGuid = '{0}' ", ChildGuid))

                        Try

                            For Each mRow In dtSourceChildren.Rows
                                Dim dr As DataRow = ds.Tables("DestinationChild").NewRow
                                ' ChildrenGuid and FamilyGuid keep their source values, so the
                                ' transactions copied below, matched by ChildGuid, and the family
                                ' row above all line up with this child.
                                dr("ChildrenGuid") = ChildGuid
                                dr("CentreGuid") = strDestinationCentre
                                dr("FamilyGuid") = FamilyGuid

                                dr("CRN") = mRow("CRN")
                                dr("Firstname") = mRow("Firstname")
                                dr("Surname") = mRow("Surname")
                                dr("DOB") = mRow("DOB")
                                dr("Gender") = mRow("Gender")
                                dr("IsSchoolAge") = mRow("IsSchoolAge")
                                dr("IncludeOnStatement") = mRow("IncludeOnStatement")
                                dr("PrintLabel") = mRow("PrintLabel")
                                dr("ReligionGuid") = mRow("ReligionGuid")
                                dr("IndigenousStatus") = mRow("IndigenousStatus")
                                dr("Disabilities") = mRow("Disabilities")
                                dr("NonEnglishBackground") = mRow("NonEnglishBackground")
                                dr("ChildServiceClientID") = mRow("ChildServiceClientID")
                                dr("EnrolmentLastUpdated") = mRow("EnrolmentLastUpdated")
                                dr("SchoolGuid") = mRow("SchoolGuid")
                                ' As with the family, Visible is set to True rather than copied,
                                ' while FamilyID and every other column are copied unchanged.
                                dr("Visible") = True
                                dr("FirstDay") = mRow("FirstDay")
                                dr("Notes") = mRow("Notes")
                                dr("YTDAbsences") = mRow("YTDAbsences")
                                dr("FamilyID") = mRow("FamilyID")
                                dr("ChildEstimatedPercentage") = mRow("ChildEstimatedPercentage")
                                dr("ChildEstimatedHours") = mRow("ChildEstimatedHours")
                                dr("IsEligibleForPreSchoolHours") = mRow("IsEligibleForPreSchoolHours")
                                dr("AdditionalUserCode") = mRow("AdditionalUserCode")
                                dr("WaitListDateApplied") = mRow("WaitListDateApplied")
                                dr("WaitListDateRequired") = mRow("WaitListDateRequired")
                                dr("Medication") = mRow("Medication")
                                dr("Allergies") = mRow("Allergies")
                                dr("ImmNotes") = mRow("ImmNotes")
                                dr("DEComments") = mRow("DEComments")
                                dr("ChildEntitlementWithholdingPercentage") = mRow("ChildEntitlementWithholdingPercentage")
                                dr("AccountingFlagGuid") = mRow("AccountingFlagGuid")
                                dr("KindyHubFlag") = mRow("KindyHubFlag")
                                dr("LastDay") = mRow("LastDay")
                                ds.Tables("DestinationChild").Rows.Add(dr)

                            Next

                        Catch ex As Exception
                            ' A failure partway through the copy is only shown. Rows already added
                            ' are still inserted by the Update below.
                            MessageBox.Show(ex.ToString)
                        End Try
                        ' If no source child row matched ChildGuid, nothing was added and this
                        ' Update writes nothing.
                        da.Update(ds, "DestinationChild")

                    End If
                End Using
            End Using

            ' This stage has no whole-table skip. It always compares the source transactions with
            ' those already at the destination for the same ChildGuid.
            Using da As New MySqlDataAdapter(String.Format("Select * From AccountTransactions Where ChildGuid = '{0}' ", ChildGuid), sql)
                Using dbAdapter As New MySqlCommandBuilder(da)
                    ' The destination's existing transactions for this child are loaded here and
                    ' used as the duplicate lookup in the loop.
                    da.Fill(ds, "DestinationTransaction")

                    ' The source transactions are read with the same ChildGuid filter, so only
                    ' this child's transactions are considered.
                    Dim dt As DataTable = Vars.gblDBConnector.GetDataTable(String.Format("Select * From AccountTransactions Where ChildGuid = '{0}' ", ChildGuid))

                    Try

                        For Each mRow In dt.Rows
                            ' DataTable.Select searches the destination rows for a matching
                            ' AccountTransactionsGuid, and the row is built only when none is
                            ' found. For example, with 10 source transactions of which 3 GUIDs
                            ' already exist at the destination, 7 rows are added. Rows added
                            ' earlier in this loop are also searched, so a GUID that appears twice
                            ' in the source is added once.
                            If (ds.Tables("DestinationTransaction").Select(String.Format("AccountTransactionsGuid = '{0}' ", mRow.Item("AccountTransactionsGuid"))).Length = 0) Then
                                Dim dr As DataRow = ds.Tables("DestinationTransaction").NewRow

                                ' The three linking GUIDs are set here: ChildGuid and FamilyGuid
                                ' keep the source values used above, and CentreGuid moves to the
                                ' destination centre.
                                dr("ChildGuid") = ChildGuid
                                dr("CentreGuid") = strDestinationCentre
                                dr("FamilyGuid") = FamilyGuid

                                ' The source AccountTransactionsGuid is kept, which lets a later
                                ' run recognise this row as already copied at the check above.
                                dr("AccountTransactionsGuid") = mRow.Item("AccountTransactionsGuid")
                                dr("ModifiedOn") = mRow.Item("ModifiedOn")
                                dr("ModifiedBy") = mRow.Item("ModifiedBy")
                                dr("UserName") = mRow.Item("UserName")
                                dr("ThirdPartyGuid") = mRow.Item("ThirdPartyGuid")
                                dr("ThirdPartyAmount") = mRow.Item("ThirdPartyAmount")
                                dr("YearWeek") = mRow.Item("YearWeek")
                                dr("TransDate") = mRow.Item("TransDate")
                                dr("EntryType") = mRow.Item("EntryType")
                                dr("Amount") = mRow.Item("Amount")
                                dr("SignedTimeIn") = mRow.Item("SignedTimeIn")
                                dr("SignedTimeOut") = mRow.Item("SignedTimeOut")
                                dr("SignatureIn") = mRow.Item("SignatureIn")
                                dr("SignatureOut") = mRow.Item("SignatureOut")
                                dr("SessionHours") = mRow.Item("SessionHours")
                                dr("SessionTimeIN") = mRow.Item("SessionTimeIN")
                                dr("SessionTimeOut") = mRow.Item("SessionTimeOut")
                                dr("SessionType") = mRow.Item("SessionType")
                                dr("SessionName") = mRow.Item("SessionName")
                                dr("EligibleForFeeRelief") = mRow.Item("EligibleForFeeRelief")
                                dr("KFundingScheme") = mRow.Item("KFundingScheme")
                                dr("KFundingSchemeAmount") = mRow.Item("KFundingSchemeAmount")
                                dr("Absent") = mRow.Item("Absent")
                                dr("AbsenceReason") = mRow.Item("AbsenceReason")
                                dr("AbsenceDocumentHeld") = mRow.Item("AbsenceDocumentHeld")
                                dr("ExcursionGuid") = mRow.Item("ExcursionGuid")
                                dr("ExcursionCost") = mRow.Item("ExcursionCost")
                                dr("ExcursionFormReceivedOn") = mRow.Item("ExcursionFormReceivedOn")
                                dr("ExcursionAllocation") = mRow.Item("ExcursionAllocation")
                                dr("ExcursionAllocationMax") = mRow.Item("ExcursionAllocationMax")
                                dr("ExcursionAppliedDate") = mRow.Item("ExcursionAppliedDate")
                                dr("BookingFormReceivedOn") = mRow.Item("BookingFormReceivedOn")
                                dr("BookingAllocation") = mRow.Item("BookingAllocation")
                                dr("BookingAllocationMax") = mRow.Item("BookingAllocationMax")
                                dr("Comments") = mRow.Item("Comments")
                                dr("Description") = mRow.Item("Description")
                                dr("AutoGenerated") = mRow.Item("AutoGenerated")
                                dr("CCSAmount") = mRow.Item("CCSAmount")
                                dr("EZIPaymentReference") = mRow.Item("EZIPaymentReference")
                                dr("PreSchool") = mRow.Item("PreSchool")
                                dr("PreSchoolHours") = mRow.Item("PreSchoolHours")
                                dr("PreSchoolIndicator") = mRow.Item("PreSchoolIndicator")
                                dr("FeeGenerated") = mRow.Item("FeeGenerated")
                                dr("CreditNoteNo") = mRow.Item("CreditNoteNo")
                                dr("BusRunGuid") = mRow.Item("BusRunGuid")
                                dr("EntryGuid") = mRow.Item("EntryGuid")
                                dr("SignInIdentifyName") = mRow.Item("SignInIdentifyName")
                                dr("SignInIdentifyPhone") = mRow.Item("SignInIdentifyPhone")
                                dr("SignOutIdentifyName") = mRow.Item("SignOutIdentifyName")
                                dr("SignOutIdentifyPhone") = mRow.Item("SignOutIdentifyPhone")
                                dr("SignAbsentSignature") = mRow.Item("SignAbsentSignature")
                                dr("SignAbsentIdentifyName") = mRow.Item("SignAbsentIdentifyName")
                                dr("SignAbsentIdentifyPhone") = mRow.Item("SignAbsentIdentifyPhone")
                                dr("KioskAttendanceStatus") = mRow.Item("KioskAttendanceStatus")
                                dr("KioskBookingStatus") = mRow.Item("KioskBookingStatus")
                                dr("KioskLock") = mRow.Item("KioskLock")
                                dr("TypeOfCare") = mRow.Item("TypeOfCare")
                                dr("EnrolmentGuid") = mRow.Item("EnrolmentGuid")
                                dr("LatestAttendanceUploadToGovDate") = mRow.Item("LatestAttendanceUploadToGovDate")
                                dr("LatestPaymentReceivedFromGovDate") = mRow.Item("LatestPaymentReceivedFromGovDate")
                                dr("IsEstimatedFeeRelief") = mRow.Item("IsEstimatedFeeRelief")
                                dr("GeneralReference") = mRow.Item("GeneralReference")
                                dr("ISCaseID") = mRow.Item("ISCaseID")
                                dr("ISCaseClaimId") = mRow.Item("ISCaseClaimId")
                                dr("ISHours") = mRow.Item("ISHours")
                                dr("ISEducatorId") = mRow.Item("ISEducatorId")
                                dr("ISEducatorName") = mRow.Item("ISEducatorName")
                                dr("ISHoursUploadedDate") = mRow.Item("ISHoursUploadedDate")
                                dr("CCSAmountEstimated") = mRow.Item("CCSAmountEstimated")
                                dr("AdditionalFeeGuid") = mRow.Item("AdditionalFeeGuid")
                                dr("AdditionalFeeAmount") = mRow.Item("AdditionalFeeAmount")

                                ' Only rows that passed the GUID check reach this point, so
                                ' rerunning the copy adds no duplicate transactions.
                                ds.Tables("DestinationTransaction").Rows.Add(dr)
                            End If
                        Next

                    Catch ex As Exception
                        ' As in the earlier stages, an exception ends the loop, and the rows added
                        ' before it are still written.
                        MessageBox.Show(ex.ToString)
                    End Try
                    ' This is the last write. All three Using blocks then close, which disposes
                    ' the adapters, command builders and the destination connection.
                    da.Update(ds, "DestinationTransaction")

                End Using
            End Using
        End Using

    End Sub


End Class
