''' <summary>
''' Appends each message, time-stamped, as one line in the console form.
''' </summary>
Module ConsoleModule

#Region "Send to Console Window"
  Public Sub Send2Console(ByRef Log As String)
    Console.Txt_Console.AppendText(Now & ":  " & Log & vbCrLf)
  End Sub
#End Region

End Module
