<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class frmCustomRollSetup
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.butSave = New System.Windows.Forms.Button()
        Me.lblTotalWidth = New System.Windows.Forms.Label()
        Me.lblWidthMax = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.tabCustomRolls = New System.Windows.Forms.TabControl()
        Me.TabCustomRoll = New System.Windows.Forms.TabPage()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.txtW8 = New System.Windows.Forms.TextBox()
        Me.txtH8 = New System.Windows.Forms.TextBox()
        Me.txtW7 = New System.Windows.Forms.TextBox()
        Me.txtH7 = New System.Windows.Forms.TextBox()
        Me.txtW6 = New System.Windows.Forms.TextBox()
        Me.txtH6 = New System.Windows.Forms.TextBox()
        Me.txtW5 = New System.Windows.Forms.TextBox()
        Me.txtH5 = New System.Windows.Forms.TextBox()
        Me.txtW4 = New System.Windows.Forms.TextBox()
        Me.txtH4 = New System.Windows.Forms.TextBox()
        Me.txtW3 = New System.Windows.Forms.TextBox()
        Me.txtH3 = New System.Windows.Forms.TextBox()
        Me.txtW2 = New System.Windows.Forms.TextBox()
        Me.txtH2 = New System.Windows.Forms.TextBox()
        Me.txtW1 = New System.Windows.Forms.TextBox()
        Me.txtH1 = New System.Windows.Forms.TextBox()
        Me.TabCustomExcursions = New System.Windows.Forms.TabPage()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.txtW8_Excursions = New System.Windows.Forms.TextBox()
        Me.txtH8_Excursions = New System.Windows.Forms.TextBox()
        Me.txtW7_Excursions = New System.Windows.Forms.TextBox()
        Me.txtH7_Excursions = New System.Windows.Forms.TextBox()
        Me.txtW6_Excursions = New System.Windows.Forms.TextBox()
        Me.txtH6_Excursions = New System.Windows.Forms.TextBox()
        Me.txtW5_Excursions = New System.Windows.Forms.TextBox()
        Me.txtH5_Excursions = New System.Windows.Forms.TextBox()
        Me.txtW4_Excursions = New System.Windows.Forms.TextBox()
        Me.txtH4_Excursions = New System.Windows.Forms.TextBox()
        Me.txtW3_Excursions = New System.Windows.Forms.TextBox()
        Me.txtH3_Excursions = New System.Windows.Forms.TextBox()
        Me.txtW2_Excursions = New System.Windows.Forms.TextBox()
        Me.txtH2_Excursions = New System.Windows.Forms.TextBox()
        Me.txtW1_Excursions = New System.Windows.Forms.TextBox()
        Me.txtH1_Excursions = New System.Windows.Forms.TextBox()
        Me.tabCustomRolls.SuspendLayout()
        Me.TabCustomRoll.SuspendLayout()
        Me.TabCustomExcursions.SuspendLayout()
        Me.SuspendLayout()
        '
        'butSave
        '
        Me.butSave.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.butSave.Location = New System.Drawing.Point(900, 268)
        Me.butSave.Name = "butSave"
        Me.butSave.Size = New System.Drawing.Size(111, 33)
        Me.butSave.TabIndex = 2
        Me.butSave.Text = "Save"
        Me.butSave.UseVisualStyleBackColor = True
        '
        'lblTotalWidth
        '
        Me.lblTotalWidth.AutoSize = True
        Me.lblTotalWidth.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTotalWidth.Location = New System.Drawing.Point(181, 122)
        Me.lblTotalWidth.Name = "lblTotalWidth"
        Me.lblTotalWidth.Size = New System.Drawing.Size(55, 20)
        Me.lblTotalWidth.TabIndex = 7
        Me.lblTotalWidth.Text = "Width"
        Me.lblTotalWidth.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblWidthMax
        '
        Me.lblWidthMax.AutoSize = True
        Me.lblWidthMax.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblWidthMax.Location = New System.Drawing.Point(28, 94)
        Me.lblWidthMax.Name = "lblWidthMax"
        Me.lblWidthMax.Size = New System.Drawing.Size(226, 20)
        Me.lblWidthMax.TabIndex = 8
        Me.lblWidthMax.Text = "Maximum Width of Page is 250"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(28, 122)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(155, 20)
        Me.Label1.TabIndex = 9
        Me.Label1.Text = "Your Current Setting"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(28, 162)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(406, 20)
        Me.Label4.TabIndex = 10
        Me.Label4.Text = "These setting are available when printing your Daily Rolls"
        '
        'tabCustomRolls
        '
        Me.tabCustomRolls.Controls.Add(Me.TabCustomRoll)
        Me.tabCustomRolls.Controls.Add(Me.TabCustomExcursions)
        Me.tabCustomRolls.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tabCustomRolls.Location = New System.Drawing.Point(9, 12)
        Me.tabCustomRolls.Name = "tabCustomRolls"
        Me.tabCustomRolls.SelectedIndex = 0
        Me.tabCustomRolls.Size = New System.Drawing.Size(1019, 228)
        Me.tabCustomRolls.TabIndex = 13
        '
        'TabCustomRoll
        '
        Me.TabCustomRoll.Controls.Add(Me.Label7)
        Me.TabCustomRoll.Controls.Add(Me.Label4)
        Me.TabCustomRoll.Controls.Add(Me.Label6)
        Me.TabCustomRoll.Controls.Add(Me.txtW8)
        Me.TabCustomRoll.Controls.Add(Me.txtH8)
        Me.TabCustomRoll.Controls.Add(Me.Label1)
        Me.TabCustomRoll.Controls.Add(Me.lblWidthMax)
        Me.TabCustomRoll.Controls.Add(Me.txtW7)
        Me.TabCustomRoll.Controls.Add(Me.lblTotalWidth)
        Me.TabCustomRoll.Controls.Add(Me.txtH7)
        Me.TabCustomRoll.Controls.Add(Me.txtW6)
        Me.TabCustomRoll.Controls.Add(Me.txtH6)
        Me.TabCustomRoll.Controls.Add(Me.txtW5)
        Me.TabCustomRoll.Controls.Add(Me.txtH5)
        Me.TabCustomRoll.Controls.Add(Me.txtW4)
        Me.TabCustomRoll.Controls.Add(Me.txtH4)
        Me.TabCustomRoll.Controls.Add(Me.txtW3)
        Me.TabCustomRoll.Controls.Add(Me.txtH3)
        Me.TabCustomRoll.Controls.Add(Me.txtW2)
        Me.TabCustomRoll.Controls.Add(Me.txtH2)
        Me.TabCustomRoll.Controls.Add(Me.txtW1)
        Me.TabCustomRoll.Controls.Add(Me.txtH1)
        Me.TabCustomRoll.Location = New System.Drawing.Point(4, 25)
        Me.TabCustomRoll.Name = "TabCustomRoll"
        Me.TabCustomRoll.Padding = New System.Windows.Forms.Padding(3)
        Me.TabCustomRoll.Size = New System.Drawing.Size(1011, 199)
        Me.TabCustomRoll.TabIndex = 0
        Me.TabCustomRoll.Text = "Custom Daily Roll"
        Me.TabCustomRoll.UseVisualStyleBackColor = True
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.Location = New System.Drawing.Point(15, 50)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(50, 20)
        Me.Label7.TabIndex = 30
        Me.Label7.Text = "Width"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.Location = New System.Drawing.Point(15, 20)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(69, 20)
        Me.Label6.TabIndex = 29
        Me.Label6.Text = "Heading"
        '
        'txtW8
        '
        Me.txtW8.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtW8.Location = New System.Drawing.Point(892, 49)
        Me.txtW8.Name = "txtW8"
        Me.txtW8.Size = New System.Drawing.Size(63, 26)
        Me.txtW8.TabIndex = 28
        '
        'txtH8
        '
        Me.txtH8.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtH8.Location = New System.Drawing.Point(892, 17)
        Me.txtH8.Name = "txtH8"
        Me.txtH8.Size = New System.Drawing.Size(106, 26)
        Me.txtH8.TabIndex = 27
        '
        'txtW7
        '
        Me.txtW7.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtW7.Location = New System.Drawing.Point(780, 49)
        Me.txtW7.Name = "txtW7"
        Me.txtW7.Size = New System.Drawing.Size(63, 26)
        Me.txtW7.TabIndex = 26
        '
        'txtH7
        '
        Me.txtH7.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtH7.Location = New System.Drawing.Point(780, 17)
        Me.txtH7.Name = "txtH7"
        Me.txtH7.Size = New System.Drawing.Size(106, 26)
        Me.txtH7.TabIndex = 25
        '
        'txtW6
        '
        Me.txtW6.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtW6.Location = New System.Drawing.Point(668, 49)
        Me.txtW6.Name = "txtW6"
        Me.txtW6.Size = New System.Drawing.Size(63, 26)
        Me.txtW6.TabIndex = 24
        '
        'txtH6
        '
        Me.txtH6.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtH6.Location = New System.Drawing.Point(668, 17)
        Me.txtH6.Name = "txtH6"
        Me.txtH6.Size = New System.Drawing.Size(106, 26)
        Me.txtH6.TabIndex = 23
        '
        'txtW5
        '
        Me.txtW5.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtW5.Location = New System.Drawing.Point(556, 49)
        Me.txtW5.Name = "txtW5"
        Me.txtW5.Size = New System.Drawing.Size(63, 26)
        Me.txtW5.TabIndex = 22
        '
        'txtH5
        '
        Me.txtH5.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtH5.Location = New System.Drawing.Point(556, 17)
        Me.txtH5.Name = "txtH5"
        Me.txtH5.Size = New System.Drawing.Size(106, 26)
        Me.txtH5.TabIndex = 21
        '
        'txtW4
        '
        Me.txtW4.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtW4.Location = New System.Drawing.Point(444, 49)
        Me.txtW4.Name = "txtW4"
        Me.txtW4.Size = New System.Drawing.Size(63, 26)
        Me.txtW4.TabIndex = 20
        '
        'txtH4
        '
        Me.txtH4.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtH4.Location = New System.Drawing.Point(444, 17)
        Me.txtH4.Name = "txtH4"
        Me.txtH4.Size = New System.Drawing.Size(106, 26)
        Me.txtH4.TabIndex = 19
        '
        'txtW3
        '
        Me.txtW3.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtW3.Location = New System.Drawing.Point(332, 49)
        Me.txtW3.Name = "txtW3"
        Me.txtW3.Size = New System.Drawing.Size(63, 26)
        Me.txtW3.TabIndex = 18
        '
        'txtH3
        '
        Me.txtH3.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtH3.Location = New System.Drawing.Point(332, 17)
        Me.txtH3.Name = "txtH3"
        Me.txtH3.Size = New System.Drawing.Size(106, 26)
        Me.txtH3.TabIndex = 17
        '
        'txtW2
        '
        Me.txtW2.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtW2.Location = New System.Drawing.Point(220, 49)
        Me.txtW2.Name = "txtW2"
        Me.txtW2.Size = New System.Drawing.Size(63, 26)
        Me.txtW2.TabIndex = 16
        '
        'txtH2
        '
        Me.txtH2.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtH2.Location = New System.Drawing.Point(220, 17)
        Me.txtH2.Name = "txtH2"
        Me.txtH2.Size = New System.Drawing.Size(106, 26)
        Me.txtH2.TabIndex = 15
        '
        'txtW1
        '
        Me.txtW1.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtW1.Location = New System.Drawing.Point(108, 49)
        Me.txtW1.Name = "txtW1"
        Me.txtW1.Size = New System.Drawing.Size(63, 26)
        Me.txtW1.TabIndex = 14
        '
        'txtH1
        '
        Me.txtH1.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtH1.Location = New System.Drawing.Point(108, 17)
        Me.txtH1.Name = "txtH1"
        Me.txtH1.Size = New System.Drawing.Size(106, 26)
        Me.txtH1.TabIndex = 5
        '
        'TabCustomExcursions
        '
        Me.TabCustomExcursions.Controls.Add(Me.Label8)
        Me.TabCustomExcursions.Controls.Add(Me.Label9)
        Me.TabCustomExcursions.Controls.Add(Me.txtW8_Excursions)
        Me.TabCustomExcursions.Controls.Add(Me.txtH8_Excursions)
        Me.TabCustomExcursions.Controls.Add(Me.txtW7_Excursions)
        Me.TabCustomExcursions.Controls.Add(Me.txtH7_Excursions)
        Me.TabCustomExcursions.Controls.Add(Me.txtW6_Excursions)
        Me.TabCustomExcursions.Controls.Add(Me.txtH6_Excursions)
        Me.TabCustomExcursions.Controls.Add(Me.txtW5_Excursions)
        Me.TabCustomExcursions.Controls.Add(Me.txtH5_Excursions)
        Me.TabCustomExcursions.Controls.Add(Me.txtW4_Excursions)
        Me.TabCustomExcursions.Controls.Add(Me.txtH4_Excursions)
        Me.TabCustomExcursions.Controls.Add(Me.txtW3_Excursions)
        Me.TabCustomExcursions.Controls.Add(Me.txtH3_Excursions)
        Me.TabCustomExcursions.Controls.Add(Me.txtW2_Excursions)
        Me.TabCustomExcursions.Controls.Add(Me.txtH2_Excursions)
        Me.TabCustomExcursions.Controls.Add(Me.txtW1_Excursions)
        Me.TabCustomExcursions.Controls.Add(Me.txtH1_Excursions)
        Me.TabCustomExcursions.Location = New System.Drawing.Point(4, 25)
        Me.TabCustomExcursions.Name = "TabCustomExcursions"
        Me.TabCustomExcursions.Padding = New System.Windows.Forms.Padding(3)
        Me.TabCustomExcursions.Size = New System.Drawing.Size(1011, 199)
        Me.TabCustomExcursions.TabIndex = 1
        Me.TabCustomExcursions.Text = "Custom Excursion Roll (YD Only)"
        Me.TabCustomExcursions.UseVisualStyleBackColor = True
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.Location = New System.Drawing.Point(15, 55)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(50, 20)
        Me.Label8.TabIndex = 48
        Me.Label8.Text = "Width"
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.Location = New System.Drawing.Point(15, 25)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(69, 20)
        Me.Label9.TabIndex = 47
        Me.Label9.Text = "Heading"
        '
        'txtW8_Excursions
        '
        Me.txtW8_Excursions.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtW8_Excursions.Location = New System.Drawing.Point(892, 54)
        Me.txtW8_Excursions.Name = "txtW8_Excursions"
        Me.txtW8_Excursions.Size = New System.Drawing.Size(63, 26)
        Me.txtW8_Excursions.TabIndex = 46
        '
        'txtH8_Excursions
        '
        Me.txtH8_Excursions.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtH8_Excursions.Location = New System.Drawing.Point(892, 22)
        Me.txtH8_Excursions.Name = "txtH8_Excursions"
        Me.txtH8_Excursions.Size = New System.Drawing.Size(106, 26)
        Me.txtH8_Excursions.TabIndex = 45
        '
        'txtW7_Excursions
        '
        Me.txtW7_Excursions.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtW7_Excursions.Location = New System.Drawing.Point(780, 54)
        Me.txtW7_Excursions.Name = "txtW7_Excursions"
        Me.txtW7_Excursions.Size = New System.Drawing.Size(63, 26)
        Me.txtW7_Excursions.TabIndex = 44
        '
        'txtH7_Excursions
        '
        Me.txtH7_Excursions.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtH7_Excursions.Location = New System.Drawing.Point(780, 22)
        Me.txtH7_Excursions.Name = "txtH7_Excursions"
        Me.txtH7_Excursions.Size = New System.Drawing.Size(106, 26)
        Me.txtH7_Excursions.TabIndex = 43
        '
        'txtW6_Excursions
        '
        Me.txtW6_Excursions.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtW6_Excursions.Location = New System.Drawing.Point(668, 54)
        Me.txtW6_Excursions.Name = "txtW6_Excursions"
        Me.txtW6_Excursions.Size = New System.Drawing.Size(63, 26)
        Me.txtW6_Excursions.TabIndex = 42
        '
        'txtH6_Excursions
        '
        Me.txtH6_Excursions.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtH6_Excursions.Location = New System.Drawing.Point(668, 22)
        Me.txtH6_Excursions.Name = "txtH6_Excursions"
        Me.txtH6_Excursions.Size = New System.Drawing.Size(106, 26)
        Me.txtH6_Excursions.TabIndex = 41
        '
        'txtW5_Excursions
        '
        Me.txtW5_Excursions.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtW5_Excursions.Location = New System.Drawing.Point(556, 54)
        Me.txtW5_Excursions.Name = "txtW5_Excursions"
        Me.txtW5_Excursions.Size = New System.Drawing.Size(63, 26)
        Me.txtW5_Excursions.TabIndex = 40
        '
        'txtH5_Excursions
        '
        Me.txtH5_Excursions.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtH5_Excursions.Location = New System.Drawing.Point(556, 22)
        Me.txtH5_Excursions.Name = "txtH5_Excursions"
        Me.txtH5_Excursions.Size = New System.Drawing.Size(106, 26)
        Me.txtH5_Excursions.TabIndex = 39
        '
        'txtW4_Excursions
        '
        Me.txtW4_Excursions.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtW4_Excursions.Location = New System.Drawing.Point(444, 54)
        Me.txtW4_Excursions.Name = "txtW4_Excursions"
        Me.txtW4_Excursions.Size = New System.Drawing.Size(63, 26)
        Me.txtW4_Excursions.TabIndex = 38
        '
        'txtH4_Excursions
        '
        Me.txtH4_Excursions.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtH4_Excursions.Location = New System.Drawing.Point(444, 22)
        Me.txtH4_Excursions.Name = "txtH4_Excursions"
        Me.txtH4_Excursions.Size = New System.Drawing.Size(106, 26)
        Me.txtH4_Excursions.TabIndex = 37
        '
        'txtW3_Excursions
        '
        Me.txtW3_Excursions.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtW3_Excursions.Location = New System.Drawing.Point(332, 54)
        Me.txtW3_Excursions.Name = "txtW3_Excursions"
        Me.txtW3_Excursions.Size = New System.Drawing.Size(63, 26)
        Me.txtW3_Excursions.TabIndex = 36
        '
        'txtH3_Excursions
        '
        Me.txtH3_Excursions.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtH3_Excursions.Location = New System.Drawing.Point(332, 22)
        Me.txtH3_Excursions.Name = "txtH3_Excursions"
        Me.txtH3_Excursions.Size = New System.Drawing.Size(106, 26)
        Me.txtH3_Excursions.TabIndex = 35
        '
        'txtW2_Excursions
        '
        Me.txtW2_Excursions.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtW2_Excursions.Location = New System.Drawing.Point(220, 54)
        Me.txtW2_Excursions.Name = "txtW2_Excursions"
        Me.txtW2_Excursions.Size = New System.Drawing.Size(63, 26)
        Me.txtW2_Excursions.TabIndex = 34
        '
        'txtH2_Excursions
        '
        Me.txtH2_Excursions.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtH2_Excursions.Location = New System.Drawing.Point(220, 22)
        Me.txtH2_Excursions.Name = "txtH2_Excursions"
        Me.txtH2_Excursions.Size = New System.Drawing.Size(106, 26)
        Me.txtH2_Excursions.TabIndex = 33
        '
        'txtW1_Excursions
        '
        Me.txtW1_Excursions.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtW1_Excursions.Location = New System.Drawing.Point(108, 54)
        Me.txtW1_Excursions.Name = "txtW1_Excursions"
        Me.txtW1_Excursions.Size = New System.Drawing.Size(63, 26)
        Me.txtW1_Excursions.TabIndex = 32
        '
        'txtH1_Excursions
        '
        Me.txtH1_Excursions.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtH1_Excursions.Location = New System.Drawing.Point(108, 22)
        Me.txtH1_Excursions.Name = "txtH1_Excursions"
        Me.txtH1_Excursions.Size = New System.Drawing.Size(106, 26)
        Me.txtH1_Excursions.TabIndex = 31
        '
        'frmCustomRollSetup
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1040, 310)
        Me.Controls.Add(Me.tabCustomRolls)
        Me.Controls.Add(Me.butSave)
        Me.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Name = "frmCustomRollSetup"
        Me.Text = "Custom Roll Setup"
        Me.tabCustomRolls.ResumeLayout(False)
        Me.TabCustomRoll.ResumeLayout(False)
        Me.TabCustomRoll.PerformLayout()
        Me.TabCustomExcursions.ResumeLayout(False)
        Me.TabCustomExcursions.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents butSave As Button
    Friend WithEvents lblTotalWidth As Label
    Friend WithEvents lblWidthMax As Label
    Friend WithEvents Label1 As Label
    Friend WithEvents Label4 As Label
    Friend WithEvents tabCustomRolls As TabControl
    Friend WithEvents TabCustomRoll As TabPage
    Friend WithEvents Label7 As Label
    Friend WithEvents Label6 As Label
    Friend WithEvents txtW8 As TextBox
    Friend WithEvents txtH8 As TextBox
    Friend WithEvents txtW7 As TextBox
    Friend WithEvents txtH7 As TextBox
    Friend WithEvents txtW6 As TextBox
    Friend WithEvents txtH6 As TextBox
    Friend WithEvents txtW5 As TextBox
    Friend WithEvents txtH5 As TextBox
    Friend WithEvents txtW4 As TextBox
    Friend WithEvents txtH4 As TextBox
    Friend WithEvents txtW3 As TextBox
    Friend WithEvents txtH3 As TextBox
    Friend WithEvents txtW2 As TextBox
    Friend WithEvents txtH2 As TextBox
    Friend WithEvents txtW1 As TextBox
    Friend WithEvents txtH1 As TextBox
    Friend WithEvents TabCustomExcursions As TabPage
    Friend WithEvents Label8 As Label
    Friend WithEvents Label9 As Label
    Friend WithEvents txtW8_Excursions As TextBox
    Friend WithEvents txtH8_Excursions As TextBox
    Friend WithEvents txtW7_Excursions As TextBox
    Friend WithEvents txtH7_Excursions As TextBox
    Friend WithEvents txtW6_Excursions As TextBox
    Friend WithEvents txtH6_Excursions As TextBox
    Friend WithEvents txtW5_Excursions As TextBox
    Friend WithEvents txtH5_Excursions As TextBox
    Friend WithEvents txtW4_Excursions As TextBox
    Friend WithEvents txtH4_Excursions As TextBox
    Friend WithEvents txtW3_Excursions As TextBox
    Friend WithEvents txtH3_Excursions As TextBox
    Friend WithEvents txtW2_Excursions As TextBox
    Friend WithEvents txtH2_Excursions As TextBox
    Friend WithEvents txtW1_Excursions As TextBox
    Friend WithEvents txtH1_Excursions As TextBox
End Class
