' A log window that hides rather than closes when dismissed.
Imports System.ComponentModel

Public Class Console

  Private Sub Console_Closing(ByVal sender As Object, ByVal e As CancelEventArgs) Handles MyBase.Closing
    Me.Hide()
    ' Cancelling stops disposal, so logged text survives.
    e.Cancel = True
  End Sub

  Private Sub Console_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
    Me.Location = New System.Drawing.Point(715, 200)
  End Sub

End Class
