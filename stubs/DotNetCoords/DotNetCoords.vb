' Stand-in for the DotNetCoords library, which cannot be had here: only the members that
' GridConvModule calls. WGS84 ellipsoid, Transverse Mercator by the Krueger series (UTM), and
' the MGRS 100 km square letters of WGS84.

Public Enum NorthSouth
    North
    South
End Enum

Public Enum EastWest
    East
    West
End Enum

Friend Module TransverseMercator
    Const a As Double = 6378137.0, f As Double = 1 / 298.257223563, k0 As Double = 0.9996
    ReadOnly n As Double = f / (2 - f)
    ReadOnly e As Double = Math.Sqrt(f * (2 - f))
    ReadOnly bigA As Double = a / (1 + n) * (1 + n ^ 2 / 4 + n ^ 4 / 64)
    ReadOnly alpha() As Double = {n / 2 - 2 * n ^ 2 / 3 + 5 * n ^ 3 / 16 + 41 * n ^ 4 / 180, 13 * n ^ 2 / 48 - 3 * n ^ 3 / 5 + 557 * n ^ 4 / 1440,
                                   61 * n ^ 3 / 240 - 103 * n ^ 4 / 140, 49561 * n ^ 4 / 161280}
    ReadOnly beta() As Double = {n / 2 - 2 * n ^ 2 / 3 + 37 * n ^ 3 / 96 - n ^ 4 / 360, n ^ 2 / 48 + n ^ 3 / 15 - 437 * n ^ 4 / 1440,
                                  17 * n ^ 3 / 480 - 37 * n ^ 4 / 840, 4397 * n ^ 4 / 161280}
    ReadOnly delta() As Double = {2 * n - 2 * n ^ 2 / 3 - 2 * n ^ 3 + 116 * n ^ 4 / 45, 7 * n ^ 2 / 3 - 8 * n ^ 3 / 5 - 227 * n ^ 4 / 45,
                                   56 * n ^ 3 / 15 - 136 * n ^ 4 / 35, 4279 * n ^ 4 / 630}
    Friend Const Bands As String = "CDEFGHJKLMNPQRSTUVWXX"

    Function Atanh(x As Double) As Double
        Return 0.5 * Math.Log((1 + x) / (1 - x))
    End Function

    Function CentralMeridian(zone As Integer) As Double
        Return (zone * 6 - 183) * Math.PI / 180
    End Function

    ''' <summary>Projects latitude and longitude (degrees) into the given zone: {easting, northing}.</summary>
    Function Forward(lat As Double, lon As Double, zone As Integer) As Double()
        Dim phi As Double = lat * Math.PI / 180, lam As Double = lon * Math.PI / 180 - CentralMeridian(zone)
        Dim t As Double = Math.Sinh(Atanh(Math.Sin(phi)) - e * Atanh(e * Math.Sin(phi)))
        Dim xi As Double = Math.Atan2(t, Math.Cos(lam)), eta As Double = Atanh(Math.Sin(lam) / Math.Sqrt(1 + t * t))
        Dim x As Double = eta, y As Double = xi
        For j = 1 To 4
            x += alpha(j - 1) * Math.Cos(2 * j * xi) * Math.Sinh(2 * j * eta)
            y += alpha(j - 1) * Math.Sin(2 * j * xi) * Math.Cosh(2 * j * eta)
        Next
        Return {500000 + k0 * bigA * x, If(lat < 0, 10000000, 0) + k0 * bigA * y}
    End Function

    ''' <summary>Inverse projection: {latitude, longitude} in degrees.</summary>
    Function Inverse(zone As Integer, south As Boolean, easting As Double, northing As Double) As Double()
        Dim xi As Double = (northing - If(south, 10000000, 0)) / (k0 * bigA), eta As Double = (easting - 500000) / (k0 * bigA)
        Dim xi1 As Double = xi, eta1 As Double = eta
        For j = 1 To 4
            xi1 -= beta(j - 1) * Math.Sin(2 * j * xi) * Math.Cosh(2 * j * eta)
            eta1 -= beta(j - 1) * Math.Cos(2 * j * xi) * Math.Sinh(2 * j * eta)
        Next
        Dim chi As Double = Math.Asin(Math.Sin(xi1) / Math.Cosh(eta1)), phi As Double = chi
        For j = 1 To 4
            phi += delta(j - 1) * Math.Sin(2 * j * chi)
        Next
        Return {phi * 180 / Math.PI, (CentralMeridian(zone) + Math.Atan2(Math.Sinh(eta1), Math.Cos(xi1))) * 180 / Math.PI}
    End Function
End Module

Public Class LatLng
    Public ReadOnly Property Latitude As Double
    Public ReadOnly Property Longitude As Double

    Public Sub New(latitude As Double, longitude As Double)
        Me.Latitude = latitude
        Me.Longitude = longitude
    End Sub

    Public Sub New(latDeg As Integer, latMin As Integer, latSec As Double, ns As NorthSouth,
                   lonDeg As Integer, lonMin As Integer, lonSec As Double, ew As EastWest)
        Me.New(If(ns = NorthSouth.South, -1, 1) * (latDeg + latMin / 60 + latSec / 3600),
               If(ew = EastWest.West, -1, 1) * (lonDeg + lonMin / 60 + lonSec / 3600))
    End Sub

    ''' <summary>"38 53 7.5 N 77 2 11.25 W": whole degrees and minutes, plain decimal seconds.</summary>
    Public Function ToDMSString() As String
        Return DMS(Latitude) & If(Latitude < 0, " S ", " N ") & DMS(Longitude) & If(Longitude < 0, " W", " E")
    End Function

    Private Shared Function DMS(value As Double) As String
        Dim s As Double = Math.Round(Math.Abs(value) * 3600, 6)
        Dim d As Integer = Math.Floor(s / 3600), m As Integer = Math.Floor((s - d * 3600) / 60)
        Return d & " " & m & " " & (s - d * 3600 - m * 60).ToString("0.######")
    End Function

    Public Function ToUtmRef() As UTMRef
        ' In this stub the zone comes from longitude alone and no latitude range is checked,
        ' unlike DotNetCoords, which throws for latitudes south of 80 S or north of 84 N and uses
        ' zone 32 over southwest Norway and zones 31, 33, 35 and 37 around Svalbard.
        Dim zone As Integer = Math.Floor((Longitude + 180) / 6) Mod 60 + 1
        Dim en() As Double = Forward(Latitude, Longitude, zone)
        Return New UTMRef(zone, Bands(Math.Floor((Latitude + 80) / 8)), en(0), en(1))
    End Function

    Public Function ToMGRSRef() As MGRSRef
        Return New MGRSRef(ToUtmRef())
    End Function
End Class

Public Class UTMRef
    Friend ReadOnly Zone As Integer, Band As Char, Easting As Double, Northing As Double

    Public Sub New(zone As Integer, band As Char, easting As Double, northing As Double)
        Me.Zone = zone
        Me.Band = band
        Me.Easting = easting
        Me.Northing = northing
    End Sub

    Public Function ToLatLng() As LatLng
        Dim ll() As Double = Inverse(Zone, Band < "N"c, Easting, Northing)
        Return New LatLng(ll(0), ll(1))
    End Function

    ''' <summary>"19T 712345 5012345": whole metres, the northing padded to seven digits.</summary>
    Public Overrides Function ToString() As String
        Return Zone.ToString("00") & Band & " " & Easting.ToString("0") & " " & Northing.ToString("0000000")
    End Function
End Class

Public Class MGRSRef
    Private Const Rows As String = "ABCDEFGHJKLMNPQRSTUV"
    Private Shared ReadOnly Columns() As String = {"ABCDEFGH", "JKLMNPQR", "STUVWXYZ"}
    Private ReadOnly utm As UTMRef

    Friend Sub New(utm As UTMRef)
        Me.utm = utm
    End Sub

    ''' <summary>Spaceless text: a one- or two-digit zone, band, square letters, one to five digit pairs.</summary>
    Public Sub New(ref As String)
        Dim m = Text.RegularExpressions.Regex.Match(ref.ToUpperInvariant, "^(\d{1,2})([C-HJ-NP-X])([A-Z])([A-Z])((\d\d){1,5})$")
        If Not m.Success Then Throw New FormatException("Not an MGRS reference: " & ref)
        Dim zone As Integer = m.Groups(1).Value, band As Char = m.Groups(2).Value
        Dim col As Integer = Columns((zone - 1) Mod 3).IndexOf(m.Groups(3).Value)
        Dim row As Integer = Rows.IndexOf(m.Groups(4).Value)
        If col < 0 OrElse row < 0 Then Throw New FormatException("Not an MGRS square: " & ref)
        Dim digits As String = m.Groups(5).Value, half As Integer = digits.Length \ 2
        Dim scale As Double = 10 ^ (5 - half)
        Dim easting As Double = (col + 1) * 100000 + CDbl(digits.Substring(0, half)) * scale
        Dim northing As Double = ((row + If(zone Mod 2 = 0, 15, 0)) Mod 20) * 100000 + CDbl(digits.Substring(half)) * scale
        ' The row letters repeat every 2000 km: take the repeat nearest the middle of the band.
        Dim bottom As Double = Bands.IndexOf(band) * 8 - 80
        Dim middle As Double = Forward(bottom + If(band = "X"c, 6, 4), zone * 6 - 183, zone)(1)
        northing += Math.Round((middle - northing) / 2000000) * 2000000
        utm = New UTMRef(zone, band, easting, northing)
    End Sub

    Public Function ToUTMRef() As UTMRef
        Return utm
    End Function

    Public Function ToLatLng() As LatLng
        Return utm.ToLatLng()
    End Function

    ''' <summary>"18SUJ2337106519": two-digit zone, band, square letters, five-digit easting and northing.</summary>
    Public Overrides Function ToString() As String
        Dim e As Integer = Math.Floor(Math.Round(utm.Easting, 3)), n As Integer = Math.Floor(Math.Round(utm.Northing, 3))
        Return utm.Zone.ToString("00") & utm.Band & Columns((utm.Zone - 1) Mod 3)(e \ 100000 - 1) &
               Rows((n \ 100000 + If(utm.Zone Mod 2 = 0, 5, 0)) Mod 20) & (e Mod 100000).ToString("00000") & (n Mod 100000).ToString("00000")
    End Function
End Class
