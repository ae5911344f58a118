' Loads the clearing document numbers from the CCSPayments table, one row per number with its
' summed amount and latest payment date, and shows them in a combo box, a list box and a grid. Any
' failure while reading is reported in a message box.
Imports MySql.Data.MySqlClient
Public Class frmCCSReconcile
    Dim dsCCSPayments As DataSet

    Private Sub frmCCSReconcile_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' The query runs only while the dataset is unset; once filled, the same dataset is reused.
        If IsNothing(dsCCSPayments) Then
            Try
                ' Blank clearing numbers are dropped, and grouping folds payments together, so
                ' payments of 10 and 15 under one number become a single row of 25 carrying the
                ' later date.
                Dim query As String = " SELECT distinct CCSPayments.ClearingDocumentNumber, SUM(Amount) AS Amount, MAX(DatePaid) AS DatePaid FROM CCSPayments where ClearingDocumentNumber <> '' Group By ClearingDocumentNumber "
                Using da As New MySqlDataAdapter(
                                            query,
                                            New MySqlConnection(gblConnectionString)
                                            )

                    dsCCSPayments = New DataSet("ClearingNumber")
                    Dim addDt As New DataTable("ClearingNumbers")

                    dsCCSPayments.Tables.Add(addDt)
                    da.Fill(dsCCSPayments, "ClearingNumbers")

                End Using

                ' All three controls are bound to the same table, so on the form's binding context
                ' they share one current position and selection follows across them.
                cmbClearingNumbers.DataSource = dsCCSPayments.Tables("ClearingNumbers")

                cmbClearingNumbers.DisplayMember = "ClearingDocumentNumber"
                ListBox1.DataSource = dsCCSPayments.Tables("ClearingNumbers")
                ListBox1.DisplayMember = "ClearingDocumentNumber"
                DataGridView1.DataSource = dsCCSPayments.Tables("ClearingNumbers")
            Catch ex As Exception
                MsgBox(ex.Message, vbOKOnly, "Error Reading From Payments Table")
            End Try

        End If


    End Sub

End Class
