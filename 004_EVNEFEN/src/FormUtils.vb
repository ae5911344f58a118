''' <summary>
''' Helpers for groups of controls: radio buttons chosen by their Tag, text boxes with a value, and
''' clearing a panel's inputs.
''' </summary>
Public Module FormUtils

    ''' <summary>
    ''' True when any of the controls has text other than white space.
    ''' </summary>
    Public Function HasAnyValue(ParamArray controls() As Control) As Boolean
        Return controls.Any(Function(c) Not String.IsNullOrWhiteSpace(c.Text))
    End Function

    ''' <summary>
    ''' The Tag of the checked radio button directly in the container, or defaultValue when none is
    ''' checked.
    ''' </summary>
    Public Function GetCheckedRadioButtonTagValue(Of T)(container As Control, defaultValue As T) As T
        Dim checkedButton = container.Controls.OfType(Of RadioButton)().FirstOrDefault(Function(rb) rb.Checked)
        Return If(checkedButton Is Nothing, defaultValue, CType(checkedButton.Tag, T))
    End Function

    ''' <summary>
    ''' The radio button directly in the container whose Tag reads as tagValue, or Nothing.
    ''' </summary>
    Public Function GetRadioButtonByTagValue(container As Control, tagValue As String) As RadioButton
        Return container.Controls.OfType(Of RadioButton)().FirstOrDefault(Function(rb) $"{rb.Tag}" = tagValue)
    End Function

    Public Sub CheckRadioButtonByTagValue(container As Control, tagValue As String)
        Dim radioButton = GetRadioButtonByTagValue(container, tagValue)
        If radioButton IsNot Nothing Then radioButton.Checked = True
    End Sub

    ''' <summary>
    ''' Empties the text boxes, unchecks the check boxes and radio buttons and clears the combo box
    ''' selections inside the container, at any depth.
    ''' </summary>
    Public Sub ResetControls(container As Control)
        For Each c As Control In container.Controls
            If TypeOf c Is TextBoxBase Then
                c.Text = ""
            ElseIf TypeOf c Is CheckBox Then
                DirectCast(c, CheckBox).Checked = False
            ElseIf TypeOf c Is RadioButton Then
                DirectCast(c, RadioButton).Checked = False
            ElseIf TypeOf c Is ComboBox Then
                DirectCast(c, ComboBox).SelectedIndex = -1
            End If
            ResetControls(c)
        Next
    End Sub
End Module
