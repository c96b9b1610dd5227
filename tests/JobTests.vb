Imports Xunit

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Drives the program's own default forms the way a user does. Expected coordinates come from
''' GeoConvert (Debian's geographiclib-tools).
''' </summary>
Public Class JobTests

    ''' <summary>
    ''' The default Main form instance for this test. The constructor replaces it with a fresh one,
    ''' so no test sees another test's text, selections or title.
    ''' </summary>
    Private ReadOnly Form As Main

    ''' <summary>
    ''' Resetting the settings drops any registration or trial state an earlier test saved. Setting
    ''' the default instance to Nothing disposes the old form, so the next read of My.Forms.Main
    ''' builds a new one. Showing it runs its load handlers before the test starts.
    ''' </summary>
    Public Sub New()
        Global.CoordConverter.My.Settings.Reset()
        Global.CoordConverter.My.Forms.Main = Nothing
        Form = Global.CoordConverter.My.Forms.Main
        Form.Show()
    End Sub

    ''' <summary>
    ''' The combo boxes are set by item text. Lines are joined with CRLF, so an empty entry becomes
    ''' a blank input line, which the tests below expect to be skipped. The converted text is read
    ''' back as lines.
    ''' </summary>
    Private Function Convert(input As String, output As String, ParamArray lines() As String) As String()
        Form.Cb_Input.SelectedItem = input
        Form.Cb_Output.SelectedItem = output
        Form.Txt_Input.Text = String.Join(vbCrLf, lines)
        Form.Btn_Convert.PerformClick()
        Return Form.Txt_Output.Lines
    End Function

    ''' <summary>
    ''' Pulls every signed decimal out of the text and ignores letters. "19T 712345 5012345" gives
    ''' 19, 712345 and 5012345, which is why the UTM expectations start with the zone number.
    ''' </summary>
    Private Shared Function Numbers(text As String) As Double()
        Return System.Text.RegularExpressions.Regex.Matches(text, "-?\d+(\.\d+)?").Cast(Of System.Text.RegularExpressions.Match).Select(Function(m) CDbl(m.Value)).ToArray()
    End Function

    ''' <summary>
    ''' The count of numbers must match before each one is checked against its expected value, give
    ''' or take the tolerance.
    ''' </summary>
    Private Shared Sub Near(expected As Double(), actual As String, tolerance As Double)
        Dim got = Numbers(actual)
        Assert.Equal(expected.Length, got.Length)
        For i = 0 To expected.Length - 1
            Assert.InRange(got(i), expected(i) - tolerance, expected(i) + tolerance)
        Next
    End Sub

    ''' <summary>Runs the action and answers the modal window it opens; returns that window's caption.</summary>
    Private Shared Function Answer(action As Action, Optional reply As Action(Of Form) = Nothing) As String
        ' A modal window blocks action() until it closes, but its message loop still raises this
        ' WinForms timer's ticks on the UI thread. A tick picks the newest modal form and stops
        ' the timer so the window is handled only once. It then records the caption and either
        ' closes the window or hands it to reply. If no modal window opens, caption stays Nothing.
        Dim caption As String = Nothing
        Dim timer As New Timer With {.Interval = 200}
        AddHandler timer.Tick, Sub()
                                   Dim dialog = Application.OpenForms.Cast(Of Form).LastOrDefault(Function(f) f.Modal)
                                   If dialog Is Nothing Then Return
                                   timer.Stop()
                                   caption = dialog.Text
                                   If reply Is Nothing Then dialog.Close() Else reply(dialog)
                               End Sub
        timer.Start()
        action()
        timer.Dispose()
        Return caption
    End Function

    ''' <summary>The last messages in the console, without their time stamps.</summary>
    Private Shared Function Logged(count As Integer) As String()
        ' Blank lines are dropped first, so only messages are counted. Each time stamp is cut at
        ' the first colon followed by two spaces.
        Dim lines = Global.CoordConverter.My.Forms.Console.Txt_Console.Lines.Where(Function(l) l <> "").ToArray()
        Return lines.Skip(lines.Length - count).Select(Function(l) l.Substring(l.IndexOf(":  ") + 3)).ToArray()
    End Function

    <Fact>
    Public Sub MgrsBatchToDecimalDegrees()
        ' The empty middle line is skipped, so two results come out and the console counts "1 / 2"
        ' and "2 / 2", not three.
        Dim out = Convert("MGRS", "LatLon-DD", "19T GL 12345 12345", "", "19H CS 12345 67890")
        Assert.Equal(2, out.Length)
        Near({45.2325536, -66.2948172}, out(0), 0.00001)
        Near({-39.1179588, -71.170625}, out(1), 0.00001)
        Assert.Equal({"Attempting to convert...", "Converting 1 / 2...", "Converting 2 / 2...", "Conversion complete."}, Logged(4))
    End Sub

    <Fact>
    Public Sub UtmBatchToMgrs()
        ' The MGRS digits are the UTM easting and northing modulo 100000, for example 712345 gives
        ' 12345.
        Assert.Equal({"19T GL 12345 12345", "33U VP 04800 19500"}, Convert("UTM", "MGRS", "19T 712345 5012345", "", "33U 404800 5319500"))
    End Sub

    <Fact>
    Public Sub DmsBatchToUtm()
        ' One input carries degree, minute and second marks and the other is plain spaced text;
        ' both are read. A tolerance of 1 metre allows for rounding in the reference values.
        Dim out = Convert("LatLon-DMS", "UTM", "45° 13' 57.193"" N 66° 17' 41.3422"" W", "", "33 52 7.68 S 151 12 33.48 E")
        Assert.Equal(2, out.Length)
        Assert.StartsWith("19T ", out(0))
        Near({19, 712345, 5012345}, out(0), 1)
        Assert.StartsWith("56H ", out(1))
        Near({56, 334369, 6250948}, out(1), 1)
    End Sub

    <Fact>
    Public Sub DecimalBatchToLatLon()
        ' Output packs degrees, minutes and whole seconds with the hemisphere letter. For example,
        ' -33.8688 is 33° 52' 7.68", which gives 335207S.
        Assert.Equal({"451357N0661741W", "335207S1511233E"}, Convert("LatLon-DD", "LatLon", "45.2325536, -66.2948173", "", "-33.8688, 151.2093"))
    End Sub

    <Fact>
    Public Sub LatLonBatchToMgrs()
        ' Both the packed and the spaced form are accepted, and the whitespace-only line counts as
        ' blank. The digits drift from 12345 because whole seconds lose 0.193" of latitude (about
        ' 6 m south, so 12339) and 0.342" of west longitude (about 7 m east, so 12352).
        Assert.Equal({"19T GL 12352 12339", "56H LH 34355 50969"}, Convert("LatLon", "MGRS", "451357N0661741W", "  ", "33 52 07 S 151 12 33 E"))
    End Sub

    ''' <summary>Each converter swallows its own exception, so the bad line comes out empty.</summary>
    <Fact>
    Public Sub MalformedLineComesOutEmpty()
        ' The truncated middle line still counts toward the total, so the log reads "3 / 3" while
        ' its output line stays empty.
        Dim out = Convert("UTM", "MGRS", "19T 712345 5012345", "19T 7123", "19H 312345 5667890")
        Assert.Equal({"19T GL 12345 12345", "", "19H CS 12345 67890"}, out)
        Assert.Equal({"Converting 3 / 3...", "Conversion complete."}, Logged(2))
    End Sub

    <Fact>
    Public Sub PickingInputFormatShowsItsSample()
        ' Before any change, the input is MGRS, the output is LatLon-DMS and Label1 shows the MGRS
        ' sample. Choosing another input format swaps in its sample and its description.
        Assert.Equal({"MGRS", "LatLon-DMS", "19T GL 12345 12345"}, {Form.Cb_Input.Text, Form.Cb_Output.Text, Form.Label1.Text})
        Form.Cb_Input.SelectedItem = "UTM"
        Assert.Equal("19T 712345 5012345", Form.Label1.Text)
        Assert.Equal("Universal Transverse Mercator", Form.Label2.Text)
    End Sub

    <Fact>
    Public Sub ClearInputAndOutput()
        Form.Txt_Input.Text = "19T GL 12345 12345"
        Form.Txt_Output.Text = "x"
        Form.Btn_ClearInput.PerformClick()
        Form.Btn_ClearOutput.PerformClick()
        Assert.Equal("", Form.Txt_Input.Text & Form.Txt_Output.Text)
        ' Each clear logs its own message, in the order the buttons were clicked.
        Assert.Equal({"Input cleared.", "Output cleared."}, Logged(2))
    End Sub

    <Fact>
    Public Sub CopyOutput()
        ' Empty output is refused with a console message and is not copied.
        Form.Txt_Output.Text = ""
        Form.Btn_CopyOutput.PerformClick()
        Assert.Equal({"Output must contain text. Cannot copy to clipboard."}, Logged(1))
        Form.Txt_Output.Text = "451357N0661741W"
        Form.Btn_CopyOutput.PerformClick()
        Assert.Equal("451357N0661741W", Clipboard.GetText())
        Assert.Equal({"Output copied to clipboard."}, Logged(1))
    End Sub

    <Fact>
    Public Sub SaveOutput()
        Dim path = IO.Path.Combine(IO.Path.GetTempPath(), "CoordConverterTest.txt")
        Form.Txt_Output.Text = "19T GL 12345 12345"
        ' The file is deleted first, so reading it afterwards shows that this save wrote it.
        IO.File.Delete(path)
        Answer(AddressOf Form.Btn_SaveAs.PerformClick, Sub(dialog)
                                                            ' The path is typed into the first drop-down combo
                                                            ' box found, and then the button labelled Save is
                                                            ' clicked.
                                                            Dim controls = All(dialog).ToArray()
                                                            controls.OfType(Of ComboBox).First(Function(c) c.DropDownStyle = ComboBoxStyle.DropDown).Text = path
                                                            controls.OfType(Of Button).First(Function(b) b.Text = "Save").PerformClick()
                                                        End Sub)
        Assert.Equal("19T GL 12345 12345", IO.File.ReadAllText(path))
    End Sub

    ''' <summary>
    ''' Walks the control tree depth first, yielding each control before its descendants.
    ''' </summary>
    Private Shared Function All(parent As Control) As IEnumerable(Of Control)
        Return parent.Controls.Cast(Of Control).SelectMany(Function(c) {c}.Concat(All(c)))
    End Function

    <Fact>
    Public Sub ConsoleClosingOnlyHides()
        ' The menu item shows the console. Closing it afterwards only hides it, and reopening it
        ' logs nothing new, so the last message is still the one from initialization.
        Form.ConsoleToolStripMenuItem.PerformClick()
        Dim console = Global.CoordConverter.My.Forms.Console
        Assert.True(console.Visible)
        console.Close()
        Assert.False(console.Visible)
        Form.ConsoleToolStripMenuItem.PerformClick()
        Assert.Equal({"Initialization successful."}, Logged(1))
    End Sub

    <Fact>
    Public Sub AboutShowsProduct()
        ' About_Load copies the product name into this label when the menu opens the default About
        ' form.
        Form.AboutToolStripMenuItem.PerformClick()
        Assert.Equal("Coordinate Converter", Global.CoordConverter.My.Forms.About.Lbl_Product.Text)
    End Sub

    <Fact>
    Public Sub StartUnregisteredOffersTrial()
        ' With the settings reset, TrialCheck opens a modal window captioned as a trial.
        ' RegisterOnOff, run after it as at startup, puts the 30 remaining days in the title and
        ' leaves the Register menu item available.
        Assert.Equal("Coordinate Converter - Trial", Answer(AddressOf TrialCheck))
        RegisterOnOff()
        Assert.Equal("Coordinate Converter [30 days left of trial]", Form.Text)
        Assert.True(Form.RegisterToolStripMenuItem.Available)
    End Sub

    ''' <summary>Opens Help > Register and types the four parts, checking that focus moves on.</summary>
    Private Function EnterSerial(ParamArray parts() As String) As Register
        Form.RegisterToolStripMenuItem.PerformClick()
        Dim register = Global.CoordConverter.My.Forms.Register
        register.txt_1.Text = parts(0)
        Assert.Same(register.txt_2, register.ActiveControl)
        register.txt_2.Text = parts(1)
        register.txt_3.Text = parts(2)
        register.txt_4.Text = parts(3)
        Assert.Same(register.btn_Unlock, register.ActiveControl)
        Return register
    End Function

    <Fact>
    Public Sub UnlistedSerialIsRefused()
        ' A serial that is not accepted shows "Try again" and leaves IsReg false. The Close button
        ' disposes the form, not just hides it.
        Dim register = EnterSerial("ABCD", "EFGH", "IJKL", "MNOP")
        Assert.Equal("Try again", Answer(AddressOf register.btn_Unlock.PerformClick))
        Assert.False(Global.CoordConverter.My.Settings.IsReg)
        register.btn_Close.PerformClick()
        Assert.True(register.IsDisposed)
    End Sub

    <Fact>
    Public Sub ListedSerialRegistersAndSkipsTrial()
        ' An accepted serial is stored with hyphens between its parts, the trial text leaves the
        ' title and the menu item disappears. A later TrialCheck opens no window, so Answer
        ' returns Nothing.
        Dim register = EnterSerial("X27N", "D3SW", "BWG4", "9F4S")
        Assert.Equal("Success", Answer(AddressOf register.btn_Unlock.PerformClick))
        Assert.True(Global.CoordConverter.My.Settings.IsReg)
        Assert.Equal("X27N-D3SW-BWG4-9F4S", Global.CoordConverter.My.Settings.UserSerial)
        Assert.Equal("Coordinate Converter", Form.Text)
        Assert.False(Form.RegisterToolStripMenuItem.Available)
        Assert.True(register.IsDisposed)
        Assert.Null(Answer(AddressOf TrialCheck))
    End Sub

End Class
