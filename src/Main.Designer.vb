<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Main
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Main))
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip()
        Me.FileToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ExitToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.EditToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ConsoleToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.OptionsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.HelpToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.IndexToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.RegisterToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.toolStripSeparator5 = New System.Windows.Forms.ToolStripSeparator()
        Me.AboutToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Txt_Input = New System.Windows.Forms.TextBox()
        Me.Btn_Convert = New System.Windows.Forms.Button()
        Me.Cb_Input = New System.Windows.Forms.ComboBox()
        Me.Btn_ClearInput = New System.Windows.Forms.Button()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.Btn_SaveAs = New System.Windows.Forms.Button()
        Me.Btn_CopyOutput = New System.Windows.Forms.Button()
        Me.Btn_ClearOutput = New System.Windows.Forms.Button()
        Me.Txt_Output = New System.Windows.Forms.TextBox()
        Me.Cb_Output = New System.Windows.Forms.ComboBox()
        Me.TabControl1 = New System.Windows.Forms.TabControl()
        Me.TabPage1 = New System.Windows.Forms.TabPage()
        Me.GV_Lon = New System.Windows.Forms.TextBox()
        Me.GV_Lat = New System.Windows.Forms.TextBox()
        Me.txtGARS = New System.Windows.Forms.TextBox()
        Me.txtGEOREF = New System.Windows.Forms.TextBox()
        Me.txtMGRS = New System.Windows.Forms.TextBox()
        Me.txtUTM = New System.Windows.Forms.TextBox()
        Me.txtUSMTF = New System.Windows.Forms.TextBox()
        Me.TxtDecimal = New System.Windows.Forms.TextBox()
        Me.txtDMS = New System.Windows.Forms.TextBox()
        Me.TabPage2 = New System.Windows.Forms.TabPage()
        Me.SaveFileDialog1 = New System.Windows.Forms.SaveFileDialog()
        Me.WGS84ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.MenuStrip1.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.TabControl1.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        Me.SuspendLayout()
        '
        'MenuStrip1
        '
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.FileToolStripMenuItem, Me.EditToolStripMenuItem, Me.HelpToolStripMenuItem})
        Me.MenuStrip1.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip1.Name = "MenuStrip1"
        Me.MenuStrip1.Size = New System.Drawing.Size(497, 24)
        Me.MenuStrip1.TabIndex = 0
        Me.MenuStrip1.Text = "MenuStrip1"
        '
        'FileToolStripMenuItem
        '
        Me.FileToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ExitToolStripMenuItem})
        Me.FileToolStripMenuItem.Name = "FileToolStripMenuItem"
        Me.FileToolStripMenuItem.Size = New System.Drawing.Size(37, 20)
        Me.FileToolStripMenuItem.Text = "&File"
        '
        'ExitToolStripMenuItem
        '
        Me.ExitToolStripMenuItem.Name = "ExitToolStripMenuItem"
        Me.ExitToolStripMenuItem.Size = New System.Drawing.Size(152, 22)
        Me.ExitToolStripMenuItem.Text = "E&xit"
        '
        'EditToolStripMenuItem
        '
        Me.EditToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ConsoleToolStripMenuItem, Me.OptionsToolStripMenuItem})
        Me.EditToolStripMenuItem.Name = "EditToolStripMenuItem"
        Me.EditToolStripMenuItem.Size = New System.Drawing.Size(47, 20)
        Me.EditToolStripMenuItem.Text = "&Tools"
        '
        'ConsoleToolStripMenuItem
        '
        Me.ConsoleToolStripMenuItem.Name = "ConsoleToolStripMenuItem"
        Me.ConsoleToolStripMenuItem.Size = New System.Drawing.Size(152, 22)
        Me.ConsoleToolStripMenuItem.Text = "&Console"
        '
        'OptionsToolStripMenuItem
        '
        Me.OptionsToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.WGS84ToolStripMenuItem})
        Me.OptionsToolStripMenuItem.Name = "OptionsToolStripMenuItem"
        Me.OptionsToolStripMenuItem.Size = New System.Drawing.Size(152, 22)
        Me.OptionsToolStripMenuItem.Text = "&Datum"
        '
        'HelpToolStripMenuItem
        '
        Me.HelpToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.IndexToolStripMenuItem, Me.RegisterToolStripMenuItem, Me.toolStripSeparator5, Me.AboutToolStripMenuItem})
        Me.HelpToolStripMenuItem.Name = "HelpToolStripMenuItem"
        Me.HelpToolStripMenuItem.Size = New System.Drawing.Size(44, 20)
        Me.HelpToolStripMenuItem.Text = "&Help"
        '
        'IndexToolStripMenuItem
        '
        Me.IndexToolStripMenuItem.Name = "IndexToolStripMenuItem"
        Me.IndexToolStripMenuItem.Size = New System.Drawing.Size(154, 22)
        Me.IndexToolStripMenuItem.Text = "&Online Support"
        '
        'RegisterToolStripMenuItem
        '
        Me.RegisterToolStripMenuItem.Name = "RegisterToolStripMenuItem"
        Me.RegisterToolStripMenuItem.Size = New System.Drawing.Size(154, 22)
        Me.RegisterToolStripMenuItem.Text = "&Register"
        Me.RegisterToolStripMenuItem.Visible = False
        '
        'toolStripSeparator5
        '
        Me.toolStripSeparator5.Name = "toolStripSeparator5"
        Me.toolStripSeparator5.Size = New System.Drawing.Size(151, 6)
        '
        'AboutToolStripMenuItem
        '
        Me.AboutToolStripMenuItem.Name = "AboutToolStripMenuItem"
        Me.AboutToolStripMenuItem.Size = New System.Drawing.Size(154, 22)
        Me.AboutToolStripMenuItem.Text = "&About..."
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.Label2)
        Me.GroupBox1.Controls.Add(Me.Label1)
        Me.GroupBox1.Controls.Add(Me.Txt_Input)
        Me.GroupBox1.Controls.Add(Me.Btn_Convert)
        Me.GroupBox1.Controls.Add(Me.Cb_Input)
        Me.GroupBox1.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.GroupBox1.Location = New System.Drawing.Point(12, 27)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(236, 333)
        Me.GroupBox1.TabIndex = 1
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Input"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Enabled = False
        Me.Label2.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.Label2.Location = New System.Drawing.Point(11, 52)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(41, 15)
        Me.Label2.TabIndex = 4
        Me.Label2.Text = "Label2"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Enabled = False
        Me.Label1.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.Label1.Location = New System.Drawing.Point(11, 77)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(41, 15)
        Me.Label1.TabIndex = 3
        Me.Label1.Text = "Label1"
        '
        'Txt_Input
        '
        Me.Txt_Input.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.Txt_Input.Location = New System.Drawing.Point(7, 100)
        Me.Txt_Input.Multiline = True
        Me.Txt_Input.Name = "Txt_Input"
        Me.Txt_Input.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.Txt_Input.Size = New System.Drawing.Size(223, 190)
        Me.Txt_Input.TabIndex = 1
        Me.Txt_Input.TabStop = False
        '
        'Btn_Convert
        '
        Me.Btn_Convert.BackColor = System.Drawing.SystemColors.Control
        Me.Btn_Convert.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Btn_Convert.Location = New System.Drawing.Point(6, 293)
        Me.Btn_Convert.Name = "Btn_Convert"
        Me.Btn_Convert.Size = New System.Drawing.Size(224, 32)
        Me.Btn_Convert.TabIndex = 2
        Me.Btn_Convert.TabStop = False
        Me.Btn_Convert.Text = "Convert"
        Me.Btn_Convert.UseVisualStyleBackColor = False
        '
        'Cb_Input
        '
        Me.Cb_Input.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Cb_Input.FormattingEnabled = True
        Me.Cb_Input.Location = New System.Drawing.Point(7, 20)
        Me.Cb_Input.Name = "Cb_Input"
        Me.Cb_Input.Size = New System.Drawing.Size(223, 23)
        Me.Cb_Input.TabIndex = 0
        Me.Cb_Input.TabStop = False
        '
        'Btn_ClearInput
        '
        Me.Btn_ClearInput.BackColor = System.Drawing.SystemColors.Control
        Me.Btn_ClearInput.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Btn_ClearInput.Location = New System.Drawing.Point(523, 341)
        Me.Btn_ClearInput.Name = "Btn_ClearInput"
        Me.Btn_ClearInput.Size = New System.Drawing.Size(223, 24)
        Me.Btn_ClearInput.TabIndex = 4
        Me.Btn_ClearInput.TabStop = False
        Me.Btn_ClearInput.Text = "Clear"
        Me.Btn_ClearInput.UseVisualStyleBackColor = False
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.Btn_SaveAs)
        Me.GroupBox2.Controls.Add(Me.Btn_CopyOutput)
        Me.GroupBox2.Controls.Add(Me.Btn_ClearOutput)
        Me.GroupBox2.Controls.Add(Me.Txt_Output)
        Me.GroupBox2.Controls.Add(Me.Cb_Output)
        Me.GroupBox2.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.GroupBox2.Location = New System.Drawing.Point(254, 27)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(236, 333)
        Me.GroupBox2.TabIndex = 2
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Output"
        '
        'Btn_SaveAs
        '
        Me.Btn_SaveAs.BackColor = System.Drawing.SystemColors.Control
        Me.Btn_SaveAs.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Btn_SaveAs.Location = New System.Drawing.Point(6, 293)
        Me.Btn_SaveAs.Name = "Btn_SaveAs"
        Me.Btn_SaveAs.Size = New System.Drawing.Size(224, 32)
        Me.Btn_SaveAs.TabIndex = 6
        Me.Btn_SaveAs.TabStop = False
        Me.Btn_SaveAs.Text = "Save As..."
        Me.Btn_SaveAs.UseVisualStyleBackColor = False
        '
        'Btn_CopyOutput
        '
        Me.Btn_CopyOutput.BackColor = System.Drawing.SystemColors.Control
        Me.Btn_CopyOutput.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Btn_CopyOutput.Location = New System.Drawing.Point(7, 74)
        Me.Btn_CopyOutput.Name = "Btn_CopyOutput"
        Me.Btn_CopyOutput.Size = New System.Drawing.Size(223, 24)
        Me.Btn_CopyOutput.TabIndex = 5
        Me.Btn_CopyOutput.TabStop = False
        Me.Btn_CopyOutput.Text = "Copy"
        Me.Btn_CopyOutput.UseVisualStyleBackColor = False
        '
        'Btn_ClearOutput
        '
        Me.Btn_ClearOutput.BackColor = System.Drawing.SystemColors.Control
        Me.Btn_ClearOutput.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Btn_ClearOutput.Location = New System.Drawing.Point(7, 48)
        Me.Btn_ClearOutput.Name = "Btn_ClearOutput"
        Me.Btn_ClearOutput.Size = New System.Drawing.Size(223, 24)
        Me.Btn_ClearOutput.TabIndex = 3
        Me.Btn_ClearOutput.TabStop = False
        Me.Btn_ClearOutput.Text = "Clear"
        Me.Btn_ClearOutput.UseVisualStyleBackColor = False
        '
        'Txt_Output
        '
        Me.Txt_Output.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.Txt_Output.Location = New System.Drawing.Point(6, 101)
        Me.Txt_Output.Multiline = True
        Me.Txt_Output.Name = "Txt_Output"
        Me.Txt_Output.ReadOnly = True
        Me.Txt_Output.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.Txt_Output.Size = New System.Drawing.Size(223, 189)
        Me.Txt_Output.TabIndex = 2
        Me.Txt_Output.TabStop = False
        '
        'Cb_Output
        '
        Me.Cb_Output.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Cb_Output.FormattingEnabled = True
        Me.Cb_Output.Location = New System.Drawing.Point(6, 20)
        Me.Cb_Output.Name = "Cb_Output"
        Me.Cb_Output.Size = New System.Drawing.Size(223, 23)
        Me.Cb_Output.TabIndex = 1
        Me.Cb_Output.TabStop = False
        '
        'TabControl1
        '
        Me.TabControl1.Controls.Add(Me.TabPage1)
        Me.TabControl1.Controls.Add(Me.TabPage2)
        Me.TabControl1.Location = New System.Drawing.Point(519, 39)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(506, 296)
        Me.TabControl1.TabIndex = 3
        Me.TabControl1.TabStop = False
        '
        'TabPage1
        '
        Me.TabPage1.Controls.Add(Me.GV_Lon)
        Me.TabPage1.Controls.Add(Me.GV_Lat)
        Me.TabPage1.Controls.Add(Me.txtGARS)
        Me.TabPage1.Controls.Add(Me.txtGEOREF)
        Me.TabPage1.Controls.Add(Me.txtMGRS)
        Me.TabPage1.Controls.Add(Me.txtUTM)
        Me.TabPage1.Controls.Add(Me.txtUSMTF)
        Me.TabPage1.Controls.Add(Me.TxtDecimal)
        Me.TabPage1.Controls.Add(Me.txtDMS)
        Me.TabPage1.Location = New System.Drawing.Point(4, 22)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage1.Size = New System.Drawing.Size(498, 270)
        Me.TabPage1.TabIndex = 0
        Me.TabPage1.Text = "Coords"
        Me.TabPage1.UseVisualStyleBackColor = True
        '
        'GV_Lon
        '
        Me.GV_Lon.Location = New System.Drawing.Point(138, 244)
        Me.GV_Lon.Name = "GV_Lon"
        Me.GV_Lon.Size = New System.Drawing.Size(126, 20)
        Me.GV_Lon.TabIndex = 8
        Me.GV_Lon.TabStop = False
        '
        'GV_Lat
        '
        Me.GV_Lat.Location = New System.Drawing.Point(6, 244)
        Me.GV_Lat.Name = "GV_Lat"
        Me.GV_Lat.Size = New System.Drawing.Size(126, 20)
        Me.GV_Lat.TabIndex = 7
        Me.GV_Lat.TabStop = False
        '
        'txtGARS
        '
        Me.txtGARS.Location = New System.Drawing.Point(6, 170)
        Me.txtGARS.Name = "txtGARS"
        Me.txtGARS.Size = New System.Drawing.Size(485, 20)
        Me.txtGARS.TabIndex = 6
        Me.txtGARS.TabStop = False
        '
        'txtGEOREF
        '
        Me.txtGEOREF.Location = New System.Drawing.Point(6, 144)
        Me.txtGEOREF.Name = "txtGEOREF"
        Me.txtGEOREF.Size = New System.Drawing.Size(485, 20)
        Me.txtGEOREF.TabIndex = 5
        Me.txtGEOREF.TabStop = False
        '
        'txtMGRS
        '
        Me.txtMGRS.Location = New System.Drawing.Point(6, 118)
        Me.txtMGRS.Name = "txtMGRS"
        Me.txtMGRS.Size = New System.Drawing.Size(485, 20)
        Me.txtMGRS.TabIndex = 4
        Me.txtMGRS.TabStop = False
        '
        'txtUTM
        '
        Me.txtUTM.Location = New System.Drawing.Point(6, 92)
        Me.txtUTM.Name = "txtUTM"
        Me.txtUTM.Size = New System.Drawing.Size(485, 20)
        Me.txtUTM.TabIndex = 3
        Me.txtUTM.TabStop = False
        '
        'txtUSMTF
        '
        Me.txtUSMTF.Location = New System.Drawing.Point(7, 66)
        Me.txtUSMTF.Name = "txtUSMTF"
        Me.txtUSMTF.Size = New System.Drawing.Size(485, 20)
        Me.txtUSMTF.TabIndex = 2
        Me.txtUSMTF.TabStop = False
        '
        'TxtDecimal
        '
        Me.TxtDecimal.Location = New System.Drawing.Point(7, 40)
        Me.TxtDecimal.Name = "TxtDecimal"
        Me.TxtDecimal.Size = New System.Drawing.Size(485, 20)
        Me.TxtDecimal.TabIndex = 1
        Me.TxtDecimal.TabStop = False
        '
        'txtDMS
        '
        Me.txtDMS.Location = New System.Drawing.Point(7, 14)
        Me.txtDMS.Name = "txtDMS"
        Me.txtDMS.Size = New System.Drawing.Size(485, 20)
        Me.txtDMS.TabIndex = 0
        Me.txtDMS.TabStop = False
        '
        'TabPage2
        '
        Me.TabPage2.Location = New System.Drawing.Point(4, 22)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage2.Size = New System.Drawing.Size(498, 270)
        Me.TabPage2.TabIndex = 1
        Me.TabPage2.Text = "Settings"
        Me.TabPage2.UseVisualStyleBackColor = True
        '
        'SaveFileDialog1
        '
        Me.SaveFileDialog1.DefaultExt = "txt"
        Me.SaveFileDialog1.FileName = "output"
        Me.SaveFileDialog1.Filter = "Text files|*.txt|All files|*.*"
        Me.SaveFileDialog1.Title = "Save Output Results"
        '
        'WGS84ToolStripMenuItem
        '
        Me.WGS84ToolStripMenuItem.Name = "WGS84ToolStripMenuItem"
        Me.WGS84ToolStripMenuItem.Size = New System.Drawing.Size(152, 22)
        Me.WGS84ToolStripMenuItem.Text = "WGS84"
        '
        'Main
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(497, 365)
        Me.Controls.Add(Me.Btn_ClearInput)
        Me.Controls.Add(Me.TabControl1)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.MenuStrip1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MainMenuStrip = Me.MenuStrip1
        Me.MaximizeBox = False
        Me.Name = "Main"
        Me.Text = "Coordinate Converter"
        Me.MenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.TabControl1.ResumeLayout(False)
        Me.TabPage1.ResumeLayout(False)
        Me.TabPage1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents MenuStrip1 As System.Windows.Forms.MenuStrip
    Friend WithEvents FileToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ExitToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents Btn_Convert As System.Windows.Forms.Button
    Friend WithEvents Txt_Input As System.Windows.Forms.TextBox
    Friend WithEvents Cb_Input As System.Windows.Forms.ComboBox
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents Btn_ClearOutput As System.Windows.Forms.Button
    Friend WithEvents Txt_Output As System.Windows.Forms.TextBox
    Friend WithEvents Cb_Output As System.Windows.Forms.ComboBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Btn_ClearInput As System.Windows.Forms.Button
    Friend WithEvents Btn_CopyOutput As System.Windows.Forms.Button
    Friend WithEvents TabControl1 As System.Windows.Forms.TabControl
    Friend WithEvents TabPage1 As System.Windows.Forms.TabPage
    Friend WithEvents txtMGRS As System.Windows.Forms.TextBox
    Friend WithEvents txtUTM As System.Windows.Forms.TextBox
    Friend WithEvents txtUSMTF As System.Windows.Forms.TextBox
    Friend WithEvents TxtDecimal As System.Windows.Forms.TextBox
    Friend WithEvents txtDMS As System.Windows.Forms.TextBox
    Friend WithEvents TabPage2 As System.Windows.Forms.TabPage
    Friend WithEvents txtGARS As System.Windows.Forms.TextBox
    Friend WithEvents txtGEOREF As System.Windows.Forms.TextBox
    Friend WithEvents GV_Lon As System.Windows.Forms.TextBox
    Friend WithEvents GV_Lat As System.Windows.Forms.TextBox
    Friend WithEvents EditToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ConsoleToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents HelpToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents IndexToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents toolStripSeparator5 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents AboutToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents RegisterToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Btn_SaveAs As System.Windows.Forms.Button
    Friend WithEvents SaveFileDialog1 As System.Windows.Forms.SaveFileDialog
    Friend WithEvents OptionsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents WGS84ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem

End Class
