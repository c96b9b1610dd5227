<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class About
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.Lbl_Product = New System.Windows.Forms.Label()
        Me.Lbl_Version = New System.Windows.Forms.Label()
        Me.Lbl_Description = New System.Windows.Forms.Label()
        Me.Btn_OK = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'Lbl_Product
        '
        Me.Lbl_Product.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold)
        Me.Lbl_Product.Location = New System.Drawing.Point(12, 9)
        Me.Lbl_Product.Name = "Lbl_Product"
        Me.Lbl_Product.Size = New System.Drawing.Size(260, 20)
        '
        'Lbl_Version
        '
        Me.Lbl_Version.Location = New System.Drawing.Point(12, 32)
        Me.Lbl_Version.Name = "Lbl_Version"
        Me.Lbl_Version.Size = New System.Drawing.Size(260, 20)
        '
        'Lbl_Description
        '
        Me.Lbl_Description.Location = New System.Drawing.Point(12, 55)
        Me.Lbl_Description.Name = "Lbl_Description"
        Me.Lbl_Description.Size = New System.Drawing.Size(260, 45)
        '
        'Btn_OK
        '
        Me.Btn_OK.Location = New System.Drawing.Point(197, 106)
        Me.Btn_OK.Name = "Btn_OK"
        Me.Btn_OK.Size = New System.Drawing.Size(75, 23)
        Me.Btn_OK.TabIndex = 0
        Me.Btn_OK.Text = "OK"
        '
        'About
        '
        Me.AcceptButton = Me.Btn_OK
        Me.ClientSize = New System.Drawing.Size(284, 141)
        Me.Controls.Add(Me.Lbl_Product)
        Me.Controls.Add(Me.Lbl_Version)
        Me.Controls.Add(Me.Lbl_Description)
        Me.Controls.Add(Me.Btn_OK)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "About"
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Lbl_Product As System.Windows.Forms.Label
    Friend WithEvents Lbl_Version As System.Windows.Forms.Label
    Friend WithEvents Lbl_Description As System.Windows.Forms.Label
    Friend WithEvents Btn_OK As System.Windows.Forms.Button
End Class
