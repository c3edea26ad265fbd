' Drives the calendar form's weekly view. Propocet finds the Monday-to-Sunday week around datumTed
' and fills seven rows of labels with the day number, name days, birthdays and holidays, marking
' days of a repeating series with an image. The row helpers getText, getTag and both setImage
' overloads map a row number from 1 to 7 onto the matching numbered control. Svatek combines
' fixed-date holidays with Mother's Day and Easter, computed for the year of datumTed using Zbytek
' for remainders. Two timers can close the form: one on an exit request in shared memory, one
' after a set number of ticks.
Option Strict Off
Option Explicit On

Namespace KalendarSpace
Partial Public Class frmKalendar
  Inherits System.Windows.Forms.Form

  ' sdílená paměť pro zjištění, zda se nemá program ukončit
  ' počítadlo vteřin pro automatické ukončení

  Private Sub timZJS_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles timZJS.Tick
    ' Any exception while reading shared memory turns this timer off, so a broken channel stops
    ' polling rather than raising on every tick.
    Try
      If ZJShareMem.DataExists Then
        ' Pokud vyrovnávací paměť obsahuje požadavek na ukončení, zavře formulář.
        If ZJShareMem.Peek = "ZJS:Kalendar:EXIT" Then Me.Close()
      End If
    Catch
      ' V případě chyby deaktivuje časovač
      timZJS.Enabled = False
    End Try
  End Sub

  ''' <summary>
  ''' Counts ticks in TimeIs and shows Launch minus TimeIs in the caption, e.g. Launch 10 after 3
  ''' ticks shows 7; a Launch of 0 or less closes the form on the first tick.
  ''' </summary>
  Private Sub timShut_Tick(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles timShut.Tick
    With setNastaveni.tbNastaveni(0)
      TimeIs = TimeIs + 1
      Me.Text = MeCaption & "  - ukončení za " & (.Launch - TimeIs) & " vteřin"
      If TimeIs >= .Launch Then Me.Close()
    End With
  End Sub

  ''' <summary>
  ''' Rebuilds the seven day rows for the week that contains datumTed.
  ''' </summary>
  Public Sub Propocet()
    Dim ser, disser As Short
    Dim celtyden, zac As Date

    ' Runs before any row text or tag is overwritten, while its partner loadNotes runs only after
    ' every row has been given its new date.
    saveNotes(False)

    ' Updates February's day count in datPocDni for the year of datumTed.
    PrestupnyRok()
    For i = 1 To 7

      setText("den", i, "")
      setText("jmeniny", i, "")
      setText("narozeniny", i, "")
      setText("svatky", i, "")
    Next

    ' Not turns -1 to 5 into day offsets 0, -1 … -6, so this walks back from datumTed to the
    ' Monday of its week (Weekday 2 with Sunday first); from a Wednesday it stops at offset -2.
    For a = -1 To 5
      zac = DateAdd(DateInterval.Day, Not a, datumTed)
      If Weekday(zac, FirstDayOfWeek.Sunday) = 2 Then Exit For
    Next

    ' Walks forward up to six days to the Sunday ending the same week; celtyden is used only for
    ' the headings until the day loop reuses it.
    For a = 0 To 6
      celtyden = DateAdd(DateInterval.Day, a, datumTed)
      If Weekday(celtyden, FirstDayOfWeek.Sunday) = 1 Then Exit For
    Next
    ' The week is numbered by its Thursday, as the Czech calendar counts.
    lblTyden.Text = " " & DatePart(DateInterval.WeekOfYear, DateAdd(DateInterval.Day, 3, zac), FirstDayOfWeek.Monday, FirstWeekOfYear.FirstFourDays) & ". týden"

    ' Výpočet pořadí serie
    ser = DateDiff(DateInterval.Day, CDate("1.1." & Year(datumTed)), zac)

    ' ser arrives as zac's zero-based day offset from 1 January, and subtracting SerFirst then
    ' adding 1 makes day-of-year number SerFirst count as 0, so marked days repeat every SerNext
    ' days from there.
    With setNastaveni.tbNastaveni(0)
      If .SerFirst = 0 Then
        ser = 0
      Else
        ser = ser - CShort(.SerFirst) + 1
      End If
      disser = CShort(.SerNext)
    End With

    ' Vymazání obrázků:
    For a = 1 To 7
      ' Hiding every marker first means only days matching the series below become visible.
      setImage(a, False)
    Next

    ' Nastavení nadpisů a seriových prázdnin
    lblHlavniNadpis.Text = " " & datMesice(Month(zac))
    ' Headings start from the Monday, and when the week crosses a month or year both ends are
    ' shown, e.g. Monday 30 December 2024 to Sunday 5 January 2025 gives the year label "2024 /
    ' 25".
    lblRok.Text = Year(datumTed)

    ' Pokud se mění měsíc
    If Month(zac) <> Month(celtyden) Then lblHlavniNadpis.Text = " " & datMesice(Month(zac)) & " / " & datMesice(Month(celtyden))
    ' Pokud se mění rok
    If Year(zac) <> Year(celtyden) Then lblRok.Text = Year(zac) & " / " & Strings.Right(CStr(Year(celtyden)), 2)

    ' i is both the row number and one more than the day offset from zac.
    i = 1

    Do While i <= 7
      celtyden = DateAdd(DateInterval.Day, i - 1, zac)

      ' No markers are shown when SerFirst or SerNext is zero.
      If disser <> 0 And setNastaveni.tbNastaveni(0).SerFirst <> 0 Then
        ' Example: SerFirst 10, SerNext 7 and zac on 13 January give ser 12 - 10 + 1 = 3, so row 5
        ' (17 January) is marked because (3 + 5 - 1) Mod 7 = 0.
        If ((ser + i) - 1) Mod disser = 0 Then
          ' Both the image and the visibility are set, because the clearing loop above only hid
          ' the picture boxes.
          setImage(i, picP.Image)
          setImage(i, True)
        End If
      End If

      ' Each row is reset to white so that last week's highlight does not linger.
      setForeColor(i, ColorTranslator.FromOle(RGB(255, 255, 255)))
      setText("den", i, DateAndTime.Day(celtyden))

      ' celtyden comes from datumTed in whole-day steps and keeps its time of day, so this
      ' equality can hold; the matching row turns yellow.
      If celtyden = datumTed Then
        setForeColor(i, ColorTranslator.FromOle(RGB(255, 255, 0)))
      End If

      Dim db As dsDatabaze.tbNarozeninyRow
      ' Every birthday row is scanned for each shown day, comparing only day and month; the birth
      ' year only feeds the age, e.g. born 1990 and shown in 2024 gives (34).
      For Each db In setDatabaze.tbNarozeniny
        If db.Datum.Day = celtyden.Day And db.Datum.Month = celtyden.Month Then
          ' Several birthdays on one day are appended to the same label, with the age in the
          ' year of the shown day.
          setText("narozeniny", i, getText("narozeniny", i) & " " & db.Jmeno & " (" & CStr(celtyden.Year - db.Datum.Year) & ")")
        End If
      Next

      setText("jmeniny", i, " " & findJmeno(DateAndTime.Day(celtyden), Month(celtyden)))
      setText("svatky", i, " " & Svatek(DateAndTime.Day(celtyden), Month(celtyden)))
      setTag(i, celtyden)
      i = i + 1
    Loop

    loadNotes()

  End Sub


  ''' <summary>
  ''' Returns a holiday or notable-day name for a day and month, or an empty string. Checks run in
  ''' order and later assignments replace earlier ones, so a Sunday 8 May comes back as Mother's
  ''' Day. Mother's Day and Easter use the year of datumTed, not a year passed in.
  ''' </summary>
  Private Function Svatek(ByRef konDnu As Short, ByRef konMesicu As Short) As String
    Dim b, c, d, e As Single
    Dim g, h, i, k, j As Single
    Dim nbo As Integer
    Dim rok, m As Single

    Svatek = ""

    '--- Významné dny: ---
    If konDnu = 21 Then
      If konMesicu = 3 Then Svatek = "První jarní den"
      If konMesicu = 6 Then Svatek = "První letní den"
      If konMesicu = 12 Then Svatek = "První zimní den"
    End If
    If konDnu = 23 Then
      If konMesicu = 9 Then Svatek = "První podzimní den"
    End If
    '--- Státní svátky: ---
    If konDnu = 1 And konMesicu = 1 Then Svatek = "Nový rok, Den obnovy samostatného českého státu"
    If konDnu = 6 And konMesicu = 1 Then Svatek = "Tři králové"
    If konDnu = 12 And konMesicu = 3 Then Svatek = "Den vstupu ČR do NATO (významný den)"
    If konDnu = 28 And konMesicu = 10 Then Svatek = "Den vzniku samostatného československého státu"
    If konDnu = 1 And konMesicu = 5 Then Svatek = "Svátek práce"
    If konDnu = 8 And konMesicu = 5 Then Svatek = "Den osvobození od fašismu"
    If konDnu = 5 And konMesicu = 5 Then Svatek = "Květnové povstání českého lidu (významný den)"
    If konDnu = 1 And konMesicu = 6 Then Svatek = "Svátek dětí"
    If konDnu = 16 And konMesicu = 6 Then Svatek = "Den otců"
    If konDnu = 17 And konMesicu = 11 Then Svatek = "Den boje za svobodu a demokracii"
    If konDnu = 2 And konMesicu = 11 Then Svatek = "Památka zesnulých"
    If konDnu = 24 And konMesicu = 12 Then Svatek = "Štědrý den"
    If konDnu = 25 And konMesicu = 12 Then Svatek = "1.svátek vánoční"
    If konDnu = 26 And konMesicu = 12 Then Svatek = "2.svátek vánoční"
    If konDnu = 5 And konMesicu = 7 Then Svatek = "Den věrozvěstů Cyrila a Metoděje"
    If konDnu = 6 And konMesicu = 7 Then Svatek = "Den upálení mistra Jana Husa"
    If konDnu = 2 And konMesicu = 2 Then Svatek = "Hromnice"
    If konDnu = 28 And konMesicu = 9 Then Svatek = "Den české státnosti"
    'Mother's DAY
    If konMesicu = 5 Then
      ' The first fourteen days of May always hold exactly two Sundays, so the loop stops on the
      ' second one and a keeps that day.
      For a = 1 To 14
        If Weekday(DateSerial(Year(datumTed), 5, a), FirstDayOfWeek.Sunday) = 1 Then nbo = nbo + 1
        If nbo = 2 Then Exit For
      Next
      If konDnu = a Then Svatek = "Den matek"
    End If

    ' Gauss's Easter method: d is the century, g and h its corrections, a, b and c the year modulo
    ' 19, 4 and 7, and Easter Sunday falls on 22 + j + i March.
    rok = Year(datumTed)
    d = Int(rok / 100)
    g = Int((8 * d + 13) / 25)
    h = Int(d / 4)

    a = Zbytek(rok, 19)
    b = Zbytek(rok, 4)
    c = Zbytek(rok, 7)
    e = Zbytek(15 - g + d - h, 30) + (19 * a)
    j = Zbytek(e, 30)
    e = Zbytek(4 + d - h, 7) + (2 * b) + (4 * c) + (6 * j)
    i = Zbytek(e, 7)

    'Datum Velikonoc
    k = 3
    ' Example for 2024: d 20, g 6, h 5, a 10, b 0, c 1, j 4, i 5, so m is 31 and Easter Sunday is
    ' 31 March.
    m = 22 + j + i
    ' A sum above 31 moves into April, e.g. 40 becomes 9 April.
    If m > 31 Then
      k = k + 1
    End If
    If m > 31 Then
      m = m - 31
    End If
    Dim l1, l2 As Single
    ' -(True) is 1, so l1 is 2 only when j is 29 and i is 6, and l2 is 3 only when j is 28, i is 6
    ' and a exceeds 10; both cases move an April Easter back a week, e.g. 26 to 19 April.
    l1 = -(j = 29) + -(i = 6) ' Podmínka číslo 1
    l2 = -(j = 28) + -(i = 6) + -(a > 10) ' Podmínka 2 a 3
    If l1 = 2 Or l2 = 3 Then m = m - 7
    'Ostatní:

    If konDnu = m And konMesicu = k Then
      Svatek = "Velikonoční neděle / Boží hod velikonoční"
    ElseIf m = 31 And konMesicu = k + 1 AndAlso konDnu = 1 Then
      Svatek = "Velikonoční pondělí"
    Else
      ' Otherwise Monday is the next day of the same month; a day matching neither keeps any name
      ' set earlier.
      If konDnu = m + 1 And konMesicu = k Then Svatek = "Velikonoční pondělí"
      Exit Function
    End If
  End Function

  Private Function Zbytek(ByVal x2 As Single, ByVal Y As Single) As Single
    ' Remainder of x2 divided by Y, worked in Single; the added 0.1 stops a result just under a
    ' whole number from truncating one too low. Zbytek(2024, 19) gives 10.
    Zbytek = Int(((x2 / Y) - Int(x2 / Y)) * Y + 0.1)
  End Function

  ' Funkce pro zjištění jména podle dne a měsíce svátku:
  Private Function findJmeno(ByRef nDen As Short, ByRef nMesic As Short) As String

    findJmeno = ""
    ' Every entry from 0 to pocJmen is checked and all matches are joined with "/", so two names
    ' on one day give "A/B"; no match leaves an empty string.
    For a = 0 To pocJmen
      If Jmen(a).Den = nDen And Jmen(a).Mesic = nMesic Then
        If findJmeno <> "" Then findJmeno = findJmeno & "/"
        findJmeno = findJmeno & Jmen(a).Jmeno
      End If
    Next
  End Function

  Private Sub PrestupnyRok()
    pres = 0
    ' 29 February is a valid date only in a leap year, so pres becomes 1 and February gets 29
    ' days; otherwise 28.
    If IsDate("29.2." & CStr(Year(datumTed))) Then pres = 1
    datPocDni(2) = 28 + pres
  End Sub

  Private Function getText(ByVal dSloupec As String, ByVal dRadek As Integer) As String
    ' An unknown column shows a message box and returns an empty string, while a known column with
    ' a row outside 1 to 7 falls through to the same empty result with no message.
    Select Case dSloupec
      Case "den"
        Select Case dRadek
          Case 1 : getText = _lblDen_1.Text : Exit Function
          Case 2 : getText = _lblDen_2.Text : Exit Function
          Case 3 : getText = _lblDen_3.Text : Exit Function
          Case 4 : getText = _lblDen_4.Text : Exit Function
          Case 5 : getText = _lblDen_5.Text : Exit Function
          Case 6 : getText = _lblDen_6.Text : Exit Function
          Case 7 : getText = _lblDen_7.Text : Exit Function
        End Select
      Case "jmeniny"
        Select Case dRadek
          Case 1 : getText = _lblJmeniny_1.Text : Exit Function
          Case 2 : getText = _lblJmeniny_2.Text : Exit Function
          Case 3 : getText = _lblJmeniny_3.Text : Exit Function
          Case 4 : getText = _lblJmeniny_4.Text : Exit Function
          Case 5 : getText = _lblJmeniny_5.Text : Exit Function
          Case 6 : getText = _lblJmeniny_6.Text : Exit Function
          Case 7 : getText = _lblJmeniny_7.Text : Exit Function
        End Select
      Case "narozeniny"
        Select Case dRadek
          Case 1 : getText = _lblNarozeniny_1.Text : Exit Function
          Case 2 : getText = _lblNarozeniny_2.Text : Exit Function
          Case 3 : getText = _lblNarozeniny_3.Text : Exit Function
          Case 4 : getText = _lblNarozeniny_4.Text : Exit Function
          Case 5 : getText = _lblNarozeniny_5.Text : Exit Function
          Case 6 : getText = _lblNarozeniny_6.Text : Exit Function
          Case 7 : getText = _lblNarozeniny_7.Text : Exit Function
        End Select
      Case "svatky"
        Select Case dRadek
          Case 1 : getText = _lblSvatky_1.Text : Exit Function
          Case 2 : getText = _lblSvatky_2.Text : Exit Function
          Case 3 : getText = _lblSvatky_3.Text : Exit Function
          Case 4 : getText = _lblSvatky_4.Text : Exit Function
          Case 5 : getText = _lblSvatky_5.Text : Exit Function
          Case 6 : getText = _lblSvatky_6.Text : Exit Function
          Case 7 : getText = _lblSvatky_7.Text : Exit Function
        End Select
      Case "poznamky"
        Select Case dRadek
          Case 1 : getText = _txtPoznamky_1.Text : Exit Function
          Case 2 : getText = _txtPoznamky_2.Text : Exit Function
          Case 3 : getText = _txtPoznamky_3.Text : Exit Function
          Case 4 : getText = _txtPoznamky_4.Text : Exit Function
          Case 5 : getText = _txtPoznamky_5.Text : Exit Function
          Case 6 : getText = _txtPoznamky_6.Text : Exit Function
          Case 7 : getText = _txtPoznamky_7.Text : Exit Function
        End Select
      Case Else
        MsgBox("Špatný sloupec: " & dSloupec)
    End Select
    getText = ""
  End Function

  Private Function getTag(ByVal dRadek As Integer) As String
    ' Returns the note box's Tag as text, or an empty string when the Tag is Nothing or the row is
    ' outside 1 to 7.
    Select Case dRadek
      Case 1 : If Not IsNothing(_txtPoznamky_1.Tag) Then getTag = _txtPoznamky_1.Tag.ToString : Exit Function
      Case 2 : If Not IsNothing(_txtPoznamky_2.Tag) Then getTag = _txtPoznamky_2.Tag.ToString : Exit Function
      Case 3 : If Not IsNothing(_txtPoznamky_3.Tag) Then getTag = _txtPoznamky_3.Tag.ToString : Exit Function
      Case 4 : If Not IsNothing(_txtPoznamky_4.Tag) Then getTag = _txtPoznamky_4.Tag.ToString : Exit Function
      Case 5 : If Not IsNothing(_txtPoznamky_5.Tag) Then getTag = _txtPoznamky_5.Tag.ToString : Exit Function
      Case 6 : If Not IsNothing(_txtPoznamky_6.Tag) Then getTag = _txtPoznamky_6.Tag.ToString : Exit Function
      Case 7 : If Not IsNothing(_txtPoznamky_7.Tag) Then getTag = _txtPoznamky_7.Tag.ToString : Exit Function
    End Select
    getTag = ""
  End Function

  ''' <summary>
  ''' Changes only the picture of a row's marker, not whether it is shown; rows outside 1 to 7 are
  ''' ignored.
  ''' </summary>
  Private Sub setImage(ByVal dRadek As Integer, ByVal dImage As Image)
    Select Case dRadek
      Case 1 : _picS_1.Image = dImage
      Case 2 : _picS_2.Image = dImage
      Case 3 : _picS_3.Image = dImage
      Case 4 : _picS_4.Image = dImage
      Case 5 : _picS_5.Image = dImage
      Case 6 : _picS_6.Image = dImage
      Case 7 : _picS_7.Image = dImage
    End Select
  End Sub

  ''' <summary>
  ''' Shows or hides a row's marker picture box; Propocet hides all seven before marking the series
  ''' days.
  ''' </summary>
  Private Sub setImage(ByVal dRadek As Integer, ByVal dVisible As Boolean)
    Select Case dRadek
      Case 1 : _picS_1.Visible = dVisible
      Case 2 : _picS_2.Visible = dVisible
      Case 3 : _picS_3.Visible = dVisible
      Case 4 : _picS_4.Visible = dVisible
      Case 5 : _picS_5.Visible = dVisible
      Case 6 : _picS_6.Visible = dVisible
      Case 7 : _picS_7.Visible = dVisible
    End Select
  End Sub
End Class
End Namespace
