''' <summary>
''' Covers how the program deals with its host: printing, an exit request from another program, and
''' mouse drags. The print test expects the preview document to be named after today and to hold one
''' page. It then prints through a standard controller and waits for the PDF folder under the
''' personal folder to hold more files than were counted before. An exit request with a question
''' mark leaves the window open, while the plain request hides it and writes the settings file, and
''' a last zjs-send call with an empty argument runs in every case. Drags on the captions and on the
''' shortcuts window leave the program running with its expected colours.
''' </summary>
Public Class HostTests
    <Fact>
    Public Sub TiskShowsThePreviewOfTheCapturedWeekAndPrintsIt()
        Dim f As frmKalendar = StartCalendar()
        Dim pdfs As String = IO.Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.Personal), "PDF")
        Dim before As Integer = If(IO.Directory.Exists(pdfs), IO.Directory.GetFiles(pdfs).Length, 0)
        Dim preview As PrintPreviewDialog = Open(Of PrintPreviewDialog)(f.smiTisk)
        Dim doc As Printing.PrintDocument = [Get](Function() preview.Document)
        Assert.Equal("Kalendář_" & Today, doc.DocumentName)
        Dim pages As Integer = [Get](Function()
                                         doc.PrintController = New Printing.PreviewPrintController
                                         doc.Print()
                                         Return CType(doc.PrintController, Printing.PreviewPrintController).GetPreviewPageInfo.Length
                                     End Function)
        Assert.Equal(1, pages)
        ' Mono's preview does not print from its own button: the document goes to the printer as
        ' that button does it on Windows.
        Run(Sub()
                doc.PrintController = New Printing.StandardPrintController
                doc.Print()
                preview.Close()
            End Sub)
        WaitFor(Function() IO.Directory.Exists(pdfs) AndAlso IO.Directory.GetFiles(pdfs).Length > before, 30)
        CloseCalendar(f)
    End Sub

    <Fact>
    Public Sub AnotherProgramsExitRequestClosesTheWindowAsKonecDoes()
        Dim f As frmKalendar = StartCalendar()
        Process.Start("zjs-send", "ZJS ""ZJS:Kalendar:EXIT?""").WaitForExit()
        Threading.Thread.Sleep(1500)
        Assert.True([Get](Function() f.Visible))
        Try
            Process.Start("zjs-send", "ZJS ""ZJS:Kalendar:EXIT""").WaitForExit()
            WaitFor(Function() Not f.Visible, 2)
            Assert.True(IO.File.Exists(DataFile("KalendarSet.xml")))
        Finally
            Process.Start("zjs-send", "ZJS """"").WaitForExit()
        End Try
    End Sub

    <Fact>
    Public Sub DraggingTheCaptionsAndTheShortcutsLeavesTheProgramRunning()
        Dim f As frmKalendar = StartCalendar()
        Run(Sub()
                Raise.Mouse(f.lblTyden, "OnMouseMove", MouseButtons.Left)
                Raise.Mouse(f.lblRok, "OnMouseMove", MouseButtons.Left)
            End Sub)
        Assert.Equal(Color.FromArgb(255, 128, 0).ToArgb, [Get](Function() f.lblHlavniNadpis.BackColor.ToArgb))
        Dim keys As frmKeys = Open(Of frmKeys)(f.smiShortcuts)
        Run(Sub() Raise.Mouse(keys, "OnMouseMove", MouseButtons.Left))
        Assert.Equal(Color.Lavender.ToArgb, [Get](Function() keys.BackColor.ToArgb))
        CloseCalendar(f)
    End Sub
End Class
