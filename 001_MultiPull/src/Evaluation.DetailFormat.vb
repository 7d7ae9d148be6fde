' Fills the Detail1 section of an ActiveReports section report with a planning grid: seven rows of
' shooter and squad counts across nine rate columns, each row paired with a start-to-end time
' line. Detail1_Format runs when the section is formatted and reads the class's
' _stringa_aggiuntiva_* members plus localized captions from Resources.Master.Resources.stringhe,
' so those members must hold their values before rendering. Rows shift net time by 20-minute steps
' and columns shift the rate by one. Each squad cell is derived from the shooter cell beside it.
Imports GrapeCity.ActiveReports
Imports GrapeCity.ActiveReports.Document.Section

Partial Public Class Evaluation
    Inherits GrapeCity.ActiveReports.SectionReport

    ''' <summary>
    ''' Runs each time Detail1 is formatted and rewrites every label it touches, so repeated
    ''' formatting with the same inputs gives the same output. Working values live only in locals.
    ''' Each row follows the same order: columns 1 to 5, then the row's time line, then columns 6 to
    ''' 9.
    ''' </summary>
    Private Sub Detail1_Format(ByVal sender As Object, ByVal eArgs As System.EventArgs) Handles Detail1.Format

        'testo linee tempo da compensare

        Label14.Text = Resources.Master.Resources.stringhe.Generic_Tiratori & ":"

        Label15.Text = Resources.Master.Resources.stringhe.Generic_Tiratori & ":"

        Label16.Text = Resources.Master.Resources.stringhe.Generic_Tiratori & ":"

        Label17.Text = Resources.Master.Resources.stringhe.Generic_Tiratori & ":"

        Label18.Text = Resources.Master.Resources.stringhe.Generic_Tiratori & ":"

        Label19.Text = Resources.Master.Resources.stringhe.Generic_Tiratori & ":"

        Label20.Text = Resources.Master.Resources.stringhe.Generic_Tiratori & ":"

        'testo linee squadre

        Label21.Text = Resources.Master.Resources.stringhe.Generic_Squadre & ":"

        Label22.Text = Resources.Master.Resources.stringhe.Generic_Squadre & ":"

        Label23.Text = Resources.Master.Resources.stringhe.Generic_Squadre & ":"

        Label24.Text = Resources.Master.Resources.stringhe.Generic_Squadre & ":"

        Label25.Text = Resources.Master.Resources.stringhe.Generic_Squadre & ":"

        Label26.Text = Resources.Master.Resources.stringhe.Generic_Squadre & ":"

        Label27.Text = Resources.Master.Resources.stringhe.Generic_Squadre & ":"

        'testo linee durata

        Label28.Text = Resources.Master.Resources.stringhe.Generic_Durata & ":"

        Label29.Text = Resources.Master.Resources.stringhe.Generic_Durata & ":"

        Label30.Text = Resources.Master.Resources.stringhe.Generic_Durata & ":"

        Label31.Text = Resources.Master.Resources.stringhe.Generic_Durata & ":"

        Label32.Text = Resources.Master.Resources.stringhe.Generic_Durata & ":"

        Label33.Text = Resources.Master.Resources.stringhe.Generic_Durata & ":"

        Label34.Text = Resources.Master.Resources.stringhe.Generic_Durata & ":"

        'testo linea tempo netto per fila

        Label42.Text = Resources.Master.Resources.stringhe.F_G_Eval_msg1 & ":"

        '******** blocco compensazione linee inferiori

        Dim serie_gara As Integer
        Dim tempo_disponibile As Integer
        Dim tempo_netto As Integer

        ' VB's / operator returns a Double, and storing it in the Integer rounds to the nearest
        ' whole number with halves going to even. So 100 / 4 stores 25, 50 / 4 = 12.5 stores 12,
        ' and 54 / 4 = 13.5 stores 14.
        serie_gara = _stringa_aggiuntiva_mask10 / _stringa_aggiuntiva_mask1_gare

        ' Net time in minutes is the mask2:mask3 hours-and-minutes pair minus the mask5:mask4
        ' pair. With 4 and 30 against 0 and 15 this is 270 − 15 = 255; a larger second pair makes
        ' it negative.
        tempo_netto = _stringa_aggiuntiva_mask2 * 60 + _stringa_aggiuntiva_mask3 - (_stringa_aggiuntiva_mask5 * 60 + _stringa_aggiuntiva_mask4)

        ' This is the first pair without the deduction, 270 in that example. The time lines start
        ' from this value, while the grid cells use tempo_netto.
        tempo_disponibile = _stringa_aggiuntiva_mask2 * 60 + _stringa_aggiuntiva_mask3

        ' Each shooter cell is Int((net + offset) * numerojumpers * tempopunto / (serie_gara *
        ' (rate + k))). The offset runs −60, −40, −20, 0, +20, +40, +60 minutes from L1 to L7, and
        ' k runs from +4 in column 1 down to −4 in column 9. For example, net 255, numerojumpers
        ' 5, tempopunto 10, serie_gara 25 and rate 8 give 12750 / 200 = 63.75, shown as 63.
        Dim numerojumpers As Integer
        Dim tempopunto As Integer
        Dim rapiditypunto As Integer

        ' These locals copy the inputs once for the grid formulas. The column headers below read
        ' _stringa_aggiuntiva_mask6 directly, so headers and cells agree because rapiditypunto
        ' holds that same value.
        numerojumpers = _stringa_aggiuntiva_lab5

        tempopunto = _stringa_aggiuntiva_mask1

        rapiditypunto = _stringa_aggiuntiva_mask6


        ' Headers show, left to right, the rate used in each column's divisor: with rate 8 they
        ' read 12' down to 4'. Header order and cell order must keep the same +4 to −4 sequence,
        ' or the captions will not match the numbers under them.
        Label5.Text = (_stringa_aggiuntiva_mask6 + 4) & "'"
        Label6.Text = (_stringa_aggiuntiva_mask6 + 3) & "'"
        Label7.Text = (_stringa_aggiuntiva_mask6 + 2) & "'"
        Label8.Text = (_stringa_aggiuntiva_mask6 + 1) & "'"

        Label9.Text = _stringa_aggiuntiva_mask6 & "'"

        Label10.Text = (_stringa_aggiuntiva_mask6 - 1) & "'"
        Label11.Text = (_stringa_aggiuntiva_mask6 - 2) & "'"
        Label12.Text = (_stringa_aggiuntiva_mask6 - 3) & "'"
        Label13.Text = (_stringa_aggiuntiva_mask6 - 4) & "'"


        '_____________________________________________________compensazione linee destra_________________________________________________________________


        L1Tir1.Text = Int((tempo_netto - 60) * numerojumpers * tempopunto / (serie_gara * (rapiditypunto + 4)))

        ' Each squad cell reads back its shooter label's Text, so it must come after the line that
        ' sets it. The string is converted to Double for the division, and Math.Ceiling rounds up
        ' so a partial group of six still counts. Here 195 × 5 × 10 / (25 × 12) = 32.5 floors to
        ' 32 shooters, and 32 / 6 = 5.33 gives 6 squads.
        L1Squ1.Text = Math.Ceiling(L1Tir1.Text / 6)

        ' Int rounds down toward negative infinity. When net time is under 60 minutes this row's
        ' numerator is negative, and −2.5 becomes −3, not −2.
        L1Tir2.Text = Int((tempo_netto - 60) * numerojumpers * tempopunto / (serie_gara * (rapiditypunto + 3)))

        L1Squ2.Text = Math.Ceiling(L1Tir2.Text / 6)

        L1Tir3.Text = Int((tempo_netto - 60) * numerojumpers * tempopunto / (serie_gara * (rapiditypunto + 2)))

        L1Squ3.Text = Math.Ceiling(L1Tir3.Text / 6)

        L1Tir4.Text = Int((tempo_netto - 60) * numerojumpers * tempopunto / (serie_gara * (rapiditypunto + 1)))

        L1Squ4.Text = Math.Ceiling(L1Tir4.Text / 6)

        ' The fifth column uses the rate unchanged. If rapiditypunto lies between −4 and 4, one of
        ' the nine divisors is zero, and / on these Integers then yields a non-finite Double
        ' rather than throwing.
        L1Tir5.Text = Int((tempo_netto - 60) * numerojumpers * tempopunto / (serie_gara * rapiditypunto))

        L1Squ5.Text = Math.Ceiling(L1Tir5.Text / 6)

        'compensazione tempo al tiro dal punto
        Dim tempopartenza As Integer
        ' Time line for row L1 starts from available time less 60 minutes, split into whole hours
        ' (minuti2) and leftover minutes by repeated subtraction. From 270 this gives 210, so the
        ' loop runs three times and leaves minuti2 = 3 and tempopartenza = 30.
        tempopartenza = tempo_disponibile - 60
        Dim minuti2 As Integer
        minuti2 = 0

        ' The loop stops only below 60, so exactly 60 still counts as one hour. A negative
        ' starting value skips the loop and passes straight into the minute sum.
        Do Until tempopartenza < 60

            minuti2 += 1

            tempopartenza -= 60

        Loop


        'compensazione tempo al tiro dal punto di partenza
        Dim orainizio As Integer
        Dim minutipartenza As Integer

        ' End time is the start (mask9:mask8) plus the mask5:mask4 pair plus the hours and minutes
        ' just split. Val reads a leading number and gives 0 when there is none. Example: 8 + 0 +
        ' 3 hours and 30 + 15 + 30 = 75 minutes.
        orainizio = Val(_stringa_aggiuntiva_mask9) + Val(_stringa_aggiuntiva_mask5) + minuti2

        minutipartenza = Val(_stringa_aggiuntiva_mask8) + Val(_stringa_aggiuntiva_mask4) + tempopartenza

        Dim tempocompleto As String

        ' Moves whole hours out of the minute total: 75 becomes 15, and the hour goes from 11 to
        ' 12.
        Do Until minutipartenza < 60

            orainizio += 1

            minutipartenza -= 60

        Loop

        ' Hours above 24 print ??? instead of a time. Exactly 24 still prints, and the hour never
        ' wraps past midnight.
        If orainizio > 24 Then

            tempocompleto = "???"
        Else

            ' Single-digit minutes get a leading zero, so 5 gives 12:05. The hour is never padded.
            If minutipartenza < 10 Then
                tempocompleto = orainizio & ":0" & minutipartenza

            Else

                tempocompleto = orainizio & ":" & minutipartenza
            End If

        End If
        Dim stringatotale As String

        ' The left side is the raw mask9 and mask8 values joined by a colon, without padding,
        ' followed by the computed end: 8:30 / 12:15 in the running example.
        stringatotale = _stringa_aggiuntiva_mask9 & ":" & _stringa_aggiuntiva_mask8 & " / " & tempocompleto

        ' The dashes are fixed literal framing around the time pair; Label35 carries row L1's
        ' line.
        Label35.Text = "- - - - - - - - - - - - - - - - - - - - - - -   " & stringatotale & "   - - - - - - - - - - - - - - - - - - - - - - -"
        '________________________________________________________________________________________________________________________________________

        L1Tir6.Text = Int((tempo_netto - 60) * numerojumpers * tempopunto / (serie_gara * (rapiditypunto - 1)))

        ' From column 6 on, the rate drops below its base value. When all nine divisors are
        ' positive they shrink from left to right, so counts rise across the row.
        L1Squ6.Text = Math.Ceiling(L1Tir6.Text / 6)

        L1Tir7.Text = Int((tempo_netto - 60) * numerojumpers * tempopunto / (serie_gara * (rapiditypunto - 2)))

        L1Squ7.Text = Math.Ceiling(L1Tir7.Text / 6)

        L1Tir8.Text = Int((tempo_netto - 60) * numerojumpers * tempopunto / (serie_gara * (rapiditypunto - 3)))

        L1Squ8.Text = Math.Ceiling(L1Tir8.Text / 6)

        L1Tir9.Text = Int((tempo_netto - 60) * numerojumpers * tempopunto / (serie_gara * (rapiditypunto - 4)))

        L1Squ9.Text = Math.Ceiling(L1Tir9.Text / 6)

        '________________________________________________________________________________________________________________________________________

        L2Tir1.Text = Int((tempo_netto - 40) * numerojumpers * tempopunto / (serie_gara * (rapiditypunto + 4)))

        ' Row L2 repeats L1 with 40 minutes taken off net time instead of 60. The same pair order
        ' applies: the squad line reads the shooter text set just above it.
        L2Squ1.Text = Math.Ceiling(L2Tir1.Text / 6)

        L2Tir2.Text = Int((tempo_netto - 40) * numerojumpers * tempopunto / (serie_gara * (rapiditypunto + 3)))

        L2Squ2.Text = Math.Ceiling(L2Tir2.Text / 6)

        L2Tir3.Text = Int((tempo_netto - 40) * numerojumpers * tempopunto / (serie_gara * (rapiditypunto + 2)))

        L2Squ3.Text = Math.Ceiling(L2Tir3.Text / 6)

        L2Tir4.Text = Int((tempo_netto - 40) * numerojumpers * tempopunto / (serie_gara * (rapiditypunto + 1)))

        L2Squ4.Text = Math.Ceiling(L2Tir4.Text / 6)

        L2Tir5.Text = Int((tempo_netto - 40) * numerojumpers * tempopunto / (serie_gara * rapiditypunto))

        L2Squ5.Text = Math.Ceiling(L2Tir5.Text / 6)


        'compensazione tempo al tiro dal punto di partenza
        tempopartenza = tempo_disponibile - 40
        ' minuti2 must go back to 0 for each row, or the previous row's hours would be added
        ' again. L2 starts from 270 − 40 = 230: 3 hours and 50 minutes, then 11 h and 95 min,
        ' carried to 12:35.
        minuti2 = 0

        Do Until tempopartenza < 60

            minuti2 += 1

            tempopartenza -= 60

        Loop

        orainizio = Val(_stringa_aggiuntiva_mask9) + Val(_stringa_aggiuntiva_mask5) + minuti2
        minutipartenza = Val(_stringa_aggiuntiva_mask8) + Val(_stringa_aggiuntiva_mask4) + tempopartenza
        tempocompleto = ""

        Do Until minutipartenza < 60

            orainizio += 1

            minutipartenza -= 60

        Loop

        If orainizio > 24 Then

            tempocompleto = "???"
        Else

            If minutipartenza < 10 Then
                tempocompleto = orainizio & ":0" & minutipartenza

            Else

                tempocompleto = orainizio & ":" & minutipartenza
            End If

        End If
        stringatotale = ""
        stringatotale = _stringa_aggiuntiva_mask9 & ":" & _stringa_aggiuntiva_mask8 & " / " & tempocompleto

        Label36.Text = "- - - - - - - - - - - - - - - - - - - - - - -   " & stringatotale & "   - - - - - - - - - - - - - - - - - - - - - - -"

        'compensazione tempo al tiro dal punto
        '________________________________________________________________________________________________________________________________________

        L2Tir6.Text = Int((tempo_netto - 40) * numerojumpers * tempopunto / (serie_gara * (rapiditypunto - 1)))

        L2Squ6.Text = Math.Ceiling(L2Tir6.Text / 6)

        L2Tir7.Text = Int((tempo_netto - 40) * numerojumpers * tempopunto / (serie_gara * (rapiditypunto - 2)))

        L2Squ7.Text = Math.Ceiling(L2Tir7.Text / 6)

        L2Tir8.Text = Int((tempo_netto - 40) * numerojumpers * tempopunto / (serie_gara * (rapiditypunto - 3)))

        L2Squ8.Text = Math.Ceiling(L2Tir8.Text / 6)

        ' Column 9 divides by rate − 4: 215 × 50 / (25 × 4) = 107.5, giving 107 shooters and 18
        ' squads.
        L2Tir9.Text = Int((tempo_netto - 40) * numerojumpers * tempopunto / (serie_gara * (rapiditypunto - 4)))

        L2Squ9.Text = Math.Ceiling(L2Tir9.Text / 6)

        '______________________________________________________________________________________________________________________________________

        L3Tir1.Text = Int((tempo_netto - 20) * numerojumpers * tempopunto / (serie_gara * (rapiditypunto + 4)))

        L3Squ1.Text = Math.Ceiling(L3Tir1.Text / 6)

        L3Tir2.Text = Int((tempo_netto - 20) * numerojumpers * tempopunto / (serie_gara * (rapiditypunto + 3)))

        L3Squ2.Text = Math.Ceiling(L3Tir2.Text / 6)

        L3Tir3.Text = Int((tempo_netto - 20) * numerojumpers * tempopunto / (serie_gara * (rapiditypunto + 2)))

        L3Squ3.Text = Math.Ceiling(L3Tir3.Text / 6)

        L3Tir4.Text = Int((tempo_netto - 20) * numerojumpers * tempopunto / (serie_gara * (rapiditypunto + 1)))

        L3Squ4.Text = Math.Ceiling(L3Tir4.Text / 6)

        ' Row L3 uses net time less 20. In the middle column 235 × 50 / 200 = 58.75, giving 58
        ' shooters and 10 squads.
        L3Tir5.Text = Int((tempo_netto - 20) * numerojumpers * tempopunto / (serie_gara * rapiditypunto))

        L3Squ5.Text = Math.Ceiling(L3Tir5.Text / 6)

        ' 250 minutes split into 4 hours and 10 minutes, giving 12 h 55 min. No carry is needed,
        ' so L3 ends at 12:55.
        tempopartenza = tempo_disponibile - 20
        minuti2 = 0

        Do Until tempopartenza < 60

            minuti2 += 1

            tempopartenza -= 60

        Loop

        orainizio = Val(_stringa_aggiuntiva_mask9) + Val(_stringa_aggiuntiva_mask5) + minuti2
        minutipartenza = Val(_stringa_aggiuntiva_mask8) + Val(_stringa_aggiuntiva_mask4) + tempopartenza
        tempocompleto = ""

        Do Until minutipartenza < 60

            orainizio += 1

            minutipartenza -= 60

        Loop

        If orainizio > 24 Then

            tempocompleto = "???"
        Else

            If minutipartenza < 10 Then
                tempocompleto = orainizio & ":0" & minutipartenza

            Else

                tempocompleto = orainizio & ":" & minutipartenza
            End If

        End If
        stringatotale = ""
        stringatotale = _stringa_aggiuntiva_mask9 & ":" & _stringa_aggiuntiva_mask8 & " / " & tempocompleto

        Label37.Text = "- - - - - - - - - - - - - - - - - - - - - - -   " & stringatotale & "   - - - - - - - - - - - - - - - - - - - - - - -"

        '__________________________________________________________________________________________________________________________________________

        L3Tir6.Text = Int((tempo_netto - 20) * numerojumpers * tempopunto / (serie_gara * (rapiditypunto - 1)))

        L3Squ6.Text = Math.Ceiling(L3Tir6.Text / 6)

        L3Tir7.Text = Int((tempo_netto - 20) * numerojumpers * tempopunto / (serie_gara * (rapiditypunto - 2)))

        L3Squ7.Text = Math.Ceiling(L3Tir7.Text / 6)

        L3Tir8.Text = Int((tempo_netto - 20) * numerojumpers * tempopunto / (serie_gara * (rapiditypunto - 3)))

        L3Squ8.Text = Math.Ceiling(L3Tir8.Text / 6)

        L3Tir9.Text = Int((tempo_netto - 20) * numerojumpers * tempopunto / (serie_gara * (rapiditypunto - 4)))

        L3Squ9.Text = Math.Ceiling(L3Tir9.Text / 6)

        '____________________________________________________________________________________________________________________________________________

        'plancia
        L4Tir1.Text = Int(tempo_netto * numerojumpers * tempopunto / (serie_gara * (rapiditypunto + 4)))

        ' Row L4 uses net time with no offset. Column 1 gives 255 × 50 / 300 = 42.5, so 42
        ' shooters and 7 squads.
        L4Squ1.Text = Math.Ceiling(L4Tir1.Text / 6)

        L4Tir2.Text = Int(tempo_netto * numerojumpers * tempopunto / (serie_gara * (rapiditypunto + 3)))

        L4Squ2.Text = Math.Ceiling(L4Tir2.Text / 6)

        L4Tir3.Text = Int(tempo_netto * numerojumpers * tempopunto / (serie_gara * (rapiditypunto + 2)))

        L4Squ3.Text = Math.Ceiling(L4Tir3.Text / 6)

        L4Tir4.Text = Int(tempo_netto * numerojumpers * tempopunto / (serie_gara * (rapiditypunto + 1)))

        L4Squ4.Text = Math.Ceiling(L4Tir4.Text / 6)

        ' This cell skips the formula and shows whatever _stringa_aggiuntiva_mask7 holds, even
        ' where net time and rate would give another count.
        L4Tir5.Text = _stringa_aggiuntiva_mask7  ''fisso al tempo di gara

        ' Unlike the other squad cells, this one divides mask7 itself rather than the label text.
        ' For example, 40 gives 40 / 6 = 6.67, rounded up to 7 squads.
        L4Squ5.Text = Math.Ceiling(_stringa_aggiuntiva_mask7 / 6)


        ' The base row needs no hour-splitting loop, because mask2 and mask3 are already hours and
        ' minutes and are added directly. Example: 8 + 0 + 4 hours and 30 + 15 + 30 = 75 minutes,
        ' carried to 13:15.
        orainizio = Val(_stringa_aggiuntiva_mask9) + Val(_stringa_aggiuntiva_mask5) + Val(_stringa_aggiuntiva_mask2)


        minutipartenza = Val(_stringa_aggiuntiva_mask8) + Val(_stringa_aggiuntiva_mask4) + Val(_stringa_aggiuntiva_mask3)
        tempocompleto = ""

        Do Until minutipartenza < 60

            orainizio += 1

            minutipartenza -= 60

        Loop

        If orainizio > 24 Then

            tempocompleto = "???"
        Else

            If minutipartenza < 10 Then
                tempocompleto = orainizio & ":0" & minutipartenza

            Else

                tempocompleto = orainizio & ":" & minutipartenza
            End If

        End If
        stringatotale = ""
        stringatotale = _stringa_aggiuntiva_mask9 & ":" & _stringa_aggiuntiva_mask8 & " / " & tempocompleto

        Label38.Text = "- - - - - - - - - - - - - - - - - - - - - - -   " & stringatotale & "   - - - - - - - - - - - - - - - - - - - - - - -"
        '___________________________________________________________________________________________________________________________________

        L4Tir6.Text = Int(tempo_netto * numerojumpers * tempopunto / (serie_gara * (rapiditypunto - 1)))

        ' Column 6 divides by rate − 1: 255 × 50 / 175 = 72.86, so 72 shooters and exactly 12
        ' squads.
        L4Squ6.Text = Math.Ceiling(L4Tir6.Text / 6)

        L4Tir7.Text = Int(tempo_netto * numerojumpers * tempopunto / (serie_gara * (rapiditypunto - 2)))

        L4Squ7.Text = Math.Ceiling(L4Tir7.Text / 6)

        L4Tir8.Text = Int(tempo_netto * numerojumpers * tempopunto / (serie_gara * (rapiditypunto - 3)))

        L4Squ8.Text = Math.Ceiling(L4Tir8.Text / 6)

        L4Tir9.Text = Int(tempo_netto * numerojumpers * tempopunto / (serie_gara * (rapiditypunto - 4)))

        L4Squ9.Text = Math.Ceiling(L4Tir9.Text / 6)


        '__________________________________________________________________________________________________________________

        L5Tir1.Text = Int((tempo_netto + 20) * numerojumpers * tempopunto / (serie_gara * (rapiditypunto + 4)))

        ' Row L5 adds 20 minutes to net time. Column 1 gives 275 × 50 / 300 = 45.83, so 45
        ' shooters, and 45 / 6 = 7.5 rounds up to 8 squads.
        L5Squ1.Text = Math.Ceiling(L5Tir1.Text / 6)

        L5Tir2.Text = Int((tempo_netto + 20) * numerojumpers * tempopunto / (serie_gara * (rapiditypunto + 3)))

        L5Squ2.Text = Math.Ceiling(L5Tir2.Text / 6)

        L5Tir3.Text = Int((tempo_netto + 20) * numerojumpers * tempopunto / (serie_gara * (rapiditypunto + 2)))

        L5Squ3.Text = Math.Ceiling(L5Tir3.Text / 6)

        L5Tir4.Text = Int((tempo_netto + 20) * numerojumpers * tempopunto / (serie_gara * (rapiditypunto + 1)))

        L5Squ4.Text = Math.Ceiling(L5Tir4.Text / 6)

        L5Tir5.Text = Int((tempo_netto + 20) * numerojumpers * tempopunto / (serie_gara * rapiditypunto))

        L5Squ5.Text = Math.Ceiling(L5Tir5.Text / 6)

        ' From this row on the offset is added, so the split starts above available time. 290
        ' minutes gives 4 hours and 50, then 12 h 95 min, carried to 13:35.
        tempopartenza = tempo_disponibile + 20
        minuti2 = 0

        Do Until tempopartenza < 60

            minuti2 += 1

            tempopartenza -= 60

        Loop

        orainizio = Val(_stringa_aggiuntiva_mask9) + Val(_stringa_aggiuntiva_mask5) + minuti2
        minutipartenza = Val(_stringa_aggiuntiva_mask8) + Val(_stringa_aggiuntiva_mask4) + tempopartenza
        tempocompleto = ""

        Do Until minutipartenza < 60

            orainizio += 1

            minutipartenza -= 60

        Loop

        If orainizio > 24 Then

            tempocompleto = "???"
        Else

            If minutipartenza < 10 Then
                tempocompleto = orainizio & ":0" & minutipartenza

            Else

                tempocompleto = orainizio & ":" & minutipartenza
            End If

        End If
        stringatotale = ""
        stringatotale = _stringa_aggiuntiva_mask9 & ":" & _stringa_aggiuntiva_mask8 & " / " & tempocompleto

        Label39.Text = "- - - - - - - - - - - - - - - - - - - - - - -   " & stringatotale & "   - - - - - - - - - - - - - - - - - - - - - - -"

        '__________________________________________________________________________________________________________________________

        L5Tir6.Text = Int((tempo_netto + 20) * numerojumpers * tempopunto / (serie_gara * (rapiditypunto - 1)))

        L5Squ6.Text = Math.Ceiling(L5Tir6.Text / 6)

        L5Tir7.Text = Int((tempo_netto + 20) * numerojumpers * tempopunto / (serie_gara * (rapiditypunto - 2)))

        L5Squ7.Text = Math.Ceiling(L5Tir7.Text / 6)

        L5Tir8.Text = Int((tempo_netto + 20) * numerojumpers * tempopunto / (serie_gara * (rapiditypunto - 3)))

        L5Squ8.Text = Math.Ceiling(L5Tir8.Text / 6)

        L5Tir9.Text = Int((tempo_netto + 20) * numerojumpers * tempopunto / (serie_gara * (rapiditypunto - 4)))

        L5Squ9.Text = Math.Ceiling(L5Tir9.Text / 6)

        '_____________________________________________________________________________________________________________________

        L6Tir1.Text = Int((tempo_netto + 40) * numerojumpers * tempopunto / (serie_gara * (rapiditypunto + 4)))

        L6Squ1.Text = Math.Ceiling(L6Tir1.Text / 6)

        L6Tir2.Text = Int((tempo_netto + 40) * numerojumpers * tempopunto / (serie_gara * (rapiditypunto + 3)))

        L6Squ2.Text = Math.Ceiling(L6Tir2.Text / 6)

        L6Tir3.Text = Int((tempo_netto + 40) * numerojumpers * tempopunto / (serie_gara * (rapiditypunto + 2)))

        L6Squ3.Text = Math.Ceiling(L6Tir3.Text / 6)

        L6Tir4.Text = Int((tempo_netto + 40) * numerojumpers * tempopunto / (serie_gara * (rapiditypunto + 1)))

        L6Squ4.Text = Math.Ceiling(L6Tir4.Text / 6)

        L6Tir5.Text = Int((tempo_netto + 40) * numerojumpers * tempopunto / (serie_gara * rapiditypunto))

        L6Squ5.Text = Math.Ceiling(L6Tir5.Text / 6)

        ' 310 minutes gives 5 hours and 10 minutes, then 13 h 55 min with no carry, so L6 reads
        ' 13:55.
        tempopartenza = tempo_disponibile + 40
        minuti2 = 0

        Do Until tempopartenza < 60

            minuti2 += 1

            tempopartenza -= 60

        Loop

        orainizio = Val(_stringa_aggiuntiva_mask9) + Val(_stringa_aggiuntiva_mask5) + minuti2
        minutipartenza = Val(_stringa_aggiuntiva_mask8) + Val(_stringa_aggiuntiva_mask4) + tempopartenza
        tempocompleto = ""

        Do Until minutipartenza < 60

            orainizio += 1

            minutipartenza -= 60

        Loop

        ' Later rows reach the ??? case first. A 20:00 start with pair 0:15 and 310 minutes
        ' reaches 25 h 25 min, so no time is printed.
        If orainizio > 24 Then

            tempocompleto = "???"
        Else

            If minutipartenza < 10 Then
                tempocompleto = orainizio & ":0" & minutipartenza

            Else

                tempocompleto = orainizio & ":" & minutipartenza
            End If

        End If
        stringatotale = ""
        stringatotale = _stringa_aggiuntiva_mask9 & ":" & _stringa_aggiuntiva_mask8 & " / " & tempocompleto

        Label40.Text = "- - - - - - - - - - - - - - - - - - - - - - -   " & stringatotale & "   - - - - - - - - - - - - - - - - - - - - - - -"

        '_______________________________________________________________________________________________________________________

        L6Tir6.Text = Int((tempo_netto + 40) * numerojumpers * tempopunto / (serie_gara * (rapiditypunto - 1)))

        ' Row L6, column 6: 295 × 50 / 175 = 84.29, giving 84 shooters and exactly 14 squads,
        ' since 84 / 6 leaves no remainder.
        L6Squ6.Text = Math.Ceiling(L6Tir6.Text / 6)

        L6Tir7.Text = Int((tempo_netto + 40) * numerojumpers * tempopunto / (serie_gara * (rapiditypunto - 2)))

        L6Squ7.Text = Math.Ceiling(L6Tir7.Text / 6)

        L6Tir8.Text = Int((tempo_netto + 40) * numerojumpers * tempopunto / (serie_gara * (rapiditypunto - 3)))

        L6Squ8.Text = Math.Ceiling(L6Tir8.Text / 6)

        L6Tir9.Text = Int((tempo_netto + 40) * numerojumpers * tempopunto / (serie_gara * (rapiditypunto - 4)))

        L6Squ9.Text = Math.Ceiling(L6Tir9.Text / 6)

        '_____________________________________________________________________________________________________________________-

        L7Tir1.Text = Int((tempo_netto + 60) * numerojumpers * tempopunto / (serie_gara * (rapiditypunto + 4)))

        ' Row L7 adds 60 minutes, the largest numerator. Column 1 gives 315 × 50 / 300 = 52.5, so
        ' 52 shooters and 9 squads.
        L7Squ1.Text = Math.Ceiling(L7Tir1.Text / 6)

        L7Tir2.Text = Int((tempo_netto + 60) * numerojumpers * tempopunto / (serie_gara * (rapiditypunto + 3)))

        L7Squ2.Text = Math.Ceiling(L7Tir2.Text / 6)

        L7Tir3.Text = Int((tempo_netto + 60) * numerojumpers * tempopunto / (serie_gara * (rapiditypunto + 2)))

        L7Squ3.Text = Math.Ceiling(L7Tir3.Text / 6)

        L7Tir4.Text = Int((tempo_netto + 60) * numerojumpers * tempopunto / (serie_gara * (rapiditypunto + 1)))

        L7Squ4.Text = Math.Ceiling(L7Tir4.Text / 6)

        L7Tir5.Text = Int((tempo_netto + 60) * numerojumpers * tempopunto / (serie_gara * rapiditypunto))

        L7Squ5.Text = Math.Ceiling(L7Tir5.Text / 6)

        ' 330 minutes gives 5 hours and 30 minutes, then 13 h 75 min, carried to 14:15. That is 20
        ' minutes after L6, matching each row step.
        tempopartenza = tempo_disponibile + 60
        minuti2 = 0

        Do Until tempopartenza < 60

            minuti2 += 1

            tempopartenza -= 60

        Loop

        orainizio = Val(_stringa_aggiuntiva_mask9) + Val(_stringa_aggiuntiva_mask5) + minuti2
        minutipartenza = Val(_stringa_aggiuntiva_mask8) + Val(_stringa_aggiuntiva_mask4) + tempopartenza
        tempocompleto = ""

        Do Until minutipartenza < 60

            orainizio += 1

            minutipartenza -= 60

        Loop

        If orainizio > 24 Then

            tempocompleto = "???"
        Else

            If minutipartenza < 10 Then
                tempocompleto = orainizio & ":0" & minutipartenza

            Else

                tempocompleto = orainizio & ":" & minutipartenza
            End If

        End If
        stringatotale = ""
        stringatotale = _stringa_aggiuntiva_mask9 & ":" & _stringa_aggiuntiva_mask8 & " / " & tempocompleto

        ' With the example inputs the seven time lines run from 12:15 to 14:15 in 20-minute steps;
        ' Label41 holds the last one.
        Label41.Text = "- - - - - - - - - - - - - - - - - - - - - - -   " & stringatotale & "   - - - - - - - - - - - - - - - - - - - - - - -"

        L7Tir6.Text = Int((tempo_netto + 60) * numerojumpers * tempopunto / (serie_gara * (rapiditypunto - 1)))

        L7Squ6.Text = Math.Ceiling(L7Tir6.Text / 6)

        L7Tir7.Text = Int((tempo_netto + 60) * numerojumpers * tempopunto / (serie_gara * (rapiditypunto - 2)))

        L7Squ7.Text = Math.Ceiling(L7Tir7.Text / 6)

        L7Tir8.Text = Int((tempo_netto + 60) * numerojumpers * tempopunto / (serie_gara * (rapiditypunto - 3)))

        L7Squ8.Text = Math.Ceiling(L7Tir8.Text / 6)

        ' When all divisors are positive, this cell pairs the largest numerator with the smallest
        ' divisor and holds the grid's highest count: 315 × 50 / 100 = 157.5, giving 157 shooters
        ' and 27 squads.
        L7Tir9.Text = Int((tempo_netto + 60) * numerojumpers * tempopunto / (serie_gara * (rapiditypunto - 4)))

        L7Squ9.Text = Math.Ceiling(L7Tir9.Text / 6)

    End Sub

End Class
