' Turns a web-service request object into an XML file by copying its fields into DataTables that
' are built column by column. ConvertWSDLtoXML picks a branch from the file name it is given and
' converts the object to the matching request type. That branch fills one table per level of the
' request through CreateTableFor and CreateFieldFor, and the resulting DataSet then goes to
' CreateXMLFileFromDataSet for the write. The request objects are kept in module-level fields, so
' the last one passed in stays set after the call. Only the fees branch adds rows to the DataSet;
' other names produce a file holding whatever tables were added, possibly none.
Imports System.IO
Module modTablesForXML

    Private CCBApprovalInterface As CCBApprovalInterface.FaCSIACCBApprovalInterface
    ''' <summary>
    ''' The fees branch of ConvertWSDLtoXML assigns the caller's object to this field. After the
    ''' first such call it holds that object rather than the instance made here, and it stays set
    ''' between calls.
    ''' </summary>
    Private UpdateFees_Input As CCBApprovalInterface.UpdateFees_Input = New CCBApprovalInterface.UpdateFees_Input
    Private FeeHeader As CCBApprovalInterface.UpdateFeeHeader = New CCBApprovalInterface.UpdateFeeHeader
    Private UpdateFees_Output As CCBApprovalInterface.UpdateFees_Output = New CCBApprovalInterface.UpdateFees_Output
    ''' <summary>
    ''' The UpdateProfileRequest branch sets this from the caller's object. As in the fees branch,
    ''' the conversion throws if the object is of another type.
    ''' </summary>
    Private UpdateProfile_Input As CCBApprovalInterface.UpdateProfile_Input = New CCBApprovalInterface.UpdateProfile_Input
    Private UpdateProfile_Output As CCBApprovalInterface.UpdateProfile_Output = New CCBApprovalInterface.UpdateProfile_Output
    Private UpdateOperationProfile As CCBApprovalInterface.UpdateOperationalProfile = New CCBApprovalInterface.UpdateOperationalProfile

    ''' <summary>
    ''' Copies a request object into a DataSet and writes it as XML to C:\KMData\ under
    ''' NameOfXMLFile plus ".txt". A file is written for any name, including one with no tables
    ''' filled.
    ''' </summary>
    Public Sub ConvertWSDLtoXML(ByVal objWSDLData As Object, NameOfXMLFile As String)

        ' The DataSet exists only for this call. Each branch adds its tables to it, the write
        ' reads every table in it, and Clear and Dispose at the end release it.
        Dim dsForXML As DataSet = New DataSet

        ' The name chooses both the branch and the output file name, so it must match a case
        ' exactly for any rows to reach the file.
        Select Case NameOfXMLFile
            Case "UpdateFeesRequest"
                ' The conversion from Object throws if objWSDLData is not an UpdateFees_Input. The
                ' request also stays in the module field after this call returns.
                UpdateFees_Input = objWSDLData
                ' There is one table per level of the request: its own fields, its single fee
                ' header, and the header's list of fees. Each table is written as its own run of
                ' elements.
                Dim tblUpdateFees_Input, tblTblUpdateFee, tblLstOfUpdateFees As DataTable
                tblUpdateFees_Input = New DataTable
                tblTblUpdateFee = New DataTable
                tblLstOfUpdateFees = New DataTable

                CreateTableFor(tblUpdateFees_Input, "UpdateFeesRequest")
                ' NewRow gives a row with this table's columns that is not yet part of the table.
                ' Columns left unset stay DBNull, and WriteXml writes no element for a DBNull
                ' value.
                Dim FeeRow As DataRow = tblUpdateFees_Input.NewRow
                ' Each value must fit the lengths CreateTableFor set for this table, 36 characters
                ' here and 15 for SourceSystemCode.
                FeeRow.Item("TransactionID") = UpdateFees_Input.TransactionId.ToString
                FeeRow.Item("SourceSystemCode") = UpdateFees_Input.SourceSystemCode.ToString
                FeeRow.Item("AuthorisedPersonFirstName") = UpdateFees_Input.AuthorisedPersonFirstName
                FeeRow.Item("AuthorisedPersonLastName") = UpdateFees_Input.AuthorisedPersonLastName
                FeeRow.Item("AuthorisedPersonId") = UpdateFees_Input.AuthorisedPersonId
                FeeRow.Item("CCBApprovalId") = UpdateFees_Input.CCBApprovalId

                CreateTableFor(tblTblUpdateFee, "UpdateFeeHeaders")
                ' The header is a single object, so this table gets exactly one row.
                ' UpdateFees_Input.UpdateFeeHeader must not be Nothing, since every line down to
                ' the fee loop reads through it.
                Dim tblUpdateFeeHeader As DataRow = tblTblUpdateFee.NewRow
                ' ToShortDateString follows the current culture, so the date text in the file
                ' depends on the machine's regional settings. Each .ToString call below throws if
                ' its member is Nothing.
                tblUpdateFeeHeader.Item("DoE") = UpdateFees_Input.UpdateFeeHeader.DoE.ToShortDateString
                tblUpdateFeeHeader.Item("TransportService") = UpdateFees_Input.UpdateFeeHeader.TransportService.ToString
                tblUpdateFeeHeader.Item("EducationalPrograms") = UpdateFees_Input.UpdateFeeHeader.EducationalPrograms.ToString
                tblUpdateFeeHeader.Item("ExcursionIncursion") = UpdateFees_Input.UpdateFeeHeader.ExcursionIncursion.ToString
                tblUpdateFeeHeader.Item("AdditionalComments") = UpdateFees_Input.UpdateFeeHeader.AdditionalComments.ToString
                ' Only "Y" stores True, and any other value, including Nothing, stores False. The
                ' meal flags below follow the same rule.
                tblUpdateFeeHeader.Item("AdditionalLevy") = (UpdateFees_Input.UpdateFeeHeader.AdditionalLevy = "Y")
                ' LevyAmount goes into a String column with no MaxLength set, so it is stored as
                ' text with no length limit.
                tblUpdateFeeHeader.Item("LevyAmount") = UpdateFees_Input.UpdateFeeHeader.LevyAmount
                tblUpdateFeeHeader.Item("Email") = UpdateFees_Input.UpdateFeeHeader.Email.ToString
                tblUpdateFeeHeader.Item("Phone") = UpdateFees_Input.UpdateFeeHeader.Phone.ToString
                tblUpdateFeeHeader.Item("Website") = UpdateFees_Input.UpdateFeeHeader.Website.ToString
                tblUpdateFeeHeader.Item("MyChildContactPersonnelId") = UpdateFees_Input.UpdateFeeHeader.MyChildContactPersonnelId.ToString

                CreateTableFor(tblLstOfUpdateFees, "Fees")
                ' With no fee list, the Fees table stays empty and the file carries no fee
                ' elements.
                If Not (IsNothing(UpdateFees_Input.UpdateFeeHeader.ListOfUpdateFees)) Then
                    ' One Fees row is added for each list entry, in list order.
                    For FeeIndex As Integer = 0 To UpdateFees_Input.UpdateFeeHeader.ListOfUpdateFees.Length - 1
                        Dim tblListOfUpdateFees As DataRow = tblLstOfUpdateFees.NewRow
                        ' Each list entry must not be Nothing, because reading AgeGroup from a
                        ' Nothing entry throws. The file is written only after the Select, so such
                        ' an exception leaves no new file.
                        tblListOfUpdateFees.Item("AgeGroup") = UpdateFees_Input.UpdateFeeHeader.ListOfUpdateFees(FeeIndex).AgeGroup.ToString
                        tblListOfUpdateFees.Item("Period") = UpdateFees_Input.UpdateFeeHeader.ListOfUpdateFees(FeeIndex).Period.ToString
                        tblListOfUpdateFees.Item("RateMin") = UpdateFees_Input.UpdateFeeHeader.ListOfUpdateFees(FeeIndex).RateMin
                        tblListOfUpdateFees.Item("RateMax") = UpdateFees_Input.UpdateFeeHeader.ListOfUpdateFees(FeeIndex).RateMax
                        tblListOfUpdateFees.Item("NappiesIncluded") = (UpdateFees_Input.UpdateFeeHeader.ListOfUpdateFees(FeeIndex).NappiesIncluded = "Y")
                        tblListOfUpdateFees.Item("BreakfastIncluded") = (UpdateFees_Input.UpdateFeeHeader.ListOfUpdateFees(FeeIndex).BreakfastIncluded = "Y")
                        tblListOfUpdateFees.Item("MorningTeaIncluded") = (UpdateFees_Input.UpdateFeeHeader.ListOfUpdateFees(FeeIndex).MorningTeaIncluded = "Y")
                        tblListOfUpdateFees.Item("LunchIncluded") = (UpdateFees_Input.UpdateFeeHeader.ListOfUpdateFees(FeeIndex).LunchIncluded = "Y")
                        tblListOfUpdateFees.Item("AfternoonTeaIncluded") = (UpdateFees_Input.UpdateFeeHeader.ListOfUpdateFees(FeeIndex).AfternoonTeaIncluded = "Y")
                        tblListOfUpdateFees.Item("OtherMealsIncluded") = (UpdateFees_Input.UpdateFeeHeader.ListOfUpdateFees(FeeIndex).OtherMealsIncluded = "Y")
                        tblLstOfUpdateFees.Rows.Add(tblListOfUpdateFees)
                    Next
                End If
                ' Rows are added only after all their fields are set. WriteXml writes the tables
                ' in the order they are added below: the request row, then the header row, then
                ' one element per fee.
                tblUpdateFees_Input.Rows.Add(FeeRow)
                tblTblUpdateFee.Rows.Add(tblUpdateFeeHeader)
                ' DataSet.Tables.Add throws if the set already holds a table of that name, and a
                ' DataTable can belong to only one DataSet. The three names set by CreateTableFor
                ' differ, so all three tables are added.
                dsForXML.Tables.Add(tblUpdateFees_Input)
                dsForXML.Tables.Add(tblTblUpdateFee)
                dsForXML.Tables.Add(tblLstOfUpdateFees)

            Case "UpdateProfileRequest"
                UpdateProfile_Input = objWSDLData
                Dim tblUpdateProfile As DataTable
                tblUpdateProfile = New DataTable
                ' CreateTableFor has no case for this name, so the table gets its name but no
                ' columns, and the row from NewRow below has no items to set.
                CreateTableFor(tblUpdateProfile, "UpdateProfileRequest")
                Dim Profilerow As DataRow = tblUpdateProfile.NewRow

            ' An empty name takes this branch, and a name not listed takes none. In both cases no
            ' table is added, and the write below still runs.
            Case ""
        End Select
        ' The content is XML, although the file name ends in .txt.
        CreateXMLFileFromDataSet(dsForXML, NameOfXMLFile & ".txt")
        ' Clear comes only after the file is written, because it removes every row from every
        ' table in the set; a write after it would give a file with no data.
        dsForXML.Clear()
        dsForXML.Dispose()

    End Sub

    ''' <summary>
    ''' Adds the columns for a known table name, then sets TableName, which WriteXml uses as the
    ''' element name of each row. An unknown name gives a table that has a name but no columns.
    ''' </summary>
    Private Sub CreateTableFor(ByRef WorkingTable As DataTable, ByVal NameOfTable As String)

        ' Within each case, columns are added in the listed order, and WriteXml writes a row's
        ' child elements in the table's column order, so moving a line here changes the element
        ' order in the file.
        Select Case NameOfTable
            ' MaxLength enforces these sizes, so assigning a longer value to a row item throws.
            Case "UpdateFeesRequest"
                CreateFieldFor(WorkingTable, "TransactionID", ColType.VarChar, 36)
                CreateFieldFor(WorkingTable, "SourceSystemCode", ColType.VarChar, 15)
                CreateFieldFor(WorkingTable, "AuthorisedPersonFirstName", ColType.VarChar, 50)
                CreateFieldFor(WorkingTable, "AuthorisedPersonLastName", ColType.VarChar, 50)
                CreateFieldFor(WorkingTable, "AuthorisedPersonId", ColType.VarChar, 30)
                CreateFieldFor(WorkingTable, "CCBApprovalId", ColType.VarChar, 15)

            Case "UpdateFeeHeaders"
                ' As CreateFieldFor types only VarChar columns, the Date, Boolean and Currency
                ' columns in these tables hold values as text.
                CreateFieldFor(WorkingTable, "DoE", ColType.Date)
                CreateFieldFor(WorkingTable, "TransportService", ColType.VarChar, 30)
                CreateFieldFor(WorkingTable, "EducationalPrograms", ColType.VarChar, 30)
                CreateFieldFor(WorkingTable, "ExcursionIncursion", ColType.VarChar, 30)
                CreateFieldFor(WorkingTable, "AdditionalComments", ColType.VarChar, 1000)
                CreateFieldFor(WorkingTable, "AdditionalLevy", ColType.Boolean)
                CreateFieldFor(WorkingTable, "LevyAmount", ColType.Currency)
                CreateFieldFor(WorkingTable, "Email", ColType.VarChar, 50)
                CreateFieldFor(WorkingTable, "Phone", ColType.VarChar, 30)
                CreateFieldFor(WorkingTable, "Website", ColType.VarChar, 100)
                CreateFieldFor(WorkingTable, "MyChildContactPersonnelId", ColType.VarChar, 15)

            Case "Fees"
                CreateFieldFor(WorkingTable, "AgeGroup", ColType.VarChar, 30)
                CreateFieldFor(WorkingTable, "Period", ColType.VarChar, 30)
                CreateFieldFor(WorkingTable, "RateMin", ColType.Currency)
                CreateFieldFor(WorkingTable, "RateMax", ColType.Boolean)
                CreateFieldFor(WorkingTable, "NappiesIncluded", ColType.Currency)
                CreateFieldFor(WorkingTable, "BreakfastIncluded", ColType.Boolean)
                CreateFieldFor(WorkingTable, "MorningTeaIncluded", ColType.Boolean)
                CreateFieldFor(WorkingTable, "LunchIncluded", ColType.Boolean)
                CreateFieldFor(WorkingTable, "AfternoonTeaIncluded", ColType.Boolean)
                CreateFieldFor(WorkingTable, "OtherMealsIncluded", ColType.Boolean)

            Case "UpdateUsersInput"
                CreateFieldFor(WorkingTable, "TransactionID", ColType.VarChar, 36)
                CreateFieldFor(WorkingTable, "CCBApprovalId", ColType.VarChar, 15)
                CreateFieldFor(WorkingTable, "SourceSystemCode", ColType.VarChar, 15)
                CreateFieldFor(WorkingTable, "AuthorisedPersonFirstName", ColType.VarChar, 50)
                CreateFieldFor(WorkingTable, "AuthorisedPersonLastName", ColType.VarChar, 50)
                CreateFieldFor(WorkingTable, "AuthorisedPersonId", ColType.VarChar, 30)
                CreateFieldFor(WorkingTable, "DoE", ColType.Date)
                CreateFieldFor(WorkingTable, "SPPersonnelId", ColType.VarChar, 30)
                CreateFieldFor(WorkingTable, "CCMSPersonnelId", ColType.VarChar, 30)
                CreateFieldFor(WorkingTable, "NQAId", ColType.VarChar, 20)
                CreateFieldFor(WorkingTable, "Relationship", ColType.VarChar, 30)
                CreateFieldFor(WorkingTable, "StartDate", ColType.Date)
                CreateFieldFor(WorkingTable, "EndDate", ColType.Date)
                CreateFieldFor(WorkingTable, "LastName", ColType.VarChar, 50)
                CreateFieldFor(WorkingTable, "FirstName", ColType.VarChar, 50)
                CreateFieldFor(WorkingTable, "Title", ColType.VarChar, 30)
                CreateFieldFor(WorkingTable, "PositionType", ColType.VarChar, 30)
                CreateFieldFor(WorkingTable, "PositionTitle", ColType.VarChar, 100)
                CreateFieldFor(WorkingTable, "Role", ColType.VarChar, 30)
                CreateFieldFor(WorkingTable, "DOB", ColType.Date)
                CreateFieldFor(WorkingTable, "EmailAddress", ColType.VarChar, 50)
                CreateFieldFor(WorkingTable, "Qualification1", ColType.VarChar, 30)
                CreateFieldFor(WorkingTable, "Qualification2", ColType.VarChar, 30)
                CreateFieldFor(WorkingTable, "Qualification3", ColType.VarChar, 30)
                CreateFieldFor(WorkingTable, "QualificationOther", ColType.VarChar, 255)
                CreateFieldFor(WorkingTable, "IsContact", ColType.Boolean)
                CreateFieldFor(WorkingTable, "IsKeyPerson", ColType.Boolean)
                CreateFieldFor(WorkingTable, "IsAuthorisedPerson", ColType.Boolean)
                CreateFieldFor(WorkingTable, "PhoneNumber", ColType.VarChar, 30)
                CreateFieldFor(WorkingTable, "Building", ColType.VarChar, 60)
                CreateFieldFor(WorkingTable, "Street", ColType.VarChar, 100)
                CreateFieldFor(WorkingTable, "Suburb", ColType.VarChar, 50)
                CreateFieldFor(WorkingTable, "State", ColType.VarChar, 10)
                CreateFieldFor(WorkingTable, "Postcode", ColType.VarChar, 30)

            Case "UpdateUsersOutput"
                CreateFieldFor(WorkingTable, "TransactionID", ColType.VarChar, 36)
                CreateFieldFor(WorkingTable, "CCBApprovalId", ColType.VarChar, 15)
                CreateFieldFor(WorkingTable, "AuthorisedPersonFirstName", ColType.VarChar, 50)
                CreateFieldFor(WorkingTable, "AuthorisedPersonLastName", ColType.VarChar, 50)
                CreateFieldFor(WorkingTable, "AuthorisedPersonId", ColType.VarChar, 30)
                ' ReturnCode is listed as Integer but, like every type other than VarChar, ends up
                ' as a String column.
                CreateFieldFor(WorkingTable, "ReturnCode", ColType.Integer)
                CreateFieldFor(WorkingTable, "ReturnError", ColType.VarChar, 75)
                CreateFieldFor(WorkingTable, "ReturnMessage", ColType.VarChar, 250)
                CreateFieldFor(WorkingTable, "LastPage", ColType.Boolean)
                CreateFieldFor(WorkingTable, "PersonnelRowId", ColType.VarChar, 15)
                CreateFieldFor(WorkingTable, "DoE", ColType.Date)
                CreateFieldFor(WorkingTable, "Current", ColType.Boolean)
                CreateFieldFor(WorkingTable, "Status", ColType.VarChar, 30)
                CreateFieldFor(WorkingTable, "SPPersonnelId", ColType.VarChar, 30)
                CreateFieldFor(WorkingTable, "CCMSPersonnelId", ColType.VarChar, 30)
                CreateFieldFor(WorkingTable, "NQAId", ColType.VarChar, 20)
                CreateFieldFor(WorkingTable, "Relationship", ColType.VarChar, 30)
                CreateFieldFor(WorkingTable, "CarerStatus", ColType.VarChar, 30)
                CreateFieldFor(WorkingTable, "StartDate", ColType.Date)
                CreateFieldFor(WorkingTable, "EndDate", ColType.Date)
                CreateFieldFor(WorkingTable, "LastName", ColType.VarChar, 50)
                CreateFieldFor(WorkingTable, "FirstName", ColType.VarChar, 50)
                CreateFieldFor(WorkingTable, "Title", ColType.VarChar, 30)
                CreateFieldFor(WorkingTable, "PositionType", ColType.VarChar, 30)
                CreateFieldFor(WorkingTable, "PositionTitle", ColType.VarChar, 100)
                CreateFieldFor(WorkingTable, "Role", ColType.VarChar, 30)
                CreateFieldFor(WorkingTable, "DOB", ColType.Date)
                CreateFieldFor(WorkingTable, "EmailAddress", ColType.VarChar, 50)
                CreateFieldFor(WorkingTable, "Qualification1", ColType.VarChar, 30)
                CreateFieldFor(WorkingTable, "Qualification2", ColType.VarChar, 30)
                CreateFieldFor(WorkingTable, "Qualification3", ColType.VarChar, 30)
                CreateFieldFor(WorkingTable, "QualificationOther", ColType.VarChar, 255)
                CreateFieldFor(WorkingTable, "IsContact", ColType.Boolean)
                CreateFieldFor(WorkingTable, "IsKeyPerson", ColType.Boolean)
                CreateFieldFor(WorkingTable, "IsAuthorisedPerson", ColType.Boolean)
                CreateFieldFor(WorkingTable, "AuthorisationStatus", ColType.VarChar, 30)
                CreateFieldFor(WorkingTable, "PhoneNumber", ColType.VarChar, 30)
                CreateFieldFor(WorkingTable, "Building", ColType.VarChar, 60)
                CreateFieldFor(WorkingTable, "Street", ColType.VarChar, 100)
                CreateFieldFor(WorkingTable, "Suburb", ColType.VarChar, 50)
                CreateFieldFor(WorkingTable, "State", ColType.VarChar, 10)
                CreateFieldFor(WorkingTable, "Postcode", ColType.VarChar, 30)

            Case Else


        End Select
        WorkingTable.TableName = NameOfTable

    End Sub

    ''' <summary>
    ''' Only VarChar sets a data type and a length here. Every other ColType keeps the DataColumn
    ''' default type, String, and SizeOfField is ignored for it.
    ''' </summary>
    Public Sub CreateFieldFor(ByRef tblForOutPut As DataTable, ByVal NameOfField As String, ByVal TypeToField As ColType, Optional ByVal SizeOfField As Integer = 0)

        ' A new DataColumn is a String column whose MaxLength starts at -1, meaning no limit, and
        ' every type other than VarChar keeps that limit.
        Dim dcoField As New DataColumn
        Select Case TypeToField
            Case ColType.VarChar
                dcoField.DataType = Type.GetType("System.String")
                ' For example, TransactionID gets MaxLength 36, so setting a 37-character value on
                ' a row throws.
                dcoField.MaxLength = SizeOfField
        End Select
        dcoField.ColumnName = NameOfField
        ' Columns.Add throws if the table already has a column of this name, so a second
        ' CreateTableFor call on the same table fails at its first column.
        tblForOutPut.Columns.Add(dcoField)

    End Sub

    ''' <summary>
    ''' Writes everything the DataSet holds at call time, each table as rows of elements named after
    ''' that table. The caller supplies the extension, as ConvertWSDLtoXML does with ".txt", and
    ''' keeps the DataSet, which this leaves open and unchanged.
    ''' </summary>
    Public Sub CreateXMLFileFromDataSet(ByRef dsForXML As DataSet, NameOfXMLFile As String)

        ' FileMode.Create replaces an existing file of the same name. The C:\KMData folder must
        ' already exist, or this throws.
        Dim fs As FileStream = New FileStream("C:\KMData\" & NameOfXMLFile, FileMode.Create)
        ' With no mode given, WriteXml writes data only, without a schema, under the DataSet's
        ' default root element.
        dsForXML.WriteXml(fs)
        ' Closing flushes the stream's buffer, so the file on disk is complete only after this
        ' line runs.
        fs.Close()

    End Sub

End Module
