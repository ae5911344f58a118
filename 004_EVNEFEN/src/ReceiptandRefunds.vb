' Emails a family a PDF of a single receipt or refund. EmailFamilyReceipt first resets and reloads
' the shared dataset through loadInit, then fills its Receipts table with the chosen document's
' lines. It binds the dataset to the compressed receipt report and sets header formulas from
' centre details. It then exports the PDF to a file from FileManager and mails it to the family's
' first address and, when enabled, the second.
Imports System.IO

Public Class ReceiptandRefunds
    Public Event GiveProgress(ByVal UpToStage As Single, ByVal pbMessage As String)
    Private SelectedWeek As String
    Private ListOfClasses As ListBox
    Private EmailAddess1 As String = ""
    Private EmailAddess2 As String = ""
    Private EmailSubject As String = ""
    Private EmailMessage As String = ""
    ''' <summary>
    ''' Read by EmailFamilyReceipt to decide whether the family's second address is also mailed.
    ''' </summary>
    Private Include2ndEmailAddress As Boolean
    Writeonly Property SingleFamily As String
        Set(value As String)
            SingleFamilyGuid = value
        End Set
    End Property

    Property SW() As String
        Get
            Return SelectedWeek
        End Get
        Set(ByVal value As String)
            SelectedWeek = value
        End Set
    End Property
    WriteOnly Property Email1() As String
        Set(ByVal value As String)
            EmailAddess1 = value
        End Set
    End Property
    WriteOnly Property Email2() As String
        Set(ByVal value As String)
            EmailAddess2 = value
        End Set
    End Property
    WriteOnly Property EmailSub() As String
        Set(ByVal value As String)
            EmailSubject = value
        End Set
    End Property
    WriteOnly Property EmailMess() As String
        Set(ByVal value As String)
            EmailMessage = value
        End Set
    End Property
    WriteOnly Property ChkInclude2ndEmailAddress() As Boolean
        Set(ByVal value As Boolean)
            Include2ndEmailAddress = value
        End Set
    End Property

    Private SingleFamilyGuid As String
    ''' <summary>
    ''' One dataset per instance, reused by every call and emptied by loadInit before each report.
    ''' </summary>
    Private ds As New dsPaymentsReport

    ''' <summary>
    ''' The EmailSubject, EmailMessage and SingleFamilyGuid parameters hide the fields of the same
    ''' names, so the passed values are used here, not those set through the properties.
    ''' ReceiptOrRefund must be "Receipt" or "RefundByRefund"; any other value matches no case and
    ''' leaves SelectQuery empty.
    ''' </summary>
    Public Sub EmailFamilyReceipt(ByVal ReceiptOrRefund As String, ByVal ReceiptNo As Long, ByVal SingleFamilyGuid As String, ByVal EmailSubject As String, ByVal EmailMessage As String)
        ' Must run first: it loads the centre details row read below and empties tables left from
        ' a previous call.
        loadInit()
        Dim SelectQuery As String = ""


        Select Case ReceiptOrRefund
            Case "Receipt"

                SelectQuery = " SELECT Receipt.ReceiptNo, Receipt.ReceiptDate, Receipt.TotalAmount, concat_ws(' ',GuardiansSurname, GuardiansFirstName) AS FamilyName, concat_ws(' ',Surname, Firstname) AS ChildsName, Classifications.Name AS PaymentDescription, AccountTransactions.Amount as ChildAmount, AccountTransactions.Comments  " &
                              "FROM Families INNER JOIN (Classifications INNER JOIN ((AccountTransactions INNER JOIN Receipt ON AccountTransactions.EntryGuid = Receipt.ReceiptGUID) INNER JOIN Children ON AccountTransactions.ChildGuid = Children.ChildrenGuid) ON Classifications.ClassificationsGuid = Receipt.PaymentTypeGuid) ON Families.FamilyGuid = AccountTransactions.FamilyGuid  " &
                              "WHERE AccountTransactions.EntryType  = " & EntryTypes.Payment & String.Format(" and Receipt.ReceiptNo  = {0} ", ReceiptNo) &
                              " ORDER BY Receipt.ReceiptNo "

            Case "RefundByRefund"

                ' Refund columns are aliased to the receipt column names so the same Receipts
                ' table and report layout serve both cases.
                SelectQuery = " SELECT Refunds.RefundNo as ReceiptNo, Refunds.RefundDate as ReceiptDate, Refunds.TotalAmount, concat_ws(' ',GuardiansSurname, GuardiansFirstName) AS FamilyName, concat_ws(' ',Surname, Firstname) AS ChildsName, Classifications.Name AS PaymentDescription, AccountTransactions.Amount as ChildAmount, AccountTransactions.Comments  " &
                              "FROM Families INNER JOIN (Classifications INNER JOIN ((AccountTransactions INNER JOIN Refunds ON AccountTransactions.EntryGuid = Refunds.RefundsGuid) INNER JOIN Children ON AccountTransactions.ChildGuid = Children.ChildrenGuid) ON Classifications.ClassificationsGuid = Refunds.RefundTypeGuid) ON Families.FamilyGuid = AccountTransactions.FamilyGuid  " &
                              "WHERE AccountTransactions.EntryType  = " & EntryTypes.PaymentRefund & String.Format(" and Refunds.RefundNo   = {0} ", ReceiptNo) &
                              " ORDER BY Refunds.RefundNo "
        End Select


        gblDBConnector.FillDataTable(ds.Receipts, SelectQuery)

        Dim rptReport As CrystalDecisions.CrystalReports.Engine.ReportDocument = New crtReceiptsCompressed
        rptReport.SetDataSource(ds)
        ' Row 0 exists only if CentreDetails returned a row; an empty table makes this line throw.
        Dim centreSuburbGuid As String = dbNullCheck(ds.dtCentreDetails.Rows(0)("SuburbGuid"))
        Dim Suburb As String = ""
        ' A string comparison, true for any non-empty centreSuburbGuid.
        If centreSuburbGuid > "" Then
            Dim drSuburb As DataRow = GetSuburbByGuid(centreSuburbGuid)
            If drSuburb IsNot Nothing Then
                Suburb = drSuburb("Name").ToString
                Suburb &= "   " & drSuburb("Text1").ToString
                Suburb &= "   " & drSuburb("Text2").ToString
            End If
        End If

        ' Formula text is a quoted string literal, so receipt 1042 becomes '1042'; the suburb
        ' doubles any apostrophe so it stays inside its quotes.
        rptReport.DataDefinition.FormulaFields("txtReceiptNo").Text = "'" & ReceiptNo & "'"
        rptReport.DataDefinition.FormulaFields("Suburb").Text = "'" & Suburb.Replace("'", "''") & "'"
        rptReport.DataDefinition.FormulaFields("RegCareNo").Text = "'ServiceID: " & clsCentreDetails.CCSServiceID & "'"
        rptReport.DataDefinition.FormulaFields("CentreABN2").Text = "'ABN:      " & clsCentreDetails.CentreABN & "'"
        Dim dtFamily As DataTable
        ' Backslashes and apostrophes in the GUID are escaped before it goes inside the quoted SQL
        ' literal; Nothing is treated as an empty string.
        dtFamily = gblDBConnector.GetDataTable(" Select Families.GuardiansSurname, Families.GuardiansFirstname, Families.Email, Families.Email2, Families.GuardiansHomePhone, Families.GuardiansMobilePhone  " &
                                               " From Families " &
                                               String.Format(" Where FamilyGuid = '{0}'", If(SingleFamilyGuid, "").Replace("\", "\\").Replace("'", "''")))

        Dim PDFfileName As String = ""
        ' FirstOrDefault returns Nothing when no family matches, and indexing it then throws.
        ' Apostrophes are dropped, so surname "O'Neil" and first name "Jo" give "ONeil_Jo_"
        ' followed by today's date as yyyyMMdd and ".PDF".
        PDFfileName &= String.Format("{0}_", dtFamily.Select().FirstOrDefault()("GuardiansSurname").ToString.Replace("'", ""))
        PDFfileName &= String.Format("{0}_", dtFamily.Select().FirstOrDefault()("GuardiansFirstname").ToString.Replace("'", ""))
        PDFfileName &= String.Format("{0:yyyyMMdd}.PDF", Date.Today)

        Dim FamilyEmailAddess1 As String = String.Format("{0}", dtFamily.Select().FirstOrDefault()("Email").ToString)
        Dim PDFDiskFileDestinationOptions As New CrystalDecisions.Shared.DiskFileDestinationOptions
        Dim myPDFFormatOptions As New CrystalDecisions.Shared.PdfRtfWordFormatOptions

        ' The file's full path is both the export destination and the mail attachment, so the
        ' export must finish before SendMail runs.
        Dim rf As IO.FileInfo = FileManager.Instance.CreateReceiptFile(PDFfileName)
        PDFDiskFileDestinationOptions.DiskFileName = rf.FullName
        With rptReport.ExportOptions
            .ExportDestinationType = CrystalDecisions.Shared.ExportDestinationType.DiskFile
            .ExportFormatType = CrystalDecisions.Shared.ExportFormatType.PortableDocFormat
            .DestinationOptions = PDFDiskFileDestinationOptions
            .FormatOptions = myPDFFormatOptions
        End With
        rptReport.Export()
        ' A failed send is shown in a message box and does not stop the method, so the second
        ' address is still tried and the report still closed.
        Try
            ' Apostrophes are removed from the subject and message; the first address is tried
            ' even if it is blank.
            SendMail(clsCentreDetails.EmailAddress, FamilyEmailAddess1, EmailSubject.Replace("'", ""), EmailMessage.Replace("'", ""), {rf.FullName}, {})
            ' Progress is reported only when this send succeeds; DoEvents lets pending UI messages
            ' run.
            RaiseEvent GiveProgress(4, "Email Sent")
            My.Application.DoEvents()
        Catch ex As Exception
            MsgBox(ex.Message, , "Gaurdian Email Failed")
        End Try
        Dim FamilyEmailAddess2 As String = String.Format("{0}", dtFamily.Select().FirstOrDefault()("Email2").ToString)

        ' And does not short-circuit, so both conditions are evaluated; the second address is
        ' mailed only when it is non-blank after trimming and the flag is set, and no progress
        ' event follows it.
        If FamilyEmailAddess2.Trim.Length > 0 And Include2ndEmailAddress Then
            Try
                SendMail(clsCentreDetails.EmailAddress, FamilyEmailAddess2, EmailSubject.Replace("'", ""), EmailMessage.Replace("'", ""), {rf.FullName}, {})
            Catch ex As Exception
                MsgBox(ex.Message, , "Partner Email Failed")
            End Try
        End If
        ' Closed and disposed only after both sends, whatever their outcome.
        rptReport.Close()
        rptReport.Dispose()

    End Sub
    ''' <summary>
    ''' Reads the file at FilePath into a byte array stored in the named column of the row. A
    ''' missing file raises an exception naming the field, caught by the outer Catch; any error in
    ''' the fallback branch is swallowed, leaving the row unchanged.
    ''' </summary>
    Private Sub LoadImage(ByVal objDataRow As DataRow, ByVal strImageField As String, ByVal FilePath As String)
        Dim imageStream As Stream
        Try

            If Not System.IO.File.Exists(FilePath) Then Throw New Exception("Image file not found:" & strImageField)
            Dim fs As New FileStream(FilePath, FileMode.Open, FileAccess.Read)
            Dim ImageBytes() As Byte = Nothing
            ReDim ImageBytes(fs.Length)
            fs.Read(ImageBytes, 0, Convert.ToInt32(fs.Length))
            fs.Close()
            objDataRow(strImageField) = ImageBytes
        Catch ex As Exception
            Try
                Dim ImageBytes1() As Byte = Nothing
                ReDim ImageBytes1(imageStream.Length)
                imageStream.Read(ImageBytes1, 0, Convert.ToInt32(imageStream.Length))
                imageStream.Close()
                objDataRow(strImageField) = ImageBytes1
            Catch ex1 As Exception
            End Try
        End Try
    End Sub
    ''' <summary>
    ''' Clears the five report tables so rows from an earlier call do not pile up, reloads all
    ''' centre details and adds one blank ReportData row.
    ''' </summary>
    Private Sub loadInit()
        ds.dtCentreDetails.Clear()
        ds.Receipts.Clear()
        ds.PaymentSummary.Clear()
        ds.Classification.Clear()
        ds.ReportData.Clear()
        Dim dr As dsPaymentsReport.ReportDataRow
        gblDBConnector.FillDataTable(ds.dtCentreDetails, "select * from CentreDetails")
        dr = ds.ReportData.NewRow
        ds.ReportData.AddReportDataRow(dr)
        ' Only classifications of the payment, payment refund and bank name types are loaded, with
        ' Name renamed to Description.
        gblDBConnector.FillDataTable(ds.Classification, "select ID, Name as Description from Classifications where (TypeID = " & TypeOfClassification.PaymentType & " or TypeID = " & TypeOfClassification.PaymentRefundType & " or TypeID = " & TypeOfClassification.BankNameType & ")")
    End Sub

End Class
