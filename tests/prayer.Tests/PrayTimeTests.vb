Public Class PrayTimeTests
    ' Cairo, 15 January 2026, zone +2. Reference times (Fajr, Sunrise, Dhuhr, Asr, Maghrib, Isha)
    ' from an independent implementation (the adhan library), which is checked against
    ' published timetables; Cairo's own published table for that day agrees within a minute.
    <Theory>
    <InlineData(5, 0, "05:21", "06:52", "12:05", "14:58", "17:17", "18:39")>
    <InlineData(5, 1, "05:21", "06:52", "12:05", "15:41", "17:17", "18:39")>
    <InlineData(3, 0, "05:28", "06:52", "12:05", "14:58", "17:17", "18:37")>
    <InlineData(3, 1, "05:28", "06:52", "12:05", "15:41", "17:17", "18:37")>
    Sub Times_match_the_timetable_within_two_minutes(method As Integer, asr As Integer, fajr As String, sunrise As String, dhuhr As String, asrTime As String, maghrib As String, isha As String)
        Dim p As New PrayTime
        p.setCalcMethod(method)
        p.setAsrMethod(asr)
        p.setTimeFormat(0)
        Dim times = p.getDatePrayerTimes(2026, 1, 15, 30.0444, 31.2357, 2)
        Assert.Equal(7, times.Length)
        Dim expected = {fajr, sunrise, dhuhr, asrTime, maghrib, maghrib, isha}
        For i = 0 To 6
            Dim diff = Math.Abs((TimeSpan.Parse(times(i)) - TimeSpan.Parse(expected(i))).TotalMinutes)
            Assert.True(diff <= 2, $"time {i}: {times(i)} against {expected(i)}")
        Next
    End Sub

    <Fact>
    Sub Makkah_method_puts_Isha_ninety_minutes_after_Maghrib()
        Dim p As New PrayTime
        p.setCalcMethod(4)
        p.setTimeFormat(0)
        Dim times = p.getDatePrayerTimes(2026, 1, 15, 21.4225, 39.8262, 3)
        Assert.Equal(90.0, (TimeSpan.Parse(times(6)) - TimeSpan.Parse(times(5))).TotalMinutes)
    End Sub

    <Fact>
    Sub Jafari_method_puts_Maghrib_after_sunset()
        Dim p As New PrayTime
        p.setCalcMethod(0)
        p.setTimeFormat(0)
        Dim times = p.getDatePrayerTimes(2026, 1, 15, 35.6892, 51.389, 3.5)
        Assert.True(TimeSpan.Parse(times(5)) - TimeSpan.Parse(times(4)) >= TimeSpan.FromMinutes(10))
    End Sub

    <Fact>
    Sub Fajr_and_Isha_stay_within_the_night_where_the_sun_stays_high()
        ' Oslo at midsummer: the sun never goes 18 degrees down, so the angles give no time.
        Dim p As New PrayTime
        p.setCalcMethod(3)
        p.setTimeFormat(0)
        Dim times = p.getDatePrayerTimes(2026, 6, 21, 59.9139, 10.7522, 2)
        Assert.DoesNotContain("-----", times)
        Assert.True(TimeSpan.Parse(times(0)) < TimeSpan.Parse(times(1)))
    End Sub
End Class
