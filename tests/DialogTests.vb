''' <summary>
''' Drives the calendar's secondary windows from its menu and checks their effect on the week view.
''' The birthdays editor refuses a repeated name. The week then shows each person in their weekday's
''' box, counted from Monday: the shown Wednesday is box 3 and two days later is box 5. Each age is
''' the viewed year less the birth year. Deleting a grid row drops that label and list entry once
''' the editor closes. Note edits and deletions in the notes grid reach the day boxes and survive a
''' week forward and back. The shortcuts and about windows close by a click, by Escape or by the
''' logo.
''' </summary>
Public Class DialogTests
    <Fact>
    Public Sub BirthdaysEditorAddsRefusesASecondNameAndDeletes()
        Dim f As frmKalendar = StartCalendar()
        Run(Sub()
                datumTed = #12/16/2026#
                f.Propocet()
            End Sub)
        Dim d As frmEditace = Open(Of frmEditace)(f.smiEditace)
        Answer(DialogResult.OK)
        Run(Sub()
                d.txtJmeno.Text = "Eva Nováková" : d.txtDatum.Text = "16.12.1990" : d.btnAdd.PerformClick()
                d.txtJmeno.Text = "Jan Dvořák" : d.txtDatum.Text = "18.12.1985" : d.btnAdd.PerformClick()
                d.txtJmeno.Text = "Eva Nováková" : d.txtDatum.Text = "1.1.2000" : d.btnAdd.PerformClick()
            End Sub)
        Assert.Equal("Osoba tohoto jména už v seznamu je.", Messages.Last)
        Assert.Equal(2, [Get](Function() d.dgvNarozeniny.Rows.Count))
        Run(Sub() d.btnClose.PerformClick())
        WaitFor(Function() OpenForm(Of frmEditace)() Is Nothing)
        Assert.Equal(" Eva Nováková (36)", [Get](Function() f._lblNarozeniny_3.Text))
        Assert.Equal(" Jan Dvořák (41)", [Get](Function() f._lblNarozeniny_5.Text))
        Assert.Equal({"Eva Nováková", "Jan Dvořák"}, [Get](Function() f.cboNaroz.Items.Cast(Of String).ToArray))

        d = Open(Of frmEditace)(f.smiEditace)
        Run(Sub()
                Raise.DeleteKey(d.dgvNarozeniny, 1)
                d.btnClose.PerformClick()
            End Sub)
        WaitFor(Function() OpenForm(Of frmEditace)() Is Nothing)
        Assert.Equal("", [Get](Function() f._lblNarozeniny_5.Text))
        Assert.Equal({"Eva Nováková"}, [Get](Function() f.cboNaroz.Items.Cast(Of String).ToArray))
        CloseCalendar(f)
    End Sub

    <Fact>
    Public Sub NotesListTakesTheBoxesInAndTheWeekShowsItsChanges()
        Dim f As frmKalendar = StartCalendar()
        Run(Sub()
                datumTed = #12/16/2026#
                f.Propocet()
                f._txtPoznamky_3.Text = "Porada v deset"
                f._txtPoznamky_4.Text = "Zubař"
            End Sub)
        Dim d As frmPoznamky = Open(Of frmPoznamky)(f.smiUpominky)
        Assert.Equal(2, [Get](Function() d.dgvPoznamky.Rows.Count))
        Run(Sub()
                d.dgvPoznamky.Rows(0).Cells("Poznamka").Value = "Porada v jedenáct"
                Raise.DeleteKey(d.dgvPoznamky, 1)
                d.btnClose.PerformClick()
            End Sub)
        WaitFor(Function() OpenForm(Of frmPoznamky)() Is Nothing)
        Assert.Equal("Porada v jedenáct", [Get](Function() f._txtPoznamky_3.Text))
        Assert.Equal("", [Get](Function() f._txtPoznamky_4.Text))
        Run(Sub()
                f.smiDalsi.PerformClick()
                f.smiZpatky.PerformClick()
            End Sub)
        Assert.Equal("Porada v jedenáct", [Get](Function() f._txtPoznamky_3.Text))
        Assert.Equal("", [Get](Function() f._txtPoznamky_4.Text))
        CloseCalendar(f)
    End Sub

    <Fact>
    Public Sub ShortcutsCloseOnAClickAndAboutShowsTheVersion()
        Dim f As frmKalendar = StartCalendar()
        Dim keys As frmKeys = Open(Of frmKeys)(f.smiShortcuts)
        Run(Sub() Raise.Click(keys))
        WaitFor(Function() OpenForm(Of frmKeys)() Is Nothing)

        Dim about As frmVyrobil = Open(Of frmVyrobil)(f.smiAbout)
        Assert.Equal("Kalendář  Version 3.0.1", [Get](Function() about.lblApp.Text))
        Assert.Equal("Copyright © 2003-2006 by Jan Novák.", [Get](Function() about.lblCop.Text))
        Post(Sub() Raise.Click(about.lblLic))
        Dim report As frmReport = Dialog(Of frmReport)()
        Assert.Contains("Copyright © 2003-2006 by Jan Novák.", [Get](Function() report.txtLicence.Text))
        Run(Sub() report.btnClose.PerformClick())
        WaitFor(Function() OpenForm(Of frmReport)() Is Nothing)
        Run(Sub() Raise.Click(about.picLog))
        WaitFor(Function() OpenForm(Of frmVyrobil)() Is Nothing)
        Open(Of frmVyrobil)(f.smiAbout)
        PressIn("O programu", "Escape")
        WaitFor(Function() OpenForm(Of frmVyrobil)() Is Nothing)
        CloseCalendar(f)
    End Sub
End Class
