Namespace My

    Partial Friend Class MyApplication

        ' TrialCheck sets the days left, so it runs before RegisterOnOff writes them in the title.
        Private Sub MyApplication_Startup(sender As Object, e As ApplicationServices.StartupEventArgs) Handles Me.Startup
            TrialCheck()
            RegisterOnOff()
        End Sub

    End Class

End Namespace
