''' <summary>
''' Runs the trial notice when the user is not registered. It works out the days remaining and, past
''' 30 days, closes the application if the user declines to enter a serial; otherwise it offers to
''' open the purchase page. The remaining count is kept in a module field that RegisterOnOff writes
''' into the main form's title, so TrialCheck must run first for the title to show a computed
''' figure.
''' </summary>
Module TrialModule

#Region " Trial Declaration "
    ''' <summary>
    ''' Shared by TrialCheck and RegisterOnOff; it stays 0 until TrialCheck assigns it.
    ''' </summary>
    Dim lngTimeLeft As Long
#End Region

#Region " Trial Check "
    Public Sub TrialCheck()
        Dim dtmTrialStart As New DateTime
        Dim bolNonUserCode As Boolean

        If Not My.Settings.IsReg Then
            If dtmTrialStart = Nothing Then
                dtmTrialStart = Now
            End If

            ' Settings are also written automatically when the application exits, in addition to
            ' the explicit saves below.
            My.Application.SaveMySettingsOnExit = True

            If DateDiff(DateInterval.Day, dtmTrialStart, Now()) > 30 Then
                ' On No, every open form is closed and the purchase page is opened; on Yes,
                ' execution simply continues into the trial notice below.
                If MsgBox("Coordinate Converter has reached the end of it's trial. " & _
                           "Would you like to enter your serial number?", MsgBoxStyle.YesNo, "Trial Ended") = MsgBoxResult.No Then
                    For Each frm As Form In My.Application.OpenForms
                        frm.Close()
                    Next
                    Process.Start("http://ixneren.atwebpages.com/coordinate-converter")
                End If
            End If

            Dim datNow = Now
            If bolNonUserCode = True Then bolNonUserCode = False

            My.Settings.Save()

            lngTimeLeft = 30 - DateDiff(DateInterval.Day, dtmTrialStart, Now())

            If MsgBox("This is a 30-day trial version, this version can be unlocked " & _
                      "at any time after purchase." & vbNewLine & vbNewLine & "You have " & _
                      lngTimeLeft & " days left." & vbNewLine & "Would you like to purchase now?", _
                      MsgBoxStyle.YesNo, "Coordinate Converter - Trial") = MsgBoxResult.Yes Then
                Process.Start("http://ixneren.atwebpages.com/coordinate-converter")
            End If

            My.Settings.Save()
        End If
    End Sub
#End Region

#Region " Registration On/Off "
    Public Sub RegisterOnOff()
        If My.Settings.IsReg = True Then
            Main.RegisterToolStripMenuItem.Visible = False
        Else
            Main.RegisterToolStripMenuItem.Visible = True
            Main.Text = "Coordinate Converter [" & lngTimeLeft & " days left of trial]"
        End If
    End Sub
#End Region

End Module
