<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form1
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer
    Private mainMenu1 As System.Windows.Forms.MainMenu

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.mainMenu1 = New System.Windows.Forms.MainMenu()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.ph = New System.Windows.Forms.TextBox()
        Me.co2 = New System.Windows.Forms.TextBox()
        Me.hco3 = New System.Windows.Forms.TextBox()
        Me.na = New System.Windows.Forms.TextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.cl = New System.Windows.Forms.TextBox()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.una = New System.Windows.Forms.TextBox()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.uk = New System.Windows.Forms.TextBox()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.ucl = New System.Windows.Forms.TextBox()
        Me.hh = New System.Windows.Forms.CheckBox()
        Me.resultbox = New System.Windows.Forms.TextBox()
        Me.commentbox = New System.Windows.Forms.TextBox()
        Me.diff = New System.Windows.Forms.Button()
        Me.Button3 = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'Button1
        '
        Me.Button1.Location = New System.Drawing.Point(89, 100)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(55, 19)
        Me.Button1.TabIndex = 0
        Me.Button1.Text = "About"
        '
        'ph
        '
        Me.ph.Location = New System.Drawing.Point(28, 21)
        Me.ph.Name = "ph"
        Me.ph.Size = New System.Drawing.Size(32, 23)
        Me.ph.TabIndex = 1
        Me.ph.Text = "7.4"
        '
        'co2
        '
        Me.co2.Location = New System.Drawing.Point(106, 20)
        Me.co2.Name = "co2"
        Me.co2.Size = New System.Drawing.Size(27, 23)
        Me.co2.TabIndex = 2
        Me.co2.Text = "40"
        '
        'hco3
        '
        Me.hco3.Location = New System.Drawing.Point(106, 47)
        Me.hco3.Name = "hco3"
        Me.hco3.Size = New System.Drawing.Size(27, 23)
        Me.hco3.TabIndex = 3
        Me.hco3.Text = "24"
        '
        'na
        '
        Me.na.Location = New System.Drawing.Point(165, 20)
        Me.na.Name = "na"
        Me.na.Size = New System.Drawing.Size(27, 23)
        Me.na.TabIndex = 4
        Me.na.Text = "140"
        '
        'Label1
        '
        Me.Label1.Font = New System.Drawing.Font("Tahoma", 10.0!, System.Drawing.FontStyle.Bold)
        Me.Label1.ForeColor = System.Drawing.Color.Cyan
        Me.Label1.Location = New System.Drawing.Point(3, 22)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(31, 22)
        Me.Label1.Text = "pH"
        '
        'Label2
        '
        Me.Label2.Font = New System.Drawing.Font("Tahoma", 10.0!, System.Drawing.FontStyle.Bold)
        Me.Label2.ForeColor = System.Drawing.Color.Cyan
        Me.Label2.Location = New System.Drawing.Point(66, 21)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(37, 22)
        Me.Label2.Text = "CO2"
        '
        'Label3
        '
        Me.Label3.Font = New System.Drawing.Font("Tahoma", 10.0!, System.Drawing.FontStyle.Bold)
        Me.Label3.ForeColor = System.Drawing.Color.Cyan
        Me.Label3.Location = New System.Drawing.Point(66, 48)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(50, 22)
        Me.Label3.Text = "HCO3"
        '
        'Label4
        '
        Me.Label4.Font = New System.Drawing.Font("Tahoma", 10.0!, System.Drawing.FontStyle.Bold)
        Me.Label4.ForeColor = System.Drawing.Color.Cyan
        Me.Label4.Location = New System.Drawing.Point(139, 22)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(31, 22)
        Me.Label4.Text = "Na"
        '
        'Label5
        '
        Me.Label5.Font = New System.Drawing.Font("Tahoma", 10.0!, System.Drawing.FontStyle.Bold)
        Me.Label5.ForeColor = System.Drawing.Color.Cyan
        Me.Label5.Location = New System.Drawing.Point(3, 48)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(31, 22)
        Me.Label5.Text = "Cl"
        '
        'cl
        '
        Me.cl.Location = New System.Drawing.Point(28, 47)
        Me.cl.Name = "cl"
        Me.cl.Size = New System.Drawing.Size(32, 23)
        Me.cl.TabIndex = 14
        Me.cl.Text = "105"
        '
        'Button2
        '
        Me.Button2.Location = New System.Drawing.Point(3, 101)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(53, 20)
        Me.Button2.TabIndex = 15
        Me.Button2.Text = "Analyze"
        '
        'Label7
        '
        Me.Label7.Font = New System.Drawing.Font("Tahoma", 12.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle))
        Me.Label7.ForeColor = System.Drawing.Color.Navy
        Me.Label7.Location = New System.Drawing.Point(19, 0)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(198, 18)
        Me.Label7.Text = "Pocket PowerABG 2.0"
        '
        'Label8
        '
        Me.Label8.Font = New System.Drawing.Font("Tahoma", 10.0!, System.Drawing.FontStyle.Bold)
        Me.Label8.Location = New System.Drawing.Point(3, 141)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(68, 31)
        Me.Label8.Text = "Results:"
        '
        'Label9
        '
        Me.Label9.Font = New System.Drawing.Font("Tahoma", 10.0!, System.Drawing.FontStyle.Bold)
        Me.Label9.Location = New System.Drawing.Point(3, 212)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(84, 20)
        Me.Label9.Text = "Comments:"
        '
        'Label12
        '
        Me.Label12.Font = New System.Drawing.Font("Tahoma", 10.0!, System.Drawing.FontStyle.Bold)
        Me.Label12.ForeColor = System.Drawing.Color.Yellow
        Me.Label12.Location = New System.Drawing.Point(8, 76)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(66, 19)
        Me.Label12.Text = "Urinary"
        '
        'Label13
        '
        Me.Label13.Font = New System.Drawing.Font("Tahoma", 10.0!, System.Drawing.FontStyle.Bold)
        Me.Label13.ForeColor = System.Drawing.Color.Yellow
        Me.Label13.Location = New System.Drawing.Point(66, 76)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(33, 23)
        Me.Label13.Text = "NA"
        '
        'una
        '
        Me.una.Location = New System.Drawing.Point(89, 73)
        Me.una.Name = "una"
        Me.una.Size = New System.Drawing.Size(27, 23)
        Me.una.TabIndex = 26
        Me.una.Text = "0"
        '
        'Label14
        '
        Me.Label14.Font = New System.Drawing.Font("Tahoma", 10.0!, System.Drawing.FontStyle.Bold)
        Me.Label14.ForeColor = System.Drawing.Color.Yellow
        Me.Label14.Location = New System.Drawing.Point(122, 76)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(23, 14)
        Me.Label14.Text = "K"
        '
        'uk
        '
        Me.uk.Location = New System.Drawing.Point(139, 72)
        Me.uk.Name = "uk"
        Me.uk.Size = New System.Drawing.Size(27, 23)
        Me.uk.TabIndex = 28
        Me.uk.Text = "0"
        '
        'Label15
        '
        Me.Label15.Font = New System.Drawing.Font("Tahoma", 10.0!, System.Drawing.FontStyle.Bold)
        Me.Label15.ForeColor = System.Drawing.Color.Yellow
        Me.Label15.Location = New System.Drawing.Point(173, 76)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(18, 19)
        Me.Label15.Text = "Cl"
        '
        'ucl
        '
        Me.ucl.Location = New System.Drawing.Point(191, 71)
        Me.ucl.Name = "ucl"
        Me.ucl.Size = New System.Drawing.Size(26, 23)
        Me.ucl.TabIndex = 30
        Me.ucl.Text = "0"
        '
        'hh
        '
        Me.hh.Checked = True
        Me.hh.CheckState = System.Windows.Forms.CheckState.Checked
        Me.hh.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Regular)
        Me.hh.Location = New System.Drawing.Point(0, 119)
        Me.hh.Name = "hh"
        Me.hh.Size = New System.Drawing.Size(191, 19)
        Me.hh.TabIndex = 44
        Me.hh.Text = "Handerson-hasselbalch Validation"
        '
        'resultbox
        '
        Me.resultbox.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.resultbox.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Regular)
        Me.resultbox.ForeColor = System.Drawing.Color.Maroon
        Me.resultbox.Location = New System.Drawing.Point(5, 159)
        Me.resultbox.Multiline = True
        Me.resultbox.Name = "resultbox"
        Me.resultbox.ReadOnly = True
        Me.resultbox.Size = New System.Drawing.Size(232, 50)
        Me.resultbox.TabIndex = 45
        '
        'commentbox
        '
        Me.commentbox.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.commentbox.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Regular)
        Me.commentbox.ForeColor = System.Drawing.Color.DarkGreen
        Me.commentbox.Location = New System.Drawing.Point(3, 228)
        Me.commentbox.Multiline = True
        Me.commentbox.Name = "commentbox"
        Me.commentbox.ReadOnly = True
        Me.commentbox.Size = New System.Drawing.Size(233, 37)
        Me.commentbox.TabIndex = 46
        '
        'diff
        '
        Me.diff.Enabled = False
        Me.diff.Location = New System.Drawing.Point(77, 134)
        Me.diff.Name = "diff"
        Me.diff.Size = New System.Drawing.Size(81, 19)
        Me.diff.TabIndex = 47
        Me.diff.Text = "Differentials"
        '
        'Button3
        '
        Me.Button3.Location = New System.Drawing.Point(172, 100)
        Me.Button3.Name = "Button3"
        Me.Button3.Size = New System.Drawing.Size(38, 20)
        Me.Button3.TabIndex = 60
        Me.Button3.Text = "Quit"
        '
        'Form1
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.AutoScroll = True
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(240, 268)
        Me.Controls.Add(Me.Button3)
        Me.Controls.Add(Me.diff)
        Me.Controls.Add(Me.commentbox)
        Me.Controls.Add(Me.resultbox)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.Button2)
        Me.Controls.Add(Me.hh)
        Me.Controls.Add(Me.Label9)
        Me.Controls.Add(Me.ucl)
        Me.Controls.Add(Me.Label15)
        Me.Controls.Add(Me.uk)
        Me.Controls.Add(Me.Label14)
        Me.Controls.Add(Me.una)
        Me.Controls.Add(Me.Label13)
        Me.Controls.Add(Me.Label12)
        Me.Controls.Add(Me.hco3)
        Me.Controls.Add(Me.na)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.co2)
        Me.Controls.Add(Me.ph)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.cl)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.Menu = Me.mainMenu1
        Me.Name = "Form1"
        Me.Text = "PowerABG 2.0"
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents ph As System.Windows.Forms.TextBox
    Friend WithEvents co2 As System.Windows.Forms.TextBox
    Friend WithEvents hco3 As System.Windows.Forms.TextBox
    Friend WithEvents na As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents cl As System.Windows.Forms.TextBox
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents una As System.Windows.Forms.TextBox
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents uk As System.Windows.Forms.TextBox
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents ucl As System.Windows.Forms.TextBox
    Friend WithEvents hh As System.Windows.Forms.CheckBox
    Friend WithEvents resultbox As System.Windows.Forms.TextBox
    Friend WithEvents commentbox As System.Windows.Forms.TextBox
    Friend WithEvents diff As System.Windows.Forms.Button
    Friend WithEvents Button3 As System.Windows.Forms.Button
End Class
