Imports System.Net.Http
Imports System.Net.Http.Formatting
Imports Newtonsoft.Json
Imports Janus.Windows.GridEX
Imports Ascii85
Imports System.Xml.Serialization
Imports DordaNia.Reports
Imports DordaNia.Services
Imports MySql.Data.MySqlClient


Partial Public Class frmQKFSForecast
    Inherits Form

    Private Async Sub butSendForecasts_Click(sender As Object, e As EventArgs) Handles butSendForecasts1.Click, butSendForecasts2.Click
        SaveForecastDescription()
        txtForecastGuid.Text = CStr(SelectedQKFSForecastGuid)
        Dim dt_table_forecasts As New DataTable
        lblReturnMessage.Text = "Processing . . . . "
        lblReturnMessage.Visible = True
        Application.DoEvents()
        butSendForecasts2.Visible = False
        Application.DoEvents()

        Dim Simulate As Boolean = True

        If sender.name = "butSendForecasts2" Then
            Simulate = False
        End If
        If dgvForecasts.SelectedRows.Count = 0 Then
            MsgBox("Forecast Not Selected", vbOKOnly, "Forecast?")
            Exit Sub
        End If
        Dim drv_QKFSForecasts As DataRowView = CType(dgvForecasts.SelectedRows(0).DataBoundItem, DataRowView)
        Dim dr_QKFSForecasts As DataRow = drv_QKFSForecasts.Row
        Dim forecastGuid As String = CType(drv_QKFSForecasts("QKFSForecastsGuid").ToString, String)
        Dim rows As DataRow() = ds_ProgramGroup.Tables("table_Forecasts").Select($"QKFSForecastsGuid = '{forecastGuid}'")
        Dim sYear As String
        Dim sPeriod As String
        If rows.Length > 0 Then
            Dim row As DataRow = rows(0)
            sYear = CStr(row("Year"))
            sPeriod = CStr(row("Period"))
        Else
            MsgBox("Forecast Not Selected", vbOKOnly, "Forecast?")
            Exit Sub
        End If
        Dim ForecastAllQKFS As New List(Of ForecastFields)
        Dim ForecastQKFS As New ForecastFields
        ForecastQKFS.softwareType = "DordaNia"
        ForecastQKFS.type = "2"
        ForecastQKFS.period = drv_QKFSForecasts("period").ToString
        ForecastQKFS.year = drv_QKFSForecasts("Year").ToString
        ForecastQKFS.yourDescription = txtForecastDescription.Text
        If chkUseTestLink1.Checked = True Then
            ForecastQKFS.agreementNumber = 2140000211
            ForecastQKFS.beneficiaryAccountNumber = 1010771838
        ElseIf chkUseTestLink2.Checked = True Then
            ForecastQKFS.agreementNumber = 2140000212
            ForecastQKFS.beneficiaryAccountNumber = 1010771839
        Else
            ForecastQKFS.agreementNumber = clsCentreDetails.QKFSAgreementNumber
            ForecastQKFS.beneficiaryAccountNumber = clsCentreDetails.QKFSBeneficiaryAccountNumber
        End If
        ForecastQKFS.simulate = Simulate
        Dim dt_table_ProgramEnrolments As New DataTable
        Dim ForecastPrograms As New List(Of ProgramsFields)
        For Each rowProgram As DataGridViewRow In dgvDisplayProgramsForecast.Rows
            Dim sProgramGuid As String = rowProgram.cells(2).value.ToString
            Dim dt_table_ProgramDays As DataTable = gblDBConnector.GetDataTable($"  SELECT * FROM QKFSProgramDays 
                                                                WHERE    QKFSForecastGuid = '{forecastGuid}' and QKFSProgramGuid = '{sProgramGuid}'
                                                                Order By YearWeek ")
            Dim dt_table_Program As DataTable = gblDBConnector.GetDataTable($"Select * From QKFSPrograms Where QKFSProgramsGuid = '{sProgramGuid}' ")
            Dim ForecastProgram As New ProgramsFields
            Dim EnrolmentCount As Object = gblDBConnector.GetSQLValue($"Select Count(*) as EnrolCount From QKFSProgramEnrolments Where   QKFSForecastsGuid = '{SelectedQKFSForecastGuid}' and  QKFSProgramGuid = '{sProgramGuid}'")
            Dim PreschoolHours As Decimal = CDec(Format(DecCheck(dt_table_Program.Rows(0).Item("programHours")), "N2"))
            Dim ProgramStartTime As Date = DateCheck(dt_table_Program.Rows(0).Item("ProgramStartTime"))
            Dim ProgramFinishTime As Date = DateCheck(dt_table_Program.Rows(0).Item("ProgramFinishTime"))
            ForecastProgram.programKnownEnrolments = CInt(EnrolmentCount)
            ForecastProgram.programId = CStr(dt_table_Program.Rows(0).Item("programid"))

            For Each row As DataRow In dt_table_ProgramDays.Rows
                Dim WeekNumber As Object = row.item("WeekNumber")
                Select Case WeekNumber
                    Case 1
                        ForecastProgram.programOperatingWeek1Mon = row.item("Monday")
                        ForecastProgram.programOperatingWeek1Tue = row.item("Tuesday")
                        ForecastProgram.programOperatingWeek1Wed = row.item("Wednesday")
                        ForecastProgram.programOperatingWeek1Thu = row.item("Thursday")
                        ForecastProgram.programOperatingWeek1Fri = row.item("Friday")
                        ForecastProgram.programDeliveryHoursWeek1Mon = IIf(ForecastProgram.programOperatingWeek1Mon, PreschoolHours, 0)
                        ForecastProgram.programDeliveryHoursWeek1Tue = IIf(ForecastProgram.programOperatingWeek1Tue, PreschoolHours, 0)
                        ForecastProgram.programDeliveryHoursWeek1Wed = IIf(ForecastProgram.programOperatingWeek1Wed, PreschoolHours, 0)
                        ForecastProgram.programDeliveryHoursWeek1Thu = IIf(ForecastProgram.programOperatingWeek1Thu, PreschoolHours, 0)
                        ForecastProgram.programDeliveryHoursWeek1Fri = IIf(ForecastProgram.programOperatingWeek1Fri, PreschoolHours, 0)
                    Case 2
                        ForecastProgram.programOperatingWeek2Mon = row.item("Monday")
                        ForecastProgram.programOperatingWeek2Tue = row.item("Tuesday")
                        ForecastProgram.programOperatingWeek2Wed = row.item("Wednesday")
                        ForecastProgram.programOperatingWeek2Thu = row.item("Thursday")
                        ForecastProgram.programOperatingWeek2Fri = row.item("Friday")
                        ForecastProgram.programDeliveryHoursWeek2Mon = IIf(ForecastProgram.programOperatingWeek2Mon, PreschoolHours, 0)
                        ForecastProgram.programDeliveryHoursWeek2Tue = IIf(ForecastProgram.programOperatingWeek2Tue, PreschoolHours, 0)
                        ForecastProgram.programDeliveryHoursWeek2Wed = IIf(ForecastProgram.programOperatingWeek2Wed, PreschoolHours, 0)
                        ForecastProgram.programDeliveryHoursWeek2Thu = IIf(ForecastProgram.programOperatingWeek2Thu, PreschoolHours, 0)
                        ForecastProgram.programDeliveryHoursWeek2Fri = IIf(ForecastProgram.programOperatingWeek2Fri, PreschoolHours, 0)
                    Case 3
                        ForecastProgram.programOperatingWeek3Mon = row.item("Monday")
                        ForecastProgram.programOperatingWeek3Tue = row.item("Tuesday")
                        ForecastProgram.programOperatingWeek3Wed = row.item("Wednesday")
                        ForecastProgram.programOperatingWeek3Thu = row.item("Thursday")
                        ForecastProgram.programOperatingWeek3Fri = row.item("Friday")
                        ForecastProgram.programDeliveryHoursWeek3Mon = IIf(ForecastProgram.programOperatingWeek3Mon, PreschoolHours, 0)
                        ForecastProgram.programDeliveryHoursWeek3Tue = IIf(ForecastProgram.programOperatingWeek3Tue, PreschoolHours, 0)
                        ForecastProgram.programDeliveryHoursWeek3Wed = IIf(ForecastProgram.programOperatingWeek3Wed, PreschoolHours, 0)
                        ForecastProgram.programDeliveryHoursWeek3Thu = IIf(ForecastProgram.programOperatingWeek3Thu, PreschoolHours, 0)
                        ForecastProgram.programDeliveryHoursWeek3Fri = IIf(ForecastProgram.programOperatingWeek3Fri, PreschoolHours, 0)
                    Case 4
                        ForecastProgram.programOperatingWeek4Mon = row.item("Monday")
                        ForecastProgram.programOperatingWeek4Tue = row.item("Tuesday")
                        ForecastProgram.programOperatingWeek4Wed = row.item("Wednesday")
                        ForecastProgram.programOperatingWeek4Thu = row.item("Thursday")
                        ForecastProgram.programOperatingWeek4Fri = row.item("Friday")
                        ForecastProgram.programDeliveryHoursWeek4Mon = IIf(ForecastProgram.programOperatingWeek4Mon, PreschoolHours, 0)
                        ForecastProgram.programDeliveryHoursWeek4Tue = IIf(ForecastProgram.programOperatingWeek4Tue, PreschoolHours, 0)
                        ForecastProgram.programDeliveryHoursWeek4Wed = IIf(ForecastProgram.programOperatingWeek4Wed, PreschoolHours, 0)
                        ForecastProgram.programDeliveryHoursWeek4Thu = IIf(ForecastProgram.programOperatingWeek4Thu, PreschoolHours, 0)
                        ForecastProgram.programDeliveryHoursWeek4Fri = IIf(ForecastProgram.programOperatingWeek4Fri, PreschoolHours, 0)
                    Case 5
                        ForecastProgram.programOperatingWeek5Mon = row.item("Monday")
                        ForecastProgram.programOperatingWeek5Tue = row.item("Tuesday")
                        ForecastProgram.programOperatingWeek5Wed = row.item("Wednesday")
                        ForecastProgram.programOperatingWeek5Thu = row.item("Thursday")
                        ForecastProgram.programOperatingWeek5Fri = row.item("Friday")
                        ForecastProgram.programDeliveryHoursWeek5Mon = IIf(ForecastProgram.programOperatingWeek5Mon, PreschoolHours, 0)
                        ForecastProgram.programDeliveryHoursWeek5Tue = IIf(ForecastProgram.programOperatingWeek5Tue, PreschoolHours, 0)
                        ForecastProgram.programDeliveryHoursWeek5Wed = IIf(ForecastProgram.programOperatingWeek5Wed, PreschoolHours, 0)
                        ForecastProgram.programDeliveryHoursWeek5Thu = IIf(ForecastProgram.programOperatingWeek5Thu, PreschoolHours, 0)
                        ForecastProgram.programDeliveryHoursWeek5Fri = IIf(ForecastProgram.programOperatingWeek5Fri, PreschoolHours, 0)
                    Case 6
                        ForecastProgram.programOperatingWeek6Mon = row.item("Monday")
                        ForecastProgram.programOperatingWeek6Tue = row.item("Tuesday")
                        ForecastProgram.programOperatingWeek6Wed = row.item("Wednesday")
                        ForecastProgram.programOperatingWeek6Thu = row.item("Thursday")
                        ForecastProgram.programOperatingWeek6Fri = row.item("Friday")
                        ForecastProgram.programDeliveryHoursWeek6Mon = IIf(ForecastProgram.programOperatingWeek6Mon, PreschoolHours, 0)
                        ForecastProgram.programDeliveryHoursWeek6Tue = IIf(ForecastProgram.programOperatingWeek6Tue, PreschoolHours, 0)
                        ForecastProgram.programDeliveryHoursWeek6Wed = IIf(ForecastProgram.programOperatingWeek6Wed, PreschoolHours, 0)
                        ForecastProgram.programDeliveryHoursWeek6Thu = IIf(ForecastProgram.programOperatingWeek6Thu, PreschoolHours, 0)
                        ForecastProgram.programDeliveryHoursWeek6Fri = IIf(ForecastProgram.programOperatingWeek6Fri, PreschoolHours, 0)
                    Case 7
                        ForecastProgram.programOperatingWeek7Mon = row.item("Monday")
                        ForecastProgram.programOperatingWeek7Tue = row.item("Tuesday")
                        ForecastProgram.programOperatingWeek7Wed = row.item("Wednesday")
                        ForecastProgram.programOperatingWeek7Thu = row.item("Thursday")
                        ForecastProgram.programOperatingWeek7Fri = row.item("Friday")
                        ForecastProgram.programDeliveryHoursWeek7Mon = IIf(ForecastProgram.programOperatingWeek7Mon, PreschoolHours, 0)
                        ForecastProgram.programDeliveryHoursWeek7Tue = IIf(ForecastProgram.programOperatingWeek7Tue, PreschoolHours, 0)
                        ForecastProgram.programDeliveryHoursWeek7Wed = IIf(ForecastProgram.programOperatingWeek7Wed, PreschoolHours, 0)
                        ForecastProgram.programDeliveryHoursWeek7Thu = IIf(ForecastProgram.programOperatingWeek7Thu, PreschoolHours, 0)
                        ForecastProgram.programDeliveryHoursWeek7Fri = IIf(ForecastProgram.programOperatingWeek7Fri, PreschoolHours, 0)
                    Case 8
                        ForecastProgram.programOperatingWeek8Mon = row.item("Monday")
                        ForecastProgram.programOperatingWeek8Tue = row.item("Tuesday")
                        ForecastProgram.programOperatingWeek8Wed = row.item("Wednesday")
                        ForecastProgram.programOperatingWeek8Thu = row.item("Thursday")
                        ForecastProgram.programOperatingWeek8Fri = row.item("Friday")
                        ForecastProgram.programDeliveryHoursWeek8Mon = IIf(ForecastProgram.programOperatingWeek8Mon, PreschoolHours, 0)
                        ForecastProgram.programDeliveryHoursWeek8Tue = IIf(ForecastProgram.programOperatingWeek8Tue, PreschoolHours, 0)
                        ForecastProgram.programDeliveryHoursWeek8Wed = IIf(ForecastProgram.programOperatingWeek8Wed, PreschoolHours, 0)
                        ForecastProgram.programDeliveryHoursWeek8Thu = IIf(ForecastProgram.programOperatingWeek8Thu, PreschoolHours, 0)
                        ForecastProgram.programDeliveryHoursWeek8Fri = IIf(ForecastProgram.programOperatingWeek8Fri, PreschoolHours, 0)
                    Case 9
                        ForecastProgram.programOperatingWeek9Mon = row.item("Monday")
                        ForecastProgram.programOperatingWeek9Tue = row.item("Tuesday")
                        ForecastProgram.programOperatingWeek9Wed = row.item("Wednesday")
                        ForecastProgram.programOperatingWeek9Thu = row.item("Thursday")
                        ForecastProgram.programOperatingWeek9Fri = row.item("Friday")
                        ForecastProgram.programDeliveryHoursWeek9Mon = IIf(ForecastProgram.programOperatingWeek9Mon, PreschoolHours, 0)
                        ForecastProgram.programDeliveryHoursWeek9Tue = IIf(ForecastProgram.programOperatingWeek9Tue, PreschoolHours, 0)
                        ForecastProgram.programDeliveryHoursWeek9Wed = IIf(ForecastProgram.programOperatingWeek9Wed, PreschoolHours, 0)
                        ForecastProgram.programDeliveryHoursWeek9Thu = IIf(ForecastProgram.programOperatingWeek9Thu, PreschoolHours, 0)
                        ForecastProgram.programDeliveryHoursWeek9Fri = IIf(ForecastProgram.programOperatingWeek9Fri, PreschoolHours, 0)
                    Case 10
                        ForecastProgram.programOperatingWeek10Mon = row.item("Monday")
                        ForecastProgram.programOperatingWeek10Tue = row.item("Tuesday")
                        ForecastProgram.programOperatingWeek10Wed = row.item("Wednesday")
                        ForecastProgram.programOperatingWeek10Thu = row.item("Thursday")
                        ForecastProgram.programOperatingWeek10Fri = row.item("Friday")
                        ForecastProgram.programDeliveryHoursWeek10Mon = IIf(ForecastProgram.programOperatingWeek10Mon, PreschoolHours, 0)
                        ForecastProgram.programDeliveryHoursWeek10Tue = IIf(ForecastProgram.programOperatingWeek10Tue, PreschoolHours, 0)
                        ForecastProgram.programDeliveryHoursWeek10Wed = IIf(ForecastProgram.programOperatingWeek10Wed, PreschoolHours, 0)
                        ForecastProgram.programDeliveryHoursWeek10Thu = IIf(ForecastProgram.programOperatingWeek10Thu, PreschoolHours, 0)
                        ForecastProgram.programDeliveryHoursWeek10Fri = IIf(ForecastProgram.programOperatingWeek10Fri, PreschoolHours, 0)
                    Case 11
                        ForecastProgram.programOperatingWeek11Mon = row.item("Monday")
                        ForecastProgram.programOperatingWeek11Tue = row.item("Tuesday")
                        ForecastProgram.programOperatingWeek11Wed = row.item("Wednesday")
                        ForecastProgram.programOperatingWeek11Thu = row.item("Thursday")
                        ForecastProgram.programOperatingWeek11Fri = row.item("Friday")
                        ForecastProgram.programDeliveryHoursWeek11Mon = IIf(ForecastProgram.programOperatingWeek11Mon, PreschoolHours, 0)
                        ForecastProgram.programDeliveryHoursWeek11Tue = IIf(ForecastProgram.programOperatingWeek11Tue, PreschoolHours, 0)
                        ForecastProgram.programDeliveryHoursWeek11Wed = IIf(ForecastProgram.programOperatingWeek11Wed, PreschoolHours, 0)
                        ForecastProgram.programDeliveryHoursWeek11Thu = IIf(ForecastProgram.programOperatingWeek11Thu, PreschoolHours, 0)
                        ForecastProgram.programDeliveryHoursWeek11Fri = IIf(ForecastProgram.programOperatingWeek11Fri, PreschoolHours, 0)
                    Case 12
                        ForecastProgram.programOperatingWeek12Mon = row.item("Monday")
                        ForecastProgram.programOperatingWeek12Tue = row.item("Tuesday")
                        ForecastProgram.programOperatingWeek12Wed = row.item("Wednesday")
                        ForecastProgram.programOperatingWeek12Thu = row.item("Thursday")
                        ForecastProgram.programOperatingWeek12Fri = row.item("Friday")
                        ForecastProgram.programDeliveryHoursWeek12Mon = IIf(ForecastProgram.programOperatingWeek12Mon, PreschoolHours, 0)
                        ForecastProgram.programDeliveryHoursWeek12Tue = IIf(ForecastProgram.programOperatingWeek12Tue, PreschoolHours, 0)
                        ForecastProgram.programDeliveryHoursWeek12Wed = IIf(ForecastProgram.programOperatingWeek12Wed, PreschoolHours, 0)
                        ForecastProgram.programDeliveryHoursWeek12Thu = IIf(ForecastProgram.programOperatingWeek12Thu, PreschoolHours, 0)
                        ForecastProgram.programDeliveryHoursWeek12Fri = IIf(ForecastProgram.programOperatingWeek12Fri, PreschoolHours, 0)
                    Case 13
                        ForecastProgram.programOperatingWeek13Mon = row.item("Monday")
                        ForecastProgram.programOperatingWeek13Tue = row.item("Tuesday")
                        ForecastProgram.programOperatingWeek13Wed = row.item("Wednesday")
                        ForecastProgram.programOperatingWeek13Thu = row.item("Thursday")
                        ForecastProgram.programOperatingWeek13Fri = row.item("Friday")
                        ForecastProgram.programDeliveryHoursWeek13Mon = IIf(ForecastProgram.programOperatingWeek13Mon, PreschoolHours, 0)
                        ForecastProgram.programDeliveryHoursWeek13Tue = IIf(ForecastProgram.programOperatingWeek13Tue, PreschoolHours, 0)
                        ForecastProgram.programDeliveryHoursWeek13Wed = IIf(ForecastProgram.programOperatingWeek13Wed, PreschoolHours, 0)
                        ForecastProgram.programDeliveryHoursWeek13Thu = IIf(ForecastProgram.programOperatingWeek13Thu, PreschoolHours, 0)
                        ForecastProgram.programDeliveryHoursWeek13Fri = IIf(ForecastProgram.programOperatingWeek13Fri, PreschoolHours, 0)
                End Select
            Next

            dt_table_ProgramEnrolments = gblDBConnector.GetDataTable($" SELECT * FROM (QKFSProgramEnrolments 
                                                                              Inner Join Children on QKFSProgramEnrolments.ChildrenGuid = Children.ChildrenGuid)
                                                                              Inner Join Families on Children.FamilyGuid = Families.FamilyGuid
                                                                              Where QKFSProgramGuid = '{sProgramGuid}'  And QKFSForecastsGuid = '{forecastGuid}'
                                                                              Order By ChildsFullName")
            If dt_table_ProgramEnrolments.Rows.Count < ForecastProgram.programKnownEnrolments Then
                MsgBox($"{ForecastProgram.programId}  1 (or more) Children have PreSchool Booked  " & vbCrLf & $"But Have Not been Included in the Program {vbCrLf} {vbCrLf} Move to the Enrolments Tab {vbCrLf} Check (QKFS Eligible) is Checked ", vbOKOnly, "Data Not Sent")
                lblReturnMessage.Text = "Data Not Sent"
                Exit Sub
            End If

            If dt_table_ProgramEnrolments.Rows.Count > ForecastProgram.programKnownEnrolments Then
                MsgBox($"{ForecastProgram.programId}  Has 1 (or more) Children with PreSchool Hours  " & vbCrLf & $"But QKFS Eligible is Not Selected {vbCrLf} {vbCrLf} Close This Screen and Go To Children {vbCrLf} QKFS Tab - Check QKFS Eligible - Save ", vbOKOnly, "Data Not Sent")
                lblReturnMessage.Text = "Data Not Sent"
                Exit Sub
            End If

            Dim ChildrenDetails As New List(Of ChildDetailsFields)
            For Each row_table_ProgramEnrolments As DataRow In dt_table_ProgramEnrolments.Rows
                lblReturnMessage.Text = $"Processing . . . ."
                Dim ChildDetailAttributes As New ChildDetailsFields
                ChildDetailAttributes.childIdentifier = CStr(row_table_ProgramEnrolments.Item("ChildrenGuid"))
                ChildDetailAttributes.childNameFirst = (row_table_ProgramEnrolments.Item("Firstname")).ToString.Replace("*", "")
                ChildDetailAttributes.childNameLast = (row_table_ProgramEnrolments.Item("Surname")).ToString.Replace("*", "")
                ChildDetailAttributes.childDateOfBirth = Format(row_table_ProgramEnrolments.Item("DOB"), "yyyy-MM-dd")
                lblReturnMessage.Text = $"Processing . . . .{ChildDetailAttributes.childNameLast},  {ChildDetailAttributes.childNameFirst}"
                Application.DoEvents()
                Select Case row_table_ProgramEnrolments.Item("Gender")
                    Case "M"
                        ChildDetailAttributes.childGender = "1"
                    Case "F"
                        ChildDetailAttributes.childGender = "2"
                    Case Else
                        ChildDetailAttributes.childGender = "3"
                End Select
                ChildDetailAttributes.childNonEnglishSpeakingBackground = $"{row_table_ProgramEnrolments.Item("NonEnglishBackground")}" = "Yes"
                ChildDetailAttributes.childDisability = If(String.IsNullOrWhiteSpace(row_table_ProgramEnrolments.Item("Disabilities").ToString) OrElse row_table_ProgramEnrolments.Item("Disabilities").ToString = "No", 0, 1)
                ChildDetailAttributes.childRepeating = BoolCheck(row_table_ProgramEnrolments.Item("QKFSChildRepeating"))
                ChildDetailAttributes.childKfs = True
                ChildDetailAttributes.childHealthCareCard = BoolCheck(row_table_ProgramEnrolments.Item("ChildHealthCareCard"))
                ChildDetailAttributes.childDeptVeteranAffairsCard = BoolCheck(row_table_ProgramEnrolments.Item("childDeptVeteranAffairsCard"))
                ChildDetailAttributes.childKinshipCare = BoolCheck(row_table_ProgramEnrolments.Item("QKFSChildKinshipCare"))
                ChildDetailAttributes.childMultiBirth = BoolCheck(row_table_ProgramEnrolments.Item("QKFSChildMultiBirth"))
                ChildDetailAttributes.childFormalProtectionCare = BoolCheck(row_table_ProgramEnrolments.Item("QKFSChildFormalProtectionCare"))
                Dim sQKFSIndigenous As String = "4"
                Select Case dbNullCheck(row_table_ProgramEnrolments.Item("IndigenousStatus"))
                    Case "Leave Blank"
                    Case "Aboriginal not TS Islander"
                        sQKFSIndigenous = "1"
                    Case "TS Islander not Aboriginal"
                        sQKFSIndigenous = "2"
                    Case "Aboriginal and TS Islander"
                        sQKFSIndigenous = "3"
                    Case "Not Aboriginal nor TS Islander"
                        sQKFSIndigenous = "4"
                End Select
                ChildDetailAttributes.childIsAboriginalOrTorresStraitIslander = sQKFSIndigenous
                ChildDetailAttributes.childIsRefugeeOrHumanitarianVisaHolder = BoolCheck(row_table_ProgramEnrolments.Item("QKFSChildIsRefugeeOrHumanitarianVisaHolder"))
                ChildDetailAttributes.childIsTemporaryResidentVisaHolder = BoolCheck(row_table_ProgramEnrolments.Item("QKFSchildIsTemporaryResidentVisaHolder"))
                If ChildDetailAttributes.childIsTemporaryResidentVisaHolder = True Then
                    ChildDetailAttributes.childIsRefugeeOrHumanitarianVisaHolder = False
                End If
                If ChildDetailAttributes.childIsRefugeeOrHumanitarianVisaHolder = True Then
                    ChildDetailAttributes.childIsTemporaryResidentVisaHolder = False
                End If
                If ChildDetailAttributes.childIsRefugeeOrHumanitarianVisaHolder Or ChildDetailAttributes.childIsTemporaryResidentVisaHolder Then
                    ChildDetailAttributes.childVisaType = dbNullCheck(row_table_ProgramEnrolments.Item("QKFSVisaTypeCode"))
                End If

                Dim ChildsAddress As New List(Of ChildDetailsFields.ChildsAddress)
                Dim dt_table_ChildsAddress As DataTable = gblDBConnector.GetDataTable($"Select * From Families Inner Join Classifications on Families.GuardiansSuburbGuid = Classifications.ClassificationsGuid Where FamilyGuid  = '{row_table_ProgramEnrolments.Item("FamilyGuid")}'")
                Dim ChildAddressAttributes As New ChildDetailsFields.ChildsAddress
                If dt_table_ChildsAddress.Rows.Count > 0 Then

                    If dbNullCheck(dt_table_ChildsAddress.Rows(0).Item("GuardiansStreet")) = "" Or dbNullCheck(dt_table_ChildsAddress.Rows(0).Item("Name")) = "" Or dbNullCheck(dt_table_ChildsAddress.Rows(0).Item("Text1")) = "" Or dbNullCheck(dt_table_ChildsAddress.Rows(0).Item("Text2")) = "" Then
                        MsgBox($"Child:  {ChildDetailAttributes.childNameLast}  {ChildDetailAttributes.childNameFirst}  " & vbCrLf & $"Family: {row_table_ProgramEnrolments.Item("GuardiansSurname")}  {row_table_ProgramEnrolments.Item("GuardiansFirstname")}" & vbCrLf & " " & vbCrLf & $" Address Incomplete ", vbOKOnly, "Data Not Sent")
                        lblReturnMessage.Text = ""
                        Exit Sub
                    End If

                    ChildAddressAttributes.childAddressLine1 = dbNullCheck(dt_table_ChildsAddress.Rows(0).Item("GuardiansStreet"))
                    ChildAddressAttributes.childAddressLine2 = ""
                    ChildAddressAttributes.childAddressSuburb = dbNullCheck(dt_table_ChildsAddress.Rows(0).Item("Name")).ToString.Replace("*", "")
                    ChildAddressAttributes.childAddressState = dbNullCheck(dt_table_ChildsAddress.Rows(0).Item("Text1"))
                    ChildAddressAttributes.childAddressPostcode = dbNullCheck(dt_table_ChildsAddress.Rows(0).Item("Text2"))
                Else
                    MsgBox($"Child:  {ChildDetailAttributes.childNameLast}  {ChildDetailAttributes.childNameFirst}  " & vbCrLf & $"Family: {row_table_ProgramEnrolments.Item("GuardiansSurname")}  {row_table_ProgramEnrolments.Item("GuardiansFirstname")}" & vbCrLf & " " & vbCrLf & $" Address Incomplete ", vbOKOnly, "Data Not Sent")
                    lblReturnMessage.Text = ""
                    Exit Sub
                End If
                ChildsAddress.Add(ChildAddressAttributes)
                ChildDetailAttributes.childAddresses = ChildsAddress

                Dim sStartYW As String = MySqlHelper.EscapeString(txtStartYW.Text)
                Dim sEndYW As String = MySqlHelper.EscapeString(txtEndYW.Text)
                Dim dt_Table_Enrolment As DataTable = gblDBConnector.GetDataTable($" Select   YearWeek, TransDate, PreSchoolHours, SessionHours, ChildGuid
                                                                            From     AccountTransactions 
                                                                            Where    YearWeek between '{sStartYW}' and '{sEndYW}' 
                                                                                       And ChildGuid = '{row_table_ProgramEnrolments.Item("ChildrenGuid")}' 
                                                                                       And EntryType    = 2   
                                                                            Order By TransDate        ")

                Dim EnrolmentHrs As New ChildDetailsFields.EnroledHours
                EnrolmentHrs = AllocateEnrolmentHours(dt_Table_Enrolment)
                ChildDetailAttributes.enrolment = EnrolmentHrs
                Dim CCSQuery As String = $"SELECT AccountTransactions.YearWeek, AccountTransactions.Transdate, AccountTransactions.SessionHours,
                Classifications.Name as ClassName, Sessions.Start as SessionStartTime, Sessions.Finish as SessionFinishTime, Sessions.Cost  as SessionCost
                From (AccountTransactions 
                      Inner Join Sessions on AccountTransactions.EntryGuid = Sessions.SessionsGuid)
                      INNER JOIN Classifications on Sessions.ClassGuid = Classifications.ClassificationsGuid
                Where ChildGuid = '{row_table_ProgramEnrolments.Item("ChildrenGuid")}' and YearWeek Between '{sStartYW}' and '{sEndYW}' and EntryType = 2 
                Order By AccountTransactions.Transdate"
                Dim dt_Table_CCSData As DataTable = gblDBConnector.GetDataTable(CCSQuery)
                dt_Table_CCSData.Columns.Add("RemainingCCSEligibleHours", GetType(Decimal))
                Dim dt_Table_ChildPayments As DataTable = gblDBConnector.GetDataTable($"Select  * From Children 
                                    Inner Join CCSEnrolments on Children.ChildrenGuid = CCSEnrolments.childGuid
                                    WHERE Children.ChildrenGuid = '{row_table_ProgramEnrolments.Item("ChildrenGuid")}'
                                    Order by CCSEnrolments.OccurrenceNumber desc
                                    LIMIT 1")
                If dt_Table_ChildPayments.Rows.Count = 0 Then
                    MsgBox($"Child:  {ChildDetailAttributes.childNameLast}  {ChildDetailAttributes.childNameFirst}  " & vbCrLf & $"Family: {row_table_ProgramEnrolments.Item("GuardiansSurname")}  {row_table_ProgramEnrolments.Item("GuardiansFirstname")}" & vbCrLf & " " & vbCrLf & $" No Enrolment ", vbOKOnly, "Data Not Sent")
                    lblReturnMessage.Text = ""
                    Exit Sub
                End If
                AllocateRemainingCCSEligibleHours(dt_Table_CCSData, dt_Table_ChildPayments)
                Dim maxHourlyRate As Decimal = clsCCSCalculator.GetMaxHourlyRate(txtStartYW.Text, False)
                Dim CGSD As New ChildDetailsFields.Child_CGSD
                CGSD = AllocateCGSD(dt_Table_CCSData, CStr(row_table_ProgramEnrolments.Item("ChildrenGuid")), ForecastProgram, ProgramStartTime, ProgramFinishTime, maxHourlyRate)
                ChildDetailAttributes.cgsd = CGSD
                ChildrenDetails.Add(ChildDetailAttributes)
            Next
            ForecastProgram.children = ChildrenDetails

            Dim ProgramTeachers As New List(Of ProgramsTeacherFields)
            Dim dt_table_ProgramTeachers As DataTable = gblDBConnector.GetDataTable($"Select * From QKFSProgramTeachers Where QKFSProgramGuid = '{sProgramGuid}' ")
            For Each rowXmlTeacher As DataRow In dt_table_ProgramTeachers.Rows
                Dim programTeacher As New ProgramsTeacherFields()
                programTeacher.teacherNameFirst = rowXmlTeacher("teacherNameFirst")
                programTeacher.teacherNameLast = rowXmlTeacher("teacherNameLast")
                programTeacher.teacherQualificationStatus = rowXmlTeacher("teacherQualificationStatus")
                ProgramTeachers.Add(programTeacher)
            Next
            ForecastProgram.teachers = ProgramTeachers

            ForecastPrograms.Add(ForecastProgram)
        Next
        lblReturnMessage.Text = $"Uploading . . . . "
        Application.DoEvents()
        ForecastQKFS.programs = ForecastPrograms
        ForecastAllQKFS.Add(ForecastQKFS)
        Dim data As String = JsonConvert.SerializeObject(ForecastAllQKFS(0), Formatting.Indented)
        Dim LoginValid As Boolean
        Dim client As ApiClient
        If chkUseTestLink1.Checked = True Then
            client = New ApiClient(chkUseTestLink1.Checked)
        ElseIf chkUseTestLink2.Checked = True Then
            client = New ApiClient(chkUseTestLink2.Checked)
        Else
            client = New ApiClient(False)
        End If
        txtJson.Text = data.ToString
        Await client.Get("AgreementLookUp", "2024")
        LoginValid = False
        Dim response As HttpResponseMessage = Await client.Post("Forecast", data, "2024")
        Try
            If response.Headers.Contains("sap-messages") Then
                Dim result As DataTable = Newtonsoft.Json.JsonConvert.DeserializeObject(Of DataTable)(response.Headers.GetValues("sap-messages").ElementAtOrDefault(0).ToString)
                Me.DataGridView1.DataSource = result
            End If
        Catch ex As Exception
            MsgBox(ex.Message, vbOKOnly, "Check QKFS Login Credentials")
            Exit Sub
        End Try
        Dim ReturnMessage As String = ""
        If response.ReasonPhrase = "OK" Or response.ReasonPhrase = "Created" Then
            LoginValid = True
        Else
            ReturnMessage = response.ReasonPhrase
        End If
        If ApiClient.Valid_Credentials = True Then


            Try
                Dim responseBody As ChildDetailsFields.CustomMessageBody = response.Content.ReadAsAsync(Of ChildDetailsFields.CustomMessageBody)(New MediaTypeFormatter() {New JsonMediaTypeFormatter()}).Result
                If Not IsNothing(responseBody.error) Then
                    ReturnMessage = responseBody.error.message

                    If responseBody.error.code = "400" Or responseBody.error.code = "200" Then
                        LoginValid = False
                    End If

                    Dim dt_table_errorMessage As New DataTable
                    dt_table_errorMessage.Columns.Add("Code")
                    dt_table_errorMessage.Columns.Add("Message")
                    dt_table_errorMessage.Columns.Add("Target")
                    dt_table_errorMessage.Columns.Add("CommonnumericSeverity")
                    Dim errormessage As DataRow = dt_table_errorMessage.NewRow
                    If responseBody.error.code <> "QG-000" Then
                        errormessage("Code") = response.StatusCode
                        errormessage("Message") = response.IsSuccessStatusCode
                        errormessage("Target") = response.ReasonPhrase
                        errormessage("CommonnumericSeverity") = response.ToString
                        dt_table_errorMessage.Rows.Add(errormessage)

                        Me.DataGridView2.DataSource = dt_table_errorMessage
                        Me.lblReturnMessage.Text = ReturnMessage
                        lblReturnMessage.Visible = True
                        Application.DoEvents()
                        Exit Sub
                    Else
                        errormessage("Code") = responseBody.error.code
                        errormessage("Message") = responseBody.error.message
                        errormessage("Target") = responseBody.error.target
                        errormessage("CommonnumericSeverity") = responseBody.error.CommonnumericSeverity
                        dt_table_errorMessage.Rows.Add(errormessage)
                        Me.DataGridView2.DataSource = dt_table_errorMessage
                        Me.lblReturnMessage.Text = errormessage("Message").ToString
                        Application.DoEvents()
                    End If
                End If

                Application.DoEvents()

                If LoginValid = True Then
                    butSendForecasts2.Visible = True
                    butSendForecasts1.BackColor = Color.LightGreen
                End If
                If Simulate = True And LoginValid = True Then
                    lblReturnMessage.Text = "Validation Complete"
                    lblReturnMessage.Visible = True
                End If
                If Simulate = False And LoginValid = True Then
                    gblDBConnector.ExecuteNonQuery($"Update QKFSForecasts Set Status =  'Forecast Submitted' Where QKFSForecastsGuid = '{forecastGuid}' ")
                    lblReturnMessage.Visible = False
                    lblUploadComplete.Visible = True
                    Try
                        Dim strQuery1 As String = $"Update QKFSProgramEnrolments Set ForecastLodged = 1 Where QKFSForecastsGuid = '{SelectedQKFSForecastGuid}'   "
                        gblDBConnector.ExecuteNonQuery(strQuery1)
                    Catch ex As Exception

                    End Try
                End If
            Catch ex As Exception
                lblReturnMessage.Text = "Data Not Sent"
                lblReturnMessage.Visible = True
                MsgBox(ex.Message, vbOKOnly, "Data Not Sent")
            End Try
        End If
    End Sub
End Class
