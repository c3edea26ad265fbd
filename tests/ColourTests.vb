''' <summary>
''' Drives the colour form frmBarvy, opened from the calendar's smiColours item, through four cases:
''' picking and restoring a colour live, the name and deletion rules for profiles, export and import
''' of profiles, and saving the chosen profile for the next start. Each test starts the calendar,
''' opens the form, acts on it inside Run and reads results through [Get]. Each test closes the
''' calendar with CloseCalendar at its end. Answers for dialogs are set with Answer before the click
''' that needs them.
''' </summary>
Public Class ColourTests
    ''' <summary>
    ''' The profile names in list order, so a test can compare them with an array literal.
    ''' </summary>
    Private Shared Function Profiles(ByVal d As frmBarvy) As String()
        Return [Get](Function() d.cbxProfil.Items.Cast(Of String).ToArray)
    End Function

    <Fact>
    Public Sub LeftClickPicksAColourLiveAndRightClickRestoresIt()
        Dim f As frmKalendar = StartCalendar()
        Dim d As frmBarvy = Open(Of frmBarvy)(f.smiColours)
        ' A fresh start holds exactly one profile, and every later count in these tests starts
        ' from it.
        Assert.Equal({"původní návrh"}, Profiles(d))
        ' The list stands beside the "Profil barev" button, not on it or hidden.
        Assert.True([Get](Function() d.cbxProfil.ComboBox.Visible AndAlso d.cbxProfil.ComboBox.Left >= d.ddbBarvy.Bounds.Right))
        ' Coral is the starting colour of lblMesicNew in that profile: a left click must change it
        ' and a right click must bring it back.
        Dim coral As Integer = Color.Coral.ToArgb
        Assert.Equal(coral, [Get](Function() d.lblMesicNew.BackColor.ToArgb))
        Answer(DialogResult.OK)
        Run(Sub()
                Raise.Mouse(d.lblMesicNew, "OnMouseClick", MouseButtons.Left)
                Raise.Mouse(d.lblMesicNew, "OnMouseUp", MouseButtons.Left)
            End Sub)
        Dim picked As Integer = [Get](Function() d.lblMesicNew.BackColor.ToArgb)
        Assert.NotEqual(coral, picked)
        ' The calendar's lblTyden shows the picked colour at once, before anything is saved.
        Assert.Equal(picked, [Get](Function() f.lblTyden.BackColor.ToArgb))
        Run(Sub()
                Raise.Mouse(d.lblMesicNew, "OnMouseClick", MouseButtons.Right)
                Raise.Mouse(d.lblMesicNew, "OnMouseUp", MouseButtons.Right)
            End Sub)
        Assert.Equal(coral, [Get](Function() d.lblMesicNew.BackColor.ToArgb))
        ' The right click restores the calendar's lblRok as well, not only the label on the form.
        Assert.Equal(coral, [Get](Function() f.lblRok.BackColor.ToArgb))
        CloseCalendar(f)
    End Sub

    <Fact>
    Public Sub ANewProfileNeedsAFreeNameAndTheLastOneCannotBeDeleted()
        Dim f As frmKalendar = StartCalendar()
        Dim d As frmBarvy = Open(Of frmBarvy)(f.smiColours)
        ' The first name differs from the existing one only in letter case and is refused, so the
        ' second answer is the one taken.
        Answer("PŮVODNÍ NÁVRH", "Noční")
        Run(Sub() d.miAdd.PerformClick())
        Assert.StartsWith("Název již existuje.", Messages.Last)
        Assert.Equal({"původní návrh", "Noční"}, Profiles(d))
        Run(Sub() Raise.Click(d.ddbBarvy))
        ' With two profiles miDel is enabled; after one is deleted, the single profile left cannot
        ' be deleted.
        Assert.True([Get](Function() d.miDel.Enabled))
        Run(Sub()
                d.miDel.PerformClick()
                Raise.Click(d.ddbBarvy)
            End Sub)
        Assert.Equal({"původní návrh"}, Profiles(d))
        Assert.False([Get](Function() d.miDel.Enabled))
        CloseCalendar(f)
    End Sub

    <Fact>
    Public Sub ExportedProfilesImportAsNoneNewAndAForeignFileIsRefused()
        Dim exported As String = IO.Path.Combine(IO.Path.GetTempPath, "KalendarBarvy.xml")
        Dim foreign As String = IO.Path.Combine(IO.Path.GetTempPath, "cizi.xml")
        IO.File.Delete(exported)
        IO.File.WriteAllText(foreign, "<seznam><polozka>1</polozka></seznam>")
        Dim f As frmKalendar = StartCalendar()
        Dim d As frmBarvy = Open(Of frmBarvy)(f.smiColours)
        Answer(exported)
        Run(Sub() d.miExport.PerformClick())
        Assert.True(IO.File.Exists(exported))
        Answer(exported, DialogResult.OK)
        Run(Sub() d.miImport.PerformClick())
        ' The exported file holds only "původní návrh", which is already in the list, so importing
        ' it adds 0.
        Assert.Equal("Počet nových profilů barev: 0", Messages.Last)
        ' Renaming the profile inside the file makes it unknown to the list, so the next import
        ' adds exactly 1.
        IO.File.WriteAllText(exported, IO.File.ReadAllText(exported).Replace("původní návrh", "Noční"))
        Answer(exported, DialogResult.OK)
        Run(Sub() d.miImport.PerformClick())
        Assert.Equal("Počet nových profilů barev: 1", Messages.Last)
        Assert.Equal({"původní návrh", "Noční"}, Profiles(d))
        Answer(foreign, DialogResult.OK)
        Run(Sub() d.miImport.PerformClick())
        ' An XML file without profile data is refused with this message, and nothing is imported.
        Assert.Equal("Toto není soubor s profily barev.", Messages.Last)
        CloseCalendar(f)
    End Sub

    <Fact>
    Public Sub AplikovatSavesTheProfileAndTheNextStartUsesIt()
        Dim f As frmKalendar = StartCalendar()
        Dim d As frmBarvy = Open(Of frmBarvy)(f.smiColours)
        Run(Sub()
                d.lblDenNew.BackColor = Color.Red
                d.btnOK.PerformClick()
            End Sub)
        ' btnOK writes the chosen profile's name into KalendarSet.xml as the Barvy element.
        Assert.Contains("<Barvy>původní návrh</Barvy>", IO.File.ReadAllText(DataFile("KalendarSet.xml")))
        WaitFor(Function() f._lblDen_1.BackColor.ToArgb = Color.Red.ToArgb)
        CloseCalendar(f)
        ' The asserts after this start hold only if the KalendarSet.xml written by the first run
        ' is read again.
        f = StartCalendar(False)
        Assert.Equal(Color.Red.ToArgb, [Get](Function() f._lblDen_7.BackColor.ToArgb))
        ' Only the Den colour was changed, so lblTyden keeps the Coral of the saved profile.
        Assert.Equal(Color.Coral.ToArgb, [Get](Function() f.lblTyden.BackColor.ToArgb))
        CloseCalendar(f)
    End Sub
End Class
