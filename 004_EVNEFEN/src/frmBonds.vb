' Shows and maintains bond transactions for one child or for all children, with the child combo
' and the grid driving each other. LoadChildCombo fills the picker and LoadGrid queries Bonds
' joined to Children, filtered by mChildGuid. Each action button hands mChildGuid, mChildsName and
' mFamilyGuid to frmBondAdd with a mode string, then reloads the grid once that dialog closes.
' Choosing a child in the combo, or double-clicking a grid row, changes mChildGuid, which decides
' which action buttons show. The print buttons pass the selected row or the grid's rows to
' reports, and an import routine nets each child's type 1 and 2 entries into one row.
Imports MySql.Data.MySqlClient

Public Class frmBonds
    Private mChildsName As String
    ''' <summary>
    ''' Stays True until the combo is bound, so SelectedIndexChanged events raised while binding are
    ''' ignored.
    ''' </summary>
    Private FormLoading As Boolean = True
    Private dtBondTransactions As DataTable
    ''' <summary>
    ''' Guid.Empty means all children; any other value limits the grid to that child and shows the
    ''' add buttons.
    ''' </summary>
    Private mChildGuid As Guid = Guid.Empty
    ''' <summary>
    ''' Filled by LoadGrid only when a child is chosen; otherwise it keeps its earlier value and is
    ''' still passed to frmBondAdd.
    ''' </summary>
    Private mFamilyGuid As String

    ''' <summary>
    ''' Omitting ChildGuid leaves it as Guid.Empty, since Nothing for a Guid is its default, so the
    ''' form opens on all children.
    ''' </summary>
    Public Sub New(Optional ChildGuid As Guid = Nothing, Optional ChildsName As String = "")
        InitializeComponent()
        mChildGuid = ChildGuid
        mChildsName = ChildsName
    End Sub

    Private Sub frmBonds_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' The combo is filled first because LoadChildCombo may select the preset child, and that
        ' selection already loads the grid once before the call below.
        LoadChildCombo()
        LoadGrid()
        ' Outside the support login, each action button shows only when the form opened for one
        ' child; with the support login they keep their designer visibility.
        If UCase(clsCentreDetails.KMLoginPassword) <> "<SUPPORT_PASSWORD>" Then
            butBondInvoice.Visible = (mChildGuid <> Guid.Empty)
            butBondPayment.Visible = (mChildGuid <> Guid.Empty)
            butBondCredits.Visible = (mChildGuid <> Guid.Empty)
            butBondRefund.Visible = (mChildGuid <> Guid.Empty)
            butTransfer.Visible = (mChildGuid <> Guid.Empty)
            butDelete.Visible = (mChildGuid <> Guid.Empty)
        End If
        ' This overrides the Delete setting above, so on load Delete depends only on the password
        ' flag or supervisor rights, not on the child.
        butDelete.Visible = clsCentreDetails.IsIxririoPassword OrElse clsCentreDetails.KMSupervisor
        ' Rows with no EntryType are removed from the database every time the form opens.
        gblDBConnector.ExecuteNonQuery("Delete From Bonds where isnull(EntryType)  ")
    End Sub

    Private Sub LoadGrid()
        Dim mSQL As String
        Dim mWhereClause As String = ""
        If mChildGuid <> Guid.Empty Then
            ' Filtering one child also hides EntryType 1 and 2 rows, while the all-children branch
            ' below shows them.
            mWhereClause = "Where Children.ChildrenGuid = '" & mChildGuid.ToString & "' and EntryType <> 1 and EntryType <> 2 and Children.Visible = True and Bonds.Visible = True "
        Else
            mWhereClause = "Where Children.Visible = True and Bonds.Visible = True "
        End If
        mSQL = " SELECT concat_ws(' ',Surname,FirstName) AS Childsname, Children.ChildrenGuid, Children.FamilyGuid,  Bonds.BondsGuid as BondGuid, Bonds.BondsDate, Bonds.Bond, Bonds.Payments, Bonds.EntryType," & _
                " Bonds.Comments,  Bonds.BondInvoiceNo, Bonds.BondPaymentNo, Bonds.BondCreditNo, Bonds.BondRefundNo, Bonds.BondsGuid " & _
                " FROM Bonds INNER JOIN Children ON Bonds.ChildGuid = Children.ChildrenGuid " & _
                mWhereClause & " Order By Surname, Firstname, BondsDate "
        dtBondTransactions = gblDBConnector.GetDataTable(mSQL)
        GridEX1.DataSource = dtBondTransactions
        GridEX1.TotalRow = Janus.Windows.GridEX.InheritableBoolean.True
        ' The total row sums the Bond and Payments columns over whatever rows this query loaded.
        GridEX1.RootTable.Columns("Bond").AggregateFunction = Janus.Windows.GridEX.AggregateFunction.Sum
        GridEX1.RootTable.Columns("Payments").AggregateFunction = Janus.Windows.GridEX.AggregateFunction.Sum
        If mChildGuid <> Guid.Empty Then
            mFamilyGuid = GetData("FamilyGuid", "Children", "ChildrenGuid = '" & mChildGuid.ToString & "'")
        End If
        ' Import is shown only for the support login, compared in upper case.
        butImport.Visible = UCase(clsCentreDetails.KMLoginPassword) = "<SUPPORT_PASSWORD>"
    End Sub
    Private Sub LoadChildCombo()
        Dim mdtChildCombo As DataTable
        Dim mdrCombo As DataRow
        mdtChildCombo = gblDBConnector.GetDataTable("select concat_ws(' ',Surname, FirstName)  as ChildsName, ChildrenGuid from Children where Visible = True order by Surname,FirstName")
        mdtChildCombo.TableName = "Children"
        ' A row holding Guid.Empty is put at index 0 as the all-children choice;
        ' cmbChildren_SelectedIndexChanged treats index 0 as that choice.
        mdrCombo = mdtChildCombo.NewRow
        mdrCombo.Item("ChildrenGuid") = Guid.Empty
        mdrCombo.Item("ChildsName") = " ALL CHILDREN "
        mdtChildCombo.Rows.InsertAt(mdrCombo, 0)
        mdrCombo.AcceptChanges()
        cmbChildren.DataSource = mdtChildCombo
        cmbChildren.DisplayMember = "ChildsName"
        cmbChildren.ValueMember = "ChildrenGuid"
        ' FormLoading is cleared before the preset child is selected, so setting SelectedValue
        ' below runs cmbChildren_SelectedIndexChanged, which sets the buttons and loads the grid.
        FormLoading = False
        If mChildGuid <> Guid.Empty Then
            cmbChildren.SelectedValue = mChildGuid.ToString
            ' Column 0 of the selected row is ChildsName, as ordered in the query above.
            mChildsName = cmbChildren.SelectedItem(0)
        End If


    End Sub

    Private Sub butAddBond_Click(sender As Object, e As EventArgs) Handles butBondInvoice.Click
        ' Each action button opens frmBondAdd modally with its own mode string and reloads the
        ' grid after it closes, so new or changed rows appear.
        Dim FrmNew As frmBondAdd = New frmBondAdd("Bond Invoice", mChildGuid.ToString, mChildsName, mFamilyGuid)
        FrmNew.ShowDialog()
        LoadGrid()
    End Sub

    Private Sub butAddPayment_Click(sender As Object, e As EventArgs) Handles butBondPayment.Click
        Dim FrmNew As frmBondAdd = New frmBondAdd("Bond Payment", mChildGuid.ToString, mChildsName, mFamilyGuid)
        FrmNew.ShowDialog()
        LoadGrid()
    End Sub

    Private Sub butBondCredits_Click(sender As Object, e As EventArgs) Handles butBondCredits.Click
        Dim FrmNew As frmBondAdd = New frmBondAdd("Bond Credit", mChildGuid.ToString, mChildsName, mFamilyGuid)
        FrmNew.ShowDialog()
        LoadGrid()
    End Sub

    Private Sub butBondRefund_Click(sender As Object, e As EventArgs) Handles butBondRefund.Click
        Dim FrmNew As frmBondAdd = New frmBondAdd("Bond Refund", mChildGuid.ToString, mChildsName, mFamilyGuid)
        FrmNew.ShowDialog()
        LoadGrid()
    End Sub

    Private Sub butTransfer_Click(sender As Object, e As EventArgs) Handles butTransfer.Click
        Dim FrmNew As frmBondAdd = New frmBondAdd("Bond Transfer", mChildGuid.ToString, mChildsName, mFamilyGuid)
        FrmNew.ShowDialog()
        LoadGrid()
    End Sub
    Private Sub butDelete_Click(sender As Object, e As EventArgs) Handles butDelete.Click
        Dim mdrCurrent As Janus.Windows.GridEX.GridEXRow = GridEX1.GetRow
        Dim mBondGuid As Guid
        ' Only data records count; no row, or a group or total row, gives the message instead.
        If Not IsNothing(mdrCurrent) AndAlso mdrCurrent.RowType = Janus.Windows.GridEX.RowType.Record Then
            Guid.TryParse(mdrCurrent.Cells("BondsGuid").Value, mBondGuid)
            Dim FrmNew As frmBondAdd = New frmBondAdd("Bond Delete", mChildGuid.ToString, mChildsName, mFamilyGuid)
            ' The dialog receives the bound DataRow of the chosen record.
            FrmNew.RowToDelete = mdrCurrent.DataRow
            FrmNew.ShowDialog()
            LoadGrid()
        Else
            MsgBox("No Receord Selected", MsgBoxStyle.OkOnly, "Really !")
        End If
    End Sub
    Private Sub butPrint_Click(sender As Object, e As EventArgs) Handles butPrint.Click
        Dim mdrCurrent As Janus.Windows.GridEX.GridEXRow = GridEX1.GetRow
        Dim mSQL As String = ""
        Dim mdtPrint As DataTable
        If Not IsNothing(mdrCurrent) AndAlso mdrCurrent.RowType = Janus.Windows.GridEX.RowType.Record Then
            ' The same EntryType and Visible filters as LoadGrid apply, so a type 1 or 2 row gives
            ' PrintBondReceipts an empty table.
            mSQL = "Select * From Bonds Where BondsGuid = '" & mdrCurrent.Cells("BondsGuid").Value & "' and EntryType <> 1 and EntryType <> 2 and Bonds.Visible = True "
            mdtPrint = gblDBConnector.GetDataTable(mSQL)
            PrintBondReceipts(mdtPrint)
        Else
            MsgBox("No Receord Selected", MsgBoxStyle.OkOnly, "Really !")
        End If
    End Sub
    Private Sub cmbChildren_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbChildren.SelectedIndexChanged
        If Not FormLoading Then
            ' Index 0 is the all-children row added in LoadChildCombo.
            If cmbChildren.SelectedIndex > 0 Then
                Guid.TryParse(cmbChildren.SelectedValue.ToString, mChildGuid)
                mChildsName = cmbChildren.Text
            Else
                mChildGuid = Guid.Empty
                mChildsName = ""
            End If
            ' Here Delete follows the child selection and the supervisor or password rule used on
            ' load.
            butBondInvoice.Visible = (mChildGuid <> Guid.Empty)
            butBondPayment.Visible = (mChildGuid <> Guid.Empty)
            butBondCredits.Visible = (mChildGuid <> Guid.Empty)
            butBondRefund.Visible = (mChildGuid <> Guid.Empty)
            butTransfer.Visible = (mChildGuid <> Guid.Empty)
            butDelete.Visible = (mChildGuid <> Guid.Empty) AndAlso (clsCentreDetails.IsIxririoPassword OrElse clsCentreDetails.KMSupervisor)
            LoadGrid()
        End If
    End Sub

    Private Sub GridEX1_DoubleClick(sender As Object, e As EventArgs) Handles GridEX1.DoubleClick
        Dim mdrCurrent As Janus.Windows.GridEX.GridEXRow = GridEX1.GetRow

        If IsNothing(mdrCurrent) OrElse mdrCurrent.RowType <> Janus.Windows.GridEX.RowType.Record Then Exit Sub
        ' The row's child becomes the selection; if that changes the combo's index,
        ' cmbChildren_SelectedIndexChanged updates the buttons and reloads the grid.
        Guid.TryParse(mdrCurrent.Cells("ChildrenGuid").Value.ToString, mChildGuid)
        cmbChildren.SelectedValue = mChildGuid
    End Sub

    Private Sub butPrintRegister_Click(sender As Object, e As EventArgs) Handles butPrintRegister.Click
        Dim mdsBonds As New dsBonds
        Dim mdrRow As DataRow
        Dim crtBondRegister As crtBondRegister
        Dim mFrmReportView As frmReportsViewer
        ' CentreDetails is loaded into the same dataset as the bond rows so the report has both.
        gblDBConnector.FillDataTable(mdsBonds.dtCentreDetails, "Select * from CentreDetails")
        ' The register copies the rows the grid holds, so it follows the current child filter.
        For Each row As Janus.Windows.GridEX.GridEXRow In GridEX1.GetRows
            mdrRow = mdsBonds.Tables("Bonds").NewRow
            mdrRow("Childsname") = row.Cells("Childsname").Value
            mdrRow("Bond") = row.Cells("Bond").Value
            mdrRow("Payments") = row.Cells("Payments").Value
            mdrRow("Comments") = row.Cells("Comments").Value
            ' Dates reach the report as dd/MM/yyyy text, not as Date values.
            mdrRow("BondsDate") = Format(row.Cells("BondsDate").Value, "dd/MM/yyyy")
            mdsBonds.Tables("Bonds").Rows.Add(mdrRow)
        Next
        crtBondRegister = New crtBondRegister()
        crtBondRegister.SetDataSource(mdsBonds)
        mFrmReportView = New frmReportsViewer(crtBondRegister, "Bond Register ")
        mFrmReportView.ShowDialog()

    End Sub

    Private Sub butImport_Click(sender As Object, e As EventArgs) Handles butImport.Click
        Dim mSQL As String
        Dim mSQL1 As String
        Dim mChildID As Long = 0
        Dim mFamilyID As Long = 0
        Dim mBonds As Decimal
        Dim mMaxDate As Date
        Dim mRecNo As Long

        ' The import nets each child's EntryType 1 and 2 rows into one new row, then deletes every
        ' type 1 and 2 row.
        If MsgBox("This can only be run once - Backup before starting", MsgBoxStyle.YesNo, "Continue?") = MsgBoxResult.Yes Then
            ' Rows above type 2 go first, including the 12 and 13 rows an earlier run wrote, so
            ' totals are rebuilt from types 1 and 2 only.
            gblDBConnector.ExecuteNonQuery("Delete From Bonds Where EntryType > 2 ")
            Using Conn = New MySqlConnection(gblConnectionString)
                mSQL = "SELECT Children.ID, Children.Surname, Children.FirstName, Children.FamilyID " &
            "From Children " &
            "ORDER BY Children.ID "
                Using cmd = New MySqlCommand(mSQL, Conn)
                    Conn.Open()
                    Using Reader = cmd.ExecuteReader
                        While Reader.Read
                            mChildID = 0
                            mFamilyID = 0
                            mChildID = Reader("ID")
                            mFamilyID = Reader("FamilyID")
                            ' Each child ID is written to the console as progress.
                            Console.WriteLine(Reader("ID").ToString)
                            mBonds = 0
                            mMaxDate = CDate(Nothing)
                            ' A second connection is needed because Conn is held by the still-open
                            ' outer reader.
                            Using Conn1 = New MySqlConnection(gblConnectionString)
                                ' These rows are matched on the integer Children.ID and
                                ' Bonds.ChildID, not on the Guid columns used elsewhere in the
                                ' form.
                                mSQL1 = "SELECT Children.Surname, Children.FirstName, Bonds.* " &
                        "FROM Bonds INNER JOIN Children ON Bonds.ChildID = Children.ID " &
                        "Where Children.ID = " & mChildID

                                Using cmd1 = New MySqlCommand(mSQL1, Conn1)


                                    Conn1.Open()
                                    Using Reader1 = cmd1.ExecuteReader
                                        mBonds = 0
                                        ' CDate(Nothing) is the default Date and marks that no row
                                        ' has been read yet.
                                        mMaxDate = CDate(Nothing)
                                        While Reader1.Read
                                            ' The latest date among the rows is kept. The query has
                                            ' no ORDER BY.
                                            If mMaxDate = CDate(Nothing) OrElse DateCheck(Reader1("BondsDate")) > mMaxDate Then
                                                mMaxDate = DateCheck(Reader1("BondsDate"))
                                            End If
                                            ' Type 1 adds and type 2 subtracts. For example, 300 +
                                            ' 200 - 100 gives 400. mBonds is Decimal, so cents are
                                            ' kept in each running total.
                                            If Reader1("EntryType") = 1 Then mBonds = mBonds + DecCheck(Reader1("Amount"))
                                            If Reader1("EntryType") = 2 Then mBonds = mBonds - DecCheck(Reader1("Amount"))
                                        End While
                                    End Using
                                End Using
                            End Using
                            ' A positive net becomes one EntryType 13 row with the next
                            ' BondPaymentNo, and a zero net writes nothing. For example, a net of
                            ' 400 with a highest BondPaymentNo of 57 writes Payments 400 and
                            ' number 58, dated on the latest row seen.
                            If mBonds > 0 Then
                                mRecNo = 0
                                ' If the max lookup throws, mRecNo stays 0 and numbering starts at
                                ' 1.
                                Try
                                    mRecNo = gblDBConnector.GetSQLValue("Select max(BondPaymentNo) from Bonds")
                                Catch ex As Exception
                                End Try
                                mRecNo = mRecNo + 1


                                ' Quotes in the login name are doubled for the SQL literal, and
                                ' the amount uses the invariant culture so its decimal separator
                                ' is always a point.
                                gblDBConnector.ExecuteNonQuery("Insert into Bonds (ModifiedBy,ModifiedOn,ChildID, EntryType, BondsDate, Comments, FamilyID, Payments, BondPaymentNo, Visible )  " &
                                                           "Values  ( '" & Replace(clsCentreDetails.KMLoginFullName, "'", "''") & "', '" & Date.Now.ToString("yyyy-MM-dd HH:mm:ss") & "', " & mChildID & "," & 13 & ", '" & Format(mMaxDate, "yyyy-MM-dd") & "', " &
                                                           "'Bond Invoice - Inv #  " & Str(mRecNo) & "', " & mFamilyID & ", " & mBonds.ToString(Globalization.CultureInfo.InvariantCulture) & ", " & mRecNo & ", True )")
                            End If
                            ' A negative net becomes an EntryType 12 row with the next
                            ' BondRefundNo and the sign flipped, so -150 is stored as Payments
                            ' 150.
                            If mBonds < 0 Then
                                mRecNo = 0
                                Try
                                    mRecNo = gblDBConnector.GetSQLValue("Select max(BondRefundNo) from Bonds")
                                Catch ex As Exception
                                End Try
                                mRecNo = mRecNo + 1


                                gblDBConnector.ExecuteNonQuery("Insert into Bonds (ModifiedBy,ModifiedOn, ChildID, EntryType, BondsDate, Comments, FamilyID, Payments, BondRefundNo, Visible)  " &
                                                           "Values  ( '" & Replace(clsCentreDetails.KMLoginFullName, "'", "''") & "', '" & Date.Now.ToString("yyyy-MM-dd HH:mm:ss") & "', " & mChildID & ", " & 12 & " , '" & Format(mMaxDate, "yyyy-MM-dd") & "', " &
                                                           "'Bond Payment - Rec# # " & Str(mRecNo) & "', " & mFamilyID & ", " & (mBonds * -1).ToString(Globalization.CultureInfo.InvariantCulture) & ", " & mRecNo & ", True )")
                            End If

                        End While
                    End Using
                End Using
            End Using
            ' The source type 1 and 2 rows are deleted only after every child is processed, so a
            ' second run finds none left to net.
            gblDBConnector.ExecuteNonQuery("Delete From Bonds Where EntryType = 1 or EntryType = 2 ")
            MsgBox("Complete")
        End If
    End Sub
End Class
