''' <summary>
''' Builds and shows a bond receipt report from a table of bond transactions passed in by the
''' caller. PrintBondReceipts first loads the centre's details and stops with a note if none can be
''' read. It then attaches the bonds table to the report dataset and fills a docket number and
''' amount for each row according to its entry type. The heading, signature caption and recipient
''' text are taken from the rows. LoadImage puts a signature image into the centre row only for bond
''' payments, and then the report opens modally.
''' </summary>
Module modBondReceipt
    Public Sub PrintBondReceipts(Bonds As DataTable)

        Dim ReceiptType = ""
        Dim dsRecordset As New dsPaymentsReport
        Dim SignatureOf = ""
        Dim SignatureOf1 = ""
        Dim ChildsName = ""
        Dim ReceivedFromText = ""

        Try
            dsRecordset.dtCentreDetails.Clear()
            ' The inner join on SuburbGuid means a centre with no matching Classifications row
            ' yields zero rows, which the count check below treats the same as a failed query.
            gblDBConnector.FillDataTable(dsRecordset.dtCentreDetails, "SELECT CentreDetails.*, CentreDetails.ABN as CentreABN, concat_ws(' ',Classifications.Name, Classifications.Text1, Classifications.Text2) AS Address2 FROM CentreDetails INNER JOIN Classifications ON CentreDetails.SuburbGuid = Classifications.ClassificationsGuid")
        Catch ex As Exception
            MsgBox("Centre Details not completed", MsgBoxStyle.OkOnly, "Note")
            Exit Sub
        End Try

        If dsRecordset.dtCentreDetails.Rows.Count = 0 Then
            MsgBox("Centre Details not completed", MsgBoxStyle.OkOnly, "Note")
            Exit Sub
        End If

        GetData("concat_ws(' ',Name, Text1, Text2)", "Classifications", "ClassificationsGuid = '" & dsRecordset.dtCentreDetails.Rows(0)("SuburbGuid") & "'")

        ' Any Bonds table already on the dataset is dropped first so the caller's table can be
        ' added under that name.
        If dsRecordset.Tables.Contains("Bonds") Then dsRecordset.Tables.Remove("Bonds")

        ' The caller's table must not already have a PrintDocketNo column, since Columns.Add
        ' raises on a duplicate name; Amount, by contrast, is added only when absent.
        Bonds.Columns.Add("PrintDocketNo", GetType(String))

        If Not Bonds.Columns.Contains("Amount") Then
            Bonds.Columns.Add("Amount", GetType(Decimal))
        End If

        Bonds.TableName = "Bonds"
        ' Tables.Add also requires that the table belongs to no other DataSet.
        dsRecordset.Tables.Add(Bonds)

        ' The text variables are overwritten on every row, so the report's heading, signature
        ' caption, recipient and child name all come from the last row that sets them; a table
        ' whose last row has type 13 gets the Bond Payment heading for every row.
        For Each tblItem As DataRow In dsRecordset.Tables("Bonds").Rows

            Dim FamilyName = dbNullCheck(gblDBConnector.GetSQLValue("SELECT concat_ws(' ',Families.GuardiansFirstName, Families.GuardiansSurname) as FullName FROM Children INNER JOIN Families ON Children.FamilyGuid = Families.FamilyGuid WHERE Children.ChildrenGuid  = '" & tblItem("ChildGuid") & "'"))
            ChildsName = dbNullCheck(gblDBConnector.GetSQLValue("SELECT Children.Firstname FROM Children WHERE Children.ChildrenGuid  = '" & tblItem("ChildGuid") & "'"))
            Dim Option1 As Long = NumCheck(tblItem("EntryType"))

            ' Types 11 to 14 pick which number column becomes the docket and whether the amount
            ' comes from Bond or Payments; any other type leaves PrintDocketNo as DBNull, Amount
            ' as it was and the label variables unchanged.
            Select Case Option1
                Case Is = 11 'Bond Invoice
                    tblItem("PrintDocketNo") = dbNullCheck(tblItem("BondInvoiceNo"))
                    tblItem("Amount") = tblItem("Bond")
                    ReceiptType = "Bond Invoice"
                    SignatureOf = " "
                    ReceivedFromText = "To:  " & FamilyName

                Case Is = 12 ' Bond Refund
                    tblItem("PrintDocketNo") = dbNullCheck(tblItem("BondRefundNo"))
                    tblItem("Amount") = tblItem("Payments")
                    ReceiptType = "Bond Refund"
                    SignatureOf = "Signature of Guardian Receiving Refund"
                    ReceivedFromText = "Received By:  "

                Case Is = 13 ' Bond Payment
                    tblItem("PrintDocketNo") = dbNullCheck(tblItem("BondPaymentNo"))
                    tblItem("Amount") = tblItem("Payments")
                    ReceiptType = "Bond Payment"
                    SignatureOf = "Signature "
                    ReceivedFromText = "Received From:  " & FamilyName

                Case Is = 14 ' Bond Credit
                    tblItem("PrintDocketNo") = dbNullCheck(tblItem("BondCreditNo"))
                    tblItem("Amount") = tblItem("Bond")
                    ReceiptType = "Bond Credit"
                    SignatureOf = " "
                    ReceivedFromText = "Applied To:   "

            End Select
        Next

        If dsRecordset.dtCentreDetails.Rows.Count > 0 Then
            ' The image is loaded only when a signature path is set and the final receipt type is
            ' Bond Payment, which matches the visibility of DigitalSignature1 below.
            If clsCentreDetails.SigPath.ToString.Length > 0 AndAlso ReceiptType = "Bond Payment" Then
                LoadImage(dsRecordset.dtCentreDetails.Rows(0), "DigitalSignature", clsCentreDetails.SigPath)
            End If
        End If

        Dim report As New crtBondReceipts

        report.SetDataSource(dsRecordset)

        ' Each formula is given a quoted string literal. ReceivedFrom and ChildsName double any
        ' apostrophe, so O'Neil becomes 'O''Neil' and stays one literal.
        report.DataDefinition.FormulaFields("TypeOfReceipt").Text = "'" & ReceiptType & "'"
        report.DataDefinition.FormulaFields("SignatureOf").Text = "'" & SignatureOf & "'"
        report.DataDefinition.FormulaFields("ReceivedFrom").Text = "'" & ReceivedFromText.Replace("'", "''") & "'"

        ' Each suppression flag is the inverse of a type test: the signature shows only for
        ' payments, and the amount due and its label show only for invoices.
        report.GroupHeaderSection2.ReportObjects("DigitalSignature1").ObjectFormat.EnableSuppress = Not (ReceiptType = "Bond Payment")
        report.GroupHeaderSection2.ReportObjects("AmountDue").ObjectFormat.EnableSuppress = Not (ReceiptType = "Bond Invoice")
        report.GroupHeaderSection2.ReportObjects("txtAmountDueLabel").ObjectFormat.EnableSuppress = Not (ReceiptType = "Bond Invoice")

        report.DataDefinition.FormulaFields("ChildsName").Text = "'Child: " & ChildsName.Replace("'", "''") & "'"

        ' ShowDialog blocks until the viewer is closed.
        Dim frm As New frmReportsViewer(report, "Bond Receipts")
        frm.ShowDialog()
    End Sub


    ''' <summary>
    ''' Reads the whole file at FilePath into a byte array and stores it in the named field of the
    ''' row, which must accept a Byte() value.
    ''' </summary>
    Private Sub LoadImage(objDataRow As DataRow, strImageField As String, FilePath As String)

        Try
            ' A missing file is raised as an exception so it goes to the handler below instead of
            ' opening the stream.
            If System.IO.File.Exists(FilePath) = False Then
                Throw New Exception("Image file not found:" & strImageField)
            End If
            Dim fsBinaryFileStream As New System.IO.FileStream(FilePath, IO.FileMode.Open, IO.FileAccess.Read)
            Dim arrbImage() As Byte = Nothing

            ' ReDim takes the upper bound, so Length - 1 sizes the array exactly: a 2048-byte file
            ' gives indices 0 to 2047.
            ReDim arrbImage(CInt(fsBinaryFileStream.Length) - 1)
            fsBinaryFileStream.Read(arrbImage, 0, Convert.ToInt32(fsBinaryFileStream.Length))

            fsBinaryFileStream.Close()
            objDataRow(strImageField) = arrbImage
        Catch ex As Exception
            ' Exceptions from the read end here, and the inner Try discards its own, so LoadImage
            ' never passes a failure back to PrintBondReceipts.
            Try
                Dim oStream As System.IO.Stream = Nothing
                Dim arrbImage() As Byte = Nothing

                ReDim arrbImage(CInt(oStream.Length))
                oStream.Read(arrbImage, 0, Convert.ToInt32(oStream.Length))
                oStream.Close()

                objDataRow(strImageField) = arrbImage
            Catch
            End Try
        End Try

    End Sub

End Module
