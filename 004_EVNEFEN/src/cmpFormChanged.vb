Imports System.ComponentModel

''' <summary>
''' Tracks unsaved edits on a form: each control registered with SetHandleFormChanged(control, True)
''' sets Changed when its value changes, unless Loading is on (while the form fills its fields).
''' </summary>
Public Class cmpFormChanged
    Inherits Component

    Private ReadOnly handled As New HashSet(Of Control)

    Public Sub New(container As IContainer)
        container.Add(Me)
    End Sub

    Public Property Changed As Boolean

    Public Property Loading As Boolean

    Public Sub SetHandleFormChanged(control As Control, value As Boolean)
        If Not value OrElse Not handled.Add(control) Then Exit Sub
        AddHandler control.TextChanged, AddressOf ControlChanged
        If TypeOf control Is CheckBox Then AddHandler DirectCast(control, CheckBox).CheckedChanged, AddressOf ControlChanged
        If TypeOf control Is ComboBox Then AddHandler DirectCast(control, ComboBox).SelectedIndexChanged, AddressOf ControlChanged
    End Sub

    Private Sub ControlChanged(sender As Object, e As EventArgs)
        If Not Loading Then Changed = True
    End Sub
End Class
