''' <summary>
''' Markers reads the seven duty markers of the viewed week as a string, Monday first, with x for a
''' visible marker and a dash otherwise. The duty dialog takes a first day and an interval, refuses
''' zero or non-numeric entries with a message while staying open, and stores a picture chosen from
''' a file. With interval 3, the week 350 days after the first day is marked at boxes 2 and 5, since
''' 350 mod 3 is 2. At start, a series from an earlier year is moved on by whole intervals into the
''' current year. The launch setting writes and clears a Run registry value, and a -win start stays
''' open for its seconds only on a new day.
''' </summary>
Public Class SettingsTests
    Private Shared Function Markers(ByVal f As frmKalendar) As String
        Return [Get](Function() String.Concat(Enumerable.Range(1, 7).Select(Function(i) If(f.Controls("_picS_" & i).Visible, "x", "-"))))
    End Function

    <Fact>
    Public Sub DutySeriesPutsMarkersEveryIntervalDaysFromTheFirstDay()
        Dim f As frmKalendar = StartCalendar()
        Dim d As frmSluzby = Open(Of frmSluzby)(f.smiSluzby)
        Run(Sub()
                d.txtFirst.Text = "5"
                d.txtNext.Text = "7"
                d.cmdOK.PerformClick()
                datumTed = #12/16/2026#
                f.Propocet()
            End Sub)
        ' Left to Mono's finalizer, a closed dialog would end the program.
        WaitFor(Function() d.IsDisposed)
        ' Monday 5 January is the first day, and Monday 14 December is 343 days, 49 weeks, later.
        Assert.Equal("x------", Markers(f))
        Assert.Same([Get](Function() f.picZ.Image), [Get](Function() f._picS_1.Image))
        Run(Sub() f.smiDalsi.PerformClick())
        Assert.Equal("x------", Markers(f))
        Run(Sub()
                setNastaveni.tbNastaveni(0).SerNext = 3
                f.Propocet()
            End Sub)
        Assert.Equal("-x--x--", Markers(f))
        Run(Sub()
                setNastaveni.tbNastaveni(0).SerNext = 7
                datumTed = #1/5/2026#
                f.Propocet()
            End Sub)
        Assert.Equal("x------", Markers(f))
        CloseCalendar(f)
    End Sub

    <Fact>
    Public Sub DutySeriesRefusesFirstDayZeroAndTakesAPictureFromAFile()
        Dim picture As String = IO.Path.Combine(IO.Path.GetTempPath, "sluzba.png")
        Using b As New Bitmap(8, 8)
            b.Save(picture, Imaging.ImageFormat.Png)
        End Using
        Dim f As frmKalendar = StartCalendar()
        Dim d As frmSluzby = Open(Of frmSluzby)(f.smiSluzby)
        Answer(DialogResult.OK)
        Run(Sub()
                d.txtFirst.Text = "0"
                d.txtNext.Text = "7"
                d.cmdOK.PerformClick()
            End Sub)
        Assert.Equal("První den musí být větší než nula.", Messages.Last)
        Answer(DialogResult.OK)
        Run(Sub()
                d.txtFirst.Text = ""
                d.cmdOK.PerformClick()
            End Sub)
        Assert.Equal("První den i interval musí být celá čísla.", Messages.Last)
        Assert.True([Get](Function() d.Visible))
        Answer(picture)
        Run(Sub()
                Raise.Click(d.picV)
                d.txtFirst.Text = "2"
                d.cmdOK.PerformClick()
            End Sub)
        Assert.Equal(picture, setNastaveni.tbNastaveni(0).Picture)
        Assert.Equal(New Size(8, 8), [Get](Function() f.picP.Image.Size))
        CloseCalendar(f)
    End Sub

    <Fact>
    Public Sub DutySeriesOfLastYearIsMovedOnAtTheFirstStartOfANewYear()
        Dim f As frmKalendar = StartCalendar()
        Run(Sub()
                With setNastaveni.tbNastaveni(0)
                    .SerFirst = 5
                    .SerNext = 10
                    .SerYear = Year(Now) - 2
                End With
            End Sub)
        CloseCalendar(f)
        Answer(DialogResult.OK)
        f = StartCalendar(False)
        Assert.Equal("Služby byly automaticky přenastaveny vzhledem k novému roku.", Messages.Last)
        Dim first As New Date(Year(Now) - 2, 1, 5)
        Do While first.Year < Year(Now)
            first = first.AddDays(10)
        Loop
        Assert.Equal(first.Day, setNastaveni.tbNastaveni(0).SerFirst)
        Assert.Equal(Year(Now), setNastaveni.tbNastaveni(0).SerYear)
        Run(Sub()
                datumTed = first
                f.Propocet()
            End Sub)
        Assert.Equal("x"c, Markers(f)(Weekday(first, FirstDayOfWeek.Monday) - 1))
        CloseCalendar(f)
    End Sub

    <Fact>
    Public Sub LaunchOnceADayForSecondsWritesTheRunValueAndNeverDeletesIt()
        Const RunKey As String = "SOFTWARE\Microsoft\Windows\CurrentVersion\Run"
        Dim f As frmKalendar = StartCalendar()
        Dim d As frmLaunch = Open(Of frmLaunch)(f.smiLaunch)
        Run(Sub()
                d.rbnTime.Checked = True
                d.nudSec.Value = 5
                d.btnOK.PerformClick()
            End Sub)
        Assert.Equal(Application.ExecutablePath & " -win", clsNGSRegistry.QueryRegValue(2, RunKey, "nornenexKalendar"))
        Assert.Equal(5, setNastaveni.tbNastaveni(0).Launch)
        d = Open(Of frmLaunch)(f.smiLaunch)
        Assert.True([Get](Function() d.rbnTime.Checked))
        Run(Sub()
                d.rbnNever.Checked = True
                d.btnOK.PerformClick()
            End Sub)
        Assert.Equal("", clsNGSRegistry.QueryRegValue(2, RunKey, "nornenexKalendar"))
        Assert.Equal("ne", clsNGSRegistry.QueryRegValue(2, RunKey & "\Chybi", "nornenexKalendar", "ne"))
        Assert.Equal(0, setNastaveni.tbNastaveni(0).Launch)
        CloseCalendar(f)
    End Sub

    <Fact>
    Public Sub StartedWithWinItClosesAfterItsSecondsAndEndsAtOnceTheSameDay()
        Dim f As frmKalendar = StartCalendar()
        Run(Sub()
                setNastaveni.tbNastaveni(0).Launch = 4
            End Sub)
        CloseCalendar(f)
        Dim settings As String = IO.File.ReadAllText(DataFile("KalendarSet.xml"))
        Dim today As String = Text.RegularExpressions.Regex.Match(settings, "<Datum>([^<]*)</Datum>").Groups(1).Value
        IO.File.WriteAllText(DataFile("KalendarSet.xml"), settings.Replace(today, Now.AddDays(-1).ToString("s")))
        Dim watch As Stopwatch = Stopwatch.StartNew
        Dim p As Process = StartProgram("-win")
        Assert.True(p.WaitForExit(30000))
        Assert.InRange(watch.Elapsed.TotalSeconds, 4, 30)
        watch.Restart()
        p = StartProgram("-win")
        Assert.True(p.WaitForExit(30000))
        Assert.InRange(watch.Elapsed.TotalSeconds, 0, 3.5)
    End Sub
End Class
