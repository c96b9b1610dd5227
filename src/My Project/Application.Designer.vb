Namespace My

    Partial Friend Class MyApplication

        Public Sub New()
            MyBase.New(Global.Microsoft.VisualBasic.ApplicationServices.AuthenticationMode.Windows)
            Me.EnableVisualStyles = True
        End Sub

        Protected Overrides Sub OnCreateMainForm()
            Me.MainForm = Global.CoordConverter.Main
        End Sub

    End Class

End Namespace
