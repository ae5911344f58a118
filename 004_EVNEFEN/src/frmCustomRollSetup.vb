' Lets the user edit eight column headings and widths for two report layouts, each stored as a
' named row of the CustomReports table. On Load, LoadData builds the controls and removes one of
' the two tabs depending on which screen opened the form. It then reads the whole table into a
' DataTable shared through one adapter, creates either layout row if it is missing, and copies
' that row's values into the text boxes. The save button writes the visible tab's boxes back to
' its row through the same adapter and then closes the form. Width edits on the first layout keep
' a running total in a label.
Imports MySql.Data.MySqlClient

Public Class frmCustomRollSetup
    Dim dsCustomReportDataset As New DataSet
    Dim dtCustomReportDataTable As New DataTable
    ''' <summary>
    ''' Created in LoadData and reused by the save button, so both read and write the same
    ''' CustomReports DataTable.
    ''' </summary>
    Dim adpCustomReportTableAdapter As MySqlDataAdapter
    Dim SelectedHeader As String = ""
    Dim ChangingWidth As Boolean = False
    Dim DetailsRowHeight As Integer = 350
    ''' <summary>
    ''' Compared in LoadData with "Print Rolls Screen"; it stays empty when the parameterless
    ''' constructor is used, which sends LoadData down the branch that removes the second tab.
    ''' </summary>
    Dim CalledFrom As String = ""
    Sub New(FormCalledFrom As String)
        CalledFrom = FormCalledFrom
    End Sub

    Sub New()
    End Sub

    Private Sub LoadData()
        InitializeComponent()
        ' Only one tab page survives: called from "Print Rolls Screen", the page at index 0 goes
        ' and the former index 1 remains; otherwise index 1 goes. The save button later chooses
        ' which row to write by the name of the remaining selected tab.
        If CalledFrom = "Print Rolls Screen" Then
            tabCustomRolls.TabPages.RemoveAt(0)
        Else
            tabCustomRolls.TabPages.RemoveAt(1)
        End If

        Dim KMSchoolConnection As New MySqlConnection(gblConnectionString)
        adpCustomReportTableAdapter = New MySqlDataAdapter("Select * from CustomReports ", KMSchoolConnection)

        ' Loads every layout row, not just the two used here, so the Select lookups below filter
        ' in memory.
        adpCustomReportTableAdapter.Fill(dtCustomReportDataTable)
        dsCustomReportDataset.Tables.Add(dtCustomReportDataTable)
        ' Building the command builder on the adapter gives it insert and update commands, which
        ' the Update calls in this method and in save need even though daCB is never referenced
        ' again.
        Dim daCB As MySqlCommandBuilder = New MySqlCommandBuilder(adpCustomReportTableAdapter)

        ' A missing landscape row is inserted with defaults (first column "Childs Name" at width
        ' 50, row height 350) and written to the database at once. AcceptChanges then marks it
        ' unchanged so a later save sends an update, not a second insert.
        Dim CustomReportRow As DataRow = dtCustomReportDataTable.Select("Name = 'Custom Rolls Landscape'").FirstOrDefault
        If IsNothing(CustomReportRow) Then
            CustomReportRow = dtCustomReportDataTable.NewRow()
            CustomReportRow("CustomReportsGuid") = Guid.NewGuid.ToString
            CustomReportRow("Name") = "Custom Rolls Landscape"
            CustomReportRow("FirstColumnWidth") = 50
            CustomReportRow("FirstColumn") = "Childs Name"
            CustomReportRow("RowHeight") = 350
            dtCustomReportDataTable.Rows.Add(CustomReportRow)
            adpCustomReportTableAdapter.Update(dtCustomReportDataTable)
            dtCustomReportDataTable.AcceptChanges()
        End If

        txtH1.Text = CustomReportRow.Item("Heading1").ToString
        txtH2.Text = CustomReportRow.Item("Heading2").ToString
        txtH3.Text = CustomReportRow.Item("Heading3").ToString
        txtH4.Text = CustomReportRow.Item("Heading4").ToString
        txtH5.Text = CustomReportRow.Item("Heading5").ToString
        txtH6.Text = CustomReportRow.Item("Heading6").ToString
        txtH7.Text = CustomReportRow.Item("Heading7").ToString
        txtH8.Text = CustomReportRow.Item("Heading8").ToString

        ' Each width passes through NumCheck and is shown with the "n0" format, which gives a
        ' whole number with no decimals; a stored 80 displays as "80".
        txtW1.Text = Format(NumCheck(CustomReportRow.Item("Width1")), "n0")
        txtW2.Text = Format(NumCheck(CustomReportRow.Item("Width2")), "n0")
        txtW3.Text = Format(NumCheck(CustomReportRow.Item("Width3")), "n0")
        txtW4.Text = Format(NumCheck(CustomReportRow.Item("Width4")), "n0")
        txtW5.Text = Format(NumCheck(CustomReportRow.Item("Width5")), "n0")
        txtW6.Text = Format(NumCheck(CustomReportRow.Item("Width6")), "n0")
        txtW7.Text = Format(NumCheck(CustomReportRow.Item("Width7")), "n0")
        txtW8.Text = Format(NumCheck(CustomReportRow.Item("Width8")), "n0")

        ' The excursions row is created the same way, but only its name, key and row height of 350
        ' are set, so its headings and widths load from whatever the new row holds.
        CustomReportRow = dtCustomReportDataTable.Select("Name = 'Custom Excursions Roll'").FirstOrDefault
        If IsNothing(CustomReportRow) Then
            CustomReportRow = dtCustomReportDataTable.NewRow()
            CustomReportRow("CustomReportsGuid") = Guid.NewGuid.ToString
            CustomReportRow("Name") = "Custom Excursions Roll"
            CustomReportRow("RowHeight") = 350
            dtCustomReportDataTable.Rows.Add(CustomReportRow)
            adpCustomReportTableAdapter.Update(dtCustomReportDataTable)
            dtCustomReportDataTable.AcceptChanges()
        End If

        txtH1_Excursions.Text = CustomReportRow.Item("Heading1").ToString
        txtH2_Excursions.Text = CustomReportRow.Item("Heading2").ToString
        txtH3_Excursions.Text = CustomReportRow.Item("Heading3").ToString
        txtH4_Excursions.Text = CustomReportRow.Item("Heading4").ToString
        txtH5_Excursions.Text = CustomReportRow.Item("Heading5").ToString
        txtH6_Excursions.Text = CustomReportRow.Item("Heading6").ToString
        txtH7_Excursions.Text = CustomReportRow.Item("Heading7").ToString
        txtH8_Excursions.Text = CustomReportRow.Item("Heading8").ToString

        txtW1_Excursions.Text = Format(NumCheck(CustomReportRow.Item("Width1")), "n0")
        txtW2_Excursions.Text = Format(NumCheck(CustomReportRow.Item("Width2")), "n0")
        txtW3_Excursions.Text = Format(NumCheck(CustomReportRow.Item("Width3")), "n0")
        txtW4_Excursions.Text = Format(NumCheck(CustomReportRow.Item("Width4")), "n0")
        txtW5_Excursions.Text = Format(NumCheck(CustomReportRow.Item("Width5")), "n0")
        txtW6_Excursions.Text = Format(NumCheck(CustomReportRow.Item("Width6")), "n0")
        txtW7_Excursions.Text = Format(NumCheck(CustomReportRow.Item("Width7")), "n0")
        txtW8_Excursions.Text = Format(NumCheck(CustomReportRow.Item("Width8")), "n0")


    End Sub
    Private Sub frmCustomRollSetup_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        LoadData()
    End Sub

    Private Sub butSave_Click(sender As Object, e As EventArgs) Handles butSave.Click
        ' Picks the row by the selected tab's name; any tab not named "TabCustomRoll" saves into
        ' the excursions row.
        If tabCustomRolls.SelectedTab.Name = "TabCustomRoll" Then
            Dim CustomReportRow As DataRow = dtCustomReportDataTable.Select("Name = 'Custom Rolls Landscape'").FirstOrDefault
            If CustomReportRow.IsNull(0) = False Then
                CustomReportRow.Item("Heading1") = txtH1.Text
                CustomReportRow.Item("Width1") = NumCheck(txtW1.Text)

                CustomReportRow.Item("Heading2") = txtH2.Text
                CustomReportRow.Item("Width2") = NumCheck(txtW2.Text)

                CustomReportRow.Item("Heading3") = txtH3.Text
                CustomReportRow.Item("Width3") = NumCheck(txtW3.Text)

                CustomReportRow.Item("Heading4") = txtH4.Text
                CustomReportRow.Item("Width4") = NumCheck(txtW4.Text)

                CustomReportRow.Item("Heading5") = txtH5.Text
                CustomReportRow.Item("Width5") = NumCheck(txtW5.Text)

                CustomReportRow.Item("Heading6") = txtH6.Text
                CustomReportRow.Item("Width6") = NumCheck(txtW6.Text)

                CustomReportRow.Item("Heading7") = txtH7.Text
                CustomReportRow.Item("Width7") = NumCheck(txtW7.Text)

                CustomReportRow.Item("Heading8") = txtH8.Text
                CustomReportRow.Item("Width8") = NumCheck(txtW8.Text)

                ' The row height is written as 350 on every save, replacing whatever value the row
                ' held.
                CustomReportRow.Item("RowHeight") = 350

                ' Any error from the update is reported here, and the form stays open so the edits are kept.
                Try
                    adpCustomReportTableAdapter.Update(dtCustomReportDataTable)
                    dtCustomReportDataTable.AcceptChanges()
                Catch ex As Exception
                    MsgBox(ex.Message, MsgBoxStyle.Exclamation)
                    Exit Sub
                End Try
            End If
        Else
            Dim CustomReportRow As DataRow = dtCustomReportDataTable.Select("Name = 'Custom Excursions Roll'").FirstOrDefault
            If CustomReportRow.IsNull(0) = False Then
                CustomReportRow.Item("Heading1") = txtH1_Excursions.Text
                CustomReportRow.Item("Width1") = NumCheck(txtW1_Excursions.Text)

                CustomReportRow.Item("Heading2") = txtH2_Excursions.Text
                CustomReportRow.Item("Width2") = NumCheck(txtW2_Excursions.Text)

                CustomReportRow.Item("Heading3") = txtH3_Excursions.Text
                CustomReportRow.Item("Width3") = NumCheck(txtW3_Excursions.Text)

                CustomReportRow.Item("Heading4") = txtH4_Excursions.Text
                CustomReportRow.Item("Width4") = NumCheck(txtW4_Excursions.Text)

                CustomReportRow.Item("Heading5") = txtH5_Excursions.Text
                CustomReportRow.Item("Width5") = NumCheck(txtW5_Excursions.Text)

                CustomReportRow.Item("Heading6") = txtH6_Excursions.Text
                CustomReportRow.Item("Width6") = NumCheck(txtW6_Excursions.Text)

                CustomReportRow.Item("Heading7") = txtH7_Excursions.Text
                CustomReportRow.Item("Width7") = NumCheck(txtW7_Excursions.Text)

                CustomReportRow.Item("Heading8") = txtH8_Excursions.Text
                CustomReportRow.Item("Width8") = NumCheck(txtW8_Excursions.Text)

                CustomReportRow.Item("RowHeight") = 350

                Try
                    adpCustomReportTableAdapter.Update(dtCustomReportDataTable)
                    dtCustomReportDataTable.AcceptChanges()
                Catch ex As Exception
                    MsgBox(ex.Message, MsgBoxStyle.Exclamation)
                    Exit Sub
                End Try
            End If

        End If

        ' Recolours the total, which is over the 250 limit in red, just before the form closes.
        If NumCheck(lblTotalWidth.Text) > 250 Then
            lblTotalWidth.ForeColor = Color.Red
        Else
            lblTotalWidth.ForeColor = Color.Black
        End If

        Me.Close()
    End Sub


    ''' <summary>
    ''' Applies the same rule as the save button: a total above 250 turns the label red, otherwise
    ''' black.
    ''' </summary>
    Private Sub DiaplayTotalWidth()
        If NumCheck(lblTotalWidth.Text) > 250 Then
            lblTotalWidth.ForeColor = Color.Red
        Else
            lblTotalWidth.ForeColor = Color.Black
        End If
    End Sub

    ''' <summary>
    ''' Handles all eight landscape width boxes; the excursions width boxes are not wired here, so
    ''' their edits do not change the total.
    ''' </summary>
    Private Sub txtW1_TextChanged(sender As Object, e As EventArgs) Handles txtW2.TextChanged, txtW1.TextChanged, txtW5.TextChanged, txtW4.TextChanged, txtW7.TextChanged, txtW6.TextChanged, txtW3.TextChanged, txtW8.TextChanged
        ' Recomputes the whole sum on each keystroke rather than adjusting it. For example, widths
        ' 40, 60, 80 and 90 with the rest empty give a total of 270, which is above the 250 limit.
        lblTotalWidth.Text = NumCheck(txtW1.Text) + NumCheck(txtW2.Text) + NumCheck(txtW3.Text) + NumCheck(txtW4.Text) + NumCheck(txtW5.Text) + NumCheck(txtW6.Text) + NumCheck(txtW7.Text) + NumCheck(txtW8.Text)
    End Sub
End Class
