''' <summary>
''' Tests what the main window shows for a week. Show sets the shared datumTed to a day and calls
''' Propocet on the window's thread, and Text reads a named control there. Row controls are numbered
''' 1 to 7 from Monday to Sunday, and most label texts begin with a space. Each test starts a fresh
''' window and closes it with CloseCalendar.
''' </summary>
Public Class WeekViewTests
    ''' <summary>
    ''' Returns the same form so that the call can wrap StartCalendar.
    ''' </summary>
    Private Shared Function Show(ByVal f As frmKalendar, ByVal day As Date) As frmKalendar
        Run(Sub()
                datumTed = day
                f.Propocet()
            End Sub)
        Return f
    End Function

    Private Shared Function Text(ByVal f As frmKalendar, ByVal name As String) As String
        Return [Get](Function() f.Controls(name).Text)
    End Function

    <Fact>
    Public Sub WeekShowsNumberMonthYearDaysNameDaysAndTodayInYellow()
        Dim f As frmKalendar = StartCalendar()
        ' 16 December 2026 is a Wednesday, so the week runs from Monday 14 to Sunday 20 and the
        ' Wednesday name day is in row 3.
        Show(f, #12/16/2026#)
        Assert.Equal(" 51. týden", Text(f, "lblTyden"))
        Assert.Equal(" Prosinec", Text(f, "lblHlavniNadpis"))
        Assert.Equal("2026", Text(f, "lblRok"))
        Assert.Equal("14", Text(f, "_lblDen_1"))
        Assert.Equal("20", Text(f, "_lblDen_7"))
        Assert.Equal(" Albína", Text(f, "_lblJmeniny_3"))
        Show(f, Today)
        ' Only today's day label is yellow and the rest are white. ToArgb compares the colour
        ' values alone, whatever the Color was made from.
        Dim todayRow As Integer = Weekday(Today, FirstDayOfWeek.Monday)
        For i As Integer = 1 To 7
            Dim name As String = "_lblDen_" & i
            Dim fore As Color = [Get](Function() f.Controls(name).ForeColor)
            Assert.Equal(If(i = todayRow, Color.FromArgb(255, 255, 0), Color.FromArgb(255, 255, 255)).ToArgb, fore.ToArgb)
        Next
        CloseCalendar(f)
    End Sub

    <Fact>
    Public Sub ChristmasWeekShowsHolidaysAndNameDaysJoined()
        ' 24 December 2026 is a Thursday, row 4, so 25 and 26 fall in rows 5 and 6, and Monday 21
        ' December is in row 1.
        Dim f As frmKalendar = Show(StartCalendar(), #12/24/2026#)
        Assert.Equal(" 52. týden", Text(f, "lblTyden"))
        Assert.Equal(" Adam/Eva", Text(f, "_lblJmeniny_4"))
        Assert.Equal(" Štědrý den", Text(f, "_lblSvatky_4"))
        Assert.Equal(" 1.svátek vánoční", Text(f, "_lblSvatky_5"))
        Assert.Equal(" 2.svátek vánoční", Text(f, "_lblSvatky_6"))
        Assert.Equal(" První zimní den", Text(f, "_lblSvatky_1"))
        CloseCalendar(f)
    End Sub

    <Fact>
    Public Sub WeekAcrossTheYearShowsBothMonthsAndYears()
        Dim f As frmKalendar = StartCalendar()
        ' In the week of 31 December 2026, 2 January 2027 is the Saturday, row 6. The age 47 is
        ' 2027 minus 1980, the year of the shown day rather than the year of datumTed.
        Run(Sub() setDatabaze.tbNarozeniny.AddtbNarozeninyRow("Petr Malý", #1/2/1980#))
        Show(f, #12/31/2026#)
        Assert.Equal(" Prosinec / Leden", Text(f, "lblHlavniNadpis"))
        Assert.Equal("2026 / 27", Text(f, "lblRok"))
        ' 2026 begins on a Thursday, so it has a week 53, which runs from 28 December to 3
        ' January.
        Assert.Equal(" 53. týden", Text(f, "lblTyden"))
        Assert.Equal("28", Text(f, "_lblDen_1"))
        Assert.Equal("3", Text(f, "_lblDen_7"))
        Assert.Equal(" Nový rok, Den obnovy samostatného českého státu", Text(f, "_lblSvatky_5"))
        Assert.Equal(" Petr Malý (47)", Text(f, "_lblNarozeniny_6"))
        ' The week from Monday 29 December 2025 has its Thursday in 2026: week 1.
        Show(f, #12/29/2025#)
        Assert.Equal(" 1. týden", Text(f, "lblTyden"))
        ' Wednesday 28 October 2026 is in a week that ends on 1 November, so two months are shown
        ' but one year.
        Show(f, #10/28/2026#)
        Assert.Equal(" Říjen / Listopad", Text(f, "lblHlavniNadpis"))
        Assert.Equal("2026", Text(f, "lblRok"))
        Assert.Equal(" Den vzniku samostatného československého státu", Text(f, "_lblSvatky_3"))
        CloseCalendar(f)
    End Sub

    <Theory>
    <InlineData(2024, 3, 31)>
    <InlineData(2025, 4, 20)>
    <InlineData(2027, 3, 28)>
    Public Sub EasterSundayAndMonday(ByVal year As Integer, ByVal month As Integer, ByVal day As Integer)
        Dim sunday As New Date(year, month, day)
        Dim f As frmKalendar = Show(StartCalendar(), sunday)
        Assert.Equal(" Velikonoční neděle / Boží hod velikonoční", Text(f, "_lblSvatky_7"))
        ' Easter Monday begins the next week, in row 1, and Tuesday's label holds only the space.
        Show(f, sunday.AddDays(1))
        Assert.Equal(" Velikonoční pondělí", Text(f, "_lblSvatky_1"))
        Assert.Equal(" ", Text(f, "_lblSvatky_2"))
        CloseCalendar(f)
    End Sub

    <Fact>
    Public Sub MothersDayIsTheSecondSundayOfMay()
        ' May 2026 begins on a Friday, so its Sundays are the 3rd and the 10th, and only the 10th
        ' is Mother's Day.
        Dim f As frmKalendar = Show(StartCalendar(), #5/10/2026#)
        Assert.Equal(" Den matek", Text(f, "_lblSvatky_7"))
        Show(f, #5/3/2026#)
        Assert.Equal(" ", Text(f, "_lblSvatky_7"))
        CloseCalendar(f)
    End Sub

    <Fact>
    Public Sub HorymirHasHisDayOnlyInALeapYear()
        Dim f As frmKalendar = Show(StartCalendar(), #2/29/2024#)
        Assert.Equal("29", Text(f, "_lblDen_4"))
        Assert.Equal(" Horymír", Text(f, "_lblJmeniny_4"))
        ' 2026 is not a leap year, so the week of Saturday 28 February runs on to 1 March in row 7
        ' with no Horymír.
        Show(f, #2/28/2026#)
        Assert.Equal(" Lumír", Text(f, "_lblJmeniny_6"))
        Assert.Equal("1", Text(f, "_lblDen_7"))
        Assert.Equal(" Bedřich", Text(f, "_lblJmeniny_7"))
        CloseCalendar(f)
    End Sub
End Class
