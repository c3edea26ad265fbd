''' <summary>
''' Checks how the shown day, read through Shown, moves with each input. The menu steps a week
''' either way and returns to today. A wheel delta of -120 moves a week ahead and +120 moves back.
''' On the week caption the right button goes forward and the middle button resets to today, on the
''' heading the left button goes a month back, and on the year caption the right button goes a year
''' on. At the range ends, steps past year 5000 or before year 1000 leave the view unchanged, while
''' a step back into range still works.
''' </summary>
Public Class NavigationTests
    Private Shared Function Shown() As Date
        Return [Get](Function() datumTed)
    End Function

    <Fact>
    Public Sub MenuMovesByWeekAndReturnsToToday()
        Dim f As frmKalendar = StartCalendar()
        Run(Sub() f.smiDalsi.PerformClick())
        Assert.Equal(Today.AddDays(7), Shown())
        Run(Sub()
                f.smiZpatky.PerformClick()
                f.smiZpatky.PerformClick()
            End Sub)
        Assert.Equal(Today.AddDays(-7), Shown())
        Run(Sub() f.smiDnesek.PerformClick())
        Assert.Equal(Today, Shown())
        CloseCalendar(f)
    End Sub

    <Fact>
    Public Sub WheelAndCaptionClicksMoveByWeekMonthAndYear()
        Dim f As frmKalendar = StartCalendar()
        Run(Sub() Raise.Mouse(f._txtPoznamky_3, "OnMouseWheel", MouseButtons.None, -120))
        Assert.Equal(Today.AddDays(7), Shown())
        Run(Sub() Raise.Mouse(f._txtPoznamky_3, "OnMouseWheel", MouseButtons.None, 120))
        Assert.Equal(Today, Shown())
        Run(Sub() Raise.Mouse(f.lblTyden, "OnMouseUp", MouseButtons.Right))
        Assert.Equal(Today.AddDays(7), Shown())
        Run(Sub() Raise.Mouse(f.lblTyden, "OnMouseUp", MouseButtons.Middle))
        Assert.Equal(Today, Shown())
        Run(Sub() Raise.Mouse(f.lblHlavniNadpis, "OnMouseUp", MouseButtons.Left))
        Assert.Equal(Today.AddMonths(-1), Shown())
        Run(Sub() Raise.Mouse(f.lblRok, "OnMouseUp", MouseButtons.Right))
        Assert.Equal(Today.AddMonths(-1).AddYears(1), Shown())
        Run(Sub() Raise.Mouse(f.lblRok, "OnMouseUp", MouseButtons.Middle))
        Assert.Equal(Today, Shown())
        CloseCalendar(f)
    End Sub

    <Fact>
    Public Sub NavigationStaysWithinTheYears1000To5000()
        Dim f As frmKalendar = StartCalendar()
        Run(Sub()
                datumTed = #12/29/5000#
                f.smiDalsi.PerformClick()
                Raise.Mouse(f.lblRok, "OnMouseUp", MouseButtons.Right)
                Raise.Mouse(f.lblHlavniNadpis, "OnMouseUp", MouseButtons.Right)
            End Sub)
        Assert.Equal(#12/29/5000#, Shown())
        Run(Sub()
                datumTed = #1/3/1000#
                f.smiZpatky.PerformClick()
                Raise.Mouse(f.lblTyden, "OnMouseUp", MouseButtons.Left)
                Raise.Mouse(f.lblRok, "OnMouseUp", MouseButtons.Left)
            End Sub)
        Assert.Equal(#1/3/1000#, Shown())
        Run(Sub() f.smiDalsi.PerformClick())
        Assert.Equal(#1/10/1000#, Shown())
        CloseCalendar(f)
    End Sub
End Class
