''' <summary>
''' Collects a serial number typed across four text boxes, moving focus to the next box as each one
''' fills. On Unlock, it joins the boxes with hyphens and compares the result against a fixed set of
''' accepted strings. A match sets the persisted IsReg setting, then stores the serial, calls
''' RegisterOnOff from TrialModule to update the main form, and closes this form. Settings are saved
''' whether or not the match succeeded.
''' </summary>
Public Class Register

#Region " Serial Number Check "
    Private Sub btn_Unlock_Click(sender As Object, e As EventArgs) Handles btn_Unlock.Click
        Dim strComplete As String = Nothing

        ' Four boxes of four characters each give a 19-character string such as
        ' AAAA-BBBB-CCCC-DDDD; an empty box still contributes its hyphen, so partial input
        ' produces a shorter string that none of the accepted values equal.
        strComplete = txt_1.Text & "-" & txt_2.Text & "-" & txt_3.Text & "-" & txt_4.Text

        ' Each test can only set IsReg to True and none sets it to False, so the decision at the
        ' success check reflects any match here together with whatever value the setting already
        ' held.
        If strComplete = "X27N-D3SW-BWG4-9F4S" Then : My.Settings.IsReg = True
        End If
        If strComplete = "ZMSV-VHNX-NRSP-BV56" Then : My.Settings.IsReg = True
        End If
        If strComplete = "XXSY-GHC3-HQYS-QYQ6" Then : My.Settings.IsReg = True
        End If
        If strComplete = "6RDU-HY74-H9MQ-AFMS" Then : My.Settings.IsReg = True
        End If
        If strComplete = "3YA8-YQBU-T259-3C5D" Then : My.Settings.IsReg = True
        End If
        If strComplete = "DLS3-GME4-52KH-8L42" Then : My.Settings.IsReg = True
        End If
        If strComplete = "SVE3-GPH8-MG33-G9KJ" Then : My.Settings.IsReg = True
        End If
        If strComplete = "3YA8-YQBU-T259-3C5D" Then : My.Settings.IsReg = True
        End If
        If strComplete = "R7FE-D57T-P46U-UPL5" Then : My.Settings.IsReg = True
        End If
        If strComplete = "ZNWZ-PZM5-PFQW-WX4X" Then : My.Settings.IsReg = True
        End If
        If strComplete = "5EMS-UM38-CJF9-LDWB" Then : My.Settings.IsReg = True
        End If
        If strComplete = "4ZD3-KWFY-CJ4Y-5BHA" Then : My.Settings.IsReg = True
        End If
        If strComplete = "DMB4-H9EC-MKDF-HPP9" Then : My.Settings.IsReg = True
        End If
        If strComplete = "F8Z6-CYLL-3DAF-BEHE" Then : My.Settings.IsReg = True
        End If
        If strComplete = "GG78-FXHR-FL5P-CZ8D" Then : My.Settings.IsReg = True
        End If
        If strComplete = "K9JL-LKQK-MGCK-DZZG" Then : My.Settings.IsReg = True
        End If
        If strComplete = "WKRD-BJTK-65PP-TC5R" Then : My.Settings.IsReg = True
        End If
        If strComplete = "NUC4-5CVN-92MJ-X33F" Then : My.Settings.IsReg = True
        End If
        If strComplete = "6V3M-3YCV-HHG7-U7VX" Then : My.Settings.IsReg = True
        End If
        If strComplete = "7YUE-PX5M-NZ28-K39X" Then : My.Settings.IsReg = True
        End If
        If strComplete = "8HQ2-7ZWW-65NY-YRDD" Then : My.Settings.IsReg = True
        End If

        ' RegisterOnOff reads IsReg, so the flag must already be True before that call for the
        ' Register menu item to be hidden; the main form's title is then reset to the plain name
        ' without the trial count.
        If My.Settings.IsReg = True Then
            My.Settings.UserSerial = strComplete
            My.Settings.IsReg = True

            RegisterOnOff()

            MsgBox("Thank you for purchasing Coordinate Converter!", , "Success")
            Main.Text = "Coordinate Converter"
            Me.Close()
        Else
            MsgBox("Serial number not valid.", , "Try again")
        End If

        ' Saving here covers both branches, so a successful registration, including the stored
        ' serial, persists beyond the current session.
        My.Settings.Save()
    End Sub
#End Region

#Region " Text Changed "
    ''' <summary>
    ''' Only a length of exactly four moves focus, so a fifth typed character or a longer pasted
    ''' value leaves focus where it is.
    ''' </summary>
    Private Sub txt_1_TextChanged(sender As Object, e As EventArgs) Handles txt_1.TextChanged
        If txt_1.TextLength = 4 Then
            txt_2.Select()
        End If
    End Sub
    Private Sub txt_2_TextChanged(sender As Object, e As EventArgs) Handles txt_2.TextChanged
        If txt_2.TextLength = 4 Then
            txt_3.Select()
        End If
    End Sub
    Private Sub txt_3_TextChanged(sender As Object, e As EventArgs) Handles txt_3.TextChanged
        If txt_3.TextLength = 4 Then
            txt_4.Select()
        End If
    End Sub
    ''' <summary>
    ''' The last box hands focus to the Unlock button rather than to another text box, leaving the
    ''' button ready to be pressed.
    ''' </summary>
    Private Sub txt_4_TextChanged(sender As Object, e As EventArgs) Handles txt_4.TextChanged
        If txt_4.TextLength = 4 Then
            btn_Unlock.Select()
        End If
    End Sub
#End Region

#Region " Close "
    Private Sub btn_Close_Click(sender As Object, e As EventArgs) Handles btn_Close.Click
        Me.Close()
    End Sub
#End Region

#Region " Label Clicks "
    Private Sub Lbl_ClickHere_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles Lbl_ClickHere.LinkClicked
        Process.Start("http://ixneren.atwebpages.com/coordinate-converter/")
    End Sub
#End Region

End Class
