''' <summary>
''' Tests the find panel, which OpenFind opens on a fixed Wednesday. A typed date moves the view
''' only after a pause, and only when it parses and lies in range. An impossible day or a year past
''' 5000 leaves the timer off and the view unchanged, and clicking a name-day label hides the panel.
''' Name-day text jumps on a whole name in either case, and outside leap years the leap-day name
''' gets a refusal message. Birthday text jumps only when exactly one person fits, to that birthday
''' in the viewed year. Note text that the three-letter fragment does not move jumps to the first
''' matching note, and the next button steps on and disables at the last.
''' </summary>
Public Class FindTests
    Private Shared Function OpenFind() As frmKalendar
        Dim f As frmKalendar = StartCalendar()
        Run(Sub()
                datumTed = #12/16/2026#
                f.Propocet()
                f.smiFind.PerformClick()
            End Sub)
        Assert.True([Get](Function() f.Panel.Visible))
        Return f
    End Function

    <Fact>
    Public Sub DateTextJumpsAfterAPauseAndAWrongDateStays()
        Dim f As frmKalendar = OpenFind()
        Run(Sub() f.txtDatum.Text = "24.12.2026")
        WaitFor(Function() datumTed = #12/24/2026#)
        Assert.Equal(" 52. týden", [Get](Function() f.lblTyden.Text))
        Run(Sub() f.txtDatum.Text = "32.13.2026")
        Assert.False([Get](Function() f.timDate.Enabled))
        Run(Sub() f.txtDatum.Text = "1.1.5001")
        Assert.False([Get](Function() f.timDate.Enabled))
        Threading.Thread.Sleep(700)
        Assert.Equal(#12/24/2026#, [Get](Function() datumTed))
        Run(Sub() Raise.Click(f._lblJmeniny_7))
        Assert.False([Get](Function() f.Panel.Visible))
        CloseCalendar(f)
    End Sub

    <Fact>
    Public Sub NameDayNameJumpsToItsDayAndHorymirOnlyInALeapYear()
        Dim f As frmKalendar = OpenFind()
        Run(Sub() f.cboJmen.Text = "Al")
        Assert.Equal(#12/16/2026#, [Get](Function() datumTed))
        Run(Sub() f.cboJmen.Text = "silvestr")
        Assert.Equal(#12/31/2026#, [Get](Function() datumTed))
        Answer(DialogResult.OK)
        Run(Sub() f.cboJmen.Text = "Horymír")
        Assert.Equal("Jméno Horymír je přístupné pouze v přestupném roce.", Messages.Last)
        Assert.Equal(#12/31/2026#, [Get](Function() datumTed))
        Run(Sub()
                datumTed = #6/1/2024#
                f.Propocet()
                f.cboJmen.Text = "Lumír"
            End Sub)
        Assert.Equal(#2/28/2024#, [Get](Function() datumTed))
        Run(Sub() f.cboJmen.Text = "Horymír")
        Assert.Equal(#2/29/2024#, [Get](Function() datumTed))
        CloseCalendar(f)
    End Sub

    <Fact>
    Public Sub BirthdayPrefixJumpsOnlyWhenOnePersonFits()
        Dim f As frmKalendar = OpenFind()
        Run(Sub()
                setDatabaze.tbNarozeniny.AddtbNarozeninyRow("Eva Nováková", #3/3/1990#)
                setDatabaze.tbNarozeniny.AddtbNarozeninyRow("Eva Malá", #4/4/1980#)
                setDatabaze.tbNarozeniny.AddtbNarozeninyRow("Jan Dvořák", #7/18/1985#)
                f.ReloadComboBoxNarozenin()
                f.cboNaroz.Text = "Eva"
            End Sub)
        Assert.Equal(#12/16/2026#, [Get](Function() datumTed))
        Run(Sub() f.cboNaroz.Text = "jan")
        Assert.Equal(#7/18/2026#, [Get](Function() datumTed))
        Run(Sub() f.cboNaroz.Text = "Eva N")
        Assert.Equal(#3/3/2026#, [Get](Function() datumTed))
        CloseCalendar(f)
    End Sub

    <Fact>
    Public Sub NoteTextJumpsToTheFirstNoteAndDalsiToTheNext()
        Dim f As frmKalendar = OpenFind()
        Run(Sub()
                setDatabaze.tbPoznamky.AddtbPoznamkyRow(#1/5/2026#, "Zubař v deset")
                setDatabaze.tbPoznamky.AddtbPoznamkyRow(#2/9/2026#, "Porada")
                setDatabaze.tbPoznamky.AddtbPoznamkyRow(#3/2/2026#, "Zubař ve dvě")
                f.txtUpon.Text = "zub"
            End Sub)
        Assert.Equal(#12/16/2026#, [Get](Function() datumTed))
        Run(Sub() f.txtUpon.Text = "zubař")
        Assert.Equal(#1/5/2026#, [Get](Function() datumTed))
        Assert.Equal("Zubař v deset", [Get](Function() f._txtPoznamky_1.Text))
        Assert.True([Get](Function() f.btnNext.Enabled))
        Run(Sub() f.btnNext.PerformClick())
        Assert.Equal(#3/2/2026#, [Get](Function() datumTed))
        Assert.False([Get](Function() f.btnNext.Enabled))
        CloseCalendar(f)
    End Sub
End Class
