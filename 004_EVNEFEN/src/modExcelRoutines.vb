' Imports family and child records from Excel workbooks into a MySQL database, using Excel interop
' to read cells and ADO.NET DataTables to stage rows before they are written.
' ImportSampleDataForCCS reads a fixed block of rows from one workbook in two passes. The first
' pass inserts Families rows, and the second adds Children rows linked to those families by
' FamilyGUID, saving after every sheet row. ImportJalbeRelData walks a free-form register sheet
' one family at a time, finding each "FAMILY DETAILS:" cell in one column. It then calls
' GetHeaderDetails, GetParentDetails, GetDoctorDetails, GetContactDetailsDetails and
' GetChildrenDetails in that order, passing a shared row counter; all but the last fill the same
' family DataRow, and children go to their own table. Families are then merged by CRN with stored
' rows, streets are split into suburb classifications by ProcessAddress, over-long fields are cut,
' and all three tables are written once at the end.
Imports Excel = Microsoft.Office.Interop.Excel
Imports MySql.Data.MySqlClient
Imports System.Reflection
Imports DordaNia.Services

''' <summary>
''' The module has no fields. Every routine works only on its locals, the worksheet passed in and
''' the DataRow or DataTable passed by reference, so the ImportJalbeRelData helpers only make sense
''' when called in the order that sub uses.
''' </summary>
Module modExcelRoutines
    ''' <summary>
    ''' Opens a workbook at a fixed path and reads the "CCSS Family Data" sheet twice over the same
    ''' rows. The first pass inserts one Families row per surname not already present. The second
    ''' pass reloads Families from the database and adds one or two Children rows per sheet row,
    ''' under the family found by surname. Excel is quit in Finally, but there is no Catch, so any
    ''' exception still reaches the caller.
    ''' </summary>
    Sub ImportSampleDataForCCS()

        ' Starts a new Excel instance. The Finally block's Quit is what ends it, so every exit
        ' path has to pass through the Try below.
        Dim xlApp As New Excel.Application
        Dim xlWorkBook As Excel.Workbook
        Dim xlWorkSheet As Excel.Worksheet

        Try
        xlWorkBook = xlApp.Workbooks.Open("C:\KMData\PHASE 2 MASTER_Dordania.xlsx")
        xlWorkSheet = xlWorkBook.Worksheets("CCSS Family Data")

        ' These three flags choose the column layout and the row range used below. As declared,
        ' only isKMData is True.
        Dim NewRecord As Boolean = False
        Dim addNewMode As Integer = 0
        Dim isKMData As Boolean = True

        Dim strAppnumber As Object = Nothing
        Dim strGuardianFirstName As Object = Nothing
        Dim strGuardianSurName As Object = Nothing
        Dim strContactMobilePhone As Object = Nothing
        Dim strMedicareCardNo As Object = Nothing
        Dim strMedicareNo As Object = Nothing
        Dim strLOTE As Object = Nothing
        Dim strGuardianAddress As Object = Nothing
        Dim strGuardianSuburb As Object = Nothing
        Dim strGuardianPostcode As Object = Nothing
        Dim strCRN As Object = Nothing
        Dim strBirthPlace As Object = Nothing
        Dim strEthnicity As Object = Nothing
        Dim strDisability As Object = Nothing
        Dim strChildUsesCCS As Object = Nothing

        ' Default 1-based Excel column numbers and the inclusive row range 6 to 15. The blocks
        ' below can replace them.
        Dim xl_Col_strApplicationNumber As Integer = 4
        Dim xl_Col_strDemand As Integer = 5
        Dim xl_Col_PlannedStartDate As Integer = 6
        Dim xl_Col_PlannedStartSession As Integer = 7
        Dim xl_Col_strGuardianFirstName As Integer = 8
        Dim xl_Col_strGuardianSurName As Integer = 9
        Dim xl_Col_strGuardianDOB As Integer = 10
        Dim xl_Col_strLOTE As Integer = 11
        Dim xl_Col_strAddress As Integer = 12
        Dim xl_Col_strSuburb As Integer = 13
        Dim xl_Col_strPostCode As Integer = 14
        Dim xl_Col_strCRN As Integer = 15

        Dim xl_Col_strBirthPlace As Integer = 17
        Dim xl_Col_strEthnicity As Integer = 18
        Dim xl_Col_strDisability As Integer = 19
        Dim xl_Col_ChildUsesCCS As Integer = 20
        Dim startRowImport As Integer = 6
        Dim lastRowImport As Integer = 15

        If NewRecord = True Then

            xl_Col_strApplicationNumber = 4
            xl_Col_strDemand = 6
            xl_Col_PlannedStartDate = 7
            xl_Col_PlannedStartSession = 8

            xl_Col_strAddress = 9
            xl_Col_strSuburb = 10
            xl_Col_strPostCode = 11
            xl_Col_strCRN = 12

        End If
        If addNewMode <> 0 Then
            xl_Col_strApplicationNumber = 4
            xl_Col_strDemand = 6
            xl_Col_PlannedStartDate = 7
            xl_Col_PlannedStartSession = 8

            xl_Col_strAddress = 9
            xl_Col_strSuburb = 10
            xl_Col_strPostCode = 11
            xl_Col_strCRN = 12

            startRowImport = 16
            lastRowImport = 20

        End If

        ' This block runs last, so when isKMData is True its values replace whatever the blocks
        ' above set. Here it restores the column numbers declared above and moves the import to
        ' rows 22 through 31, ten rows that both passes read.
        If isKMData = True Then
            xl_Col_strApplicationNumber = 4
            xl_Col_strDemand = 5
            xl_Col_PlannedStartDate = 6
            xl_Col_PlannedStartSession = 7
            xl_Col_strGuardianFirstName = 8
            xl_Col_strGuardianSurName = 9
            xl_Col_strGuardianDOB = 10
            xl_Col_strLOTE = 11
            xl_Col_strAddress = 12
            xl_Col_strSuburb = 13
            xl_Col_strPostCode = 14
            xl_Col_strCRN = 15

            xl_Col_strBirthPlace = 17
            xl_Col_strEthnicity = 18
            xl_Col_strDisability = 19
            xl_Col_ChildUsesCCS = 20
            startRowImport = 22
            lastRowImport = 31
        End If


        ' One connection and one DataSet serve both passes. The Families table added in the first
        ' pass stays in ds while the Children table is added for the second.
        Using sqlConn As New MySqlConnection(gblConnectionString)
            Using ds As New DataSet

                ' The command builder derives the insert command that sqlAdapterOldData.Update
                ' needs from the Select * query. The builder must therefore stay alive inside this
                ' Using for as long as rows are being saved.
                Using sqlAdapterOldData As New MySqlDataAdapter("Select * From Families", sqlConn)
                    Using bldrOld As New MySqlCommandBuilder(sqlAdapterOldData)
                        Dim OldData As New DataTable With {
                            .TableName = "Families"
                        }
                        ' Loads every stored family, so the surname check below sees rows already
                        ' in the database as well as rows added earlier in this loop.
                        sqlAdapterOldData.Fill(OldData)
                        ds.Tables.Add(OldData)

                        For entry As Integer = startRowImport To lastRowImport

                            ' Each value is the raw cell Value, so it may be a String, a Double, a
                            ' Date, or Nothing for an empty cell. Columns 4 to 7 feed the
                            ' application number, first name, surname and mobile variables in that
                            ' order.
                            strAppnumber = CType(xlWorkSheet.Cells(entry, xl_Col_strApplicationNumber), Excel.Range).Value

                            strGuardianFirstName = CType(xlWorkSheet.Cells(entry, xl_Col_strDemand), Excel.Range).Value
                            strGuardianSurName = CType(xlWorkSheet.Cells(entry, xl_Col_PlannedStartDate), Excel.Range).Value
                            strContactMobilePhone = CType(xlWorkSheet.Cells(entry, xl_Col_PlannedStartSession), Excel.Range).Value

                            If isKMData = True Then
                                Dim dud = CType(xlWorkSheet.Cells(entry, xl_Col_strGuardianFirstName), Excel.Range).Value
                                ' Under isKMData, columns 9, 10 and 11 fill the Medicare card,
                                ' Medicare number and LOTE variables.
                                strMedicareCardNo = CType(xlWorkSheet.Cells(entry, xl_Col_strGuardianSurName), Excel.Range).Value
                                strMedicareNo = CType(xlWorkSheet.Cells(entry, xl_Col_strGuardianDOB), Excel.Range).Value
                                strLOTE = CType(xlWorkSheet.Cells(entry, xl_Col_strLOTE), Excel.Range).Value

                            End If

                            ' Matches on surname only, doubling single quotes so that a surname
                            ' containing an apostrophe stays a valid DataTable filter literal. A
                            ' sheet row whose surname is already present, whether stored or added
                            ' earlier in this loop, adds nothing. An empty surname cell leaves the
                            ' variable Nothing, and calling ToString on it raises an exception
                            ' that ends the import once Excel has been quit.
                            If ds.Tables("Families").Select("GuardiansSurname = '" & strGuardianSurName.ToString.Replace("'", "''") & "'").Length = 0 Then
                                Dim newRow As DataRow = ds.Tables("Families").NewRow
                                ' This new GUID is the key that the second pass copies into each
                                ' child's FamilyGuid.
                                newRow("FamilyGUID") = Guid.NewGuid
                                newRow("GuardiansSurname") = strGuardianSurName
                                newRow("GuardiansFirstName") = strGuardianFirstName
                                newRow("GuardiansDOB") = strContactMobilePhone
                                newRow("CRN") = strAppnumber
                                ' With isKMData True, the row also takes PartnersSurname from
                                ' column 10 and PartnersFirstName from column 9. GuardiansDOB is
                                ' set again here, so it ends up holding the column 11 value
                                ' instead of the column 7 value written above.
                                If isKMData = True Then

                                    newRow("PartnersSurname") = strMedicareNo
                                    newRow("PartnersFirstName") = strMedicareCardNo
                                    newRow("GuardiansDOB") = strLOTE
                                    newRow("CRN") = strAppnumber

                                End If

                                ' Visible is stored as -1, which is the Integer value of True in
                                ' VB.
                                newRow("Visible") = -1
                                ds.Tables("Families").Rows.Add(newRow)

                            End If
                            ' Saves after every sheet row, not once at the end, so rows already
                            ' saved stay in the database if a later row throws. AcceptChanges then
                            ' marks everything unchanged, so the next Update sends only the next
                            ' new row.
                            sqlAdapterOldData.Update(ds.Tables("Families"))
                            ds.AcceptChanges()

                        Next
                    End Using
                End Using

                'Families need to be added and processed first. otherwise the next process will bomb out
                Dim FamilyDT As DataTable = Vars.gblDBConnector.GetDataTable("Select * From Families")
                ' Children are loaded and saved through their own adapter and command builder on
                ' the same connection. FamilyDT, read just above after the first pass saved, is
                ' the table used to find each child's family.
                Using sqlAdapterFamily As New MySqlDataAdapter("Select * From Children", sqlConn)
                    Using bldrFamily As New MySqlCommandBuilder(sqlAdapterFamily)

                        Dim ChildrenDT As New DataTable With {
                            .TableName = "Children"
                        }

                        sqlAdapterFamily.Fill(ChildrenDT)
                        ds.Tables.Add(ChildrenDT)

                        Dim drsFX As DataRow() = Nothing

                        For entry As Integer = startRowImport To lastRowImport

                            ' Rereads the same rows and columns as the first pass, so the surname
                            ' lookup below uses the same value that created the family.
                            strAppnumber = CType(xlWorkSheet.Cells(entry, xl_Col_strApplicationNumber), Excel.Range).Value

                            strGuardianFirstName = CType(xlWorkSheet.Cells(entry, xl_Col_strDemand), Excel.Range).Value
                            strGuardianSurName = CType(xlWorkSheet.Cells(entry, xl_Col_PlannedStartDate), Excel.Range).Value
                            strContactMobilePhone = CType(xlWorkSheet.Cells(entry, xl_Col_PlannedStartSession), Excel.Range).Value

                            ' Columns 12 to 15 feed the first child row and, under isKMData,
                            ' columns 17 to 20 feed a second child row from the same sheet row.
                            strGuardianAddress = CType(xlWorkSheet.Cells(entry, xl_Col_strAddress), Excel.Range).Value
                            strGuardianSuburb = CType(xlWorkSheet.Cells(entry, xl_Col_strSuburb), Excel.Range).Value
                            strGuardianPostcode = CType(xlWorkSheet.Cells(entry, xl_Col_strPostCode), Excel.Range).Value
                            strCRN = CType(xlWorkSheet.Cells(entry, xl_Col_strCRN), Excel.Range).Value

                            If isKMData = True Then
                                strBirthPlace = CType(xlWorkSheet.Cells(entry, xl_Col_strBirthPlace), Excel.Range).Value
                                strEthnicity = CType(xlWorkSheet.Cells(entry, xl_Col_strEthnicity), Excel.Range).Value
                                strDisability = CType(xlWorkSheet.Cells(entry, xl_Col_strDisability), Excel.Range).Value
                                strChildUsesCCS = CType(xlWorkSheet.Cells(entry, xl_Col_ChildUsesCCS), Excel.Range).Value
                            End If

                            drsFX = ds.Tables("Families").Select("GuardiansSurname = '" & strGuardianSurName.ToString.Replace("'", "''") & "'")
                            ' The family is found by surname in FamilyDT. That table was read
                            ' after the first pass saved, so it includes the families inserted
                            ' moments ago. A sheet row whose surname matches no family adds no
                            ' child, and when several families share a surname the first row
                            ' returned is used.
                            drsFX = FamilyDT.Select("GuardiansSurname = '" & strGuardianSurName.ToString.Replace("'", "''") & "'")
                            If drsFX.Length > 0 Then
                                Dim tmpId As Long = drsFX(0).Item("ID")
                                Dim tmpGUID As String = drsFX(0).Item("FamilyGUID")

                                ' First child: Surname comes from column 14, FirstName from column
                                ' 13, DOB from column 15 and CRN from column 12, using the layout
                                ' set under isKMData.
                                Dim newRow As DataRow = ds.Tables("Children").NewRow
                                newRow("ChildrenGUID") = Guid.NewGuid
                                newRow("FamilyGuid") = tmpGUID
                                newRow("Surname") = strGuardianPostcode
                                newRow("FirstName") = strGuardianSuburb
                                newRow("DOB") = strCRN
                                newRow("CRN") = strGuardianAddress
                                newRow("Visible") = -1


                                ds.Tables("Children").Rows.Add(newRow)

                                ' Second child from the same sheet row, under the same family
                                ' GUID: Surname comes from column 19, FirstName from column 18,
                                ' DOB from column 20 and CRN from column 17. Unlike families,
                                ' children are added without checking for an existing match.
                                If isKMData = True Then
                                    tmpGUID = drsFX(0).Item("FamilyGUID")
                                    newRow = ds.Tables("Children").NewRow
                                    newRow("ChildrenGUID") = Guid.NewGuid
                                    newRow("FamilyGuid") = tmpGUID
                                    newRow("Surname") = strDisability
                                    newRow("FirstName") = strEthnicity

                                    newRow("DOB") = strChildUsesCCS
                                    newRow("CRN") = strBirthPlace
                                    newRow("Visible") = -1


                                    ds.Tables("Children").Rows.Add(newRow)

                                End If

                            End If

                            ' Saved after each sheet row and followed by AcceptChanges, so each
                            ' Update sends only that row's new children.
                            sqlAdapterFamily.Update(ds.Tables("Children"))

                            ds.AcceptChanges()
                        Next
                    End Using
                End Using
            End Using
        End Using

        Finally
            ' Quits the Excel instance started above on success and on failure alike. An exception
            ' is then passed on to the caller.
            xlApp.Quit()
        End Try

    End Sub

    ''' <summary>
    ''' Imports a register sheet named "Sheet1". Each family there is a block of labelled rows in
    ''' column startColumn, headed by a "FAMILY DETAILS:" cell, and the whole sheet ends at an
    ''' "ENDOFIMPORT" cell. pgbFamilies tracks the row reached and lblFamily shows the guardian
    ''' being read. Errors are shown in a message box instead of being thrown, and the database is
    ''' written only after every family has been parsed.
    ''' </summary>
    Sub ImportJalbeRelData(path As String, startColumn As Integer, ByRef pgbFamilies As ProgressBar, ByRef lblFamily As Label)
        Dim app As New Excel.Application
        Dim wb As Excel.Workbook
        Dim shtRegister As Excel.Worksheet

        Dim lastRowNumber As Integer
        Dim RowCounter As Integer
        Dim dtSuburbs As DataTable
        Dim dtFamilies As DataTable
        Dim dtChildren As DataTable

        Try
            Dim crngo As Excel.Range = Nothing
            Dim xl_Col_FamilyDetails As Integer = startColumn
            ' Column 27 is the right edge of every row scan, and the helpers also use 27 directly
            ' in their own range reads.
            Dim xl_Col_Limit As Integer = 27
            Dim ContactList As New List(Of ContactDetail)

            wb = app.Workbooks.Open(path)
            shtRegister = wb.Worksheets("Sheet1")
            Dim ds As New DataSet
            ' Holds the parsed rows of families whose CRN already exists. These rows are never
            ' added to a table; they are the source of the values copied onto the stored rows
            ' after parsing.
            Dim familyGuids As New List(Of DataRow)
            ' Each table is named to match the name passed to BuildDataAdapter at the end. All
            ' three share ds, so one Update per table writes them.
            dtChildren = Vars.gblDBConnector.GetDataTable("Select * from children")
            dtChildren.TableName = "children"

            ds.Tables.Add(dtChildren)


            dtFamilies = Vars.gblDBConnector.GetDataTable("Select * from families")
            dtFamilies.TableName = "families"


            ds.Tables.Add(dtFamilies)


            ' Only suburb classifications are loaded. ProcessAddress searches this table and adds
            ' to it, and its new rows are written with the other tables at the end.
            dtSuburbs = Vars.gblDBConnector.GetDataTable("Select * from classifications where TypeID = " & TypeOfClassification.SuburbNamesType)
            dtSuburbs.TableName = "classifications"
            ds.Tables.Add(dtSuburbs)


            RowCounter = 1

            Dim xlRange1 As Excel.Range
            Dim xlRange2 As Excel.Range

            xlRange1 = Nothing
            xlRange2 = Nothing

            lastRowNumber = 0

            ' Reads the whole column, from row 1 to the sheet's last row, in one call. Index i of
            ' the resulting list is worksheet row i + 1, and every conversion from an IndexOf
            ' result to a row number below relies on that.
            xlRange1 = shtRegister.Cells(1, xl_Col_FamilyDetails)

            'the last cell in this column
            xlRange2 = shtRegister.Cells(shtRegister.Rows.Count, xl_Col_FamilyDetails)
            Dim columnValues As Object(,)
            columnValues = shtRegister.Range(xlRange1, xlRange2).Value
            ' Empty cells become empty strings, so the list keeps one entry per row and its
            ' indexes stay aligned with row numbers.
            Dim filter = (From item As Object In columnValues
                          Select text = If(item, "").ToString)
            Dim listFilter As List(Of String) = filter.ToList()
            ' Finds the last cell exactly matching ENDOFIMPORT, case-sensitively. Example: a
            ' marker in row 500 sits at index 499, so lastRowNumber is 498 and the marker row is
            ' left out. With no marker, LastIndexOf returns -1, lastRowNumber becomes -2 and no
            ' family is read.
            lastRowNumber = listFilter.LastIndexOf("ENDOFIMPORT") - 1

            pgbFamilies.Maximum = lastRowNumber
            pgbFamilies.Value = 0

            ' startLimit is the list index from which the next header search starts. It only moves
            ' forward, to the row just below each header found.
            Dim startLimit As Integer = RowCounter

            Do While RowCounter <= lastRowNumber

                ' The progress bar follows the row reached, not a count of families; its Maximum
                ' is lastRowNumber.
                pgbFamilies.Value = RowCounter

                ' When no further header exists, RowCounter is pushed past lastRowNumber so the
                ' loop ends.
                If listFilter.IndexOf("FAMILY DETAILS:", startLimit) = -1 Then
                    RowCounter = lastRowNumber + 10
                Else
                    '0based index
                    RowCounter = listFilter.IndexOf("FAMILY DETAILS:", startLimit) + 1
                    ' Example: a header at index 9 is row 10, so RowCounter and startLimit both
                    ' become 10 and the next search starts at index 10, the row below this header.
                    startLimit = RowCounter
                    crngo = shtRegister.Cells(RowCounter, xl_Col_FamilyDetails)
                    ' The cell re-read from Excel must also contain FAMILY. Otherwise the scan
                    ' moves down one row and searches again.
                    If Not crngo.Value Is Nothing AndAlso crngo.Value.ToString.ToUpper.Trim.Contains("FAMILY") Then

                        RowCounter = RowCounter + 1
                        ' The family row is built detached and joins dtFamilies only if its CRN is
                        ' new.
                        Dim newFamily As DataRow = dtFamilies.NewRow

                        newFamily("FamilyGUID") = Guid.NewGuid
                        newFamily("Visible") = True

                        ' GetHeaderDetails fills GuardiansStreet and EMail and leaves RowCounter
                        ' at the row where it stopped. Each later label search starts from that
                        ' row, at index RowCounter - 1, so the sections must appear in the sheet
                        ' in this order.
                        GetHeaderDetails(newFamily, RowCounter, shtRegister, xl_Col_FamilyDetails, xl_Col_Limit, lastRowNumber)

                        ' Label matches here are exact and case-sensitive. A family without this
                        ' exact text skips parent details, and RowCounter stays where the header
                        ' scan left it.
                        Dim sectionIndex As Integer = listFilter.IndexOf("Parent/Guardian Details", RowCounter - 1)
                        If sectionIndex > -1 Then
                            RowCounter = sectionIndex + 1
                            GetParentDetails(newFamily, RowCounter, shtRegister, xl_Col_FamilyDetails, xl_Col_Limit, lastRowNumber)
                        End If
                        lblFamily.Text = newFamily("GuardiansSurname").ToString + ", " + newFamily("GuardiansFirstName")

                        sectionIndex = listFilter.IndexOf("Doctor Details", RowCounter - 1)
                        If sectionIndex > -1 Then
                            RowCounter = sectionIndex + 1
                            GetDoctorDetails(newFamily, RowCounter, shtRegister, xl_Col_FamilyDetails, xl_Col_Limit, lastRowNumber)
                        End If

                        ' IndexOf returns -1 when "Contacts:" is absent, which makes RowCounter 0,
                        ' so the > 0 test below is the not-found check.
                        RowCounter = listFilter.IndexOf("Contacts:", RowCounter - 1) + 1
                        If RowCounter > 0 Then
                            GetContactDetailsDetails(newFamily, RowCounter, shtRegister, xl_Col_FamilyDetails, xl_Col_Limit, lastRowNumber)

                        End If
                        ' The lookup sees both stored rows and families added earlier in this
                        ' import. A CRN repeated in the sheet therefore keeps only its first block
                        ' as a new row, and its later blocks contribute only children. On a match,
                        ' the parsed row takes the stored FamilyGUID so that its children attach
                        ' to the stored family.
                        Dim drsFX As DataRow = dtFamilies.Select("CRN ='" & newFamily("CRN").ToString & "'").FirstOrDefault()
                        If drsFX Is Nothing Then
                            dtFamilies.Rows.Add(newFamily)

                        Else
                            familyGuids.Add(newFamily)
                            newFamily("FamilyGUID") = drsFX("FamilyGUID")
                        End If

                        ' Children are read last, after newFamily has its final FamilyGUID,
                        ' because each child copies that GUID.
                        RowCounter = listFilter.IndexOf("Children", RowCounter - 1) + 1
                        If RowCounter > 0 Then
                            GetChildrenDetails(newFamily, RowCounter, shtRegister, xl_Col_FamilyDetails, xl_Col_Limit, dtChildren, lastRowNumber)
                        End If

                    Else
                        RowCounter = RowCounter + 1
                    End If

                End If
            Loop

            ' Merge step: a stored row matched by CRN takes every column of the parsed row except
            ' the keys and the guardian's name and DOB, which keep their stored values. Rows added
            ' by this import are in the Added state and are skipped. A stored row matched by
            ' several blocks takes the first block in sheet order.
            For Each row As DataRow In dtFamilies.Rows
                If row.RowState = DataRowState.Unchanged Then
                    Dim upRow As DataRow = familyGuids.Where(Function(x) x("CRN").ToString.Equals(row("CRN").ToString)).FirstOrDefault
                    If Not upRow Is Nothing Then

                        For Each col As DataColumn In dtFamilies.Columns
                            If Not col.ColumnName.Equals("FamilyGUID") AndAlso Not col.ColumnName.Equals("ID") _
                                AndAlso Not col.ColumnName.Equals("CRN") AndAlso Not col.ColumnName.Equals("GuardiansDOB") _
                                AndAlso Not col.ColumnName.Equals("GuardiansFirstName") AndAlso Not col.ColumnName.Equals("GuardiansSurname") Then
                                row.Item(col.ColumnName) = upRow(col.ColumnName)
                            End If
                        Next
                    End If
                End If
                ' Rows added or merged here are in the Added or Modified state. Untouched stored
                ' rows stay Unchanged and skip the address split, though the length cuts below
                ' still apply to them.
                Dim isImported As Boolean = row.RowState <> DataRowState.Unchanged
                ' Length cuts: a value over its limit keeps a fixed prefix; for example, a
                ' 45-character employer name keeps its first 39 characters. A cut on a stored row
                ' marks that row modified, so it is written back on Update.
                If row.Item("PartnersEmployerName").ToString.Length > 39 Then
                    row.Item("PartnersEmployerName") = row.Item("PartnersEmployerName").ToString.Substring(0, 39)
                End If
                If row.Item("GuardiansEmployerName").ToString.Length > 39 Then
                    row.Item("GuardiansEmployerName") = row.Item("GuardiansEmployerName").ToString.Substring(0, 39)
                End If

                ' ProcessAddress splits the street off in place. fAddress comes back as the text
                ' before the first comma, and the rest selects or creates a suburb classification.
                ' This runs only for rows added or merged by this import, and a street with no
                ' comma yields an empty suburb GUID.
                Dim fAddress As String = row.Item("GuardiansStreet").ToString
                ' ProcessAddress runs before the 39-character cut, so the suburb is split off the
                ' full text and only the street part is then cut.
                If isImported Then
                    row.Item("GuardiansSuburbGuid") = ProcessAddress(fAddress, dtSuburbs)
                    row.Item("GuardiansStreet") = fAddress
                End If
                If row.Item("GuardiansStreet").ToString.Length > 39 Then
                    row.Item("GuardiansStreet") = row.Item("GuardiansStreet").ToString.Substring(0, 39)
                End If

                ' The same split is applied to the partner's street, which
                ' GetContactDetailsDetails filled from the partner contact's Address value.
                fAddress = row.Item("PartnersStreet").ToString
                If isImported Then
                    row.Item("PartnersSuburbGuid") = ProcessAddress(fAddress, dtSuburbs)
                    row.Item("PartnersStreet") = fAddress
                End If
                If row.Item("PartnersStreet").ToString.Length > 39 Then
                    row.Item("PartnersStreet") = row.Item("PartnersStreet").ToString.Substring(0, 39)
                End If


                ' Emergency contact names and mobiles come from the contacts left over in
                ' GetContactDetailsDetails.
                If row.Item("EmergenceyContact1").ToString.Length > 19 Then
                    row.Item("EmergenceyContact1") = row.Item("EmergenceyContact1").ToString.Substring(0, 19)
                End If
                If row.Item("EmergenceyContact2").ToString.Length > 19 Then
                    row.Item("EmergenceyContact2") = row.Item("EmergenceyContact2").ToString.Substring(0, 19)
                End If
                If row.Item("EmergenceyContact3").ToString.Length > 19 Then
                    row.Item("EmergenceyContact3") = row.Item("EmergenceyContact3").ToString.Substring(0, 19)
                End If


                If row.Item("DoctorsName").ToString.Length > 40 Then
                    row.Item("DoctorsName") = row.Item("DoctorsName").ToString.Substring(0, 39)
                End If

                If row.Item("GuardiansStreet").ToString.Length > 40 Then
                    row.Item("GuardiansStreet") = row.Item("GuardiansStreet").ToString.Substring(0, 39)
                End If

                If row.Item("PartnersStreet").ToString.Length > 40 Then
                    row.Item("PartnersStreet") = row.Item("PartnersStreet").ToString.Substring(0, 39)
                End If

                If row.Item("EMail").ToString.Length > 50 Then
                    row.Item("EMail") = row.Item("EMail").ToString.Substring(0, 49)
                End If
                If row.Item("Email2").ToString.Length > 50 Then
                    row.Item("Email2") = row.Item("Email2").ToString.Substring(0, 49)
                End If

                If row.Item("GuardiansFirstName").ToString.Length > 30 Then
                    row.Item("GuardiansFirstName") = row.Item("GuardiansFirstName").ToString.Substring(0, 29)
                End If
                If row.Item("GuardiansSurname").ToString.Length > 30 Then
                    row.Item("GuardiansSurname") = row.Item("GuardiansSurname").ToString.Substring(0, 29)
                End If
                If row.Item("PartnersFirstName").ToString.Length > 30 Then
                    row.Item("PartnersFirstName") = row.Item("PartnersFirstName").ToString.Substring(0, 29)
                End If
                If row.Item("PartnersSurname").ToString.Length > 30 Then
                    row.Item("PartnersSurname") = row.Item("PartnersSurname").ToString.Substring(0, 29)
                End If
                If row.Item("PartnersSurname").ToString.Length > 30 Then
                    row.Item("PartnersSurname") = row.Item("PartnersSurname").ToString.Substring(0, 29)
                End If

                ' CRN is cut to 14 characters only here, after the CRN match above, so a longer
                ' CRN from the sheet was compared in full.
                If row.Item("CRN").ToString.Length > 14 Then
                    row.Item("CRN") = row.Item("CRN").ToString.Substring(0, 14)
                End If

                If row.Item("MedicareNo").ToString.Length > 15 Then
                    row.Item("MedicareNo") = row.Item("MedicareNo").ToString.Substring(0, 15)
                End If


                If row.Item("GuardiansMobilePhone").ToString.Length > 20 Then
                    row.Item("GuardiansMobilePhone") = row.Item("GuardiansMobilePhone").ToString.Substring(0, 19)
                End If
                If row.Item("GuardiansEmployerPhone").ToString.Length > 20 Then
                    row.Item("GuardiansEmployerPhone") = row.Item("GuardiansEmployerPhone").ToString.Substring(0, 19)
                End If

                If row.Item("PartnersMobilePhone").ToString.Length > 20 Then
                    row.Item("PartnersMobilePhone") = row.Item("PartnersMobilePhone").ToString.Substring(0, 19)
                End If
                If row.Item("PartnersEmployerPhone").ToString.Length > 20 Then
                    row.Item("PartnersEmployerPhone") = row.Item("PartnersEmployerPhone").ToString.Substring(0, 19)
                End If

                If row.Item("EmergenceyMobile2").ToString.Length > 20 Then
                    row.Item("EmergenceyMobile2") = row.Item("EmergenceyMobile2").ToString.Substring(0, 19)
                End If
                If row.Item("EmergenceyMobile1").ToString.Length > 20 Then
                    row.Item("EmergenceyMobile1") = row.Item("EmergenceyMobile1").ToString.Substring(0, 19)
                End If
                If row.Item("EmergenceyMobile3").ToString.Length > 20 Then
                    row.Item("EmergenceyMobile3") = row.Item("EmergenceyMobile3").ToString.Substring(0, 19)
                End If


            Next

            ' Writes happen only here, after every family has been parsed: families first, then
            ' children, then the suburb classifications created by ProcessAddress. An exception
            ' before this point leaves the database as it was.
            Vars.gblDBConnector.GetDataAdapter()
            Dim cnADX As IDbConnection = Vars.gblDBConnector.GetDBConnection()
            Vars.gblDBConnector.BuildDataAdapter(cnADX, "select * from families", "families").Update(ds)
            Vars.gblDBConnector.BuildDataAdapter(cnADX, "select * from children", "children").Update(ds)
            Vars.gblDBConnector.BuildDataAdapter(cnADX, "select * from classifications", "classifications").Update(ds)
            ds.AcceptChanges()


            MsgBox("Done!!")
        Catch ex As Exception
            ' Any failure, whether from parsing, a helper's rethrow or an Update, is shown only as
            ' its message and is not passed on to the caller.
            MsgBox(ex.Message)
        Finally
            app.Quit()
        End Try

    End Sub

    ''' <summary>
    ''' Splits a comma-separated address and returns the ClassificationsGUID of the matching suburb
    ''' row in dtSuburbs, adding a new row when none matches. It writes the street back through the
    ''' ByRef argument before any other step. The number of non-blank parts decides how suburb,
    ''' state and postcode are read, and the result is an empty string when no suburb is found.
    ''' </summary>
    Private Function ProcessAddress(ByRef fullAddress As String, ByRef dtSuburbs As DataTable) As String
        Dim suburb As String = ""
        Dim State As String = ""
        Dim postCode As String = ""
        Dim parts As String()
        Dim street As String = ""
        Dim dtResults As List(Of DataRow) = Nothing
        Dim rw As DataRow = Nothing
        ' Built from dtSuburbs.Rows on every call, so suburbs added by earlier calls in the same
        ' import are found instead of being added twice.
        Dim listSuburb As List(Of DataRow) = dtSuburbs.Rows.Cast(Of DataRow).ToList()

        parts = fullAddress.Split(",")
        ' The first part becomes the street even when it is blank, because the blank filter below
        ' runs after this.
        street = parts.FirstOrDefault

        fullAddress = street
        If parts.Length > 0 Then

            ' Parts are dropped only when blank after trimming. The parts that remain keep their
            ' spaces, which is why every comparison below trims.
            parts = parts.Where(Function(x) Not String.IsNullOrEmpty(x.Trim)).ToArray

        End If
        ' Four parts are street, suburb, state and postcode. For example, "12 Main St, Hilltop,
        ' QLD, 4000" gives suburb " Hilltop", state " QLD" and postcode " 4000".
        If parts.Count = 4 Then
            suburb = parts(1)
            State = parts(2)
            postCode = parts(3)
        ElseIf parts.Count > 4 Then
            ' With more than four parts, the last three are taken as suburb, state and postcode,
            ' in that order.
            postCode = parts(parts.Length - 1)
            State = parts(parts.Length - 2)
            suburb = parts(parts.Length - 3)
            street = ""
            For x As Integer = 0 To parts.Length - 4
                If x > 0 Then
                    street &= " "
                End If
                street &= parts(x)
            Next
        ElseIf parts.Count = 3 Then
            ' Three parts: the second is the suburb. The third is taken as a postcode when
            ' NumCheck returns more than zero for it, and as a state otherwise.
            suburb = parts(1)
            If NumCheck(parts(2)) > 0 Then
                postCode = parts(2)
            Else
                State = parts(2)
            End If
        ElseIf parts.Count > 1 Then
            ' Two parts: suburb, state and postcode share the second part, separated by spaces, as
            ' in " Hilltop QLD 4000". With two words or fewer, the whole part stays as the suburb.
            suburb = parts(1)
            parts = parts(1).Split(" ").Where(Function(x) Not String.IsNullOrEmpty(x.Trim)).ToArray
            If parts.Count > 2 Then
                Dim offSet As Integer = 0
                ' When NumCheck is nonzero for the last word, that word is the postcode and the
                ' word before it is the state (offSet 3). Otherwise the last word is the state
                ' (offSet 2).
                If NumCheck(parts(parts.Length - 1)) <> 0 Then
                    postCode = parts(parts.Length - 1)
                    State = parts(parts.Length - 2)
                    offSet = 3
                Else
                    State = parts(parts.Length - 1)
                    offSet = 2
                End If
                ' Only "qld" is kept as a state; any other word goes back into the suburb by
                ' lowering offSet. Example: "Hilltop NSW 2000", with NumCheck nonzero for 2000,
                ' moves offSet from 3 to 2, giving suburb "Hilltop NSW", postcode "2000" and no
                ' state.
                If Not State.Trim.ToLower.Equals("qld") Then
                    State = ""
                    offSet = offSet - 1
                End If
                suburb = ""
                ' The loop runs up to Length - offSet inclusive, so offSet 3 drops the last two
                ' words, 2 drops one and 1 drops none. For example, "Hilltop QLD 4000" becomes
                ' suburb "Hilltop".
                For x As Integer = 0 To parts.Length - offSet
                    If x > 0 Then
                        suburb &= " "
                    End If
                    suburb &= parts(x)
                Next
            End If
        End If


        If Not String.IsNullOrEmpty(suburb) Then
            ' Suburb names match case-insensitively after trimming both sides.
            dtResults = listSuburb.Where(Function(x) x("Name").ToString.Trim.ToLower.Equals(suburb.Trim.ToLower)).ToList
        Else
            Return ""
        End If

        ' Each narrowing step keeps a fallback: before filtering, rw takes the first row of the
        ' wider match, so a state or postcode that matches nothing still returns a suburb of the
        ' right name. Example: two Hilltop rows with states QLD and NSW, and a postcode that
        ' neither has. The state filter keeps the QLD row, rw holds it, the postcode filter leaves
        ' nothing, and rw is returned.
        If Not dtResults Is Nothing AndAlso dtResults.Count > 0 AndAlso Not String.IsNullOrEmpty(State) Then
            rw = dtResults.FirstOrDefault
            dtResults = dtResults.Where(Function(x) x("Text1").ToString.Trim.ToLower.Equals(State.Trim.ToLower)).ToList
        End If
        If Not dtResults Is Nothing AndAlso dtResults.Count > 0 AndAlso Not String.IsNullOrEmpty(postCode) Then
            rw = dtResults.FirstOrDefault
            dtResults = dtResults.Where(Function(x) x("Text2").ToString.Trim.ToLower.Equals(postCode.Trim.ToLower)).ToList
        End If

        If Not dtResults Is Nothing Then
            If dtResults.Count > 0 Then
                Return dtResults.FirstOrDefault.Item("ClassificationsGUID").ToString
            ElseIf Not rw Is Nothing Then
                Return rw.Item("ClassificationsGUID").ToString
            End If
        End If
        ' No row has this name, so a new suburb classification is added to dtSuburbs. It is
        ' stamped with clsCentreDetails.KMLoginFullName and CentreGUID and is saved with the other
        ' tables at the end of ImportJalbeRelData.
        rw = dtSuburbs.NewRow
        rw("ClassificationsGUID") = Guid.NewGuid.ToString
        rw("ModifiedOn") = DateTime.Now
        rw("ModifiedBy") = clsCentreDetails.KMLoginFullName
        rw("CentreGuid") = clsCentreDetails.CentreGUID.ToString
        rw("TypeID") = TypeOfClassification.SuburbNamesType
        rw("Name") = suburb.Trim
        rw("Text1") = State.Trim
        rw("Text2") = postCode.Trim
        dtSuburbs.Rows.Add(rw)

        Return rw.Item("ClassificationsGUID").ToString

    End Function
    ''' <summary>
    ''' Scans column xl_Col_FamilyDetails from RowCounter for a DOCTOR D cell, then reads the
    ''' doctor's name, the doctor's phone and the family's Medicare number from the first later row
    ''' whose label contains NAME. It stops at that row or at a CONTACTS cell, whichever comes
    ''' first, and returns the stop position through RowCounter.
    ''' </summary>
    Private Sub GetDoctorDetails(ByRef rw As DataRow, ByRef RowCounter As Integer, ByVal xlWorkSheet As Excel.Worksheet, ByVal xl_Col_FamilyDetails As Integer, ByVal limit_Column As Integer, ByVal lastValueRowNumber As Integer)
        Try
            Dim startRow As Integer = RowCounter
            Dim reachedLimit As Boolean
            Dim foundDoctorHeader As Boolean
            Do While startRow <= lastValueRowNumber AndAlso reachedLimit = False
                Dim crng As Excel.Range = xlWorkSheet.Cells(startRow, xl_Col_FamilyDetails)
                If Not crng.Value Is Nothing Then
                    ' Continue Do re-tests the loop condition without incrementing startRow, so
                    ' RowCounter comes back pointing at the CONTACTS row itself.
                    If crng.Value.ToString.ToUpper.Trim.Contains("CONTACTS") Then
                        reachedLimit = True
                        Continue Do
                    End If
                    If crng.Value.ToString.ToUpper.Trim.Contains("DOCTOR D") Then
                        foundDoctorHeader = True
                    End If

                    If foundDoctorHeader AndAlso crng.Value.ToString.ToUpper.Trim.Contains("NAME") Then
                        Dim crngHeaderStart As Excel.Range = xlWorkSheet.Cells(startRow, xl_Col_FamilyDetails + 1)
                        Dim crngHeaderEnd As Excel.Range = xlWorkSheet.Cells(startRow, 27)
                        ' Takes the values to the right of the label, up to column 27, in
                        ' left-to-right order. The Where test is VB's late-bound comparison with
                        ' Nothing, which drops empty cells, empty strings and numeric zeros alike.
                        Dim rowvalues As Object(,) = xlWorkSheet.Range(crngHeaderStart, crngHeaderEnd).Value
                        Dim filter = (From item As Object In DirectCast(rowvalues, IEnumerable)
                                      Where item <> Nothing
                                      Select text = item.ToString)
                        Dim listFilter As List(Of String) = filter.ToList()

                        If Not listFilter Is Nothing AndAlso listFilter.Count > 0 Then

                            ' Values are found relative to the labels: the name is the item before
                            ' "Phone:", the phone is the item before "Medicare No:", and the
                            ' Medicare number is the item after it. For example, ["DR NAME",
                            ' "Phone:", "5550", "Medicare No:", "9876"] fills all three. With no
                            ' name, "Phone:" is item 0 and DoctorsName stays unset.
                            Dim mobileIndex As Integer = listFilter.IndexOf("Phone:")
                            If mobileIndex > 0 Then
                                rw("DoctorsName") = listFilter.Item(mobileIndex - 1)
                            End If
                            Dim crnIndex As Integer = listFilter.IndexOf("Medicare No:")

                            ' Comparing with "Phone:" keeps the label itself from being stored as
                            ' the phone when the phone cell is empty.
                            If crnIndex > 0 AndAlso Not listFilter.Item(crnIndex - 1).Equals("Phone:") Then
                                rw("DoctorsPhone") = listFilter.Item(crnIndex - 1)
                            End If

                            If crnIndex > -1 AndAlso listFilter.Count > crnIndex + 1 Then
                                rw("MedicareNo") = listFilter.Item(crnIndex + 1)
                            End If

                        End If

                        reachedLimit = True
                    End If

                End If

                startRow = startRow + 1
            Loop

            RowCounter = startRow
        Catch ex As Exception
            Throw ex
        End Try
    End Sub
    ''' <summary>
    ''' After a CHILDREN cell, every bold name in column xl_Col_FamilyDetails starts a new Children
    ''' row, until the next FAMILY DETAILS cell or rowLimit. Each child takes its names from that
    ''' cell and its DOB from the first parsable date right of a DOB cell on the same row. Notes
    ''' come from the non-empty column 27 cells between its name row and the next child or family. A
    ''' child is not added when dtChildren already holds one of the same family and DOB whose first
    ''' name contains this one.
    ''' </summary>
    Private Sub GetChildrenDetails(ByRef rw As DataRow, ByRef RowCounter As Integer, ByVal xlWorkSheet As Excel.Worksheet, ByVal xl_Col_FamilyDetails As Integer, ByVal limit_Column As Integer, ByRef dtChildren As DataTable, ByVal rowLimit As Integer)
        Try
            Dim startRow As Integer = RowCounter
            Dim reachedLimit As Boolean
            Dim childrenHeader As Boolean
            Dim childRow As DataRow
            Dim inspectCol As Excel.Range = Nothing
            Dim inspectRow As Excel.Range = Nothing

            Dim limitCol As Integer = 0

            childRow = Nothing
            Dim foundDOB As Boolean
            Dim dobHeader As Boolean
            Dim dob As DateTime
            Dim endLimit As Integer
            Do While startRow <= rowLimit AndAlso reachedLimit = False

                inspectCol = xlWorkSheet.Cells(startRow, xl_Col_FamilyDetails)

                If Not inspectCol.Value Is Nothing Then
                    ' Reaching the next family closes the current child. Its Notes are filled from
                    ' column 27, from the row after its name (endLimit) down to the row above this
                    ' one. The loop ending at rowLimit writes no notes for the child still open.
                    If inspectCol.Value.ToString.ToUpper.Trim.Contains("FAMILY DETAILS") Then
                        'Once we exceed the ending row of this family (ie CHild) where we find a family start we must finalize the data at this point
                        If Not childRow Is Nothing Then

                            Dim crngHeader As Excel.Range = Nothing
                            Dim crngFooter As Excel.Range = Nothing

                            crngHeader = xlWorkSheet.Cells(endLimit, 27)
                            crngFooter = xlWorkSheet.Cells(startRow - 1, 27)
                            Dim rowvalues As Object(,) = xlWorkSheet.Range(crngHeader, crngFooter).Value
                            Dim filter = (From item As Object In DirectCast(rowvalues, IEnumerable)
                                          Where item <> Nothing
                                          Select text = item.ToString)
                            Dim listFilter As List(Of String) = filter.ToList()

                            If Not listFilter Is Nothing AndAlso listFilter.Count > 0 Then

                                ' childRow may already be in dtChildren, so this late assignment
                                ' still reaches the table row. If the duplicate check kept the row
                                ' out, the notes stay on a row that is never saved.
                                childRow("Notes") = String.Join(Environment.NewLine, listFilter)

                            End If

                        End If

                        reachedLimit = True
                        Continue Do

                    ElseIf inspectCol.Value.ToString.ToUpper.Trim.Contains("CHILDREN") Then
                        childrenHeader = True
                    End If


                    ' Once CHILDREN has been seen, every bold non-empty cell in the column is
                    ' taken as a child's name, so it is formatting, not text, that marks where
                    ' each child begins.
                    If childrenHeader AndAlso inspectCol.Font.Bold Then

                        If Not childRow Is Nothing Then

                            Dim crngHeader As Excel.Range = Nothing
                            Dim crngFooter As Excel.Range = Nothing

                            crngHeader = xlWorkSheet.Cells(endLimit, 27)
                            crngFooter = xlWorkSheet.Cells(startRow - 1, 27)
                            Dim rowvalues(,) As Object = xlWorkSheet.Range(crngHeader, crngFooter).Value
                            If Not rowvalues Is Nothing Then

                                Dim filter = (From item As Object In DirectCast(rowvalues, IEnumerable)
                                              Where item <> Nothing
                                              Select text = item.ToString)
                                Dim listFilter As List(Of String) = filter.ToList()

                                If Not listFilter Is Nothing AndAlso listFilter.Count > 0 Then

                                    childRow("Notes") = String.Join(Environment.NewLine, listFilter)

                                End If

                            End If

                        End If
                        childRow = dtChildren.NewRow
                        childRow("ChildrenGUID") = Guid.NewGuid
                        childRow("FamilyGuid") = rw("FamilyGUID")
                        childRow("visible") = True
                        ' Notes start one row below the name, so the name row's own column 27 cell
                        ' is not included.
                        endLimit = startRow + 1
                        ' The name is split on single spaces: "Ann Bell Cole" gives FirstName
                        ' "Ann" and Surname "Bell". A one-word name fills both fields.
                        If inspectCol.Value.ToString.Split(" ").Count > 1 Then
                            childRow("FirstName") = inspectCol.Value.ToString.Split(" ").FirstOrDefault
                            childRow("Surname") = inspectCol.Value.ToString.Split(" ")(1)
                        Else
                            childRow("Surname") = inspectCol.Value.ToString
                            childRow("FirstName") = inspectCol.Value.ToString
                        End If


                        foundDOB = False
                        limitCol = xl_Col_FamilyDetails + 1
                        ' Scans this row from the next column up to limit_Column for a cell
                        ' containing DOB. From that cell on, it tries each cell as a date until
                        ' one parses.
                        Do While limitCol <= limit_Column AndAlso foundDOB = False
                            inspectRow = xlWorkSheet.Cells(startRow, limitCol)

                            If Not inspectRow.Value Is Nothing Then

                                If inspectRow.Value.ToString.ToUpper.Trim.Contains("DOB") Then
                                    dobHeader = True
                                End If
                                If dobHeader Then
                                    Dim vals As String() = inspectRow.Value.ToString.Split(" ")

                                    If vals.Count > 1 Then

                                        ' When the cell contains spaces, only its first word is
                                        ' parsed. On failure, TryParse writes DateTime's default
                                        ' value into dob, which the check below treats as no date.
                                        Dim datestr As String = inspectRow.Value.ToString.Trim.Split(" ").FirstOrDefault.Trim
                                        DateTime.TryParse(datestr, dob)
                                    Else
                                        DateTime.TryParse(inspectRow.Value.ToString.Trim, dob)
                                    End If
                                    ' #12:00:00 AM# is midnight on DateTime's default date, the
                                    ' value TryParse leaves on failure.
                                    If dob <> #12:00:00 AM# Then
                                        'Finally after exhausting all possibilities of valid data we can call it a win?
                                        childRow("DOB") = dob
                                        foundDOB = True

                                    End If

                                End If

                            End If
                            limitCol = limitCol + 1
                        Loop
                        ' The duplicate test checks the first name as a Like substring with quotes
                        ' doubled, the exact DOB formatted by SqlDate, and the family GUID. It
                        ' covers both stored children and children added earlier in this import.
                        If dtChildren.Select("FirstName like '%" & childRow("FirstName").ToString.Replace("'", "''") & "%' and DOB= " & SqlDate(dob) & " and FamilyGuid ='" & rw("FamilyGUID").ToString & "'").FirstOrDefault Is Nothing Then
                            dtChildren.Rows.Add(childRow)
                        End If

                    End If

                End If

                startRow = startRow + 1
            Loop
            RowCounter = startRow
        Catch ex As Exception
            Throw ex
        End Try
    End Sub
    ''' <summary>
    ''' Returns the first non-empty value to the right of column xl_Col_FamilyDetails, up to column
    ''' 27, on the row of cell, or an empty string. Only cell.Row is used to find it.
    ''' </summary>
    Private Function GetContactValue(ByVal cell As Excel.Range, ByVal itemIndex As Integer, ByVal xl_Col_FamilyDetails As Integer, ByVal xlWorkSheet As Excel.Worksheet) As String
        Dim crngHeaderStart As Excel.Range = Nothing
        Dim crngHeaderEnd As Excel.Range = Nothing
        GetContactValue = ""

        crngHeaderStart = xlWorkSheet.Cells(cell.Row, xl_Col_FamilyDetails + 1)
        crngHeaderEnd = xlWorkSheet.Cells(cell.Row, 27)
        Dim rowvalues As Object(,) = xlWorkSheet.Range(crngHeaderStart, crngHeaderEnd).Value
        Dim filter = (From item As Object In DirectCast(rowvalues, IEnumerable)
                      Where item <> Nothing
                      Select text = item.ToString)
        Dim listFilter As List(Of String) = filter.ToList()
        If listFilter.FirstOrDefault Is Nothing = False Then
            GetContactValue = listFilter.FirstOrDefault
        End If

    End Function

    ''' <summary>
    ''' Reads the contacts block into ContactDetail objects; the block runs from below a CONTACTS
    ''' cell down to the row above the next exact "Children" cell. It then assigns them to the
    ''' family. The contact whose name resembles the guardian's gives GuardiansDOB, a MOTHER or
    ''' FATHER contact becomes the partner, and up to three of the rest become emergency contacts.
    ''' It stops earlier at a CHILDREN cell if one comes first.
    ''' </summary>
    Private Sub GetContactDetailsDetails(ByRef rw As DataRow, ByRef RowCounter As Integer, ByVal xlWorkSheet As Excel.Worksheet, ByVal xl_Col_FamilyDetails As Integer, ByVal limit_Column As Integer, ByVal lastValueRowNumber As Integer)
        Try
            Dim namesRgs As List(Of Excel.Range)
            Dim startRow As Integer = RowCounter
            Dim reachedLimit As Boolean
            Dim crng As Excel.Range = Nothing
            Dim ContactList As New List(Of ContactDetail)
            Dim contact As ContactDetail

            Dim drb As Date
            Dim strContactValue As String = ""
            Dim row1 As Excel.Range = Nothing
            Dim row2 As Excel.Range = Nothing
            Dim listFilter As List(Of String)
            Dim groupOfCells As List(Of Excel.Range)

            Do While startRow <= lastValueRowNumber AndAlso reachedLimit = False
                crng = xlWorkSheet.Cells(startRow, xl_Col_FamilyDetails)
                If Not crng.Value Is Nothing AndAlso crng.Value.ToString.ToUpper.Trim.Contains("CHILDREN") Then
                    reachedLimit = True
                    Continue Do
                End If
                If Not crng.Value Is Nothing AndAlso crng.Value.ToString.ToUpper.Trim.Contains("CONTACTS") Then

                    Dim namesRgsIndex As Integer

                    startRow = startRow + 1
                    row1 = xlWorkSheet.Cells(startRow, xl_Col_FamilyDetails)
                    ' The end of the block is found by looking for "Children" in the next 151
                    ' rows, widening to 501 rows only when the first window has none.
                    row2 = xlWorkSheet.Cells(startRow + 150, xl_Col_FamilyDetails)
                    Dim rowvalues1 As Object(,) = xlWorkSheet.Range(row1, row2).Value

                    Dim filter = (From item As Object In DirectCast(rowvalues1, IEnumerable)
                                  Select text = If(item, "").ToString)
                    listFilter = filter.ToList()

                    Dim contactHeaderIndex As Integer = listFilter.IndexOf("Children")
                    If contactHeaderIndex < 0 Then
                        row1 = xlWorkSheet.Cells(startRow, xl_Col_FamilyDetails)
                        row2 = xlWorkSheet.Cells(startRow + 500, xl_Col_FamilyDetails)
                        rowvalues1 = xlWorkSheet.Range(row1, row2).Value

                        filter = (From item As Object In DirectCast(rowvalues1, IEnumerable)
                                  Select text = If(item, "").ToString)
                        listFilter = filter.ToList()
                        contactHeaderIndex = listFilter.IndexOf("Children")
                    End If
                    ' Example: CONTACTS in row 40 makes startRow 41. "Children" at index 12 is row
                    ' 53, so the footer offset is 11 and the block covers rows 41 to 52.
                    Dim contactFooterRw As Integer = contactHeaderIndex - 1

                    'reading a contact block
                    row1 = xlWorkSheet.Cells(startRow, xl_Col_FamilyDetails)
                    row2 = xlWorkSheet.Cells(startRow + contactFooterRw, xl_Col_FamilyDetails)
                    rowvalues1 = xlWorkSheet.Range(row1, row2).Value

                    ' groupOfCells and listFilter both start at startRow, so the same index names
                    ' the same row in both. The label searches below rely on that.
                    groupOfCells = xlWorkSheet.Range(row1, row2).Cast(Of Excel.Range).ToList
                    Dim rowStart As Integer = 0
                    Dim gotoNextNameRg As Excel.Range = Nothing
                    Dim rowEnd As Integer = 0
                    Dim itemIndex As Integer = 0
                    ' Each bold cell with a value in the block is a contact name. That contact's
                    ' fields are the labelled rows up to the next bold name.
                    namesRgs = (From itm In groupOfCells
                                Where itm.Font.Bold AndAlso itm.Value IsNot Nothing).ToList
                    namesRgsIndex = 0
                    Do While namesRgsIndex < namesRgs.Count

                        ' itemIndex is the name's position in the block. Label searches start
                        ' there, so each contact only sees labels at or below its own name.
                        gotoNextNameRg = (From grpcell In groupOfCells
                                          Where grpcell.Row = namesRgs(namesRgsIndex).Row
                                          Select grpcell).FirstOrDefault
                        itemIndex = groupOfCells.IndexOf(gotoNextNameRg)

                        'for starts we recover the name of the block

                        contact = New ContactDetail
                        ContactList.Add(contact)

                        contact.Name = namesRgs.Item(namesRgsIndex).Value.ToString

                        strContactValue = GetContactValue(gotoNextNameRg, itemIndex, xl_Col_FamilyDetails, xlWorkSheet)

                        ' The contact's relationship is the first value right of the name,
                        ' uppercased, such as MOTHER. The partner search below depends on it.
                        contact.ContactType = strContactValue.ToUpper.Trim


                        ' rowEnd is the index of the next name, so a label belongs to this contact
                        ' only when it lies above the next contact's name.
                        If namesRgsIndex + 1 >= namesRgs.Count Then
                            'search to the end
                            rowEnd = groupOfCells.Count - 1
                        Else
                            gotoNextNameRg = (From grpcell In groupOfCells
                                              Where grpcell.Row = namesRgs(namesRgsIndex + 1).Row
                                              Select grpcell).FirstOrDefault
                            rowEnd = groupOfCells.IndexOf(gotoNextNameRg)
                        End If


                        ' Labels are exact, case-sensitive whole-cell matches such as "Mobile" or
                        ' "Email Address". Each value is the first non-empty cell to the right of
                        ' its label.
                        rowStart = listFilter.IndexOf("Mobile", itemIndex)
                        If rowStart > -1 AndAlso rowStart < rowEnd Then
                            gotoNextNameRg = groupOfCells(rowStart)
                            contact.Mobile = GetContactValue(gotoNextNameRg, rowStart, xl_Col_FamilyDetails, xlWorkSheet)

                        End If

                        rowStart = listFilter.IndexOf("Email Address", itemIndex)
                        If rowStart > -1 AndAlso rowStart < rowEnd Then
                            gotoNextNameRg = groupOfCells(rowStart)
                            contact.Email = GetContactValue(gotoNextNameRg, rowStart, xl_Col_FamilyDetails, xlWorkSheet)

                        End If



                        rowStart = listFilter.IndexOf("Work Name", itemIndex)
                        If rowStart > -1 AndAlso rowStart < rowEnd Then
                            gotoNextNameRg = groupOfCells(rowStart)
                            contact.WorkName = GetContactValue(gotoNextNameRg, rowStart, xl_Col_FamilyDetails, xlWorkSheet)
                            ' Employer names longer than 40 characters keep their first 39.
                            If contact.WorkName.Length > 40 Then
                                contact.WorkName = contact.WorkName.Substring(0, 39)
                            End If
                        End If

                        rowStart = listFilter.IndexOf("Work Phone", itemIndex)
                        If rowStart > -1 AndAlso rowStart < rowEnd Then
                            gotoNextNameRg = groupOfCells(rowStart)
                            contact.WorkPhone = GetContactValue(gotoNextNameRg, rowStart, xl_Col_FamilyDetails, xlWorkSheet)

                        End If


                        rowStart = listFilter.IndexOf("Address", itemIndex)
                        If rowStart > -1 AndAlso rowStart < rowEnd Then
                            gotoNextNameRg = groupOfCells(rowStart)
                            contact.Address = GetContactValue(gotoNextNameRg, rowStart, xl_Col_FamilyDetails, xlWorkSheet)

                        End If


                        rowStart = listFilter.IndexOf("dob", itemIndex)
                        If rowStart > -1 AndAlso rowStart < rowEnd Then
                            gotoNextNameRg = groupOfCells(rowStart)

                            ' An unparsable value leaves drb at DateTime's default, and a missing
                            ' label leaves DOB at its initial default. The guardian check later
                            ' treats either one as no DOB.
                            DateTime.TryParse(GetContactValue(gotoNextNameRg, rowStart, xl_Col_FamilyDetails, xlWorkSheet), drb)
                            contact.DOB = drb
                        End If

                        namesRgsIndex += 1
                    Loop
                    reachedLimit = True
                    ' startRow moves to the last row of the block, and the increment below lands
                    ' on the "Children" row. That is where the caller's next label search begins.
                    startRow = groupOfCells.LastOrDefault.Row
                End If

                startRow = startRow + 1
            Loop
            If Not ContactList Is Nothing AndAlso ContactList.Count > 0 Then
                Dim fname As String = ""
                ' Builds the guardian's name as one uppercase string without a space; for example,
                ' first name ANN and surname SMITH give ANNSMITH. A one-word name, which
                ' GetParentDetails stores in both fields, is used only once.
                If rw("GuardiansFirstName").ToString.Equals(rw("GuardiansSurname")) Then
                    fname = rw("GuardiansFirstName").ToString.ToUpper.Trim
                Else
                    fname = rw("GuardiansFirstName").ToString.ToUpper.Trim & rw("GuardiansSurname").ToString.ToUpper.Trim
                End If

                ' Contact names also lose their spaces and must score above 0.8 in Compare. The
                ' first contact that does is taken as the guardian.
                contact = ContactList.Where(Function(x) Compare(x.Name.Trim.ToUpper.Replace(" ", ""), fname) > 0.8).FirstOrDefault
                Dim partnerContact As ContactDetail
                If Not contact Is Nothing Then
                    If contact.DOB <> Nothing Then
                        rw("GuardiansDOB") = contact.DOB
                    End If
                    ' A MOTHER guardian takes the first contact whose type contains FATHER as
                    ' partner, and any other type takes the first containing MOTHER. Example: a
                    ' guardian typed GRANDMOTHER is not exactly MOTHER, so the MOTHER search can
                    ' return the guardian contact itself; the Is check below then keeps it from
                    ' being removed twice.
                    If contact.ContactType.Equals("MOTHER") Then

                        partnerContact = ContactList.Where(Function(x) x.ContactType.Contains("FATHER")).FirstOrDefault
                    Else
                        partnerContact = ContactList.Where(Function(x) x.ContactType.Contains("MOTHER")).FirstOrDefault
                    End If
                    ContactList.Remove(contact)
                Else
                    ' With no guardian match, the first MOTHER-type contact becomes the partner,
                    ' or failing that the first FATHER-type one.
                    partnerContact = ContactList.Where(Function(x) x.ContactType.Contains("MOTHER")).FirstOrDefault
                    If partnerContact Is Nothing Then
                        partnerContact = ContactList.Where(Function(x) x.ContactType.Contains("FATHER")).FirstOrDefault

                    End If
                End If

                If Not partnerContact Is Nothing Then
                    If Not partnerContact Is contact Then
                        ContactList.Remove(partnerContact)
                    End If
                    If partnerContact.Name.Split(" ").Count > 1 Then
                        rw("PartnersFirstName") = partnerContact.Name.Split(" ").FirstOrDefault
                        rw("PartnersSurname") = partnerContact.Name.Split(" ")(1)
                    Else
                        rw("PartnersSurname") = partnerContact.Name
                        rw("PartnersFirstName") = partnerContact.Name
                    End If
                    rw("PartnersStreet") = partnerContact.Address
                    rw("PartnersEmployerPhone") = partnerContact.WorkPhone
                    rw("PartnersEmployerName") = partnerContact.WorkName
                    rw("PartnersMobilePhone") = partnerContact.Mobile
                    rw("Email2") = partnerContact.Email

                End If

                ' Whatever remains after removing the guardian and the partner fills
                ' EmergenceyContact1 to 3 in sheet order. A fourth or later contact is not stored.
                Dim index As Short = 0
                Do While index < ContactList.Count AndAlso index < 3

                    rw("EmergenceyContact" & (index + 1).ToString) = ContactList(index).Name
                    rw("EmergenceyMobile" & (index + 1).ToString) = ContactList(index).Mobile
                    index += 1
                Loop



            End If

            ' RowCounter returns as the row after the stop point.
            RowCounter = startRow
        Catch ex As Exception
            Throw ex
        End Try
    End Sub

    ''' <summary>
    ''' Reads the guardian block from RowCounter down to a DOCTOR D cell. After a PARENT/GUARDIAN
    ''' cell, a row whose label contains NAME gives the guardian's name, mobile and CRN. A row
    ''' containing EMPLOYER gives the employer name and phone and ends the scan.
    ''' </summary>
    Private Sub GetParentDetails(ByRef rw As DataRow, ByRef RowCounter As Integer, ByVal xlWorkSheet As Excel.Worksheet, ByVal xl_Col_FamilyDetails As Integer, ByVal limit_Column As Integer, ByVal lastValueRowNumber As Integer)
        Dim crng As Excel.Range = Nothing
        Dim startRow As Integer
        Dim reachedLimit As Boolean
        Dim guardianHeader As Boolean
        Try
            crng = Nothing
            startRow = RowCounter
            Do While startRow <= lastValueRowNumber AndAlso reachedLimit = False
                crng = xlWorkSheet.Cells(startRow, xl_Col_FamilyDetails)
                If Not crng.Value Is Nothing Then
                    If crng.Value.ToString.ToUpper.Trim.Contains("DOCTOR D") Then
                        reachedLimit = True
                        Continue Do
                    End If

                    If crng.Value.ToString.ToUpper.Trim.Contains("PARENT/GUARDIAN") Then
                        guardianHeader = True
                    End If

                    If guardianHeader Then
                        ' A label such as "Employer Name:" also contains NAME, so this branch
                        ' reads the employer row too. It sets nothing there unless that row holds
                        ' "Mobile:" or "CRN:".
                        If crng.Value.ToString.ToUpper.Trim.Contains("NAME") Then
                            Dim crngHeaderStart As Excel.Range = xlWorkSheet.Cells(startRow, xl_Col_FamilyDetails + 1)
                            Dim crngHeaderEnd As Excel.Range = xlWorkSheet.Cells(startRow, 27)
                            Dim rowvalues As Object(,) = xlWorkSheet.Range(crngHeaderStart, crngHeaderEnd).Value
                            Dim filter = (From item As Object In DirectCast(rowvalues, IEnumerable)
                                          Where item <> Nothing
                                          Select text = item.ToString)
                            Dim listFilter As List(Of String) = filter.ToList()
                            If Not listFilter Is Nothing AndAlso listFilter.Count > 0 Then
                                ' Example: ["Ann Smith", "Mobile:", "0400", "CRN:", "123A"] gives
                                ' first name Ann, surname Smith, mobile 0400 and CRN 123A. Only
                                ' the first two words of a name are used.
                                Dim mobileIndex As Integer = listFilter.IndexOf("Mobile:")
                                If mobileIndex > 0 Then
                                    Dim partnerName As String()
                                    partnerName = listFilter.Item(mobileIndex - 1).Split(" ")
                                    If partnerName.Count > 1 Then
                                        rw("GuardiansFirstName") = partnerName.FirstOrDefault
                                        rw("GuardiansSurname") = partnerName(1)
                                    Else
                                        rw("GuardiansSurname") = listFilter.Item(mobileIndex - 1)
                                        rw("GuardiansFirstName") = listFilter.Item(mobileIndex - 1)
                                    End If
                                End If
                                Dim crnIndex As Integer = listFilter.IndexOf("CRN:")

                                ' Comparing with "Mobile:" keeps the label out of
                                ' GuardiansMobilePhone when the mobile cell is empty.
                                If crnIndex > 0 AndAlso Not listFilter.Item(crnIndex - 1).Equals("Mobile:") Then
                                    rw("GuardiansMobilePhone") = listFilter.Item(crnIndex - 1)
                                End If
                                If crnIndex > -1 AndAlso listFilter.Count > crnIndex + 1 Then
                                    ' This CRN is the key that matches existing families in
                                    ' ImportJalbeRelData.
                                    rw("CRN") = listFilter.Item(crnIndex + 1)
                                End If

                            End If

                        End If

                        If crng.Value.ToString.ToUpper.Trim.Contains("EMPLOYER") Then
                            Dim crngHeaderStart As Excel.Range = xlWorkSheet.Cells(startRow, xl_Col_FamilyDetails + 1)
                            Dim crngHeaderEnd As Excel.Range = xlWorkSheet.Cells(startRow, 27)
                            Dim rowvalues As Object(,) = xlWorkSheet.Range(crngHeaderStart, crngHeaderEnd).Value
                            Dim filter = (From item As Object In DirectCast(rowvalues, IEnumerable)
                                          Where item <> Nothing
                                          Select text = item.ToString)
                            Dim listFilter As List(Of String) = filter.ToList()

                            If Not listFilter Is Nothing AndAlso listFilter.Count > 0 Then
                                ' The employer name is the item before "Work Phone:" and the
                                ' employer phone is the item after it.
                                Dim mobileIndex As Integer = listFilter.IndexOf("Work Phone:")
                                If mobileIndex > 0 Then
                                    rw("GuardiansEmployerName") = listFilter.Item(mobileIndex - 1)
                                End If


                                If mobileIndex > -1 AndAlso listFilter.Count > mobileIndex + 1 Then
                                    rw("GuardiansEmployerPhone") = listFilter.Item(mobileIndex + 1)
                                End If

                            End If
                            ' The employer row is the last one read here, so RowCounter returns as
                            ' the row after it.
                            reachedLimit = True
                        End If
                    End If

                End If

                startRow = startRow + 1
            Loop

            RowCounter = startRow
        Catch ex As Exception
            Throw ex
        End Try
    End Sub
    ''' <summary>
    ''' Reads the family's home address and email from the rows below the family header. It stops at
    ''' a HOME PHONE row or at a PARENT/GUARDIAN cell, and always writes both fields, as empty
    ''' strings when nothing was found.
    ''' </summary>
    Private Sub GetHeaderDetails(ByRef rw As DataRow, ByRef RowCounter As Integer, ByVal xlWorkSheet As Excel.Worksheet, ByVal xl_Col_FamilyDetails As Integer, ByVal limit_Column As Integer, ByVal lastValueRowNumber As Integer)
        Try
            Dim startRow As Integer = RowCounter
            Dim reachedLimit As Boolean
            Dim strGuardianAddress As String = ""
            Dim strEmail As String = ""
            Dim crng As Excel.Range = Nothing
            Dim crngHeaderStart As Excel.Range = Nothing
            Dim crngHeaderEnd As Excel.Range = Nothing
            Do While startRow <= lastValueRowNumber AndAlso reachedLimit = False
                crng = xlWorkSheet.Cells(startRow, xl_Col_FamilyDetails)
                If Not crng.Value Is Nothing AndAlso crng.Value.ToString.ToUpper.Trim.Contains("PARENT/GUARDIAN") Then
                    reachedLimit = True
                    Continue Do
                End If

                If Not crng.Value Is Nothing Then
                    If crng.Value.ToString.ToUpper.Trim.Contains("HOME ADDRESS:") Then
                        crngHeaderStart = xlWorkSheet.Cells(startRow, xl_Col_FamilyDetails + 1)
                        crngHeaderEnd = xlWorkSheet.Cells(startRow, 27)
                        Dim rowvalues As Object(,) = xlWorkSheet.Range(crngHeaderStart, crngHeaderEnd).Value
                        Dim filter = (From item As Object In DirectCast(rowvalues, IEnumerable)
                                      Where item <> Nothing
                                      Select text = item.ToString)
                        Dim listFilter As List(Of String) = filter.ToList()

                        If Not listFilter Is Nothing AndAlso listFilter.Count > 0 Then
                            strGuardianAddress = listFilter.FirstOrDefault
                            If listFilter.Count > 1 Then
                                ' Two address cells are joined as "street,rest" after removing the
                                ' street's commas, so ProcessAddress later sees the street as its
                                ' first part. For example, "12 Main St, Unit 3" and "Hilltop QLD
                                ' 4000" become "12 Main St Unit 3,Hilltop QLD 4000", which
                                ' ProcessAddress reads as a two-part address.
                                strGuardianAddress = strGuardianAddress.Replace(",", "")
                                strGuardianAddress &= "," & listFilter(1).ToString
                            End If

                        End If
                    End If

                    If crng.Value.ToString.ToUpper.Trim.Contains("HOME PHONE") Then
                        crngHeaderStart = xlWorkSheet.Cells(startRow, xl_Col_FamilyDetails + 1)
                        crngHeaderEnd = xlWorkSheet.Cells(startRow, 27)
                        Dim rowvalues As Object(,) = xlWorkSheet.Range(crngHeaderStart, crngHeaderEnd).Value
                        Dim filter = (From item As Object In DirectCast(rowvalues, IEnumerable)
                                      Where item <> Nothing
                                      Select item.ToString.Replace(":", "").ToUpper)
                        Dim listFilter As List(Of String) = filter.ToList()

                        If Not listFilter Is Nothing AndAlso listFilter.Count > 0 Then
                            ' Colons were removed and the text uppercased, so an "Email Address:"
                            ' label matches EMAIL ADDRESS. The email is the next item, lowercased.
                            Dim emailCheck As Integer = listFilter.IndexOf("EMAIL ADDRESS")
                            If emailCheck > -1 AndAlso listFilter.Count > emailCheck + 1 Then strEmail = listFilter(emailCheck + 1).ToLower

                        End If
                        ' The phone row ends the header scan whether or not an email was found.
                        reachedLimit = True
                    End If
                End If
                startRow = startRow + 1
            Loop
            rw("GuardiansStreet") = strGuardianAddress
            rw("EMail") = strEmail
            RowCounter = startRow
        Catch ex As Exception
            Throw ex
        End Try
    End Sub
    ''' <summary>
    ''' Scores how much of str1 appears in order within str2, as matched characters divided by the
    ''' longer length, rounded to two places. For each str1 character it moves forward in str2 until
    ''' that character is found, and steps back after reaching the end so the last str2 character
    ''' can still be compared. Example: JOSMITH against JOHNSMITH matches all 7 characters, skipping
    ''' H and N, giving 7/9 = 0.78, which is below the caller's 0.8.
    ''' </summary>
    Private Function Compare(ByVal str1 As String, ByVal str2 As String) As Double
        Dim length As Integer = If(str1.Length > str2.Length, str1.Length, str2.Length)
        Dim lengthMatched As Integer = 0
        Dim i As Integer = 0
        Dim j As Integer = 0

        For i = 0 To str1.Length - 1
            If (str1(i) = " ") Then
                i += 1
                j = str2.IndexOf(" "c, j) + 1
                lengthMatched += 1
            End If
            While (j < str2.Length AndAlso str2(j) <> " "c)
                If (str1(i) = str2(j)) Then
                    lengthMatched += 1
                    j += 1
                    Exit While
                Else
                    j += 1
                End If
            End While

            If (j > 0 AndAlso (j >= str2.Length OrElse str2(j) = " "c)) Then

                j -= 1

            End If
        Next

        ' Two empty strings give 0 / 0, which is NaN in Double division and fails any >
        ' comparison.
        Return (Math.Round(lengthMatched / length, 2))

    End Function
    ''' <summary>
    ''' Holds one parsed contact from the contacts block. ContactType is the uppercased relationship
    ''' text. DOB stays at DateTime's default when no date was parsed, which is the value the
    ''' guardian DOB check compares against.
    ''' </summary>
    Public Class ContactDetail
        Public Property Mobile As String
        Public Property Name As String
        Public Property Email As String
        Public Property WorkName As String
        Public Property WorkPhone As String
        Public Property Address As String
        Public Property ContactType As String

        Public Property DOB As DateTime

    End Class

End Module
