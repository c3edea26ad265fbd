Option Explicit On 
Imports Microsoft.VisualBasic
Imports System
Imports System.Drawing.Printing
Namespace KalendarSpace
Partial Public Class frmKalendar
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Fills three month tables and the name day list. It only assigns fixed values, so calling it
    ''' again rewrites the same data. It must run before anything reads Mesice, datMesice, datPocDni
    ''' or Jmen.
    ''' </summary>
    Private Sub loadData()
        ' Month names in the genitive, as they read after a day number, for example 14 and
        ' Mesice(3) give "14 Března". Months are numbered 1 to 12 and slot 0 is never assigned, so
        ' a month number indexes the table directly without subtracting one.
        Mesice(1) = "Ledna"
        ' Every assignment in this table writes one of slots 1 to 12, one per line in month order.
        ' The Month property of a .NET DateTime also runs from 1 to 12, so it can index the table
        ' unchanged; for October it gives 10, and Mesice(10) is "Října".
        Mesice(2) = "Února"
        Mesice(3) = "Března"
        Mesice(4) = "Dubna"
        Mesice(5) = "Května"
        Mesice(6) = "Června"
        Mesice(7) = "Července"
        Mesice(8) = "Srpna"
        Mesice(9) = "Září"
        Mesice(10) = "Října"
        Mesice(11) = "Listopadu"
        ' Prosince for month 12 is the highest slot this method writes. An index outside 1 to 12
        ' reads a slot that loadData leaves untouched.
        Mesice(12) = "Prosince"

        ' The nominative month name and the length of each month are set in pairs under the same
        ' index, so datMesice(n) and datPocDni(n) always describe the same month n from 1 to 12.
        datMesice(1) = "Leden"
        ' The twelve lengths add up to 365: seven months of 31 days, four of 30 and February's 28.
        ' Summing datPocDni(1) to datPocDni(n - 1) gives the days before month n. For example, 31
        ' + 28 = 59 days come before March, so 1 March is day 60 when counted with this table.
        datPocDni(1) = 31
        ' Únor here and Února in Mesice(2) are two forms of one month under the same index. Moving
        ' from one table to the other needs no change to the month number.
        datMesice(2) = "Únor"
        ' February is stored as a fixed 28 that does not depend on the year. The name list below
        ' still has an entry for 29 February.
        datPocDni(2) = 28
        ' datPocDni(n) is the last day number of month n as far as this table goes. A loop from 1
        ' to datPocDni(3) visits the 31 days of March, and a loop to datPocDni(2) ends on the
        ' 28th.
        datMesice(3) = "Březen"
        datPocDni(3) = 31
        datMesice(4) = "Duben"
        ' The 30-day months are 4, 6, 9 and 11. The name list agrees: none of those months has an
        ' entry with day 31, and each ends on the 30th.
        datPocDni(4) = 30
        datMesice(5) = "Květen"
        datPocDni(5) = 31
        datMesice(6) = "Červen"
        datPocDni(6) = 30
        datMesice(7) = "Červenec"
        datPocDni(7) = 31
        datMesice(8) = "Srpen"
        ' July and August are the only neighbouring indices that both hold 31, so datPocDni(7)
        ' equals datPocDni(8).
        datPocDni(8) = 31
        ' September has the same spelling in both cases, so Mesice(9) and datMesice(9) hold equal
        ' strings. Code cannot tell the two tables apart by comparing this entry.
        datMesice(9) = "Září"
        datPocDni(9) = 30
        datMesice(10) = "Říjen"
        datPocDni(10) = 31
        datMesice(11) = "Listopad"
        datPocDni(11) = 30
        datMesice(12) = "Prosinec"
        ' After this pair every index from 1 to 12 has both a name and a length, while index 0 of
        ' Mesice, datMesice and datPocDni is left as it was.
        datPocDni(12) = 31

        ' Each entry links one name to a day (Den) and a month (Mesic, 1 to 12). Unlike the month
        ' tables, this list starts at index 0. Entries run in ascending order of month, then day,
        ' and the indices are consecutive with no gaps. A name added in the middle means
        ' renumbering every entry after it, or the order and the final index both break.
        Jmen(0).Jmeno = "Karina" : Jmen(0).Den = 2 : Jmen(0).Mesic = 1
        ' January takes indices 0 to 28, which is 29 entries for 31 days, because the 1st and the
        ' 6th are empty.
        Jmen(1).Jmeno = "Radmila" : Jmen(1).Den = 3 : Jmen(1).Mesic = 1
        Jmen(2).Jmeno = "Diana" : Jmen(2).Den = 4 : Jmen(2).Mesic = 1
        Jmen(3).Jmeno = "Dalimil" : Jmen(3).Den = 5 : Jmen(3).Mesic = 1
        ' Day 6 of January has no entry, so Dalimil on the 5th is followed directly by Vilma on
        ' the 7th.
        Jmen(4).Jmeno = "Vilma" : Jmen(4).Den = 7 : Jmen(4).Mesic = 1
        ' After the gap the offset between index and day changes. Before it, the day is the index
        ' plus 2 (Jmen(3) is the 5th); from Vilma on, it is the index plus 3 (Jmen(28) is the
        ' 31st). Each empty day or shared date shifts this offset, so no single formula turns a
        ' date into an index for the whole year.
        Jmen(5).Jmeno = "Čestmír" : Jmen(5).Den = 8 : Jmen(5).Mesic = 1
        Jmen(6).Jmeno = "Vladan" : Jmen(6).Den = 9 : Jmen(6).Mesic = 1
        Jmen(7).Jmeno = "Břetislav" : Jmen(7).Den = 10 : Jmen(7).Mesic = 1
        Jmen(8).Jmeno = "Bohdana" : Jmen(8).Den = 11 : Jmen(8).Mesic = 1
        Jmen(9).Jmeno = "Pravoslav" : Jmen(9).Den = 12 : Jmen(9).Mesic = 1
        Jmen(10).Jmeno = "Edita" : Jmen(10).Den = 13 : Jmen(10).Mesic = 1
        Jmen(11).Jmeno = "Radovan" : Jmen(11).Den = 14 : Jmen(11).Mesic = 1
        Jmen(12).Jmeno = "Alice" : Jmen(12).Den = 15 : Jmen(12).Mesic = 1
        Jmen(13).Jmeno = "Ctirad" : Jmen(13).Den = 16 : Jmen(13).Mesic = 1
        Jmen(14).Jmeno = "Drahoslav" : Jmen(14).Den = 17 : Jmen(14).Mesic = 1
        Jmen(15).Jmeno = "Vladislav" : Jmen(15).Den = 18 : Jmen(15).Mesic = 1
        Jmen(16).Jmeno = "Doubravka" : Jmen(16).Den = 19 : Jmen(16).Mesic = 1
        Jmen(17).Jmeno = "Ilona" : Jmen(17).Den = 20 : Jmen(17).Mesic = 1
        Jmen(18).Jmeno = "Běla" : Jmen(18).Den = 21 : Jmen(18).Mesic = 1
        Jmen(19).Jmeno = "Slavomír" : Jmen(19).Den = 22 : Jmen(19).Mesic = 1
        Jmen(20).Jmeno = "Zdeněk" : Jmen(20).Den = 23 : Jmen(20).Mesic = 1
        Jmen(21).Jmeno = "Milena" : Jmen(21).Den = 24 : Jmen(21).Mesic = 1
        Jmen(22).Jmeno = "Miloš" : Jmen(22).Den = 25 : Jmen(22).Mesic = 1
        Jmen(23).Jmeno = "Zora" : Jmen(23).Den = 26 : Jmen(23).Mesic = 1
        Jmen(24).Jmeno = "Ingrid" : Jmen(24).Den = 27 : Jmen(24).Mesic = 1
        Jmen(25).Jmeno = "Otýlie" : Jmen(25).Den = 28 : Jmen(25).Mesic = 1
        Jmen(26).Jmeno = "Zdislava" : Jmen(26).Den = 29 : Jmen(26).Mesic = 1
        Jmen(27).Jmeno = "Robin" : Jmen(27).Den = 30 : Jmen(27).Mesic = 1
        Jmen(28).Jmeno = "Marika" : Jmen(28).Den = 31 : Jmen(28).Mesic = 1
        ' February covers indices 29 to 57, which is 29 entries for days 1 to 29 with no empty or
        ' shared day. Inside February, Jmen(28 + d) is day d; for example, 28 + 14 = 42 gives
        ' Valentýn.
        Jmen(29).Jmeno = "Hynek" : Jmen(29).Den = 1 : Jmen(29).Mesic = 2
        Jmen(30).Jmeno = "Nela" : Jmen(30).Den = 2 : Jmen(30).Mesic = 2
        Jmen(31).Jmeno = "Blažej" : Jmen(31).Den = 3 : Jmen(31).Mesic = 2
        Jmen(32).Jmeno = "Jarmila" : Jmen(32).Den = 4 : Jmen(32).Mesic = 2
        Jmen(33).Jmeno = "Dobromila" : Jmen(33).Den = 5 : Jmen(33).Mesic = 2
        Jmen(34).Jmeno = "Vanda" : Jmen(34).Den = 6 : Jmen(34).Mesic = 2
        Jmen(35).Jmeno = "Veronika" : Jmen(35).Den = 7 : Jmen(35).Mesic = 2
        Jmen(36).Jmeno = "Milana" : Jmen(36).Den = 8 : Jmen(36).Mesic = 2
        Jmen(37).Jmeno = "Apolena" : Jmen(37).Den = 9 : Jmen(37).Mesic = 2
        Jmen(38).Jmeno = "Mojmír" : Jmen(38).Den = 10 : Jmen(38).Mesic = 2
        Jmen(39).Jmeno = "Božena" : Jmen(39).Den = 11 : Jmen(39).Mesic = 2
        Jmen(40).Jmeno = "Slavěna" : Jmen(40).Den = 12 : Jmen(40).Mesic = 2
        Jmen(41).Jmeno = "Věnceslav" : Jmen(41).Den = 13 : Jmen(41).Mesic = 2
        Jmen(42).Jmeno = "Valentýn" : Jmen(42).Den = 14 : Jmen(42).Mesic = 2
        Jmen(43).Jmeno = "Jiřina" : Jmen(43).Den = 15 : Jmen(43).Mesic = 2
        Jmen(44).Jmeno = "Ljuba" : Jmen(44).Den = 16 : Jmen(44).Mesic = 2
        Jmen(45).Jmeno = "Miloslava" : Jmen(45).Den = 17 : Jmen(45).Mesic = 2
        Jmen(46).Jmeno = "Gizela" : Jmen(46).Den = 18 : Jmen(46).Mesic = 2
        Jmen(47).Jmeno = "Patrik" : Jmen(47).Den = 19 : Jmen(47).Mesic = 2
        ' Oldřich and Oldřiška at index 218 (6 August) share the stem "Oldři", so a starts-with
        ' test for that text stops here in February.
        Jmen(48).Jmeno = "Oldřich" : Jmen(48).Den = 20 : Jmen(48).Mesic = 2
        Jmen(49).Jmeno = "Lenka" : Jmen(49).Den = 21 : Jmen(49).Mesic = 2
        ' Petr appears twice in the list, here on 22 February and again on 29 June. A search by
        ' name that stops at the first match returns only the February date.
        Jmen(50).Jmeno = "Petr" : Jmen(50).Den = 22 : Jmen(50).Mesic = 2
        Jmen(51).Jmeno = "Svatopluk" : Jmen(51).Den = 23 : Jmen(51).Mesic = 2
        Jmen(52).Jmeno = "Matěj" : Jmen(52).Den = 24 : Jmen(52).Mesic = 2
        Jmen(53).Jmeno = "Liliana" : Jmen(53).Den = 25 : Jmen(53).Mesic = 2
        Jmen(54).Jmeno = "Dorota" : Jmen(54).Den = 26 : Jmen(54).Mesic = 2
        Jmen(55).Jmeno = "Alexandr" : Jmen(55).Den = 27 : Jmen(55).Mesic = 2
        Jmen(56).Jmeno = "Lumír" : Jmen(56).Den = 28 : Jmen(56).Mesic = 2
        ' This is the only entry for 29 February. It lies one day past datPocDni(2), which is 28,
        ' so it can be reached only by a date that is not limited by that table.
        Jmen(57).Jmeno = "Horymír" : Jmen(57).Den = 29 : Jmen(57).Mesic = 2
        ' March covers indices 58 to 90, which is 33 entries for 31 days, because the 14th and the
        ' 16th each carry two names. Its first index, 58, is also the number of January and
        ' February entries together (29 + 29).
        Jmen(58).Jmeno = "Bedřich" : Jmen(58).Den = 1 : Jmen(58).Mesic = 3
        Jmen(59).Jmeno = "Anežka" : Jmen(59).Den = 2 : Jmen(59).Mesic = 3
        Jmen(60).Jmeno = "Kamil" : Jmen(60).Den = 3 : Jmen(60).Mesic = 3
        Jmen(61).Jmeno = "Stela" : Jmen(61).Den = 4 : Jmen(61).Mesic = 3
        Jmen(62).Jmeno = "Kazimír" : Jmen(62).Den = 5 : Jmen(62).Mesic = 3
        Jmen(63).Jmeno = "Miroslav" : Jmen(63).Den = 6 : Jmen(63).Mesic = 3
        Jmen(64).Jmeno = "Tomáš" : Jmen(64).Den = 7 : Jmen(64).Mesic = 3
        Jmen(65).Jmeno = "Gabriela" : Jmen(65).Den = 8 : Jmen(65).Mesic = 3
        Jmen(66).Jmeno = "Františka" : Jmen(66).Den = 9 : Jmen(66).Mesic = 3
        Jmen(67).Jmeno = "Viktorie" : Jmen(67).Den = 10 : Jmen(67).Mesic = 3
        Jmen(68).Jmeno = "Anděla" : Jmen(68).Den = 11 : Jmen(68).Mesic = 3
        Jmen(69).Jmeno = "Řehoř" : Jmen(69).Den = 12 : Jmen(69).Mesic = 3
        Jmen(70).Jmeno = "Růžena" : Jmen(70).Den = 13 : Jmen(70).Mesic = 3
        ' Rút and Matylda share 14 March. This is the first of the eleven dates that carry two
        ' consecutive entries.
        Jmen(71).Jmeno = "Rút" : Jmen(71).Den = 14 : Jmen(71).Mesic = 3
        ' A date lookup that returns the first entry with matching Den and Mesic gives Rút for 14
        ' March and never reaches Matylda. To show both, it has to read on while the date still
        ' matches, here from index 71 to 72.
        Jmen(72).Jmeno = "Matylda" : Jmen(72).Den = 14 : Jmen(72).Mesic = 3
        Jmen(73).Jmeno = "Ida" : Jmen(73).Den = 15 : Jmen(73).Mesic = 3
        ' Elena and Herbert share 16 March.
        Jmen(74).Jmeno = "Elena" : Jmen(74).Den = 16 : Jmen(74).Mesic = 3
        ' Names for one date are always adjacent because the list is sorted by month and day. A
        ' scan that collects every name for 16 March can therefore stop at index 76, the first
        ' entry whose day differs.
        Jmen(75).Jmeno = "Herbert" : Jmen(75).Den = 16 : Jmen(75).Mesic = 3
        Jmen(76).Jmeno = "Vlastimil" : Jmen(76).Den = 17 : Jmen(76).Mesic = 3
        Jmen(77).Jmeno = "Eduard" : Jmen(77).Den = 18 : Jmen(77).Mesic = 3
        Jmen(78).Jmeno = "Josef" : Jmen(78).Den = 19 : Jmen(78).Mesic = 3
        Jmen(79).Jmeno = "Světlana" : Jmen(79).Den = 20 : Jmen(79).Mesic = 3
        Jmen(80).Jmeno = "Radek" : Jmen(80).Den = 21 : Jmen(80).Mesic = 3
        Jmen(81).Jmeno = "Leona" : Jmen(81).Den = 22 : Jmen(81).Mesic = 3
        Jmen(82).Jmeno = "Ivona" : Jmen(82).Den = 23 : Jmen(82).Mesic = 3
        Jmen(83).Jmeno = "Gabriel" : Jmen(83).Den = 24 : Jmen(83).Mesic = 3
        Jmen(84).Jmeno = "Marián" : Jmen(84).Den = 25 : Jmen(84).Mesic = 3
        Jmen(85).Jmeno = "Emanuel" : Jmen(85).Den = 26 : Jmen(85).Mesic = 3
        Jmen(86).Jmeno = "Dita" : Jmen(86).Den = 27 : Jmen(86).Mesic = 3
        Jmen(87).Jmeno = "Soňa" : Jmen(87).Den = 28 : Jmen(87).Mesic = 3
        Jmen(88).Jmeno = "Taťána" : Jmen(88).Den = 29 : Jmen(88).Mesic = 3
        Jmen(89).Jmeno = "Arnošt" : Jmen(89).Den = 30 : Jmen(89).Mesic = 3
        Jmen(90).Jmeno = "Kvído" : Jmen(90).Den = 31 : Jmen(90).Mesic = 3
        ' April covers indices 91 to 121, which is 31 entries for 30 days; the extra one comes
        ' from the shared 7th.
        Jmen(91).Jmeno = "Hugo" : Jmen(91).Den = 1 : Jmen(91).Mesic = 4
        Jmen(92).Jmeno = "Erika" : Jmen(92).Den = 2 : Jmen(92).Mesic = 4
        Jmen(93).Jmeno = "Richard" : Jmen(93).Den = 3 : Jmen(93).Mesic = 4
        Jmen(94).Jmeno = "Ivana" : Jmen(94).Den = 4 : Jmen(94).Mesic = 4
        ' Miroslava begins with the full text of Miroslav at index 63 (6 March). An exact
        ' comparison for "Miroslav" finds only index 63, while a test for names that start with
        ' "Miroslav" matches both and returns index 63 first.
        Jmen(95).Jmeno = "Miroslava" : Jmen(95).Den = 5 : Jmen(95).Mesic = 4
        Jmen(96).Jmeno = "Vendula" : Jmen(96).Den = 6 : Jmen(96).Mesic = 4
        ' Heřman and Hermína share 7 April.
        Jmen(97).Jmeno = "Heřman" : Jmen(97).Den = 7 : Jmen(97).Mesic = 4
        Jmen(98).Jmeno = "Hermína" : Jmen(98).Den = 7 : Jmen(98).Mesic = 4
        ' From Ema on, the index is 91 plus the day, one more than before the shared 7th.
        ' Blahoslav at 91 + 30 = 121 shows this.
        Jmen(99).Jmeno = "Ema" : Jmen(99).Den = 8 : Jmen(99).Mesic = 4
        Jmen(100).Jmeno = "Dušan" : Jmen(100).Den = 9 : Jmen(100).Mesic = 4
        Jmen(101).Jmeno = "Darja" : Jmen(101).Den = 10 : Jmen(101).Mesic = 4
        Jmen(102).Jmeno = "Izabela" : Jmen(102).Den = 11 : Jmen(102).Mesic = 4
        Jmen(103).Jmeno = "Julius" : Jmen(103).Den = 12 : Jmen(103).Mesic = 4
        Jmen(104).Jmeno = "Aleš" : Jmen(104).Den = 13 : Jmen(104).Mesic = 4
        Jmen(105).Jmeno = "Vincenc" : Jmen(105).Den = 14 : Jmen(105).Mesic = 4
        Jmen(106).Jmeno = "Anastázie" : Jmen(106).Den = 15 : Jmen(106).Mesic = 4
        Jmen(107).Jmeno = "Irena" : Jmen(107).Den = 16 : Jmen(107).Mesic = 4
        Jmen(108).Jmeno = "Rudolf" : Jmen(108).Den = 17 : Jmen(108).Mesic = 4
        Jmen(109).Jmeno = "Valerie" : Jmen(109).Den = 18 : Jmen(109).Mesic = 4
        Jmen(110).Jmeno = "Rostislav" : Jmen(110).Den = 19 : Jmen(110).Mesic = 4
        Jmen(111).Jmeno = "Marcela" : Jmen(111).Den = 20 : Jmen(111).Mesic = 4
        Jmen(112).Jmeno = "Alexandra" : Jmen(112).Den = 21 : Jmen(112).Mesic = 4
        ' Evženie and Evžen at index 316 (10 November) share their first five letters, so a
        ' starts-with test for "Evžen" stops here in April before it reaches November.
        Jmen(113).Jmeno = "Evženie" : Jmen(113).Den = 22 : Jmen(113).Mesic = 4
        Jmen(114).Jmeno = "Vojtěch" : Jmen(114).Den = 23 : Jmen(114).Mesic = 4
        ' A starts-with test for "Jiří" does not match Jiřina at index 43, whose fourth letter is
        ' a plain i, so this entry is the only one found for that text.
        Jmen(115).Jmeno = "Jiří" : Jmen(115).Den = 24 : Jmen(115).Mesic = 4
        Jmen(116).Jmeno = "Marek" : Jmen(116).Den = 25 : Jmen(116).Mesic = 4
        Jmen(117).Jmeno = "Oto" : Jmen(117).Den = 26 : Jmen(117).Mesic = 4
        Jmen(118).Jmeno = "Jaroslav" : Jmen(118).Den = 27 : Jmen(118).Mesic = 4
        Jmen(119).Jmeno = "Vlatislav" : Jmen(119).Den = 28 : Jmen(119).Mesic = 4
        Jmen(120).Jmeno = "Robert" : Jmen(120).Den = 29 : Jmen(120).Mesic = 4
        ' Blahoslav on the 30th is the last April entry; the next index, 122, already belongs to
        ' May.
        Jmen(121).Jmeno = "Blahoslav" : Jmen(121).Den = 30 : Jmen(121).Mesic = 4
        ' May starts at day 2 because 1 May has no entry.
        Jmen(122).Jmeno = "Zikmund" : Jmen(122).Den = 2 : Jmen(122).Mesic = 5
        ' May covers indices 122 to 150, which is 29 entries for 31 days, because the 1st and the
        ' 8th are empty.
        Jmen(123).Jmeno = "Alexej" : Jmen(123).Den = 3 : Jmen(123).Mesic = 5
        Jmen(124).Jmeno = "Květoslav" : Jmen(124).Den = 4 : Jmen(124).Mesic = 5
        Jmen(125).Jmeno = "Klaudie" : Jmen(125).Den = 5 : Jmen(125).Mesic = 5
        Jmen(126).Jmeno = "Radoslav" : Jmen(126).Den = 6 : Jmen(126).Mesic = 5
        Jmen(127).Jmeno = "Stanislav" : Jmen(127).Den = 7 : Jmen(127).Mesic = 5
        ' Day 8 of May has no entry, so Stanislav on the 7th is followed directly by Ctibor on the
        ' 9th.
        Jmen(128).Jmeno = "Ctibor" : Jmen(128).Den = 9 : Jmen(128).Mesic = 5
        Jmen(129).Jmeno = "Blažena" : Jmen(129).Den = 10 : Jmen(129).Mesic = 5
        Jmen(130).Jmeno = "Svatava" : Jmen(130).Den = 11 : Jmen(130).Mesic = 5
        Jmen(131).Jmeno = "Pankrác" : Jmen(131).Den = 12 : Jmen(131).Mesic = 5
        Jmen(132).Jmeno = "Servác" : Jmen(132).Den = 13 : Jmen(132).Mesic = 5
        Jmen(133).Jmeno = "Bonifác" : Jmen(133).Den = 14 : Jmen(133).Mesic = 5
        Jmen(134).Jmeno = "Žofie" : Jmen(134).Den = 15 : Jmen(134).Mesic = 5
        Jmen(135).Jmeno = "Přemysl" : Jmen(135).Den = 16 : Jmen(135).Mesic = 5
        Jmen(136).Jmeno = "Aneta" : Jmen(136).Den = 17 : Jmen(136).Mesic = 5
        Jmen(137).Jmeno = "Nataša" : Jmen(137).Den = 18 : Jmen(137).Mesic = 5
        Jmen(138).Jmeno = "Ivo" : Jmen(138).Den = 19 : Jmen(138).Mesic = 5
        Jmen(139).Jmeno = "Zbyňek" : Jmen(139).Den = 20 : Jmen(139).Mesic = 5
        Jmen(140).Jmeno = "Monika" : Jmen(140).Den = 21 : Jmen(140).Mesic = 5
        Jmen(141).Jmeno = "Emil" : Jmen(141).Den = 22 : Jmen(141).Mesic = 5
        Jmen(142).Jmeno = "Vladimír" : Jmen(142).Den = 23 : Jmen(142).Mesic = 5
        ' Jana and Jan at index 175 (24 June) fall on the 24th of neighbouring months. A
        ' starts-with test for "Jan" meets Jana at index 143 first, so only an exact comparison
        ' returns 24 June for Jan.
        Jmen(143).Jmeno = "Jana" : Jmen(143).Den = 24 : Jmen(143).Mesic = 5
        Jmen(144).Jmeno = "Viola" : Jmen(144).Den = 25 : Jmen(144).Mesic = 5
        Jmen(145).Jmeno = "Filip" : Jmen(145).Den = 26 : Jmen(145).Mesic = 5
        Jmen(146).Jmeno = "Valdemar" : Jmen(146).Den = 27 : Jmen(146).Mesic = 5
        Jmen(147).Jmeno = "Vilém" : Jmen(147).Den = 28 : Jmen(147).Mesic = 5
        Jmen(148).Jmeno = "Maxmilián" : Jmen(148).Den = 29 : Jmen(148).Mesic = 5
        Jmen(149).Jmeno = "Ferdinand" : Jmen(149).Den = 30 : Jmen(149).Mesic = 5
        Jmen(150).Jmeno = "Kamila" : Jmen(150).Den = 31 : Jmen(150).Mesic = 5
        ' June covers indices 151 to 182, which is 32 entries for 30 days, as the 7th and the 29th
        ' each carry two names.
        Jmen(151).Jmeno = "Laura" : Jmen(151).Den = 1 : Jmen(151).Mesic = 6
        Jmen(152).Jmeno = "Jarmil" : Jmen(152).Den = 2 : Jmen(152).Mesic = 6
        Jmen(153).Jmeno = "Tamara" : Jmen(153).Den = 3 : Jmen(153).Mesic = 6
        Jmen(154).Jmeno = "Dalibor" : Jmen(154).Den = 4 : Jmen(154).Mesic = 6
        Jmen(155).Jmeno = "Dobroslav" : Jmen(155).Den = 5 : Jmen(155).Mesic = 6
        Jmen(156).Jmeno = "Norbert" : Jmen(156).Den = 6 : Jmen(156).Mesic = 6
        ' Iveta and Slavoj share 7 June.
        Jmen(157).Jmeno = "Iveta" : Jmen(157).Den = 7 : Jmen(157).Mesic = 6
        Jmen(158).Jmeno = "Slavoj" : Jmen(158).Den = 7 : Jmen(158).Mesic = 6
        Jmen(159).Jmeno = "Medard" : Jmen(159).Den = 8 : Jmen(159).Mesic = 6
        ' Stanislava extends Stanislav at index 127 (7 May) in the same way that Miroslava extends
        ' Miroslav. Other such pairs include Jaroslav and Jaroslava, Drahoslav and Drahoslava,
        ' Daniel and Daniela, and Petr and Petra. A starts-with test on the shorter name returns
        ' whichever of the two comes first in the list.
        Jmen(160).Jmeno = "Stanislava" : Jmen(160).Den = 9 : Jmen(160).Mesic = 6
        Jmen(161).Jmeno = "Gita" : Jmen(161).Den = 10 : Jmen(161).Mesic = 6
        Jmen(162).Jmeno = "Bruno" : Jmen(162).Den = 11 : Jmen(162).Mesic = 6
        Jmen(163).Jmeno = "Antonie" : Jmen(163).Den = 12 : Jmen(163).Mesic = 6
        Jmen(164).Jmeno = "Antonín" : Jmen(164).Den = 13 : Jmen(164).Mesic = 6
        Jmen(165).Jmeno = "Roland" : Jmen(165).Den = 14 : Jmen(165).Mesic = 6
        Jmen(166).Jmeno = "Vít" : Jmen(166).Den = 15 : Jmen(166).Mesic = 6
        ' Zbyněk and Zbyňek at index 139 (20 May) differ only in where the accent falls. An exact
        ' comparison keeps them on their own dates, while a comparison that ignores accents would
        ' match 20 May first.
        Jmen(167).Jmeno = "Zbyněk" : Jmen(167).Den = 16 : Jmen(167).Mesic = 6
        Jmen(168).Jmeno = "Adolf" : Jmen(168).Den = 17 : Jmen(168).Mesic = 6
        Jmen(169).Jmeno = "Milan" : Jmen(169).Den = 18 : Jmen(169).Mesic = 6
        Jmen(170).Jmeno = "Leoš" : Jmen(170).Den = 19 : Jmen(170).Mesic = 6
        Jmen(171).Jmeno = "Květa" : Jmen(171).Den = 20 : Jmen(171).Mesic = 6
        Jmen(172).Jmeno = "Alois" : Jmen(172).Den = 21 : Jmen(172).Mesic = 6
        Jmen(173).Jmeno = "Pavla" : Jmen(173).Den = 22 : Jmen(173).Mesic = 6
        Jmen(174).Jmeno = "Zdeňka" : Jmen(174).Den = 23 : Jmen(174).Mesic = 6
        Jmen(175).Jmeno = "Jan" : Jmen(175).Den = 24 : Jmen(175).Mesic = 6
        Jmen(176).Jmeno = "Ivan" : Jmen(176).Den = 25 : Jmen(176).Mesic = 6
        Jmen(177).Jmeno = "Adriana" : Jmen(177).Den = 26 : Jmen(177).Mesic = 6
        Jmen(178).Jmeno = "Ladislav" : Jmen(178).Den = 27 : Jmen(178).Mesic = 6
        Jmen(179).Jmeno = "Lubomír" : Jmen(179).Den = 28 : Jmen(179).Mesic = 6
        ' Petr and Pavel share 29 June. This is the second Petr in the list.
        Jmen(180).Jmeno = "Petr" : Jmen(180).Den = 29 : Jmen(180).Mesic = 6
        ' Index 181 is the second name of 29 June, and index 182 returns to one name for the 30th,
        ' the last June day.
        Jmen(181).Jmeno = "Pavel" : Jmen(181).Den = 29 : Jmen(181).Mesic = 6
        Jmen(182).Jmeno = "Šárka" : Jmen(182).Den = 30 : Jmen(182).Mesic = 6
        ' July covers indices 183 to 212, which is 30 entries for 31 days: the empty 5th and 6th
        ' take two away and the shared 10th adds one back.
        Jmen(183).Jmeno = "Jaroslava" : Jmen(183).Den = 1 : Jmen(183).Mesic = 7
        Jmen(184).Jmeno = "Patrície" : Jmen(184).Den = 2 : Jmen(184).Mesic = 7
        Jmen(185).Jmeno = "Radomír" : Jmen(185).Den = 3 : Jmen(185).Mesic = 7
        Jmen(186).Jmeno = "Prokop" : Jmen(186).Den = 4 : Jmen(186).Mesic = 7
        ' Days 5 and 6 of July have no entry, so Prokop on the 4th is followed directly by
        ' Bohuslava on the 7th.
        Jmen(187).Jmeno = "Bohuslava" : Jmen(187).Den = 7 : Jmen(187).Mesic = 7
        Jmen(188).Jmeno = "Nora" : Jmen(188).Den = 8 : Jmen(188).Mesic = 7
        Jmen(189).Jmeno = "Drahoslava" : Jmen(189).Den = 9 : Jmen(189).Mesic = 7
        ' Libuše and Amálie share 10 July.
        Jmen(190).Jmeno = "Libuše" : Jmen(190).Den = 10 : Jmen(190).Mesic = 7
        Jmen(191).Jmeno = "Amálie" : Jmen(191).Den = 10 : Jmen(191).Mesic = 7
        Jmen(192).Jmeno = "Olga" : Jmen(192).Den = 11 : Jmen(192).Mesic = 7
        Jmen(193).Jmeno = "Bořek" : Jmen(193).Den = 12 : Jmen(193).Mesic = 7
        Jmen(194).Jmeno = "Markéta" : Jmen(194).Den = 13 : Jmen(194).Mesic = 7
        Jmen(195).Jmeno = "Karolína" : Jmen(195).Den = 14 : Jmen(195).Mesic = 7
        ' Jindřich and Jindřiška at index 248 (4 September) share the stem "Jindři", so a
        ' starts-with test for that text returns this July entry first.
        Jmen(196).Jmeno = "Jindřich" : Jmen(196).Den = 15 : Jmen(196).Mesic = 7
        Jmen(197).Jmeno = "Luboš" : Jmen(197).Den = 16 : Jmen(197).Mesic = 7
        Jmen(198).Jmeno = "Martina" : Jmen(198).Den = 17 : Jmen(198).Mesic = 7
        Jmen(199).Jmeno = "Drahomíra" : Jmen(199).Den = 18 : Jmen(199).Mesic = 7
        Jmen(200).Jmeno = "Čeněk" : Jmen(200).Den = 19 : Jmen(200).Mesic = 7
        Jmen(201).Jmeno = "Ilja" : Jmen(201).Den = 20 : Jmen(201).Mesic = 7
        Jmen(202).Jmeno = "Vítězslav" : Jmen(202).Den = 21 : Jmen(202).Mesic = 7
        Jmen(203).Jmeno = "Magdaléna" : Jmen(203).Den = 22 : Jmen(203).Mesic = 7
        Jmen(204).Jmeno = "Libor" : Jmen(204).Den = 23 : Jmen(204).Mesic = 7
        Jmen(205).Jmeno = "Kristýna" : Jmen(205).Den = 24 : Jmen(205).Mesic = 7
        Jmen(206).Jmeno = "Jakub" : Jmen(206).Den = 25 : Jmen(206).Mesic = 7
        Jmen(207).Jmeno = "Anna" : Jmen(207).Den = 26 : Jmen(207).Mesic = 7
        Jmen(208).Jmeno = "Věroslav" : Jmen(208).Den = 27 : Jmen(208).Mesic = 7
        Jmen(209).Jmeno = "Viktor" : Jmen(209).Den = 28 : Jmen(209).Mesic = 7
        Jmen(210).Jmeno = "Marta" : Jmen(210).Den = 29 : Jmen(210).Mesic = 7
        Jmen(211).Jmeno = "Bořivoj" : Jmen(211).Den = 30 : Jmen(211).Mesic = 7
        Jmen(212).Jmeno = "Ignác" : Jmen(212).Den = 31 : Jmen(212).Mesic = 7
        ' August is the only 31-day month with exactly one entry per day, indices 213 to 243.
        ' Inside August, Jmen(212 + d) is day d; for the 15th, 212 + 15 = 227 gives Hana.
        Jmen(213).Jmeno = "Oskar" : Jmen(213).Den = 1 : Jmen(213).Mesic = 8
        Jmen(214).Jmeno = "Gustav" : Jmen(214).Den = 2 : Jmen(214).Mesic = 8
        Jmen(215).Jmeno = "Miluše" : Jmen(215).Den = 3 : Jmen(215).Mesic = 8
        Jmen(216).Jmeno = "Dominik" : Jmen(216).Den = 4 : Jmen(216).Mesic = 8
        ' Kristián and Kristýna at index 205 share the stem "Krist", so a starts-with test for
        ' that text stops at 24 July before it reaches 5 August.
        Jmen(217).Jmeno = "Kristián" : Jmen(217).Den = 5 : Jmen(217).Mesic = 8
        Jmen(218).Jmeno = "Oldřiška" : Jmen(218).Den = 6 : Jmen(218).Mesic = 8
        Jmen(219).Jmeno = "Lada" : Jmen(219).Den = 7 : Jmen(219).Mesic = 8
        Jmen(220).Jmeno = "Soběslav" : Jmen(220).Den = 8 : Jmen(220).Mesic = 8
        Jmen(221).Jmeno = "Roman" : Jmen(221).Den = 9 : Jmen(221).Mesic = 8
        Jmen(222).Jmeno = "Vavřinec" : Jmen(222).Den = 10 : Jmen(222).Mesic = 8
        Jmen(223).Jmeno = "Zuzana" : Jmen(223).Den = 11 : Jmen(223).Mesic = 8
        Jmen(224).Jmeno = "Klára" : Jmen(224).Den = 12 : Jmen(224).Mesic = 8
        Jmen(225).Jmeno = "Alena" : Jmen(225).Den = 13 : Jmen(225).Mesic = 8
        Jmen(226).Jmeno = "Alan" : Jmen(226).Den = 14 : Jmen(226).Mesic = 8
        Jmen(227).Jmeno = "Hana" : Jmen(227).Den = 15 : Jmen(227).Mesic = 8
        Jmen(228).Jmeno = "Jáchym" : Jmen(228).Den = 16 : Jmen(228).Mesic = 8
        ' Petra begins with "Petr", so a starts-with test for "Petr" reaches Jmen(50) on 22
        ' February long before this entry. Only an exact comparison tells Petra apart from both
        ' Petr entries.
        Jmen(229).Jmeno = "Petra" : Jmen(229).Den = 17 : Jmen(229).Mesic = 8
        Jmen(230).Jmeno = "Helena" : Jmen(230).Den = 18 : Jmen(230).Mesic = 8
        Jmen(231).Jmeno = "Ludvík" : Jmen(231).Den = 19 : Jmen(231).Mesic = 8
        Jmen(232).Jmeno = "Bernard" : Jmen(232).Den = 20 : Jmen(232).Mesic = 8
        Jmen(233).Jmeno = "Johana" : Jmen(233).Den = 21 : Jmen(233).Mesic = 8
        Jmen(234).Jmeno = "Bohuslav" : Jmen(234).Den = 22 : Jmen(234).Mesic = 8
        Jmen(235).Jmeno = "Sandra" : Jmen(235).Den = 23 : Jmen(235).Mesic = 8
        Jmen(236).Jmeno = "Bartoloměj" : Jmen(236).Den = 24 : Jmen(236).Mesic = 8
        Jmen(237).Jmeno = "Radim" : Jmen(237).Den = 25 : Jmen(237).Mesic = 8
        Jmen(238).Jmeno = "Luděk" : Jmen(238).Den = 26 : Jmen(238).Mesic = 8
        Jmen(239).Jmeno = "Otakar" : Jmen(239).Den = 27 : Jmen(239).Mesic = 8
        Jmen(240).Jmeno = "Augustýn" : Jmen(240).Den = 28 : Jmen(240).Mesic = 8
        Jmen(241).Jmeno = "Evelína" : Jmen(241).Den = 29 : Jmen(241).Mesic = 8
        Jmen(242).Jmeno = "Vladěna" : Jmen(242).Den = 30 : Jmen(242).Mesic = 8
        Jmen(243).Jmeno = "Pavlína" : Jmen(243).Den = 31 : Jmen(243).Mesic = 8
        ' Linda and Samuel share 1 September, so September has 31 entries for its 30 days.
        Jmen(244).Jmeno = "Linda" : Jmen(244).Den = 1 : Jmen(244).Mesic = 9
        ' With two names on the 1st, every later September entry sits at index 244 plus its day.
        ' For example, Václav is at 244 + 28 = 272, and Jeroným is at 274 on the 30th.
        Jmen(245).Jmeno = "Samuel" : Jmen(245).Den = 1 : Jmen(245).Mesic = 9
        Jmen(246).Jmeno = "Adéla" : Jmen(246).Den = 2 : Jmen(246).Mesic = 9
        Jmen(247).Jmeno = "Bronislav" : Jmen(247).Den = 3 : Jmen(247).Mesic = 9
        Jmen(248).Jmeno = "Jindřiška" : Jmen(248).Den = 4 : Jmen(248).Mesic = 9
        Jmen(249).Jmeno = "Boris" : Jmen(249).Den = 5 : Jmen(249).Mesic = 9
        Jmen(250).Jmeno = "Boleslav" : Jmen(250).Den = 6 : Jmen(250).Mesic = 9
        Jmen(251).Jmeno = "Regina" : Jmen(251).Den = 7 : Jmen(251).Mesic = 9
        Jmen(252).Jmeno = "Mariana" : Jmen(252).Den = 8 : Jmen(252).Mesic = 9
        Jmen(253).Jmeno = "Daniela" : Jmen(253).Den = 9 : Jmen(253).Mesic = 9
        Jmen(254).Jmeno = "Irma" : Jmen(254).Den = 10 : Jmen(254).Mesic = 9
        Jmen(255).Jmeno = "Denisa" : Jmen(255).Den = 11 : Jmen(255).Mesic = 9
        ' A starts-with test for "Mari" stops at Marika, index 28 in January, before Marián at 84,
        ' Mariana at 252 and Marie here at 256. An exact comparison for "Marie" is needed to reach
        ' this index.
        Jmen(256).Jmeno = "Marie" : Jmen(256).Den = 12 : Jmen(256).Mesic = 9
        Jmen(257).Jmeno = "Lubor" : Jmen(257).Den = 13 : Jmen(257).Mesic = 9
        Jmen(258).Jmeno = "Radka" : Jmen(258).Den = 14 : Jmen(258).Mesic = 9
        Jmen(259).Jmeno = "Jolana" : Jmen(259).Den = 15 : Jmen(259).Mesic = 9
        Jmen(260).Jmeno = "Ludmila" : Jmen(260).Den = 16 : Jmen(260).Mesic = 9
        Jmen(261).Jmeno = "Naděžda" : Jmen(261).Den = 17 : Jmen(261).Mesic = 9
        Jmen(262).Jmeno = "Kryštof" : Jmen(262).Den = 18 : Jmen(262).Mesic = 9
        Jmen(263).Jmeno = "Zita" : Jmen(263).Den = 19 : Jmen(263).Mesic = 9
        Jmen(264).Jmeno = "Oleg" : Jmen(264).Den = 20 : Jmen(264).Mesic = 9
        Jmen(265).Jmeno = "Matouš" : Jmen(265).Den = 21 : Jmen(265).Mesic = 9
        Jmen(266).Jmeno = "Darina" : Jmen(266).Den = 22 : Jmen(266).Mesic = 9
        Jmen(267).Jmeno = "Berta" : Jmen(267).Den = 23 : Jmen(267).Mesic = 9
        Jmen(268).Jmeno = "Jaromír" : Jmen(268).Den = 24 : Jmen(268).Mesic = 9
        Jmen(269).Jmeno = "Zlata" : Jmen(269).Den = 25 : Jmen(269).Mesic = 9
        Jmen(270).Jmeno = "Andrea" : Jmen(270).Den = 26 : Jmen(270).Mesic = 9
        Jmen(271).Jmeno = "Jonáš" : Jmen(271).Den = 27 : Jmen(271).Mesic = 9
        Jmen(272).Jmeno = "Václav" : Jmen(272).Den = 28 : Jmen(272).Mesic = 9
        Jmen(273).Jmeno = "Michal" : Jmen(273).Den = 29 : Jmen(273).Mesic = 9
        Jmen(274).Jmeno = "Jeroným" : Jmen(274).Den = 30 : Jmen(274).Mesic = 9
        ' October covers indices 275 to 307, which is 33 entries for 31 days: the shared 2nd, 9th
        ' and 27th add three and the empty 28th takes one away.
        Jmen(275).Jmeno = "Igor" : Jmen(275).Den = 1 : Jmen(275).Mesic = 10
        ' Olívie and Oliver share 2 October.
        Jmen(276).Jmeno = "Olívie" : Jmen(276).Den = 2 : Jmen(276).Mesic = 10
        Jmen(277).Jmeno = "Oliver" : Jmen(277).Den = 2 : Jmen(277).Mesic = 10
        Jmen(278).Jmeno = "Bohumil" : Jmen(278).Den = 3 : Jmen(278).Mesic = 10
        ' František and Františka at index 66 (9 March) share only the stem "Františ". A
        ' starts-with test for "Františ" returns Františka first, while one for "František"
        ' matches this entry alone.
        Jmen(279).Jmeno = "František" : Jmen(279).Den = 4 : Jmen(279).Mesic = 10
        Jmen(280).Jmeno = "Eliška" : Jmen(280).Den = 5 : Jmen(280).Mesic = 10
        Jmen(281).Jmeno = "Hanuš" : Jmen(281).Den = 6 : Jmen(281).Mesic = 10
        Jmen(282).Jmeno = "Justýna" : Jmen(282).Den = 7 : Jmen(282).Mesic = 10
        Jmen(283).Jmeno = "Věra" : Jmen(283).Den = 8 : Jmen(283).Mesic = 10
        ' Štefan and Sára share 9 October.
        Jmen(284).Jmeno = "Štefan" : Jmen(284).Den = 9 : Jmen(284).Mesic = 10
        Jmen(285).Jmeno = "Sára" : Jmen(285).Den = 9 : Jmen(285).Mesic = 10
        ' From Marina (index 286, the 10th) to the end of October, the index is 276 plus the day,
        ' because the extra name on the 27th and the empty 28th cancel out. Štěpánka on the 31st
        ' is 276 + 31 = 307.
        Jmen(286).Jmeno = "Marina" : Jmen(286).Den = 10 : Jmen(286).Mesic = 10
        Jmen(287).Jmeno = "Andrej" : Jmen(287).Den = 11 : Jmen(287).Mesic = 10
        Jmen(288).Jmeno = "Marcel" : Jmen(288).Den = 12 : Jmen(288).Mesic = 10
        Jmen(289).Jmeno = "Renáta" : Jmen(289).Den = 13 : Jmen(289).Mesic = 10
        Jmen(290).Jmeno = "Agáta" : Jmen(290).Den = 14 : Jmen(290).Mesic = 10
        Jmen(291).Jmeno = "Tereza" : Jmen(291).Den = 15 : Jmen(291).Mesic = 10
        Jmen(292).Jmeno = "Havel" : Jmen(292).Den = 16 : Jmen(292).Mesic = 10
        Jmen(293).Jmeno = "Hedvika" : Jmen(293).Den = 17 : Jmen(293).Mesic = 10
        Jmen(294).Jmeno = "Lukáš" : Jmen(294).Den = 18 : Jmen(294).Mesic = 10
        Jmen(295).Jmeno = "Michaela" : Jmen(295).Den = 19 : Jmen(295).Mesic = 10
        Jmen(296).Jmeno = "Vendelín" : Jmen(296).Den = 20 : Jmen(296).Mesic = 10
        Jmen(297).Jmeno = "Brigita" : Jmen(297).Den = 21 : Jmen(297).Mesic = 10
        Jmen(298).Jmeno = "Sabina" : Jmen(298).Den = 22 : Jmen(298).Mesic = 10
        Jmen(299).Jmeno = "Teodor" : Jmen(299).Den = 23 : Jmen(299).Mesic = 10
        Jmen(300).Jmeno = "Nina" : Jmen(300).Den = 24 : Jmen(300).Mesic = 10
        Jmen(301).Jmeno = "Beáta" : Jmen(301).Den = 25 : Jmen(301).Mesic = 10
        Jmen(302).Jmeno = "Erik" : Jmen(302).Den = 26 : Jmen(302).Mesic = 10
        ' Šarlota and Zoe share 27 October. Day 28 has no entry, so the next entry is Silvie on
        ' the 29th.
        Jmen(303).Jmeno = "Šarlota" : Jmen(303).Den = 27 : Jmen(303).Mesic = 10
        Jmen(304).Jmeno = "Zoe" : Jmen(304).Den = 27 : Jmen(304).Mesic = 10
        Jmen(305).Jmeno = "Silvie" : Jmen(305).Den = 29 : Jmen(305).Mesic = 10
        Jmen(306).Jmeno = "Tadeáš" : Jmen(306).Den = 30 : Jmen(306).Mesic = 10
        Jmen(307).Jmeno = "Štěpánka" : Jmen(307).Den = 31 : Jmen(307).Mesic = 10
        ' November has no entry for day 2, so Felix on the 1st is followed directly by Hubert on
        ' the 3rd.
        Jmen(308).Jmeno = "Felix" : Jmen(308).Den = 1 : Jmen(308).Mesic = 11
        ' November covers indices 308 to 336, which is 29 entries for 30 days. From Hubert on, the
        ' index is 306 plus the day, so Ondřej on the 30th is 306 + 30 = 336.
        Jmen(309).Jmeno = "Hubert" : Jmen(309).Den = 3 : Jmen(309).Mesic = 11
        Jmen(310).Jmeno = "Karel" : Jmen(310).Den = 4 : Jmen(310).Mesic = 11
        Jmen(311).Jmeno = "Miriam" : Jmen(311).Den = 5 : Jmen(311).Mesic = 11
        Jmen(312).Jmeno = "Liběna" : Jmen(312).Den = 6 : Jmen(312).Mesic = 11
        Jmen(313).Jmeno = "Saskie" : Jmen(313).Den = 7 : Jmen(313).Mesic = 11
        ' Bohumír, Bohumil at index 278 and Bohumila at index 364 all start with "Bohum", so a
        ' starts-with test for that text returns 3 October first.
        Jmen(314).Jmeno = "Bohumír" : Jmen(314).Den = 8 : Jmen(314).Mesic = 11
        Jmen(315).Jmeno = "Bohdan" : Jmen(315).Den = 9 : Jmen(315).Mesic = 11
        Jmen(316).Jmeno = "Evžen" : Jmen(316).Den = 10 : Jmen(316).Mesic = 11
        Jmen(317).Jmeno = "Martin" : Jmen(317).Den = 11 : Jmen(317).Mesic = 11
        Jmen(318).Jmeno = "Benedikt" : Jmen(318).Den = 12 : Jmen(318).Mesic = 11
        Jmen(319).Jmeno = "Tibor" : Jmen(319).Den = 13 : Jmen(319).Mesic = 11
        Jmen(320).Jmeno = "Sáva" : Jmen(320).Den = 14 : Jmen(320).Mesic = 11
        Jmen(321).Jmeno = "Leopold" : Jmen(321).Den = 15 : Jmen(321).Mesic = 11
        Jmen(322).Jmeno = "Otmar" : Jmen(322).Den = 16 : Jmen(322).Mesic = 11
        Jmen(323).Jmeno = "Mahulena" : Jmen(323).Den = 17 : Jmen(323).Mesic = 11
        Jmen(324).Jmeno = "Romana" : Jmen(324).Den = 18 : Jmen(324).Mesic = 11
        Jmen(325).Jmeno = "Alžběta" : Jmen(325).Den = 19 : Jmen(325).Mesic = 11
        Jmen(326).Jmeno = "Nikola" : Jmen(326).Den = 20 : Jmen(326).Mesic = 11
        Jmen(327).Jmeno = "Albert" : Jmen(327).Den = 21 : Jmen(327).Mesic = 11
        Jmen(328).Jmeno = "Cecílie" : Jmen(328).Den = 22 : Jmen(328).Mesic = 11
        Jmen(329).Jmeno = "Klement" : Jmen(329).Den = 23 : Jmen(329).Mesic = 11
        Jmen(330).Jmeno = "Emílie" : Jmen(330).Den = 24 : Jmen(330).Mesic = 11
        Jmen(331).Jmeno = "Kateřina" : Jmen(331).Den = 25 : Jmen(331).Mesic = 11
        Jmen(332).Jmeno = "Artur" : Jmen(332).Den = 26 : Jmen(332).Mesic = 11
        Jmen(333).Jmeno = "Xenie" : Jmen(333).Den = 27 : Jmen(333).Mesic = 11
        Jmen(334).Jmeno = "René" : Jmen(334).Den = 28 : Jmen(334).Mesic = 11
        Jmen(335).Jmeno = "Zina" : Jmen(335).Den = 29 : Jmen(335).Mesic = 11
        Jmen(336).Jmeno = "Ondřej" : Jmen(336).Den = 30 : Jmen(336).Mesic = 11
        ' December covers indices 337 to 367, which is 31 entries for 31 days, because the shared
        ' 24th and the empty 25th balance each other.
        Jmen(337).Jmeno = "Iva" : Jmen(337).Den = 1 : Jmen(337).Mesic = 12
        Jmen(338).Jmeno = "Blanka" : Jmen(338).Den = 2 : Jmen(338).Mesic = 12
        Jmen(339).Jmeno = "Svatoslav" : Jmen(339).Den = 3 : Jmen(339).Mesic = 12
        Jmen(340).Jmeno = "Barbora" : Jmen(340).Den = 4 : Jmen(340).Mesic = 12
        Jmen(341).Jmeno = "Jitka" : Jmen(341).Den = 5 : Jmen(341).Mesic = 12
        Jmen(342).Jmeno = "Mikuláš" : Jmen(342).Den = 6 : Jmen(342).Mesic = 12
        Jmen(343).Jmeno = "Benjamín" : Jmen(343).Den = 7 : Jmen(343).Mesic = 12
        Jmen(344).Jmeno = "Květoslava" : Jmen(344).Den = 8 : Jmen(344).Mesic = 12
        Jmen(345).Jmeno = "Vratislav" : Jmen(345).Den = 9 : Jmen(345).Mesic = 12
        Jmen(346).Jmeno = "Julie" : Jmen(346).Den = 10 : Jmen(346).Mesic = 12
        Jmen(347).Jmeno = "Dana" : Jmen(347).Den = 11 : Jmen(347).Mesic = 12
        Jmen(348).Jmeno = "Simona" : Jmen(348).Den = 12 : Jmen(348).Mesic = 12
        Jmen(349).Jmeno = "Lucie" : Jmen(349).Den = 13 : Jmen(349).Mesic = 12
        Jmen(350).Jmeno = "Lýdie" : Jmen(350).Den = 14 : Jmen(350).Mesic = 12
        Jmen(351).Jmeno = "Radana" : Jmen(351).Den = 15 : Jmen(351).Mesic = 12
        Jmen(352).Jmeno = "Albína" : Jmen(352).Den = 16 : Jmen(352).Mesic = 12
        ' Daniel is the start of Daniela at index 253 (9 September), so a starts-with test for
        ' "Daniel" returns 9 September before it gets here; only an exact comparison finds 17
        ' December.
        Jmen(353).Jmeno = "Daniel" : Jmen(353).Den = 17 : Jmen(353).Mesic = 12
        ' A starts-with test for "Miloslav" meets Miloslava at index 45 (17 February) before this
        ' entry at 354.
        Jmen(354).Jmeno = "Miloslav" : Jmen(354).Den = 18 : Jmen(354).Mesic = 12
        Jmen(355).Jmeno = "Ester" : Jmen(355).Den = 19 : Jmen(355).Mesic = 12
        Jmen(356).Jmeno = "Dagmar" : Jmen(356).Den = 20 : Jmen(356).Mesic = 12
        Jmen(357).Jmeno = "Natálie" : Jmen(357).Den = 21 : Jmen(357).Mesic = 12
        Jmen(358).Jmeno = "Šimon" : Jmen(358).Den = 22 : Jmen(358).Mesic = 12
        Jmen(359).Jmeno = "Vlasta" : Jmen(359).Den = 23 : Jmen(359).Mesic = 12
        ' Adam and Eva share 24 December. Day 25 has no entry, so the next entry is Štepán on the
        ' 26th.
        Jmen(360).Jmeno = "Adam" : Jmen(360).Den = 24 : Jmen(360).Mesic = 12
        Jmen(361).Jmeno = "Eva" : Jmen(361).Den = 24 : Jmen(361).Mesic = 12
        ' An exact comparison with the text "Štěpán" does not match this entry, whose third letter
        ' is a plain e. A starts-with test for "Štěpán" instead matches Štěpánka at index 307 in
        ' October.
        Jmen(362).Jmeno = "Štepán" : Jmen(362).Den = 26 : Jmen(362).Mesic = 12
        Jmen(363).Jmeno = "Žaneta" : Jmen(363).Den = 27 : Jmen(363).Mesic = 12
        Jmen(364).Jmeno = "Bohumila" : Jmen(364).Den = 28 : Jmen(364).Mesic = 12
        Jmen(365).Jmeno = "Judita" : Jmen(365).Den = 29 : Jmen(365).Mesic = 12
        ' Indices 362 to 367 cover 26 to 31 December with one name each, so the list runs without
        ' a gap from here to the last day of the year.
        Jmen(366).Jmeno = "David" : Jmen(366).Den = 30 : Jmen(366).Mesic = 12
        ' Index 367 is the last entry, which makes 368 names in all. Code that loops over the list
        ' has to include this index and go no further.
        Jmen(367).Jmeno = "Silvestr" : Jmen(367).Den = 31 : Jmen(367).Mesic = 12
    End Sub


End Class
End Namespace
