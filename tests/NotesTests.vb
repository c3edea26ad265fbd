''' <summary>
''' A note typed into a day box belongs to that day's date. It is gone from the box while another
''' week is shown, it returns on coming back, and it is then found in the notes table under that
''' date. Emptying the box and leaving the week removes the row. With local saving switched off,
''' exiting writes the settings file but no database file.
''' </summary>
Public Class NotesTests
    <Fact>
    Public Sub NoteBelongsToItsDateAcrossNavigationAndAnEmptiedBoxDeletesIt()
        Dim f As frmKalendar = StartCalendar()
        Run(Sub()
                datumTed = #12/16/2026#
                f.Propocet()
                f._txtPoznamky_3.Text = "Porada v deset"
                f.smiDalsi.PerformClick()
            End Sub)
        Assert.Equal("", [Get](Function() f._txtPoznamky_3.Text))
        Run(Sub() f.smiZpatky.PerformClick())
        Assert.Equal("Porada v deset", [Get](Function() f._txtPoznamky_3.Text))
        Assert.Equal("Porada v deset", setDatabaze.tbPoznamky.FindByDatum(#12/16/2026#).Poznamka)
        Run(Sub()
                f._txtPoznamky_3.Text = ""
                f.smiDalsi.PerformClick()
                f.smiZpatky.PerformClick()
            End Sub)
        Assert.Equal("", [Get](Function() f._txtPoznamky_3.Text))
        Assert.Null(setDatabaze.tbPoznamky.FindByDatum(#12/16/2026#))
        CloseCalendar(f)
    End Sub

    <Fact>
    Public Sub WithLocalSavingOffKonecWritesNoDatabase()
        Dim f As frmKalendar = StartCalendar()
        Run(Sub()
                setNastaveni.tbNastaveni(0).SaveLocal = False
                f._txtPoznamky_1.Text = "Nic"
                f.smiKonec.PerformClick()
            End Sub)
        Assert.True(IO.File.Exists(DataFile("KalendarSet.xml")))
        Assert.False(IO.File.Exists(DataFile("KalendarDat.xml")))
    End Sub
End Class
