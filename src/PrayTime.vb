''' <summary>
''' Works out a day's prayer times from the sun's position for a place and time zone.
''' Calculation methods by index: 0 Jafari, 1 Karachi, 2 ISNA, 3 MWL, 4 Makkah, 5 Egypt,
''' 6 Custom, 7 Tehran; the Methods table lists their names in this order.
''' </summary>
Public Class PrayTime
    ' Per method: Fajr angle, Maghrib as 0 (angle) or 1 (minutes after sunset) and its value,
    ' Isha as 0 (angle) or 1 (minutes after Maghrib) and its value.
    Private Shared ReadOnly MethodParams()() As Double = {
        New Double() {16, 0, 4, 0, 14},
        New Double() {18, 1, 0, 0, 18},
        New Double() {15, 1, 0, 0, 15},
        New Double() {18, 1, 0, 0, 17},
        New Double() {18.5, 1, 0, 1, 90},
        New Double() {19.5, 1, 0, 0, 17.5},
        New Double() {18, 1, 0, 0, 17},
        New Double() {17.7, 0, 4.5, 0, 14}}

    Private calcMethod As Integer = 0
    Private asrJuristic As Integer = 0
    Private timeFormat As Integer = 0
    Private lat, lng, timeZone, jDate As Double

    Public Sub setCalcMethod(ByVal method As Integer)
        calcMethod = method
    End Sub

    ''' <summary>0 Shafi'i (shadow equal to the object), 1 Hanafi (twice the object).</summary>
    Public Sub setAsrMethod(ByVal method As Integer)
        asrJuristic = method
    End Sub

    ''' <summary>0 gives 24-hour "HH:mm" text.</summary>
    Public Sub setTimeFormat(ByVal format As Integer)
        timeFormat = format
    End Sub

    ''' <summary>Fajr, Sunrise, Dhuhr, Asr, Sunset, Maghrib, Isha.</summary>
    Public Function getDatePrayerTimes(ByVal year As Integer, ByVal month As Integer, ByVal day As Integer, ByVal latitude As Double, ByVal longitude As Double, ByVal tZone As Double) As String()
        lat = latitude
        lng = longitude
        timeZone = tZone
        jDate = Julian(year, month, day) - longitude / (15 * 24)
        Return Array.ConvertAll(AdjustTimes(ComputeTimes()), AddressOf FloatToTime24)
    End Function

    Private Shared Function Julian(ByVal year As Integer, ByVal month As Integer, ByVal day As Integer) As Double
        If month <= 2 Then
            year -= 1
            month += 12
        End If
        Dim A As Double = Math.Floor(year / 100.0)
        Dim B As Double = 2 - A + Math.Floor(A / 4)
        Return Math.Floor(365.25 * (year + 4716)) + Math.Floor(30.6001 * (month + 1)) + day + B - 1524.5
    End Function

    ''' <summary>Sun declination (degrees) and equation of time (hours) for a Julian date.</summary>
    Private Shared Sub SunPosition(ByVal jd As Double, ByRef declination As Double, ByRef equation As Double)
        Dim D As Double = jd - 2451545.0
        Dim g As Double = FixAngle(357.529 + 0.98560028 * D)
        Dim q As Double = FixAngle(280.459 + 0.98564736 * D)
        Dim L As Double = FixAngle(q + 1.915 * DSin(g) + 0.02 * DSin(2 * g))
        Dim e As Double = 23.439 - 0.00000036 * D
        Dim RA As Double = FixHour(DArcTan2(DCos(e) * DSin(L), DCos(L)) / 15)
        declination = DArcSin(DSin(e) * DSin(L))
        equation = q / 15 - RA
    End Sub

    Private Function MidDay(ByVal t As Double) As Double
        Dim decl, eqt As Double
        SunPosition(jDate + t, decl, eqt)
        Return FixHour(12 - eqt)
    End Function

    ''' <summary>Time at which the sun reaches angle G; angles above 90 fall before noon.</summary>
    Private Function ComputeTime(ByVal G As Double, ByVal t As Double) As Double
        Dim decl, eqt As Double
        SunPosition(jDate + t, decl, eqt)
        Dim Z As Double = MidDay(t)
        Dim V As Double = DArcCos((-DSin(G) - DSin(decl) * DSin(lat)) / (DCos(decl) * DCos(lat))) / 15
        Return Z + If(G > 90, -V, V)
    End Function

    Private Function ComputeAsr(ByVal factor As Double, ByVal t As Double) As Double
        Dim decl, eqt As Double
        SunPosition(jDate + t, decl, eqt)
        Return ComputeTime(-DArcCot(factor + DTan(Math.Abs(lat - decl))), t)
    End Function

    Private Function ComputeTimes() As Double()
        Dim p() As Double = MethodParams(calcMethod)
        Dim t() As Double = Array.ConvertAll(New Double() {5, 6, 12, 13, 18, 18, 18}, Function(h) h / 24)
        Return New Double() {
            ComputeTime(180 - p(0), t(0)),
            ComputeTime(180 - 0.833, t(1)),
            MidDay(t(2)),
            ComputeAsr(1 + asrJuristic, t(3)),
            ComputeTime(0.833, t(4)),
            ComputeTime(p(2), t(5)),
            ComputeTime(p(4), t(6))}
    End Function

    Private Function AdjustTimes(ByVal times() As Double) As Double()
        Dim p() As Double = MethodParams(calcMethod)
        For i As Integer = 0 To times.Length - 1
            times(i) += timeZone - lng / 15
        Next
        If p(1) = 1 Then times(5) = times(4) + p(2) / 60
        If p(3) = 1 Then times(6) = times(5) + p(4) / 60
        ' Where the sun never goes deep enough (high latitudes), Fajr and Isha are kept within
        ' half of the night.
        Dim portion As Double = FixHour(times(1) - times(4)) / 2
        If Double.IsNaN(times(0)) OrElse times(1) - times(0) > portion Then times(0) = times(1) - portion
        If p(3) = 0 AndAlso (Double.IsNaN(times(6)) OrElse times(6) - times(4) > portion) Then times(6) = times(4) + portion
        If p(1) = 0 AndAlso (Double.IsNaN(times(5)) OrElse times(5) - times(4) > portion) Then times(5) = times(4) + portion
        Return times
    End Function

    Private Shared Function FloatToTime24(ByVal time As Double) As String
        If Double.IsNaN(time) Then Return "-----"
        time = FixHour(time + 0.5 / 60)
        Dim hours As Integer = CInt(Math.Floor(time))
        Dim minutes As Integer = CInt(Math.Floor((time - hours) * 60))
        Return hours.ToString("00") & ":" & minutes.ToString("00")
    End Function

    Private Shared Function FixAngle(ByVal a As Double) As Double
        a -= 360 * Math.Floor(a / 360)
        Return If(a < 0, a + 360, a)
    End Function

    Private Shared Function FixHour(ByVal a As Double) As Double
        a -= 24 * Math.Floor(a / 24)
        Return If(a < 0, a + 24, a)
    End Function

    Private Shared Function DSin(ByVal d As Double) As Double
        Return Math.Sin(d * Math.PI / 180)
    End Function

    Private Shared Function DCos(ByVal d As Double) As Double
        Return Math.Cos(d * Math.PI / 180)
    End Function

    Private Shared Function DTan(ByVal d As Double) As Double
        Return Math.Tan(d * Math.PI / 180)
    End Function

    Private Shared Function DArcSin(ByVal x As Double) As Double
        Return Math.Asin(x) * 180 / Math.PI
    End Function

    Private Shared Function DArcCos(ByVal x As Double) As Double
        Return Math.Acos(x) * 180 / Math.PI
    End Function

    Private Shared Function DArcTan2(ByVal y As Double, ByVal x As Double) As Double
        Return Math.Atan2(y, x) * 180 / Math.PI
    End Function

    Private Shared Function DArcCot(ByVal x As Double) As Double
        Return Math.Atan(1 / x) * 180 / Math.PI
    End Function
End Class
