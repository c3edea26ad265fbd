''' <summary>
''' Tests starting and ending the program. Each test opens the main window through StartCalendar,
''' which by default deletes the data files beside the program first, and most tests end it through
''' the Konec menu item. Passing False keeps files that the test wrote or that an earlier window
''' saved, so the new window must read them. The last test runs the program as its own process and
''' answers its windows with key presses, because that program ends itself.
''' </summary>
Public Class StartTests
    <Fact>
    Public Sub FirstStartShowsTodaysWeekAndKonecWritesTheFiles()
        Dim f As frmKalendar = StartCalendar()
        ' The expected week number counts from Monday, and week 1 is the first week with at least
        ' four days in the new year. The label adds a leading space and the " týden" suffix.
        Assert.Equal(" " & DatePart(DateInterval.WeekOfYear, Today, FirstDayOfWeek.Monday, FirstWeekOfYear.FirstFourDays) & ". týden", [Get](Function() f.lblTyden.Text))
        ' Run waits until the click has finished on the form's thread, so both files already exist
        ' when they are checked.
        Run(Sub() f.smiKonec.PerformClick())
        Assert.True(IO.File.Exists(DataFile("KalendarSet.xml")))
        Assert.True(IO.File.Exists(DataFile("KalendarDat.xml")))
    End Sub

    <Fact>
    Public Sub NoteAndWindowPositionAreThereAtTheNextStart()
        Dim f As frmKalendar = StartCalendar()
        Run(Sub()
                ' Note boxes are numbered 1 to 7 from Monday, so this is the Tuesday of the shown
                ' week.
                f._txtPoznamky_2.Text = "Porada v deset"
                f.Left = 40
                f.smiKonec.PerformClick()
            End Sub)
        f = StartCalendar(False)
        Assert.Equal("Porada v deset", [Get](Function() f._txtPoznamky_2.Text))
        Assert.Equal(40, [Get](Function() f.Left))
        CloseCalendar(f)
    End Sub

    <Fact>
    Public Sub LegacyKalendarXmlIsMovedIntoTheTwoFilesAndDeleted()
        DeleteDataFiles()
        Dim legacy As New dsKalendar
        ' A settings row is filled by position. The test checks only that a settings file is
        ' written from it.
        legacy.tbNastaveni.Rows.Add(290, 30, 30, 0, Today.AddDays(-3), 0, 0, 0, "")
        ' The birthday falls on today's month and day, so it appears in today's row with the age
        ' of this year minus 1992.
        legacy.tbNarozeniny.AddtbNarozeninyRow("Eva Nováková", New Date(1992, Today.Month, Today.Day))
        legacy.tbNarozeniny.AddtbNarozeninyRow("Jan Dvořák", New Date(1985, 1, 2))
        legacy.tbPoznamky.AddtbPoznamkyRow(Today, "Zubař")
        ' This note lies outside the shown week, yet the count of two below shows that every
        ' legacy row is moved, not only the visible ones.
        legacy.tbPoznamky.AddtbPoznamkyRow(Today.AddDays(-30), "Porada")
        legacy.WriteXml(DataFile("kalendar.xml"))

        Dim f As frmKalendar = StartCalendar(False)
        ' Weekday with Monday first gives 1 to 7, matching the numbered controls.
        Dim row As Integer = Weekday(Today, FirstDayOfWeek.Monday)
        Assert.Contains("Eva Nováková (" & (Today.Year - 1992) & ")", [Get](Function() f.Controls("_lblNarozeniny_" & row).Text))
        Assert.Equal("Zubař", [Get](Function() f.Controls("_txtPoznamky_" & row).Text))
        Assert.False(IO.File.Exists(DataFile("kalendar.xml")))
        Dim data As New dsDatabaze
        data.ReadXml(DataFile("KalendarDat.xml"))
        Assert.Equal(2, data.tbNarozeniny.Count)
        Assert.Equal(2, data.tbPoznamky.Count)
        Assert.True(IO.File.Exists(DataFile("KalendarSet.xml")))
        CloseCalendar(f)
    End Sub

    <Fact>
    Public Sub DatabaseWithoutASettingsFileIsShownAndKeptByKonec()
        DeleteDataFiles()
        Dim data As New dsDatabaze
        data.tbNarozeniny.AddtbNarozeninyRow("Petr Malý", Today.AddYears(-40))
        data.tbPoznamky.AddtbPoznamkyRow(Today, "Zubař")
        data.WriteXml(DataFile("KalendarDat.xml"))
        Dim f As frmKalendar = StartCalendar(False)
        Dim row As Integer = Weekday(Today, FirstDayOfWeek.Monday)
        Assert.Contains("Petr Malý (40)", [Get](Function() f.Controls("_lblNarozeniny_" & row).Text))
        Assert.Equal("Zubař", [Get](Function() f.Controls("_txtPoznamky_" & row).Text))
        ' Saving through Konec must not duplicate the rows it read, so each table still holds
        ' exactly one row afterwards.
        Run(Sub() f.smiKonec.PerformClick())
        data = New dsDatabaze
        data.ReadXml(DataFile("KalendarDat.xml"))
        Assert.Equal(1, data.tbNarozeniny.Count)
        Assert.Equal(1, data.tbPoznamky.Count)
    End Sub

    <Fact>
    Public Sub UnreadableSettingsFileIsDeletedOnYesAndTheProgramEnds()
        DeleteDataFiles()
        ' The settings file is cut off in the middle of the XML, so reading it fails.
        IO.File.WriteAllText(DataFile("KalendarSet.xml"), "<dsNastaveni><tbNastaveni>")
        Dim p As Process = StartProgram()
        ' Return presses the default button of the first window whose title contains this text,
        ' then of the second one.
        PressIn("Nastaven", "Return")
        PressIn("Restart", "Return")
        Assert.True(p.WaitForExit(10000))
        Assert.False(IO.File.Exists(DataFile("KalendarSet.xml")))
    End Sub
End Class
