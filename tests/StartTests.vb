Public Class StartTests
    <Fact>
    Public Sub FirstStartShowsTodaysWeekAndKonecWritesTheFiles()
        DeleteDataFiles()
        Dim f As frmKalendar = StartCalendar()
        Assert.Equal(" " & DatePart(DateInterval.WeekOfYear, Today, FirstDayOfWeek.Monday, FirstWeekOfYear.FirstFourDays) & ". týden", [Get](Function() f.lblTyden.Text))
        Run(Sub() f.smiKonec.PerformClick())
        Assert.True(IO.File.Exists(IO.Path.Combine(Application.StartupPath, "KalendarSet.xml")))
        Assert.True(IO.File.Exists(IO.Path.Combine(Application.StartupPath, "KalendarDat.xml")))
    End Sub
End Class
