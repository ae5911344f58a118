''' <summary>
''' Lets a user wipe immunisation data in two separate steps, each guarded by a typed confirmation
''' phrase. The phrase is compared after trimming and upper-casing, so "remove details " also
''' matches. One button empties the child immunisation records, and the other deletes the
''' immunisation codes from the shared classification table.
''' </summary>
Public Class frmGlobalImmunisationReset
    Private Sub butRemoveDetails_Click(sender As Object, e As EventArgs) Handles butRemoveDetails.Click
        '------------------------------------
        'Remove Child Immunisation Details
        '------------------------------------

        If Trim(UCase(txtRemove.Text)) = "REMOVE DETAILS" Then
            ' Each click opens its own connection, and the Using blocks close it and dispose the
            ' command even if the delete throws.
            Using Conn = gblDBConnector.GetDBConnection
                Conn.Open()
                Using dtCmd = gblDBConnector.GetCommand
                    dtCmd.Connection = Conn
                    ' Clears the whole table (its create routines give it no ID column).
                    dtCmd.CommandText = "Delete From Child_Immunisations "
                    dtCmd.ExecuteNonQuery()
                End Using
            End Using
            MsgBox("Immunisation Details Removed Successfully", , "Tools - Immunisations")
        Else
            ' Any other text in the box leaves the data untouched.
            MsgBox("Immunisation Details Not Removed", , "Tools - Immunisations")
        End If

    End Sub

    Private Sub butRemoveCodes_Click(sender As Object, e As EventArgs) Handles butRemoveCodes.Click
        '------------------------------------
        'Remove Immunisation Codes
        '------------------------------------

        If Trim(UCase(TextBox1.Text)) = "REMOVE CODES" Then
            Using Conn = gblDBConnector.GetDBConnection
                Conn.Open()
                Using dtCmd = gblDBConnector.GetCommand
                    dtCmd.Connection = Conn
                    ' Only classifications of the immunisation type are deleted; codes of other
                    ' types stay in the table.
                    dtCmd.CommandText = "Delete From Classifications Where TypeID = " & TypeOfClassification.ImmunisationType
                    dtCmd.ExecuteNonQuery()
                End Using
            End Using
            MsgBox("Immunisation Codes Removed Successfully", , "Tools - Immunisations")
        Else
            MsgBox("Immunisation Codes Not Removed", , "Tools - Immunisations")
        End If
    End Sub
End Class
