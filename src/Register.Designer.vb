<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Register
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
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
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.Gb_Reg = New System.Windows.Forms.GroupBox()
        Me.Lbl_ClickHere = New System.Windows.Forms.LinkLabel()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.txt_4 = New System.Windows.Forms.TextBox()
        Me.txt_3 = New System.Windows.Forms.TextBox()
        Me.txt_2 = New System.Windows.Forms.TextBox()
        Me.txt_1 = New System.Windows.Forms.TextBox()
        Me.Lbl_Reg = New System.Windows.Forms.Label()
        Me.btn_Unlock = New System.Windows.Forms.Button()
        Me.btn_Close = New System.Windows.Forms.Button()
        Me.Gb_Reg.SuspendLayout()
        Me.SuspendLayout()
        '
        'Gb_Reg
        '
        Me.Gb_Reg.Controls.Add(Me.Lbl_ClickHere)
        Me.Gb_Reg.Controls.Add(Me.Label1)
        Me.Gb_Reg.Controls.Add(Me.txt_4)
        Me.Gb_Reg.Controls.Add(Me.txt_3)
        Me.Gb_Reg.Controls.Add(Me.txt_2)
        Me.Gb_Reg.Controls.Add(Me.txt_1)
        Me.Gb_Reg.Controls.Add(Me.Lbl_Reg)
        Me.Gb_Reg.Location = New System.Drawing.Point(2, 0)
        Me.Gb_Reg.Name = "Gb_Reg"
        Me.Gb_Reg.Size = New System.Drawing.Size(255, 118)
        Me.Gb_Reg.TabIndex = 0
        Me.Gb_Reg.TabStop = False
        '
        'Lbl_ClickHere
        '
        Me.Lbl_ClickHere.AutoSize = True
        Me.Lbl_ClickHere.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lbl_ClickHere.Location = New System.Drawing.Point(173, 94)
        Me.Lbl_ClickHere.Name = "Lbl_ClickHere"
        Me.Lbl_ClickHere.Size = New System.Drawing.Size(61, 15)
        Me.Lbl_ClickHere.TabIndex = 6
        Me.Lbl_ClickHere.TabStop = True
        Me.Lbl_ClickHere.Text = "Click Here"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(7, 94)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(156, 15)
        Me.Label1.TabIndex = 5
        Me.Label1.Text = "Would you like to purchase?"
        '
        'txt_4
        '
        Me.txt_4.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txt_4.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_4.Location = New System.Drawing.Point(185, 57)
        Me.txt_4.MaxLength = 4
        Me.txt_4.Name = "txt_4"
        Me.txt_4.Size = New System.Drawing.Size(49, 22)
        Me.txt_4.TabIndex = 4
        '
        'txt_3
        '
        Me.txt_3.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txt_3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_3.Location = New System.Drawing.Point(130, 57)
        Me.txt_3.MaxLength = 4
        Me.txt_3.Name = "txt_3"
        Me.txt_3.Size = New System.Drawing.Size(49, 22)
        Me.txt_3.TabIndex = 3
        '
        'txt_2
        '
        Me.txt_2.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txt_2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_2.Location = New System.Drawing.Point(75, 57)
        Me.txt_2.MaxLength = 4
        Me.txt_2.Name = "txt_2"
        Me.txt_2.Size = New System.Drawing.Size(49, 22)
        Me.txt_2.TabIndex = 2
        '
        'txt_1
        '
        Me.txt_1.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txt_1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_1.Location = New System.Drawing.Point(20, 57)
        Me.txt_1.MaxLength = 4
        Me.txt_1.Name = "txt_1"
        Me.txt_1.Size = New System.Drawing.Size(49, 22)
        Me.txt_1.TabIndex = 1
        '
        'Lbl_Reg
        '
        Me.Lbl_Reg.AutoSize = True
        Me.Lbl_Reg.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lbl_Reg.Location = New System.Drawing.Point(7, 20)
        Me.Lbl_Reg.Name = "Lbl_Reg"
        Me.Lbl_Reg.Size = New System.Drawing.Size(175, 15)
        Me.Lbl_Reg.TabIndex = 0
        Me.Lbl_Reg.Text = "Please enter your serial number."
        '
        'btn_Unlock
        '
        Me.btn_Unlock.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn_Unlock.Location = New System.Drawing.Point(151, 124)
        Me.btn_Unlock.Name = "btn_Unlock"
        Me.btn_Unlock.Size = New System.Drawing.Size(106, 23)
        Me.btn_Unlock.TabIndex = 5
        Me.btn_Unlock.Text = "Unlock"
        Me.btn_Unlock.UseVisualStyleBackColor = True
        '
        'btn_Close
        '
        Me.btn_Close.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn_Close.Location = New System.Drawing.Point(2, 124)
        Me.btn_Close.Name = "btn_Close"
        Me.btn_Close.Size = New System.Drawing.Size(106, 23)
        Me.btn_Close.TabIndex = 2
        Me.btn_Close.TabStop = False
        Me.btn_Close.Text = "Close"
        Me.btn_Close.UseVisualStyleBackColor = True
        '
        'Register
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(262, 152)
        Me.Controls.Add(Me.btn_Close)
        Me.Controls.Add(Me.btn_Unlock)
        Me.Controls.Add(Me.Gb_Reg)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.Name = "Register"
        Me.TopMost = True
        Me.Gb_Reg.ResumeLayout(False)
        Me.Gb_Reg.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Gb_Reg As System.Windows.Forms.GroupBox
    Friend WithEvents Lbl_Reg As System.Windows.Forms.Label
    Friend WithEvents btn_Unlock As System.Windows.Forms.Button
    Friend WithEvents btn_Close As System.Windows.Forms.Button
    Friend WithEvents Lbl_ClickHere As System.Windows.Forms.LinkLabel
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents txt_4 As System.Windows.Forms.TextBox
    Friend WithEvents txt_3 As System.Windows.Forms.TextBox
    Friend WithEvents txt_2 As System.Windows.Forms.TextBox
    Friend WithEvents txt_1 As System.Windows.Forms.TextBox
End Class
