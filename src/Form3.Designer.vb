<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form3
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

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.md = New System.Windows.Forms.Label()
        Me.ddx = New System.Windows.Forms.TextBox()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'md
        '
        Me.md.Font = New System.Drawing.Font("Tahoma", 10.0!, System.Drawing.FontStyle.Bold)
        Me.md.ForeColor = System.Drawing.Color.Cyan
        Me.md.Location = New System.Drawing.Point(3, 2)
        Me.md.Name = "md"
        Me.md.Size = New System.Drawing.Size(234, 40)
        '
        'ddx
        '
        Me.ddx.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.ddx.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Regular)
        Me.ddx.ForeColor = System.Drawing.Color.DarkGreen
        Me.ddx.Location = New System.Drawing.Point(3, 44)
        Me.ddx.Multiline = True
        Me.ddx.Name = "ddx"
        Me.ddx.ReadOnly = True
        Me.ddx.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.ddx.Size = New System.Drawing.Size(234, 186)
        Me.ddx.TabIndex = 1
        '
        'Button1
        '
        Me.Button1.Location = New System.Drawing.Point(84, 236)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(72, 26)
        Me.Button1.TabIndex = 0
        Me.Button1.Text = "Back"
        '
        'Form3
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(240, 268)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.ddx)
        Me.Controls.Add(Me.md)
        Me.Name = "Form3"
        Me.Text = "Differentials"
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents md As System.Windows.Forms.Label
    Friend WithEvents ddx As System.Windows.Forms.TextBox
    Friend WithEvents Button1 As System.Windows.Forms.Button
End Class
