''' <summary>
''' Displays a caption and help message, given to its public constructor, read-only in both a text
''' box and a rich text box.
''' </summary>
Public Class frmUsersHelp
    Dim MessageDisplayed As String
    Private Sub New()
        InitializeComponent()
    End Sub

    Public Sub New(ByVal MyCaption As String, ByVal inMessage As String)
        Me.New()
        Me.Text = MyCaption
        MessageDisplayed = inMessage
    End Sub

    ''' <summary>
    ''' The message is held in a field until Load because the controls are filled only here.
    ''' </summary>
    Private Sub frmUsersHelp_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        txtDisplayText.Text = MessageDisplayed
        txtDisplayText.ReadOnly = True
        rtbDisplayText.Text = MessageDisplayed
        rtbDisplayText.ReadOnly = True
    End Sub


End Class
