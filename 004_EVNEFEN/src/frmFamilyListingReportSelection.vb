''' <summary>
''' Shows a control in Panel1 for the classification picked in the list box, and prints through that
''' control's IPrint implementation. mCurrCtrl holds the one hosted control, and a new selection
''' removes and disposes it before adding another.
''' </summary>
Public Class frmFamilyListingReportSelection

    Dim mLastIndex As Integer = -1

    Dim mCurrCtrl As Windows.Forms.Control

    Private Sub lbClassificationType_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles lbClassificationType.SelectedIndexChanged
        If lbClassificationType.SelectedIndex <> mLastIndex Then
            If Not mCurrCtrl Is Nothing Then
                If Panel1.Controls.Contains(mCurrCtrl) Then
                    Panel1.Controls.Remove(mCurrCtrl)
                End If
                ' The field is cleared after disposal so that Print is not called on a disposed
                ' control.
                mCurrCtrl.Dispose()
                mCurrCtrl = Nothing
            End If

            Select Case lbClassificationType.SelectedIndex
                Case 0

            End Select

            Panel1.Controls.Add(mCurrCtrl)

        End If
    End Sub

    Private Sub btnPrint_Click(sender As System.Object, e As System.EventArgs) Handles btnPrint.Click
        If Not mCurrCtrl Is Nothing Then
            ' The hosted control must implement IPrint, or this cast throws InvalidCastException.
            CType(mCurrCtrl, IPrint).Print()
        End If
    End Sub

    
    Private Sub frmFamilyListingReportSelection_Load(sender As System.Object, e As System.EventArgs) Handles Me.Load
        Panel1.Anchor = AnchorStyles.Bottom
        Panel1.Anchor = AnchorStyles.Bottom Or AnchorStyles.Top
    End Sub
End Class
