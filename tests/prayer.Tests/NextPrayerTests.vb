''' <summary>
''' Checks the next-prayer lookup: the stored times must bracket the clock, a +5.5 zone must yield
''' times that PrayTime computes for exactly +5.5, and a stored New York zone must read back as -5.
''' </summary>
Public Class NextPrayerTests
    Public Sub New()
        ' xUnit builds a new instance for each test, so every test gets its own fresh database and
        ' settings from another test never carry over.
        Fresh()
    End Sub

    <Fact>
    Sub Now_lies_between_the_previous_and_the_next_prayer()
        Dim prv As New Label, nxt As New Label
        Next_Prayer(Get_Lo_La(False), Get_Lo_La(True), Get_tz(), prv, nxt)
        Assert.InRange(Now, Prv_Salat_Time, Nxt_Salat_Time)
        Assert.Contains(nxt.Text, timeNames)
        Assert.Contains(prv.Text, timeNames)
        Assert.True(Nxt_Salat_Time - Prv_Salat_Time < TimeSpan.FromHours(13))
    End Sub

    <Fact>
    Sub Half_hour_zones_are_kept()
        ' The zone is passed on whole: +5.5 must not become +6.
        Dim prv As New Label, nxt As New Label
        Next_Prayer(77.209, 28.6139, 5.5, prv, nxt)
        Dim p As New PrayTime
        p.setCalcMethod(Get_Method())
        p.setAsrMethod(Get_AsrMethod())
        ' The PrayTime strings are parsed as times of day and added to Today, so they compare
        ' directly with the stored DateTime values.
        Dim times = p.getDatePrayerTimes(Today.Year, Today.Month, Today.Day, 28.6139, 77.209, 5.5).Select(Function(t) Today.Add(TimeSpan.Parse(t)))
        Assert.True(times.Contains(Nxt_Salat_Time) OrElse times.Contains(Prv_Salat_Time))
    End Sub

    <Fact>
    Sub Stored_zones_with_a_unicode_minus_are_read()
        ExecuteQuery("Update settings SET Value='US' Where Name='Country_Code'")
        ExecuteQuery("Update settings SET Value='New York' Where Name='City_Name'")
        Assert.Equal(-5.0, Get_tz())
    End Sub
End Class
