Module GridConvModule

    ''' <summary>
    ''' Reads the MGRS box directly, so the Grid argument is ignored. Any exception ends the
    ''' conversion silently, and fields already written keep their new values.
    ''' </summary>
    Public Sub MGRSconvert(ByVal Grid As String)
        Try
            Grid = Main.txtMGRS.Text 'updates the variable to be the text value from the form
            Grid = Replace(Main.txtMGRS.Text, " ", "") 'removes space characters from the variable
            Dim FillDMS As String = New DotNetCoords.MGRSRef(Grid).ToLatLng.ToDMSString 'converts the MGRS to a LatLng
            Main.txtDMS.Text = FillDMS 'fills in the DMS textbox
            Main.txtUSMTF.Text = FillDMS 'fills in the USMTF textbox
            DMSReformat() 'to fill in the gridviews
            Dim GVLat As String = (New DotNetCoords.MGRSRef(Grid).ToLatLng.Latitude).ToString 'creates a variable from the conversion
            Dim GVLon As String = (New DotNetCoords.MGRSRef(Grid).ToLatLng.Longitude).ToString 'creates a variable from the conversion
            Main.GV_Lat.Text = GVLat 'sets the Lat text to the converted MGRS Lat value
            Main.GV_Lon.Text = GVLon 'sets the Lon text to the converted MGRS Lon value
            ' Cuts toward zero rather than rounding, after the full value has gone into
            ' GV_Lat/GV_Lon: 38.12345678 gives 38.1234567, and -77.12345678 gives -77.1234567.
            GVLat = Math.Truncate(GVLat * 10000000) / 10000000 'truncates the Lat value to 7 digits.
            GVLon = Math.Truncate(GVLon * 10000000) / 10000000 'truncates the Lon value to 7 digits.
            Main.TxtDecimal.Text = GVLat & ", " & GVLon 'fills in the DEC textbox
            Dim FillUTM As String = New DotNetCoords.MGRSRef(Grid).ToUTMRef.ToString 'converts MGRS to UTM
            Main.txtUTM.Text = FillUTM 'fills in the UTM textbox
            ' txtUSMTF must already hold the DMS string, because MakeUSMTF rebuilds it from that
            ' text.
            MakeUSMTF() 'fills in the USMTF textbox to match the DMS
            Dim GridMGRS As String = Grid
            ' Spaces go back in at 3, 6 and 12 of the stripped text, each index counting the
            ' spaces already added: "18SUJ2337106519" becomes "18S UJ 23371 06519".
            GridMGRS = GridMGRS.Insert(3, " ")
            GridMGRS = GridMGRS.Insert(6, " ")
            GridMGRS = GridMGRS.Insert(12, " ")
            Main.txtMGRS.Text = GridMGRS 'reinsert appropriate spacing into the MGRS textbox
        Catch
        End Try
    End Sub

    Public Sub UTMconvert(ByVal Grid As String)
        Try
            Grid = Replace(Grid, " ", "") 'first strip out all the spaces
            Main.txtUTM.SelectionStart = Main.txtUTM.TextLength 'makes the cursor go to the end of the text
            Dim GridUTM As String = Grid
            Dim Zone As Integer
            Dim Band As Char
            Dim Easting As Double
            Dim Northing As Double
            Dim GVLat As String
            Dim GVLon As String
            Dim FillMGRS As String
            ' Fixed positions in the spaceless text: two zone digits, one band letter, six easting
            ' digits, seven northing digits. For example, "18S3235964306253" gives zone 18, band
            ' S, easting 323596 and northing 4306253.
            Zone = CInt(GridUTM.Chars(0) + GridUTM.Chars(1))
            Band = GridUTM.Chars(2)
            Easting = CDbl(GridUTM.Chars(3) + GridUTM.Chars(4) + GridUTM.Chars(5) + GridUTM.Chars(6) + GridUTM.Chars(7) + GridUTM.Chars(8))
            Northing = CDbl(GridUTM.Chars(9) + GridUTM.Chars(10) + GridUTM.Chars(11) + GridUTM.Chars(12) + GridUTM.Chars(13) + GridUTM.Chars(14) + GridUTM.Chars(15))
            GVLat = New DotNetCoords.UTMRef(Zone, Band, Easting, Northing).ToLatLng.Latitude 'converts to latlng
            GVLon = New DotNetCoords.UTMRef(Zone, Band, Easting, Northing).ToLatLng.Longitude 'converts to latlng
            Main.GV_Lat.Text = GVLat 'fills in the Lat gridview text
            Main.GV_Lon.Text = GVLon 'fills in the Lon gridview text
            GVLat = Math.Truncate(GVLat * 10000000) / 10000000 'truncates the Lat value to 7 digits.
            GVLon = Math.Truncate(GVLon * 10000000) / 10000000 'truncates the Lon value to 7 digits.
            Main.TxtDecimal.Text = GVLat & ", " & GVLon 'fills in the decimal textbox
            ' Built from the full-precision GV_Lat/GV_Lon text, so those fields must be set first.
            Dim GridDMS As String = New DotNetCoords.LatLng(CDbl(Main.GV_Lat.Text), CDbl(Main.GV_Lon.Text)).ToDMSString 'converts to latlng
            Main.txtDMS.Text = GridDMS 'fills the DMS textbox
            Main.txtUSMTF.Text = GridDMS 'fills the USMTF textbox
            DMSReformat() 'fills the gridviews
            FillMGRS = New DotNetCoords.UTMRef(Zone, Band, Easting, Northing).ToLatLng.ToMGRSRef.ToString 'to add the MGRS value
            FillMGRS = FillMGRS.Insert(3, " ")
            FillMGRS = FillMGRS.Insert(6, " ")
            FillMGRS = FillMGRS.Insert(12, " ")
            Main.txtMGRS.Text = FillMGRS 'reinserts the appropriate spacing to the MGRS textbox
            MakeUSMTF() 'run the USMTFreformat module
        Catch
        End Try
    End Sub

    Public Sub DMSconvert(ByVal Grid As String)
        Try
            Grid = Main.txtDMS.Text 'get the contents of the DMS textbox
            Grid = Replace(Grid, "°", "") 'removes the ° symbol
            Grid = Replace(Grid, "'", "") 'removes the ' symbol
            Grid = Replace(Grid, """", "") 'removes the " symbol
            ' Symbols are stripped before splitting on single spaces, and the text must give
            ' exactly eight tokens in this order: degrees, minutes, seconds, N/S, degrees,
            ' minutes, seconds, E/W.
            Dim arrGridDMS() As String = Grid.Split(New Char() {" "c}) 'splits up all the components of the DMS
            Dim d1 As String = arrGridDMS(0)
            Dim m1 As String = arrGridDMS(1)
            Dim s1 As String = arrGridDMS(2)
            Dim d2 As String = arrGridDMS(4)
            Dim m2 As String = arrGridDMS(5)
            Dim s2 As String = arrGridDMS(6)
            Dim LatHemisphere As String = arrGridDMS(3)
            Dim LonHemisphere As String = arrGridDMS(7)
            Dim NorthSouth As DotNetCoords.NorthSouth
            Dim GVLat As String
            Dim GVLon As String
            Dim FillUTM As String
            Dim FillMGRS As String
            Dim EastWest As DotNetCoords.EastWest
            ' A letter other than N or S here, or E or W below, leaves the enum at its default
            ' value.
            If LatHemisphere = "N" Then
                NorthSouth = DotNetCoords.NorthSouth.North
            ElseIf LatHemisphere = "S" Then
                NorthSouth = DotNetCoords.NorthSouth.South
            End If
            If LonHemisphere = "E" Then
                EastWest = DotNetCoords.EastWest.East
            ElseIf LonHemisphere = "W" Then
                EastWest = DotNetCoords.EastWest.West
            End If
            ' The longitude parts are passed as strings and converted implicitly.
            GVLat = (New DotNetCoords.LatLng(CInt(d1), CInt(m1), CDbl(s1), NorthSouth, d2, m2, s2, EastWest).Latitude).ToString 'converts to latlng
            GVLon = (New DotNetCoords.LatLng(CInt(d1), CInt(m1), CDbl(s1), NorthSouth, d2, m2, s2, EastWest).Longitude).ToString 'converts to latlng

            Main.GV_Lat.Text = GVLat
            Main.GV_Lon.Text = GVLon
            GVLat = Math.Truncate(GVLat * 10000000) / 10000000 'truncates the Lat value to 7 digits.
            GVLon = Math.Truncate(GVLon * 10000000) / 10000000 'truncates the Lon value to 7 digits.
            Main.TxtDecimal.Text = GVLat & ", " & GVLon
            FillMGRS = New DotNetCoords.LatLng(CInt(d1), CInt(m1), CDbl(s1), NorthSouth, d2, m2, s2, EastWest).ToMGRSRef.ToString
            FillMGRS = FillMGRS.Insert(3, " ")
            FillMGRS = FillMGRS.Insert(6, " ")
            FillMGRS = FillMGRS.Insert(12, " ")
            Main.txtMGRS.Text = FillMGRS
            FillUTM = New DotNetCoords.LatLng(CInt(d1), CInt(m1), CDbl(s1), NorthSouth, d2, m2, s2, EastWest).ToUtmRef.ToString
            Main.txtUTM.Text = FillUTM
            ' The DMS written for USMTF comes from the decimal values, not from the typed
            ' components.
            Dim GridDMSLL As String = New DotNetCoords.LatLng(CDbl(Main.GV_Lat.Text), CDbl(Main.GV_Lon.Text)).ToDMSString 'converts to latlng
            Main.txtUSMTF.Text = GridDMSLL
            MakeUSMTF() 'run the USMTFreformat module
        Catch
        End Try
    End Sub

    Public Sub LLconvert(ByVal Grid As String)
        Try
            Grid = Replace(Grid, " ", "") 'first strip out all the spaces
            Dim FillMGRS As String
            ' Expects "lat, lon". Only the first two comma parts are used, and the space after the
            ' comma is accepted by CDbl.
            Dim LLsplit() As String = Main.TxtDecimal.Text.Split(New Char() {","c}) 'variable that splits up the decimal latlon string
            Dim GVLat As String = LLsplit(0)
            Dim GVLon As String = LLsplit(1)
            FillMGRS = New DotNetCoords.LatLng(CDbl(GVLat), CDbl(GVLon)).ToMGRSRef.ToString 'converts to latlng
            FillMGRS = FillMGRS.Insert(3, " ")
            FillMGRS = FillMGRS.Insert(6, " ")
            FillMGRS = FillMGRS.Insert(12, " ")
            Main.txtMGRS.Text = FillMGRS
            Dim FillUTM As String = New DotNetCoords.LatLng(CDbl(GVLat), CDbl(GVLon)).ToUtmRef.ToString
            Main.txtUTM.Text = FillUTM
            Dim FillDMS As String = New DotNetCoords.LatLng(CDbl(GVLat), CDbl(GVLon)).ToDMSString
            Main.txtDMS.Text = FillDMS
            DMSReformat() 'fills the gridviews
            Dim FillUSMTF As String = New DotNetCoords.LatLng(CDbl(GVLat), CDbl(GVLon)).ToDMSString
            Main.txtUSMTF.Text = FillUSMTF
            MakeUSMTF() 'run the USMTFreformat module
        Catch
        End Try
    End Sub

    Public Sub USMTFconvert(ByVal Grid As String)
        Try
            Grid = Main.txtUSMTF.Text 'get the contents of the USMTF textbox
            ' Reads the fixed 15-character layout that MakeUSMTF produces, for example
            ' "385307N0770211W". The hemisphere letters are at 6 and 14, and longitude degrees
            ' take three digits.
            Dim d1 As String = Grid.Substring(0, 2)
            Dim m1 As String = Grid.Substring(2, 2)
            Dim s1 As String = Grid.Substring(4, 2)
            Dim d2 As String = Grid.Substring(7, 3)
            Dim m2 As String = Grid.Substring(10, 2)
            Dim s2 As String = Grid.Substring(12, 2)
            Dim LatHemisphere As String = Grid.Substring(6, 1)
            Dim LonHemisphere As String = Grid.Substring(14, 1)
            Dim NorthSouth As DotNetCoords.NorthSouth
            Dim GVLat As String
            Dim GVLon As String
            Dim FillUTM As String
            Dim FillMGRS As String
            Dim EastWest As DotNetCoords.EastWest
            If LatHemisphere = "N" Then
                NorthSouth = DotNetCoords.NorthSouth.North
            ElseIf LatHemisphere = "S" Then
                NorthSouth = DotNetCoords.NorthSouth.South
            End If
            If LonHemisphere = "E" Then
                EastWest = DotNetCoords.EastWest.East
            ElseIf LonHemisphere = "W" Then
                EastWest = DotNetCoords.EastWest.West
            End If
            GVLat = (New DotNetCoords.LatLng(CInt(d1), CInt(m1), CDbl(s1), NorthSouth, d2, m2, s2, EastWest).Latitude).ToString 'converts to latlng
            GVLon = (New DotNetCoords.LatLng(CInt(d1), CInt(m1), CDbl(s1), NorthSouth, d2, m2, s2, EastWest).Longitude).ToString 'converts to latlng
            Main.GV_Lat.Text = GVLat
            Main.GV_Lon.Text = GVLon
            GVLat = Math.Truncate(GVLat * 10000000) / 10000000 'truncates the Lat value to 7 digits.
            GVLon = Math.Truncate(GVLon * 10000000) / 10000000 'truncates the Lon value to 7 digits.
            Main.TxtDecimal.Text = GVLat & ", " & GVLon
            FillMGRS = New DotNetCoords.LatLng(CInt(d1), CInt(m1), CDbl(s1), NorthSouth, d2, m2, s2, EastWest).ToMGRSRef.ToString
            FillMGRS = FillMGRS.Insert(3, " ")
            FillMGRS = FillMGRS.Insert(6, " ")
            FillMGRS = FillMGRS.Insert(12, " ")
            Main.txtMGRS.Text = FillMGRS
            FillUTM = New DotNetCoords.LatLng(CInt(d1), CInt(m1), CDbl(s1), NorthSouth, d2, m2, s2, EastWest).ToUtmRef.ToString
            Main.txtUTM.Text = FillUTM
            Dim GridDMSLL As String = New DotNetCoords.LatLng(CInt(d1), CInt(m1), CDbl(s1), NorthSouth, d2, m2, s2, EastWest).ToDMSString 'converts to latlng
            Main.txtDMS.Text = GridDMSLL
            ' MakeUSMTF is not called, so the typed USMTF text stays as entered.
            DMSReformat()
        Catch
        End Try
    End Sub

    ''' <summary>
    ''' There is no Try here, so a malformed txtDMS raises to the caller's Try. It expects the same
    ''' eight space-separated tokens as DMSconvert.
    ''' </summary>
    Public Sub DMSReformat()
        'to format the DMS string to 4 digits after the decimal in the seconds value
        Dim DMSvalue() As String = Main.txtDMS.Text.Split(New Char() {" "c}) 'breaks up the string into components
        Dim sec1dms As String = DMSvalue(2) 'sets a variable to the non-rounded value
        ' Rounds the seconds to four decimals, with halves going away from zero, so 12.34565
        ' becomes 12.3457.
        sec1dms = Math.Round(CType(sec1dms, Decimal), 4, MidpointRounding.AwayFromZero) 'rounds the value and sets as string
        Dim sec2dms As String = DMSvalue(6) 'sets a variable to the non-rounded value
        sec2dms = Math.Round(CType(sec2dms, Decimal), 4, MidpointRounding.AwayFromZero) 'rounds the value and sets as string
        Dim DMSRounded As String = DMSvalue(0) & "° " & DMSvalue(1) & "' " & sec1dms & """ " & DMSvalue(3) & " " & DMSvalue(4) & "° " & DMSvalue(5) & "' " & sec2dms & """ " & DMSvalue(7) 'joins everything back 
        Main.txtDMS.Text = DMSRounded
    End Sub

    ''' <summary>
    ''' Turns the space-separated DMS in txtUSMTF into the compact form. Tokens 0 to 7 hold latitude
    ''' degrees, minutes, seconds, hemisphere, then longitude degrees, minutes, seconds, hemisphere.
    ''' </summary>
    Public Sub MakeUSMTF()
        Dim DMSvalue() As String = Main.txtUSMTF.Text.Split(New Char() {" "c}) 'breaks up the string into components
        ' The fraction of the seconds is dropped, not rounded, so 7.9 becomes "07".
        Dim sec1dms() As String = DMSvalue(2).Split(New Char() {"."c}) 'splits off the fraction of the seconds
        Dim sec2dms() As String = DMSvalue(6).Split(New Char() {"."c}) 'splits off the fraction of the seconds
        Dim s1 As String = Nothing
        Dim s2 As String = Nothing
        If sec1dms(0).Length < 2 Then
            s1 = "0" + sec1dms(0)
        Else
            s1 = sec1dms(0)
        End If
        If sec2dms(0).Length < 2 Then
            s2 = "0" + sec2dms(0)
        Else
            s2 = sec2dms(0)
        End If
        Dim USMTF_LatDeg As String = DMSvalue(0)
        Dim USMTF_LatMin As String = DMSvalue(1)
        Dim USMTFjoined As String
        Dim USMTF_LonDeg As String = DMSvalue(4)
        Dim USMTF_LonMin As String = DMSvalue(5)
        ' Longitude degrees are padded to three digits and every other field to two, which keeps
        ' the fixed positions that USMTFconvert reads. "38 53 7.5 N 77 2 11.25 W" becomes
        ' "385307N0770211W".
        If USMTF_LonDeg.Length < 3 Then
            USMTF_LonDeg = USMTF_LonDeg.PadLeft(3, "0"c)
        End If
        If USMTF_LatDeg.Length < 2 Then
            USMTF_LatDeg = "0" + USMTF_LatDeg
        End If
        If USMTF_LatMin.Length < 2 Then
            USMTF_LatMin = "0" + USMTF_LatMin
        End If
        If USMTF_LonMin.Length < 2 Then
            USMTF_LonMin = "0" + USMTF_LonMin
        End If
        USMTFjoined = USMTF_LatDeg & USMTF_LatMin & s1 & DMSvalue(3) & USMTF_LonDeg & USMTF_LonMin & s2 & DMSvalue(7) 'joins everything back together
        Main.txtUSMTF.Text = USMTFjoined
    End Sub

End Module
