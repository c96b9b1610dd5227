' Batch-converts lines of coordinate text from one format to another, with the two formats picked
' in the Cb_Input and Cb_Output combo boxes. On load, both combos get the same five format names
' and default selections. A Convert click first removes blank input lines, then BatchConverter
' writes each line into the textbox for the input format, runs that format's convert routine and
' collects the output format's box into Txt_Output. Status messages go to Send2Console throughout.
' Combo positions are mapped to format textboxes by index, so the order of CoordList must match
' the index checks in BatchConverter.
Imports System.IO

Public Class Main

    ''' <summary>
    ''' Comma-separated format names whose positions become combo indexes: 0 LatLon, 1 LatLon-DD, 2
    ''' LatLon-DMS, 3 UTM, 4 MGRS.
    ''' </summary>
    Dim CoordList As String
    
    Public Sub New()

        InitializeComponent()

    End Sub

    Public Sub CoordListAssembly()

        CoordList = "LatLon,LatLon-DD,LatLon-DMS,UTM,MGRS"

        Dim myArr() As String
        myArr = Split(CoordList, ",")

        Dim stringpt As Integer

        ' Each name goes into both combos in the same order, so one index means the same format in
        ' either list. Items are never cleared, so a second call would append duplicates.
        For stringpt = 0 To myArr.Length - 1
            Cb_Input.Items.Add(myArr(stringpt))

            Cb_Output.Items.Add(myArr(stringpt))

        Next

        ' This selects MGRS as input and LatLon-DMS as output. Setting SelectedIndex raises
        ' Cb_Input_SelectedIndexChanged, which fills the example labels right after Main_Load has
        ' blanked them.
        Cb_Input.SelectedIndex = 4
        Cb_Output.SelectedIndex = 2

    End Sub

    Private Sub Btn_Convert_Click(sender As Object, e As EventArgs) Handles Btn_Convert.Click

        Dim msg As String
        msg = "Attempting to convert..."
        Send2Console(msg)

        ' Without this step, each empty line would run a conversion on an empty string and add a
        ' blank output line.
        RemoveInputEmptyLines()

        BatchConverter()

        msg = "Conversion complete."
        Send2Console(msg)

    End Sub

    Private Sub Main_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        Label1.Text = ""
        Label2.Text = ""

        'Coord List
        CoordListAssembly()

        'Console
        Console.Show()

        ' After Show and Hide, the Console form stays hidden until the Console menu item shows it
        ' again.
        Console.Hide()

        Dim msg As String
        msg = "Initialization successful."
        Send2Console(msg)

    End Sub


    Private Sub AboutToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles AboutToolStripMenuItem.Click
        About.Show()
    End Sub

    Private Sub Btn_Clear_Click(sender As Object, e As EventArgs) Handles Btn_ClearOutput.Click

        Txt_Output.Text = ""

        Dim msg As String
        msg = "Output cleared."
        Send2Console(msg)

    End Sub

    Private Sub Cb_Input_SelectedIndexChanged(sender As Object, e As EventArgs) Handles Cb_Input.SelectedIndexChanged

        ' Matching is on the exact displayed text; a name that matches no branch leaves both
        ' labels unchanged.
        If Cb_Input.Text = "MGRS" Then
            Label1.Text = ("19T GL 12345 12345")
            Label2.Text = ("Military Grid Reference System")
        End If
        If Cb_Input.Text = "UTM" Then
            Label1.Text = ("19T 712345 5012345")
            Label2.Text = ("Universal Transverse Mercator")
        End If
        If Cb_Input.Text = "LatLon" Then
            Label1.Text = ("451357N0661741W")
            Label2.Text = ("Latitude Longitude")
        End If
        If Cb_Input.Text = "LatLon-DMS" Then
            Label1.Text = ("45 13'57.1930""N, 66 17'41.3422""W")
            Label2.Text = ("Lat Lon: Degrees Minutes Seconds")
        End If
        If Cb_Input.Text = "LatLon-DD" Then
            Label1.Text = ("45.2325536, -66.2948173")
            Label2.Text = ("Latitude Longitiude: Decimal Degrees")
        End If
        If Cb_Input.Text = "ECEF" Then
            Label1.Text = ("x,y,z")
            Label2.Text = ("Earth-Centered Earth-Fixed")
        End If
        If Cb_Input.Text = "OS (Great Britain)" Then
            Label1.Text = ("TQ 32071 79060")
            Label2.Text = ("Ordnance Survey (Great Britain)")
        End If
        If Cb_Input.Text = "Irish Grid" Then
            Label1.Text = ("O 15792 33294")
            Label2.Text = ("Irish Grid Reference System")
        End If


    End Sub

    Private Sub Btn_CopyOutput_Click(sender As Object, e As EventArgs) Handles Btn_CopyOutput.Click

        Dim msg As String

        ' Clipboard.SetText throws on an empty string, so that case is logged and skipped here.
        If Txt_Output.Text = "" Then
            msg = "Output must contain text. Cannot copy to clipboard."
            Send2Console(msg)
            Exit Sub
        End If

        Clipboard.SetText(Txt_Output.Text)

        msg = "Output copied to clipboard."
        Send2Console(msg)

    End Sub

    Private Sub Btn_ClearInput_Click(sender As Object, e As EventArgs) Handles Btn_ClearInput.Click

        Txt_Input.Text = ""

        Dim msg As String
        msg = "Input cleared."
        Send2Console(msg)

    End Sub

    Public Sub BatchConverter()

        ' These stay Nothing if a combo index is outside 0–4, such as -1 with nothing selected.
        ' The first use inside the Try then throws and is logged as a stopped conversion.
        Dim inputTextBox As TextBox = Nothing
        Dim outputTextBox As TextBox = Nothing

        'if else statement here to determine which function to select
        If Cb_Input.SelectedIndex = 4 Then
            inputTextBox = txtMGRS
        End If
        If Cb_Input.SelectedIndex = 3 Then
            inputTextBox = txtUTM
        End If
        If Cb_Input.SelectedIndex = 2 Then
            inputTextBox = txtDMS
        End If
        If Cb_Input.SelectedIndex = 1 Then
            inputTextBox = TxtDecimal
        End If
        If Cb_Input.SelectedIndex = 0 Then
            inputTextBox = txtUSMTF
        End If

        If Cb_Output.SelectedIndex = 4 Then
            outputTextBox = txtMGRS
        End If
        If Cb_Output.SelectedIndex = 3 Then
            outputTextBox = txtUTM
        End If
        If Cb_Output.SelectedIndex = 2 Then
            outputTextBox = txtDMS
        End If
        If Cb_Output.SelectedIndex = 1 Then
            outputTextBox = TxtDecimal
        End If
        If Cb_Output.SelectedIndex = 0 Then
            outputTextBox = txtUSMTF
        End If

        '================================================================================

        'Removes spaces between characters if LatLon
        If Cb_Input.SelectedIndex = 0 Then
            ' This changes the input box itself. For example, "451357N 0661741W" becomes
            ' "451357N0661741W", matching the LatLon example label.
            Txt_Input.Text = Replace(Txt_Input.Text, " ", "")
        End If

        ' Empty input still yields one element (""), so the loop runs once and produces an empty
        ' result.
        Dim InputArray() As String = Split(Txt_Input.Text, Environment.NewLine)

        ' Any exception ends the loop at the failing line and is logged to the console. Lines
        ' already converted stay in the output, and the click handler still logs completion.
        Try

            Dim lineIndex As Integer
            For lineIndex = 0 To UBound(InputArray)

                ' This blanks every format box so the output box reflects only the current line,
                ' not a value left from the previous one.
                ClearCoordTxts()

                ' The raw line is shown in the input format's box, and the same string is also
                ' passed to the matching convert routine below.
                inputTextBox.Text = InputArray(lineIndex)

                If Cb_Input.SelectedIndex = 4 Then
                    MGRSconvert(InputArray(lineIndex))
                End If
                If Cb_Input.SelectedIndex = 3 Then
                    UTMconvert(InputArray(lineIndex))
                End If
                If Cb_Input.SelectedIndex = 2 Then
                    DMSconvert(InputArray(lineIndex))
                End If
                If Cb_Input.SelectedIndex = 1 Then
                    LLconvert(InputArray(lineIndex))
                End If
                If Cb_Input.SelectedIndex = 0 Then
                    USMTFconvert(InputArray(lineIndex))
                End If

                ' When both combos pick the same format, outputTextBox is the box that received the
                ' raw line. The first line replaces the output box instead of appending, so each
                ' run overwrites the previous result.
                If lineIndex = 0 Then
                    Txt_Output.Text = outputTextBox.Text
                Else
                    Txt_Output.Text = Txt_Output.Text & vbCrLf & outputTextBox.Text
                End If

                ' The message is sent after the line has been appended; for example, the third of
                ' five lines logs "Converting 3 / 5...".
                Dim msg As String = "Converting " & (lineIndex + 1) & " / " & (UBound(InputArray) + 1) & "..."
                Send2Console(msg)

            Next

        Catch ex As Exception
            Dim msg As String = "Conversion stopped: " & ex.Message
            Send2Console(msg)
        End Try

    End Sub


    ''' <summary>
    ''' Whitespace-only lines count as empty, but the lines that are kept are not trimmed. Assigning
    ''' Lines rewrites Txt_Input.Text with the lines joined by newlines and no trailing newline.
    ''' </summary>
    Public Sub RemoveInputEmptyLines()

        Dim M_Lines As New List(Of String)

        For Each l In Txt_Input.Lines

            If Not l.Trim.Equals(String.Empty) Then M_Lines.Add(l)

        Next

        Txt_Input.Lines = M_Lines.ToArray

    End Sub


    ''' <summary>
    ''' This also clears the GARS, GEOREF and GV_Lat/GV_Lon boxes, although no combo index maps to
    ''' them.
    ''' </summary>
    Public Sub ClearCoordTxts()

        txtDMS.Text = ""
        txtUSMTF.Text = ""
        txtUTM.Text = ""
        TxtDecimal.Text = ""
        txtGARS.Text = ""
        txtGEOREF.Text = ""
        GV_Lat.Text = ""
        GV_Lon.Text = ""
        txtMGRS.Text = ""

    End Sub


    Private Sub ConsoleToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ConsoleToolStripMenuItem.Click
        Console.Show()
    End Sub

    ''' <summary>
    ''' End stops the program immediately, without the usual form closing sequence.
    ''' </summary>
    Private Sub ExitToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ExitToolStripMenuItem.Click
        End
    End Sub

    Private Sub Btn_SaveAs_Click(sender As Object, e As EventArgs) Handles Btn_SaveAs.Click

        If SaveFileDialog1.ShowDialog() = Windows.Forms.DialogResult.OK Then
            ' WriteAllText replaces any existing file at the chosen path.
            File.WriteAllText(SaveFileDialog1.FileName, Txt_Output.Text)
        End If

    End Sub

    Private Sub RegisterToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles RegisterToolStripMenuItem.Click
        Register.Show()
    End Sub

    Private Sub IndexToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles IndexToolStripMenuItem.Click

        Process.Start("http://support.example/coordinate-converter")

    End Sub

End Class
