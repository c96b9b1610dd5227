<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Console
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
    Me.Txt_Console = New System.Windows.Forms.TextBox
    Me.SuspendLayout()
    '
    'Txt_Console
    '
    Me.Txt_Console.BackColor = System.Drawing.Color.LightGray
    Me.Txt_Console.Dock = System.Windows.Forms.DockStyle.Fill
    Me.Txt_Console.Location = New System.Drawing.Point(0, 0)
    Me.Txt_Console.Multiline = True
    Me.Txt_Console.Name = "Txt_Console"
    Me.Txt_Console.ReadOnly = True
    Me.Txt_Console.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
    Me.Txt_Console.Size = New System.Drawing.Size(410, 195)
    Me.Txt_Console.TabIndex = 0
    Me.Txt_Console.TabStop = False
    '
    'Console
    '
    Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
    Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
    Me.ClientSize = New System.Drawing.Size(410, 195)
    Me.Controls.Add(Me.Txt_Console)
    Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.SizableToolWindow
    Me.Name = "Console"
    Me.Text = "Coordinate Converter (Console)"
    Me.ResumeLayout(False)
    Me.PerformLayout()

  End Sub
    Friend WithEvents Txt_Console As System.Windows.Forms.TextBox
End Class
