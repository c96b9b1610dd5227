''' <summary>
''' Fills the About window's caption and labels from the assembly's product name, version and
''' description when it loads, and closes the window when OK is clicked.
''' </summary>
Public Class About

    Private Sub About_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Me.Text = "About " & My.Application.Info.ProductName
        Lbl_Product.Text = My.Application.Info.ProductName
        Lbl_Version.Text = "Version " & My.Application.Info.Version.ToString
        Lbl_Description.Text = My.Application.Info.Description
    End Sub

    Private Sub Btn_OK_Click(sender As Object, e As EventArgs) Handles Btn_OK.Click
        Me.Close()
    End Sub

End Class
