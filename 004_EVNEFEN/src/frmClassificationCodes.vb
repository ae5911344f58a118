' Maintains the lookup codes stored in the Classifications table, where each code belongs to a
' category identified by a numeric TypeID. Selecting a category name in the list box maps it to a
' TypeOfClassification value. LoadData then fills one shared DataSet table with that type's
' visible rows, and SelectClassification shows and relabels the grid columns that apply to it. The
' add and edit buttons open a modal dialog for the type, passing the same DataSet and, for edit,
' the selected row. Delete hides a row by clearing its Visible flag, writes the DataSet back and
' reloads. CheckClassificationDefaults is called for a type on Ctrl+S, from the sample button, and
' whenever a load finds no visible rows.
Imports MySql.Data.MySqlClient

''' <summary>
''' The category names in lbClassificationType are matched as literal strings in five separate
''' Select Case blocks: ProcessCmdKey, ClassificationChanged, btnAddClass_Click, btnEditClass_Click
''' and btnDeleteClass_Click. Renaming or adding a list item therefore needs a matching edit in each
''' block that should react to it.
''' </summary>
Public Class frmClassificationCodes
    ''' <summary>
    ''' Holds at most one table at a time, named Classifications, for the type currently shown.
    ''' LoadData clears and refills it. It is handed to each dialog opened by AddClicked and
    ''' EditClicked, and the delete handler writes it back through a data adapter.
    ''' </summary>
    Private ds As New DataSet

    ''' <summary>
    ''' The table last loaded by LoadData. It is both the grid's DataSource and the only table in
    ''' ds, so changes made through either reference act on the same rows.
    ''' </summary>
    Private classDataTable As DataTable

    Public Sub New()
        InitializeComponent()
    End Sub

    ''' <summary>
    ''' Intercepts Ctrl+S and, depending on the selected category, runs CheckClassificationDefaults
    ''' for the matching type. Most categories ask with a Yes/No box first. Reasons for Session
    ''' Changes and State Funding run without asking, and Suburbs only shows an explanation.
    ''' </summary>
    Protected Overrides Function ProcessCmdKey(ByRef msg As System.Windows.Forms.Message, ByVal keyData As System.Windows.Forms.Keys) As Boolean
        ' The comparison is exact, so only Ctrl+S with no other modifier matches. Ctrl+Shift+S
        ' produces a different keyData value and goes straight to the base call.
        If keyData = (Keys.S Or Keys.Control) Then
            ' With nothing selected, CStr(Nothing) gives an empty string, which matches no case,
            ' so Ctrl+S then does nothing beyond the base call.
            Select Case CStr(lbClassificationType.SelectedItem)
                Case "Absence Codes"
                Case "Age Groups"
                    ' The prompt repeats the list text, so for Age Groups it reads "Would you Like
                    ' to Create Sample Codes for Age Groups". Only a Yes answer calls
                    ' CheckClassificationDefaults, with the type that matches that text.
                    If MsgBox("Would you Like to Create Sample Codes for " & CStr(lbClassificationType.SelectedItem), MsgBoxStyle.YesNo, "Sample Codes") = MsgBoxResult.Yes Then
                        CheckClassificationDefaults(TypeOfClassification.AgeGroupType)
                    End If
                Case "Bank Details"
                    If MsgBox("Would you Like to Create Sample Codes for " & CStr(lbClassificationType.SelectedItem), MsgBoxStyle.YesNo, "Sample Codes") = MsgBoxResult.Yes Then
                        CheckClassificationDefaults(TypeOfClassification.BankNameType)
                    End If
                Case "Bonds"
                    If MsgBox("Would you Like to Create Sample Codes for " & CStr(lbClassificationType.SelectedItem), MsgBoxStyle.YesNo, "Sample Codes") = MsgBoxResult.Yes Then
                        CheckClassificationDefaults(TypeOfClassification.BondType)
                    End If
                Case "Bond Refunds"
                    If MsgBox("Would you Like to Create Sample Codes for " & CStr(lbClassificationType.SelectedItem), MsgBoxStyle.YesNo, "Sample Codes") = MsgBoxResult.Yes Then
                        CheckClassificationDefaults(TypeOfClassification.BondRefundType)
                    End If
                Case "Employee Departments"
                Case "Employee Qualifications"
                Case "Excursions"
                    If MsgBox("Would you Like to Create Sample Codes for " & CStr(lbClassificationType.SelectedItem), MsgBoxStyle.YesNo, "Sample Codes") = MsgBoxResult.Yes Then
                        CheckClassificationDefaults(TypeOfClassification.ExcursionType)
                    End If
                Case "Immunisations"
                    If MsgBox("Would you Like to Create Sample Codes for " & CStr(lbClassificationType.SelectedItem), MsgBoxStyle.YesNo, "Sample Codes") = MsgBoxResult.Yes Then
                        CheckClassificationDefaults(TypeOfClassification.ImmunisationType)
                    End If
                Case "Payments"
                    If MsgBox("Would you Like to Create Sample Codes for " & CStr(lbClassificationType.SelectedItem), MsgBoxStyle.YesNo, "Sample Codes") = MsgBoxResult.Yes Then
                        CheckClassificationDefaults(TypeOfClassification.PaymentType)
                    End If
                Case "Payment Refunds"
                    If MsgBox("Would you Like to Create Sample Codes for " & CStr(lbClassificationType.SelectedItem), MsgBoxStyle.YesNo, "Sample Codes") = MsgBoxResult.Yes Then
                        CheckClassificationDefaults(TypeOfClassification.PaymentRefundType)
                    End If
                Case "Religion"
                    If MsgBox("Would you Like to Create Sample Codes for " & CStr(lbClassificationType.SelectedItem), MsgBoxStyle.YesNo, "Sample Codes") = MsgBoxResult.Yes Then
                        CheckClassificationDefaults(TypeOfClassification.ReligionType)
                    End If
                Case "Bus Runs"
                Case "Surcharges"
                    If MsgBox("Would you Like to Create Sample Codes for " & CStr(lbClassificationType.SelectedItem), MsgBoxStyle.YesNo, "Sample Codes") = MsgBoxResult.Yes Then
                        CheckClassificationDefaults(TypeOfClassification.SurchargeType)
                    End If
                Case "Surcharge Credits"
                Case "Suburbs"
                    ' No defaults are offered for Suburbs from this key. The message is
                    ' informational only and calls nothing.
                    MsgBox("No Sample Codes for Suburbs " & vbCrLf & "New Suburbs are created from Family screen" & vbCrLf & "when a new Suburb is entered.", MsgBoxStyle.OkOnly, "Sample Codes")
                Case "Waiting List Priorities"
                    If MsgBox("Would you Like to Create Sample Codes for " & CStr(lbClassificationType.SelectedItem), MsgBoxStyle.YesNo, "Sample Codes") = MsgBoxResult.Yes Then
                        CheckClassificationDefaults(TypeOfClassification.WaitingListPriorityType)
                    End If
                Case "Schools"
                Case "Reasons for Session Changes"
                    ' Unlike the prompted cases above, these two call CheckClassificationDefaults
                    ' as soon as Ctrl+S is pressed.
                    CheckClassificationDefaults(TypeOfClassification.ReasonsForSessionChanges)
                Case "State Funding"
                    CheckClassificationDefaults(TypeOfClassification.StateFunding)
            End Select
        End If
        ' The base call runs after any handling above and its result is returned. This method
        ' therefore never marks Ctrl+S as consumed on its own, and the base form's normal key
        ' processing still takes place.
        Return MyBase.ProcessCmdKey(msg, keyData)
    End Function

    ''' <summary>
    ''' Every change of list selection reloads the grid and reshapes its columns through
    ''' ClassificationChanged.
    ''' </summary>
    Private Sub lbClassificationType_SelectedIndexChanged(sender As Object, e As EventArgs) Handles lbClassificationType.SelectedIndexChanged
        ClassificationChanged()
    End Sub

    ''' <summary>
    ''' Translates the list box text into a TypeOfClassification for SelectClassification. The
    ''' strings must match the list items' text exactly. Text that matches no case, including the
    ''' empty string when nothing is selected, leaves the grid as it was.
    ''' </summary>
    Private Sub ClassificationChanged()

        Select Case CStr(lbClassificationType.SelectedItem)
            Case "Additional Fee"
                SelectClassification(TypeOfClassification.AdditionalFee)
            Case "Absence Codes"
                SelectClassification(TypeOfClassification.AbsencesType)
            Case "Age Groups"
                SelectClassification(TypeOfClassification.AgeGroupType)
            Case "Bank Details"
                SelectClassification(TypeOfClassification.BankNameType)
            Case "Bonds"
                SelectClassification(TypeOfClassification.BondType)
            Case "Bond Refunds"
                SelectClassification(TypeOfClassification.BondRefundType)
            Case "Child Groups"
                SelectClassification(TypeOfClassification.ChildGroups)
            Case "Excursions"
                SelectClassification(TypeOfClassification.ExcursionType)
            Case "Immunisations"
                SelectClassification(TypeOfClassification.ImmunisationType)
            Case "Payments"
                SelectClassification(TypeOfClassification.PaymentType)
            Case "Reasons for Session Changes"
                SelectClassification(TypeOfClassification.ReasonsForSessionChanges)
            Case "Payment Refunds"
                SelectClassification(TypeOfClassification.PaymentRefundType)
            Case "Religion"
                SelectClassification(TypeOfClassification.ReligionType)
            Case "Bus Runs"
                SelectClassification(TypeOfClassification.BusRunType)
            Case "Surcharges"
                SelectClassification(TypeOfClassification.SurchargeType)
            Case "Employee Departments"
                SelectClassification(TypeOfClassification.EmployeeDepartments)
            Case "Employee Qualifications"
                SelectClassification(TypeOfClassification.EmployeeQualifications)
            Case "Surcharge Credits"
                SelectClassification(TypeOfClassification.SurchargeCreditType)
            Case "Suburbs"
                SelectClassification(TypeOfClassification.SuburbNamesType)
            Case "Waiting List Priorities"
                SelectClassification(TypeOfClassification.WaitingListPriorityType)
            Case "Schools"
                SelectClassification(TypeOfClassification.SchoolsType)
            Case "State Funding"
                SelectClassification(TypeOfClassification.StateFunding)
            Case Else
        End Select
    End Sub

    ''' <summary>
    ''' Loads the rows for ct first, then sets column visibility and headers. The Code header, Code
    ''' width and Description width are reset at the top of every call because the Immunisation and
    ''' Waiting List cases change them. Without the reset, switching from Immunisations to another
    ''' type would keep the "Display Order" header and the 120 width.
    ''' </summary>
    Private Sub SelectClassification(ct As TypeOfClassification)
        LoadData(ct)
        Code.HeaderText = "Code"
        Code.Width = 80
        Description.Width = 200

        ' Most cases set each optional column's Visible flag one by one, so what is shown follows
        ' the chosen type rather than the one selected before. Text1 and Text2 are generic columns
        ' that carry a different field per type. Each case that shows them also sets their header
        ' text.
        Select Case ct

            Case TypeOfClassification.PaymentType
                IncludesGST.Visible = False
                Me.CCSEligible.Visible = False
                Counted.Visible = False
                Text1.Visible = False
                Text2.Visible = False
                Code.Visible = True
                Maximum.Visible = False
                Comments.Visible = False

            Case TypeOfClassification.AdditionalFee
                ' Type 21
                Me.Amt.Visible = True
                IncludesGST.Visible = False
                Me.CCSEligible.Visible = False
                Counted.Visible = False
                Text1.Visible = False
                Text2.Visible = False
                Code.Visible = True
                Maximum.Visible = False
                Comments.Visible = False

            Case TypeOfClassification.ReligionType
                ' Type 2
                Me.Amt.Visible = False
                IncludesGST.Visible = False
                Me.CCSEligible.Visible = False
                Counted.Visible = False
                Text1.Visible = False
                Text2.Visible = False
                Code.Visible = True
                Maximum.Visible = False
                Comments.Visible = False

            Case TypeOfClassification.BankNameType
                ' Type 7 
                Me.Amt.Visible = False
                IncludesGST.Visible = False
                Me.CCSEligible.Visible = False
                Counted.Visible = False
                Text1.Visible = False
                Text2.Visible = False
                Code.Visible = True
                Maximum.Visible = False
                Comments.Visible = False

            Case TypeOfClassification.SchoolsType
                ' Type 9
                Me.Amt.Visible = False
                IncludesGST.Visible = False
                Me.CCSEligible.Visible = False
                Counted.Visible = False
                Text1.Visible = False
                Text2.Visible = False
                Code.Visible = True
                Maximum.Visible = False
                Comments.Visible = False

            Case TypeOfClassification.AgeGroupType
                ' Type 16
                Me.Amt.Visible = False
                IncludesGST.Visible = False
                Me.CCSEligible.Visible = False
                Counted.Visible = False
                ' Text1 is reused for a per-type field, so its header is relabelled whenever it is
                ' shown. The same column reads "Pickup Time" for Bus Runs, "State" for Suburbs and
                ' "Age" for Immunisations.
                Text1.Visible = True
                Text1.HeaderText = "Children Per 1 Staff"
                Text2.Visible = False
                Code.Visible = True
                Maximum.Visible = False
                Comments.Visible = False

            Case TypeOfClassification.SurchargeType
                ' Type 4
                Me.Amt.Visible = True
                IncludesGST.Visible = False
                Me.CCSEligible.Visible = False
                Counted.Visible = False
                Text1.Visible = False
                Text2.Visible = False
                Code.Visible = True
                Maximum.Visible = False
                Comments.Visible = False

            Case TypeOfClassification.AbsencesType
                ' Type 8
                Me.Amt.Visible = False
                IncludesGST.Visible = False
                Me.CCSEligible.Visible = False
                ' Absence Codes is the only case here that shows the Counted column.
                Counted.Visible = True
                Text1.Visible = False
                Text2.Visible = False
                Code.Visible = True
                Maximum.Visible = False
                Comments.Visible = False

            Case TypeOfClassification.BusRunType
                ' Type 19
                Me.Amt.Visible = True
                IncludesGST.Visible = False
                Me.CCSEligible.Visible = False
                Counted.Visible = False
                ' Bus Runs show Amt, Text1 (relabelled "Pickup Time") and Comments together.
                Text1.Visible = True
                Text2.Visible = False
                Text1.HeaderText = "Pickup Time"
                Code.Visible = True
                Maximum.Visible = False
                Comments.Visible = True

            Case TypeOfClassification.ExcursionType
                ' Type  11
                Me.Amt.Visible = True
                IncludesGST.Visible = False
                Me.CCSEligible.Visible = False
                Counted.Visible = False
                Text1.Visible = False
                Text2.Visible = False
                Code.Visible = True
                ' Excursions is the only case that shows Maximum, alongside Amt and Comments.
                Maximum.Visible = True
                Comments.Visible = True

            Case TypeOfClassification.SuburbNamesType
                ' Type 14
                Me.Amt.Visible = False
                IncludesGST.Visible = False
                Me.CCSEligible.Visible = False
                Counted.Visible = False
                Text1.Visible = True
                Text2.Visible = True
                Text1.HeaderText = "State"
                Text2.HeaderText = "Postcode"
                ' Suburbs is the only type that hides Code, and the only one that shows Text2. The
                ' two Text columns carry State and Postcode instead.
                Code.Visible = False
                Maximum.Visible = False
                Comments.Visible = False

            Case TypeOfClassification.ImmunisationType
                ' Type 15
                Me.Amt.Visible = False
                IncludesGST.Visible = False
                Me.CCSEligible.Visible = False
                Counted.Visible = False
                Text1.Visible = True
                Text1.HeaderText = "Age"
                ' DisplayIndex 1 moves the Age column to the second display position. No other
                ' case in this form assigns a DisplayIndex.
                Text1.DisplayIndex = 1
                Text2.Visible = False
                Code.Visible = True
                ' For Immunisations and Waiting List Priorities, Code is shown as a display order.
                ' This is why LoadData sorts these two types by Code instead of Name. The column
                ' is widened to 120 to fit the longer header.
                Code.HeaderText = "Display Order"
                Code.Width = 120
                Maximum.Visible = False
                Comments.Visible = False

            Case TypeOfClassification.WaitingListPriorityType
                ' Type 10
                Me.Amt.Visible = False
                IncludesGST.Visible = False
                Me.CCSEligible.Visible = False
                Counted.Visible = False
                Text1.Visible = False
                Text2.Visible = False
                Code.Visible = True
                Code.HeaderText = "Display Order"
                Code.Width = 120
                ' Waiting List Priorities also widen Description to 400. The reset at the top of
                ' this method puts it back to 200 for the next type.
                Description.Width = 400
                Maximum.Visible = False
                Comments.Visible = False

            Case TypeOfClassification.ReasonsForSessionChanges
                ' Type 20
                Me.Amt.Visible = False
                IncludesGST.Visible = False
                Me.CCSEligible.Visible = False
                Counted.Visible = False
                Text1.Visible = False
                Text2.Visible = False
                Code.Visible = True
                Maximum.Visible = False
                ' Reasons for Session Changes show Comments next to the code and description.
                Comments.Visible = True

            ' Surcharge Credits and Payment Refunds share one case, so they always get an
            ' identical column layout.
            Case TypeOfClassification.SurchargeCreditType, TypeOfClassification.PaymentRefundType
                ' Type 12
                Me.Amt.Visible = False
                IncludesGST.Visible = False
                Me.CCSEligible.Visible = False
                Counted.Visible = False
                Text1.Visible = False
                Text2.Visible = False
                Code.Visible = True
                Maximum.Visible = False
                Comments.Visible = False

            Case TypeOfClassification.BondType
                ' Type 17
                Me.Amt.Visible = False
                IncludesGST.Visible = False
                Me.CCSEligible.Visible = False
                Counted.Visible = False
                Text1.Visible = False
                Text2.Visible = False
                Code.Visible = True
                Maximum.Visible = False
                Comments.Visible = False

            Case TypeOfClassification.BondRefundType
                ' Type 18
                Me.Amt.Visible = False
                IncludesGST.Visible = False
                Me.CCSEligible.Visible = False
                Counted.Visible = False
                Text1.Visible = False
                Text2.Visible = False
                Code.Visible = True
                Maximum.Visible = False
                Comments.Visible = False

            Case TypeOfClassification.EmployeeDepartments
                ' Type 22 
                Me.Amt.Visible = False
                IncludesGST.Visible = False
                Me.CCSEligible.Visible = False
                Counted.Visible = False
                Text1.Visible = False
                Text2.Visible = False
                Code.Visible = True
                Maximum.Visible = False
                Comments.Visible = False

            Case TypeOfClassification.EmployeeQualifications
                ' Type 25 
                Me.Amt.Visible = False
                IncludesGST.Visible = False
                Me.CCSEligible.Visible = False
                Counted.Visible = False
                Text1.Visible = False
                Text2.Visible = False
                Code.Visible = True
                Maximum.Visible = False
                Comments.Visible = False

            Case TypeOfClassification.ChildGroups
                ' Type 23
                Me.Amt.Visible = False
                IncludesGST.Visible = False
                Me.CCSEligible.Visible = False
                Counted.Visible = False
                Text1.Visible = False
                Text2.Visible = False
                Code.Visible = True
                Maximum.Visible = False
                Comments.Visible = False

            Case TypeOfClassification.StateFunding
                ' Type 24 
                Me.Amt.Visible = True
                IncludesGST.Visible = False
                Me.CCSEligible.Visible = False
                Counted.Visible = False
                Text1.Visible = False
                Text2.Visible = False
                Code.Visible = True
                Maximum.Visible = False
                Comments.Visible = False

            Case TypeOfClassification.SubsidyType, TypeOfClassification.BookingCategoryType

        End Select
    End Sub

    ''' <summary>
    ''' Reads the visible rows of one type into a new table, places it in ds as Classifications and
    ''' binds it to the grid. For a type whose numeric value is 9, neither of the two Code-ordered
    ''' types, the query is "Select * from Classifications where TypeID = 9 and Visible = true
    ''' order by Name".
    ''' </summary>
    Private Sub LoadData(ct As TypeOfClassification)
        ' ct is concatenated as its underlying number. The Visible = true filter excludes rows
        ' hidden by the delete handler, so those rows never reach the grid or the dialogs.
        Dim sql As String = "Select * from Classifications where TypeID = " & ct & " and Visible = true "
        ' These two types use Code as a display order (see SelectClassification), so their rows
        ' are sorted by Code. All other types are sorted alphabetically by Name.
        If ct = TypeOfClassification.ImmunisationType Or ct = TypeOfClassification.WaitingListPriorityType Then
            sql &= " order by Code"
        Else
            sql &= " order by Name"
        End If

        ' A DataSet refuses a second table with the same name and throws a DuplicateNameException.
        ' The previous Classifications table must therefore be removed before the new one is
        ' added.
        ds.Tables.Clear()

        ' gblDBConnector returns a new table for the query text built above.
        classDataTable = gblDBConnector.GetDataTable(sql)

        ' The name must stay Classifications, because the delete handler writes ds back through an
        ' adapter built for that table name.
        classDataTable.TableName = "Classifications"
        ds.Tables.Add(classDataTable)

        ' An empty result gives CheckClassificationDefaults a chance to add default rows for this
        ' type. The same query is then run again so any rows it added appear. If it adds none, the
        ' grid binds to the second, still empty, table.
        If classDataTable.Rows.Count = 0 Then
            CheckClassificationDefaults(ct)

            ds.Tables.Clear()
            classDataTable = gblDBConnector.GetDataTable(sql)

            classDataTable.TableName = "Classifications"
            ds.Tables.Add(classDataTable)

        End If

        ' With auto-generation off, the grid keeps only the columns defined on the form, such as
        ' Code, Description, Amt and Text1. Those are the columns SelectClassification shows and
        ' hides. No extra column is added for each field the SELECT * returns.
        DataGridView1.AutoGenerateColumns = False
        ' Because the source is a DataTable, each grid row's DataBoundItem is a DataRowView.
        ' EditClicked and the delete handler rely on this when they cast it to reach the
        ' underlying DataRow.
        DataGridView1.DataSource = classDataTable


    End Sub

    ''' <summary>
    ''' Maps the list text to a type for AddClicked. Text that matches no case opens nothing.
    ''' </summary>
    Private Sub btnAddClass_Click(sender As Object, e As EventArgs) Handles btnAddClass.Click
        Select Case CStr(lbClassificationType.SelectedItem)
            Case "Additional Fee"
                AddClicked(TypeOfClassification.AdditionalFee)
            Case "Payments"
                AddClicked(TypeOfClassification.PaymentType)
            Case "Payment Refunds"
                AddClicked(TypeOfClassification.PaymentRefundType)
            Case "Surcharges"
                AddClicked(TypeOfClassification.SurchargeType)
            Case "Surcharge Credits"
                AddClicked(TypeOfClassification.SurchargeCreditType)
            Case "Bank Details"
                AddClicked(TypeOfClassification.BankNameType)
            Case "Religion"
                AddClicked(TypeOfClassification.ReligionType)
            Case "Absence Codes"
                AddClicked(TypeOfClassification.AbsencesType)
            Case "Bus Runs"
                AddClicked(TypeOfClassification.BusRunType)
            Case "Suburbs"
                AddClicked(TypeOfClassification.SuburbNamesType)
            Case "Immunisations"
                AddClicked(TypeOfClassification.ImmunisationType)
            Case "Waiting List Priorities"
                AddClicked(TypeOfClassification.WaitingListPriorityType)
            Case "Age Groups"
                AddClicked(TypeOfClassification.AgeGroupType)
            Case "Bonds"
                AddClicked(TypeOfClassification.BondType)
            Case "Bond Refunds"
                AddClicked(TypeOfClassification.BondRefundType)
            Case "Excursions"
                AddClicked(TypeOfClassification.ExcursionType)
            Case "Schools"
                AddClicked(TypeOfClassification.SchoolsType)
            Case "Reasons for Session Changes"
                AddClicked(TypeOfClassification.ReasonsForSessionChanges)
            Case "Employee Departments"
                AddClicked(TypeOfClassification.EmployeeDepartments)
            Case "Employee Qualifications"
                AddClicked(TypeOfClassification.EmployeeQualifications)
            Case "Child Groups"
                AddClicked(TypeOfClassification.ChildGroups)
            Case "State Funding"
                AddClicked(TypeOfClassification.StateFunding)
        End Select
    End Sub

    ''' <summary>
    ''' Opens the add dialog for the type as a modal window, passing ds without a row. EditClicked
    ''' opens the same dialog classes but also passes the selected row. The grid is bound to the
    ''' table inside ds, so the dialog works against the same data the grid displays.
    ''' </summary>
    Private Sub AddClicked(ct As TypeOfClassification)

        Select Case ct
            ' Additional Fee goes through a shared OpenDialog call instead of a form created and
            ' disposed here. Nothing as the row is the add-mode counterpart of the row EditClicked
            ' passes.
            Case TypeOfClassification.AdditionalFee
                ' Type 21
                frmAdditionalFee.OpenDialog(ds, Nothing)

            Case TypeOfClassification.PaymentType
                ' A form shown with ShowDialog is not disposed when it closes. Each case therefore
                ' calls Dispose once ShowDialog returns.
                Dim payCode As New frmPaymentCodes(ds)
                payCode.ShowDialog()

                payCode.Dispose()

            Case TypeOfClassification.PaymentRefundType
                ' Type 13
                Dim payRefund As New frmPaymentRefundCodes(ds)
                payRefund.ShowDialog()
                payRefund.Dispose()

            Case TypeOfClassification.SurchargeCreditType
                ' Type 12
                Dim surCreditCode As New frmSurchargeCreditCodes(ds)
                surCreditCode.ShowDialog()
                surCreditCode.Dispose()

            Case TypeOfClassification.SurchargeType
                ' Type 4
                Dim sur As New frmSurchargeCodes(ds)
                sur.ShowDialog()
                sur.Dispose()

            Case TypeOfClassification.BankNameType
                ' Type 7 
                Dim bd As New frmBankDetails(ds)
                bd.ShowDialog()
                bd.Dispose()

            Case TypeOfClassification.ReligionType
                ' Type 2
                Dim rel As New frmReligion(ds)
                rel.ShowDialog()
                rel.Dispose()

            Case TypeOfClassification.AbsencesType
                ' Type 8
                Dim ac As New frmAbsenceCode(ds)
                ac.ShowDialog()
                ac.Dispose()

            Case TypeOfClassification.BusRunType
                ' Type 19
                Dim bus As New frmBusRuns(ds)
                bus.ShowDialog()
                bus.Dispose()

            Case TypeOfClassification.SuburbNamesType
                ' Type 14
                Dim suburbs As New frmSuburb(ds)
                suburbs.ShowDialog()
                suburbs.Dispose()

            Case TypeOfClassification.ImmunisationType
                ' Type 15
                Dim Immunisation As New frmImmunisation(ds)
                Immunisation.ShowDialog()
                Immunisation.Dispose()

            Case TypeOfClassification.WaitingListPriorityType
                ' Type 10
                Dim wlp As New frmWaitingListPriority(ds)
                wlp.ShowDialog()
                wlp.Dispose()


            Case TypeOfClassification.AgeGroupType
                ' Type 16
                Dim ag As New frmAgeGroups(ds)
                ag.ShowDialog()
                ag.Dispose()

            Case TypeOfClassification.BondType
                ' Type 17
                Dim bond As New frmBondCodes(ds)
                bond.ShowDialog()
                bond.Dispose()

            Case TypeOfClassification.BondRefundType
                ' Type 18
                Dim br As New frmBondRefundCodes(ds)
                br.ShowDialog()
                br.Dispose()

            Case TypeOfClassification.ExcursionType
                ' Type  11
                Dim exc As New frmExcursions(ds)
                exc.ShowDialog()
                exc.Dispose()

            Case TypeOfClassification.SchoolsType
                ' Type 9
                Dim school As New frmSchools(ds)
                school.ShowDialog()
                school.Dispose()

            Case TypeOfClassification.ReasonsForSessionChanges
                ' Type 20
                Dim rfsc As New frmReasonsForSessionChanges(ds)
                rfsc.ShowDialog()
                rfsc.Dispose()

            Case TypeOfClassification.EmployeeDepartments
                ' Type 22 
                Dim ed As New frmStaffDepartments(ds)
                ed.ShowDialog()
                ed.Dispose()

            ' This case reuses the name ed from the Employee Departments case. That compiles
            ' because each Case block has its own scope.
            Case TypeOfClassification.EmployeeQualifications
                ' Type 25 
                Dim ed As New frmStaffQualifications(ds)
                ed.ShowDialog()
                ed.Dispose()

            Case TypeOfClassification.ChildGroups
                ' Type 23
                Dim cg As New frmChildGroups(ds)
                cg.ShowDialog()
                cg.Dispose()

            Case TypeOfClassification.StateFunding
                ' Type 24 
                Dim sf As New frmStateFundingCodes(ds)
                sf.ShowDialog()
                sf.Dispose()

            Case TypeOfClassification.SubsidyType, TypeOfClassification.BookingCategoryType


        End Select


    End Sub

    ''' <summary>
    ''' Maps the list text to a type for EditClicked. Some calls are written with Me. and some
    ''' without; both reach the same method.
    ''' </summary>
    Private Sub btnEditClass_Click(sender As Object, e As EventArgs) Handles btnEditClass.Click
        Select Case CStr(lbClassificationType.SelectedItem)
            Case "Additional Fee"
                Me.EditClicked(TypeOfClassification.AdditionalFee)
            Case "Payments"
                Me.EditClicked(TypeOfClassification.PaymentType)
            Case "Payment Refunds"
                EditClicked(TypeOfClassification.PaymentRefundType)
            Case "Surcharges"
                Me.EditClicked(TypeOfClassification.SurchargeType)
            Case "Surcharge Credits"
                Me.EditClicked(TypeOfClassification.SurchargeCreditType)
            Case "Bank Details"
                Me.EditClicked(TypeOfClassification.BankNameType)
            Case "Religion"
                Me.EditClicked(TypeOfClassification.ReligionType)
            Case "Absence Codes"
                EditClicked(TypeOfClassification.AbsencesType)
            Case "Bus Runs"
                Me.EditClicked(TypeOfClassification.BusRunType)
            Case "Suburbs"
                Me.EditClicked(TypeOfClassification.SuburbNamesType)
            Case "Immunisations"
                Me.EditClicked(TypeOfClassification.ImmunisationType)
            Case "Waiting List Priorities"
                Me.EditClicked(TypeOfClassification.WaitingListPriorityType)
            Case "Age Groups"
                Me.EditClicked(TypeOfClassification.AgeGroupType)
            Case "Bonds"
                Me.EditClicked(TypeOfClassification.BondType)
            Case "Bond Refunds"
                Me.EditClicked(TypeOfClassification.BondRefundType)
            Case "Excursions"
                Me.EditClicked(TypeOfClassification.ExcursionType)
            Case "Schools"
                Me.EditClicked(TypeOfClassification.SchoolsType)
            Case "Reasons for Session Changes"
                Me.EditClicked(TypeOfClassification.ReasonsForSessionChanges)
            Case "Employee Departments"
                Me.EditClicked(TypeOfClassification.EmployeeDepartments)
            Case "Employee Qualifications"
                Me.EditClicked(TypeOfClassification.EmployeeQualifications)
            Case "Child Groups"
                Me.EditClicked(TypeOfClassification.ChildGroups)
            Case "State Funding"
                Me.EditClicked(TypeOfClassification.StateFunding)
        End Select
    End Sub

    ''' <summary>
    ''' Takes the first selected grid row's underlying DataRow and opens that type's dialog with it.
    ''' SelectedRows lists only fully selected rows. Selecting cells alone leaves mRow as Nothing,
    ''' and the method returns without opening anything.
    ''' </summary>
    Private Sub EditClicked(ct As TypeOfClassification)

        Dim mRow As DataRow = Nothing
        If DataGridView1.SelectedRows.Count > 0 Then
            ' The cast to DataRowView holds because LoadData binds the grid to a DataTable. .Row
            ' gives the actual DataRow stored in ds, not a copy.
            mRow = CType(DataGridView1.SelectedRows(0).DataBoundItem, DataRowView).Row
        End If

        If mRow Is Nothing Then Exit Sub

        Select Case ct

            ' Passing the selected row instead of Nothing is what separates an edit from an add in
            ' the OpenDialog call.
            Case TypeOfClassification.AdditionalFee
                ' Type 21
                frmAdditionalFee.OpenDialog(ds, mRow)

            Case TypeOfClassification.PaymentType
                ' As in AddClicked, each dialog gets the shared DataSet plus the row and is
                ' disposed after its modal session ends.
                Dim afs As New frmPaymentCodes(ds, mRow)
                afs.ShowDialog()
                afs.Dispose()
            Case TypeOfClassification.PaymentRefundType
                Dim afs As New frmPaymentRefundCodes(ds, mRow)
                afs.ShowDialog()
                afs.Dispose()

            Case TypeOfClassification.SurchargeCreditType
                Dim scc As New frmSurchargeCreditCodes(ds, mRow)
                scc.ShowDialog()
                scc.Dispose()
            Case TypeOfClassification.SurchargeType
                Dim sf As New frmSurchargeCodes(ds, mRow)
                sf.ShowDialog()
                sf.Dispose()
            Case TypeOfClassification.BankNameType
                Dim bd As New frmBankDetails(ds, mRow)
                bd.ShowDialog()
                bd.Dispose()
            Case TypeOfClassification.ReligionType
                Dim rel As New frmReligion(ds, mRow)
                rel.ShowDialog()
                rel.Dispose()
            Case TypeOfClassification.AbsencesType
                Dim ac As New frmAbsenceCode(ds, mRow)
                ac.ShowDialog()
                ac.Dispose()
            Case TypeOfClassification.BusRunType
                Dim bus As New frmBusRuns(ds, mRow)
                bus.ShowDialog()
                bus.Dispose()
            Case TypeOfClassification.SuburbNamesType
                Dim sub1 As New frmSuburb(ds, mRow)
                sub1.ShowDialog()
                sub1.Dispose()
            Case TypeOfClassification.ImmunisationType
                Dim imm As New frmImmunisation(ds, mRow)
                imm.ShowDialog()
                imm.Dispose()
            Case TypeOfClassification.WaitingListPriorityType
                Dim pri As New frmWaitingListPriority(ds, mRow)
                pri.ShowDialog()
                pri.Dispose()
            Case TypeOfClassification.AgeGroupType
                Dim ag As New frmAgeGroups(ds, mRow)
                ag.ShowDialog()
                ag.Dispose()
            Case TypeOfClassification.BondType
                Dim bond As New frmBondCodes(ds, mRow)
                bond.ShowDialog()
                bond.Dispose()
            Case TypeOfClassification.BondRefundType
                Dim br As New frmBondRefundCodes(ds, mRow)
                br.ShowDialog()
                br.Dispose()
            Case TypeOfClassification.ExcursionType
                Dim exc As New frmExcursions(ds, mRow)
                exc.ShowDialog()
                exc.Dispose()
            Case TypeOfClassification.SchoolsType
                Dim school As New frmSchools(ds, mRow)
                school.ShowDialog()
                school.Dispose()
            Case TypeOfClassification.ReasonsForSessionChanges
                Dim rfsc As New frmReasonsForSessionChanges(ds, mRow)
                rfsc.ShowDialog()
                rfsc.Dispose()
            Case TypeOfClassification.EmployeeDepartments
                Dim ed As New frmStaffDepartments(ds, mRow)
                ed.ShowDialog()
                ed.Dispose()
            Case TypeOfClassification.EmployeeQualifications
                Dim ed As New frmStaffQualifications(ds, mRow)
                ed.ShowDialog()
                ed.Dispose()
            Case TypeOfClassification.ChildGroups
                Dim cg As New frmChildGroups(ds, mRow)
                cg.ShowDialog()
                cg.Dispose()
            Case TypeOfClassification.StateFunding
                Dim sf As New frmStateFundingCodes(ds, mRow)
                sf.ShowDialog()
                sf.Dispose()
            Case TypeOfClassification.SubsidyType, TypeOfClassification.BookingCategoryType

        End Select
    End Sub

    ''' <summary>
    ''' Hides a row rather than deleting it. ClassificationInUse is asked about the selected row,
    ''' and the row's Visible flag is cleared and saved only when it returns exactly "Hide". Any
    ''' other result leaves the row untouched. This handler never removes the row from the table.
    ''' </summary>
    Private Sub btnDeleteClass_Click(sender As Object, e As EventArgs) Handles btnDeleteClass.Click
        ' mUsed holds ClassificationInUse's answer, and mSelectOption holds the type number used
        ' to reload afterwards. If the list text matches no case, both keep their initial values,
        ' "" and 0, so nothing is hidden.
        Dim mRow As DataRow = Nothing, mUsed As String = "", mSelectOption As Integer = 0

        If DataGridView1.SelectedRows.Count > 0 Then
            mRow = CType(DataGridView1.SelectedRows(0).DataBoundItem, DataRowView).Row

            If mRow Is Nothing Then Exit Sub

            Select Case CStr(lbClassificationType.SelectedItem)
                Case "Additional Fee"
                    ' Type 21
                    mUsed = ClassificationInUse(TypeOfClassification.AdditionalFee, mRow)
                    ' mSelectOption must be the numeric value of the same type passed to
                    ' ClassificationInUse, because LoadData reloads by it after hiding. For
                    ' Payments, for example, 3 is paired with PaymentType.
                    mSelectOption = 21

                Case "Payments"
                    ' Type 3
                    mUsed = ClassificationInUse(TypeOfClassification.PaymentType, mRow)

                    mSelectOption = 3

                Case "Payment Refunds"
                    ' Type 13
                    mUsed = ClassificationInUse(TypeOfClassification.PaymentRefundType, mRow)
                    mSelectOption = 13


                Case "Surcharges"
                    ' Type 4
                    mUsed = ClassificationInUse(TypeOfClassification.SurchargeType, mRow)

                    mSelectOption = 4
                Case "Surcharge Credits"
                    ' Type 12
                    mUsed = ClassificationInUse(TypeOfClassification.SurchargeCreditType, mRow)
                    mSelectOption = 12

                Case "Bank Details"
                    ' Type 7
                    mUsed = ClassificationInUse(TypeOfClassification.BankNameType, mRow)
                    mSelectOption = 7

                Case "Religion"
                    ' Type 2
                    mUsed = ClassificationInUse(TypeOfClassification.ReligionType, mRow)
                    mSelectOption = 2

                Case "Absence Codes"
                    ' Type 8
                    mUsed = ClassificationInUse(TypeOfClassification.AbsencesType, mRow)
                    mSelectOption = 8

                Case "Bus Runs"
                    ' Type 19
                    mUsed = ClassificationInUse(TypeOfClassification.BusRunType, mRow)
                    mSelectOption = 19

                Case "Suburbs"
                    ' Type 14
                    mUsed = ClassificationInUse(TypeOfClassification.SuburbNamesType, mRow)
                    mSelectOption = 14

                Case "Immunisations"
                    ' Type 15
                    mUsed = ClassificationInUse(TypeOfClassification.ImmunisationType, mRow)
                    mSelectOption = 15

                Case "Waiting List Priorities"
                    ' Type 10
                    mUsed = ClassificationInUse(TypeOfClassification.WaitingListPriorityType, mRow)
                    mSelectOption = 10

                Case "Age Groups"
                    ' Type 16
                    mUsed = ClassificationInUse(TypeOfClassification.AgeGroupType, mRow)
                    mSelectOption = 16

                Case "Bonds"
                    ' Type 17
                    mUsed = ClassificationInUse(TypeOfClassification.BondType, mRow)
                    mSelectOption = 17

                Case "Bond Refunds"
                    ' Type 18
                    mUsed = ClassificationInUse(TypeOfClassification.BondRefundType, mRow)
                    mSelectOption = 18

                Case "Excursions"
                    ' Type  11
                    mUsed = ClassificationInUse(TypeOfClassification.ExcursionType, mRow)
                    mSelectOption = 11

                Case "Schools"
                    ' Type 9
                    mUsed = ClassificationInUse(TypeOfClassification.SchoolsType, mRow)
                    mSelectOption = 9

                Case "Reasons for Session Changes"
                    ' Type 20
                    mUsed = ClassificationInUse(TypeOfClassification.ReasonsForSessionChanges, mRow)
                    mSelectOption = 20

                Case "Employee Departments"
                    ' Type 22
                    mUsed = ClassificationInUse(TypeOfClassification.EmployeeDepartments, mRow)
                    mSelectOption = 22

                Case "Employee Qualifications"
                    ' Type 25
                    mUsed = ClassificationInUse(TypeOfClassification.EmployeeQualifications, mRow)
                    mSelectOption = 25

                Case "Child Groups"
                    ' Type 23
                    mUsed = ClassificationInUse(TypeOfClassification.ChildGroups, mRow)
                    mSelectOption = 23

                Case "State Funding"
                    ' Type 24
                    mUsed = ClassificationInUse(TypeOfClassification.StateFunding, mRow)
                    mSelectOption = 24
            End Select

            ' Only the literal "Hide" leads to the hide-and-save steps below.
            If mUsed = "Hide" Then
                Dim DA = gblDBConnector.GetDataAdapter
                ' Setting Visible to False marks the row as modified in ds. After the reload,
                ' LoadData's Visible = true filter drops it from the grid.
                mRow.Item("Visible") = False
                ' A separate connection is obtained just for this save and closed straight after
                ' it.
                Dim conn As IDbConnection = gblDBConnector.GetDBConnection
                ' The adapter is built for "Select * from Classifications" with the table name
                ' LoadData assigned. Update(ds) writes the pending row changes of that table, so
                ' the cleared Visible flag and any other uncommitted edits in it are saved
                ' together.
                CType(gblDBConnector.BuildDataAdapter(CType(conn, MySqlConnection), "Select * from Classifications", "Classifications"), System.Data.Common.DbDataAdapter).Update(ds)
                conn.Close()

                ' The reload runs only after Update returns. If Update throws, the exception
                ' leaves this handler before the connection is closed or the grid reloaded.
                ' mSelectOption is converted to TypeOfClassification on the way in.
                LoadData(mSelectOption)

            End If

        End If

    End Sub

    ''' <summary>
    ''' Calls CheckClassificationDefaults for a fixed list of types, one after another. The list
    ''' includes ClassType, BookingCategoryType and SubsidyType, which no list item selects. The
    ''' button is only visible under the condition set in the Load handler.
    ''' </summary>
    Private Sub butSample_Click(sender As Object, e As EventArgs) Handles butSample.Click
        ' Type 8
        CheckClassificationDefaults(TypeOfClassification.AbsencesType)
        ' Each call is independent, so the order of these calls only decides the order in which
        ' the types are processed.
        CheckClassificationDefaults(TypeOfClassification.AgeGroupType)
        ' Type 7
        CheckClassificationDefaults(TypeOfClassification.BankNameType)
        ' Type 18
        CheckClassificationDefaults(TypeOfClassification.BondRefundType)
        ' Type 17
        CheckClassificationDefaults(TypeOfClassification.BondType)
        ' BookingCategoryType, ClassType and SubsidyType are reached only from this button.
        ' ClassificationChanged maps no list text to them.
        CheckClassificationDefaults(TypeOfClassification.BookingCategoryType)
        ' Type 23
        CheckClassificationDefaults(TypeOfClassification.ChildGroups)
        CheckClassificationDefaults(TypeOfClassification.ClassType)
        ' Type  11
        CheckClassificationDefaults(TypeOfClassification.ExcursionType)
        ' Type 15
        CheckClassificationDefaults(TypeOfClassification.ImmunisationType)
        ' Type 13
        CheckClassificationDefaults(TypeOfClassification.PaymentRefundType)
        CheckClassificationDefaults(TypeOfClassification.PaymentType)
        ' Type 2
        CheckClassificationDefaults(TypeOfClassification.ReligionType)
        ' Type 19
        CheckClassificationDefaults(TypeOfClassification.BusRunType)
        ' Type 22 
        CheckClassificationDefaults(TypeOfClassification.EmployeeDepartments)
        ' Type 25 
        CheckClassificationDefaults(TypeOfClassification.EmployeeQualifications)
        CheckClassificationDefaults(TypeOfClassification.SubsidyType)
        ' Type 14
        CheckClassificationDefaults(TypeOfClassification.SuburbNamesType)
        ' Type 12
        CheckClassificationDefaults(TypeOfClassification.SurchargeCreditType)
        ' Type 4
        CheckClassificationDefaults(TypeOfClassification.SurchargeType)
        ' Type 10
        CheckClassificationDefaults(TypeOfClassification.WaitingListPriorityType)
        CheckClassificationDefaults(TypeOfClassification.ReasonsForSessionChanges)

    End Sub

    ''' <summary>
    ''' Runs once when the form loads and adjusts two pieces of the UI based on centre settings.
    ''' </summary>
    Private Sub frmClassificationCodes_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' The sample button is shown only when the upper-cased login password equals a fixed
        ' string, so the case of the stored password does not matter.
        butSample.Visible = UCase(clsCentreDetails.KMLoginPassword) = "SAMPLE-DATA-PASSWORD"

        ' This is a string comparison, not a numeric one. Characters are compared left to right,
        ' so "1830" passes and "1826" does not. Only when it passes is the CCSEligible header
        ' relabelled.
        If clsCentreDetails.CentreYearWeek >= "1827" Then
            CCSEligible.HeaderText = "CCS Eligible"
        End If

    End Sub
End Class
