''' <summary>
''' Breaks one exported sequence record into 25 numbered slots and hands each slot's data to the
''' matching Piattello1 through Piattello25 object through its aggiorna_piattello method. Slot n
''' reads from sequenza_generica by fixed position: one character at position n when tipo_disciplina
''' is 1, otherwise two characters starting at 2n-1. Its machine field is always the four characters
''' of macchine_generica starting at 4n-3. One sequenza_piattello instance carries the data for
''' every slot. Its discipline fields are set once, and its two per-slot fields are overwritten
''' before each call, so the slots are filled strictly in order from 1 to 25.
''' </summary>
Public Class C_Piattelli
    ''' <summary>
    ''' Needs no return value and does no validation. Field widths come only from the hard-coded Mid
    ''' offsets, so a full record needs 25 sequence characters for discipline 1, 50 for any other
    ''' discipline, and 100 machine characters. Mid counts from 1 and clips, so a short string gives
    ''' a shorter slot value and a start past the end gives an empty string, not an error.
    ''' </summary>
    Public Sub aggiorna_piattelli(ByVal stringa_piattelli_esport As sequenza_piattelli)
        ' A single scratch object is reused for all 25 slots instead of building one per slot.
        ' Only piattello_generico and macchina_generica change between calls.
        Dim piatt_appoggio As New sequenza_piattello

        ' The discipline code and abbreviation are copied once here and stay the same in every
        ' aggiorna_piattello call below.
        piatt_appoggio.tipo_disciplina_piattello = stringa_piattelli_esport.tipo_disciplina
        piatt_appoggio.abbreviazione_disciplina_piattello = stringa_piattelli_esport.abbreviazione_disciplina
        ' The discipline test picks the width of each slot's code: 1 character when
        ' tipo_disciplina is 1, 2 characters for any other value, including 0.
        If stringa_piattelli_esport.tipo_disciplina = 1 Then
            piatt_appoggio.piattello_generico = Mid(stringa_piattelli_esport.sequenza_generica, 1, 1)
        Else
            ' In two-character mode, slot 1 takes characters 1 and 2. For example, "0A1B..." gives
            ' "0A" to slot 1 and "1B" to slot 2.
            piatt_appoggio.piattello_generico = Mid(stringa_piattelli_esport.sequenza_generica, 1, 2)
        End If
        ' Each slot's machine field is a fixed 4-character block: slot 1 gets characters 1 to 4,
        ' slot 2 gets 5 to 8, and so on by steps of 4.
        piatt_appoggio.macchina_generica = Mid(stringa_piattelli_esport.macchine_generica, 1, 4)
        ' The scratch object is passed only after both per-slot fields for slot 1 are set. The
        ' next block then overwrites those fields for slot 2.
        Piattello1.aggiorna_piattello(piatt_appoggio)

        If stringa_piattelli_esport.tipo_disciplina = 1 Then
            piatt_appoggio.piattello_generico = Mid(stringa_piattelli_esport.sequenza_generica, 2, 1)
        Else
            ' Two-character starts move by 2 per slot (1, 3, 5, ...), while one-character starts
            ' move by 1. Changing one formula without the other would misalign every slot after
            ' this one.
            piatt_appoggio.piattello_generico = Mid(stringa_piattelli_esport.sequenza_generica, 3, 2)
        End If
        ' Slot 2 starts at 4*2-3 = 5. If macchine_generica holds only 6 characters, Mid returns
        ' just characters 5 and 6 here.
        piatt_appoggio.macchina_generica = Mid(stringa_piattelli_esport.macchine_generica, 5, 4)
        Piattello2.aggiorna_piattello(piatt_appoggio)

        If stringa_piattelli_esport.tipo_disciplina = 1 Then
            piatt_appoggio.piattello_generico = Mid(stringa_piattelli_esport.sequenza_generica, 3, 1)
        Else
            piatt_appoggio.piattello_generico = Mid(stringa_piattelli_esport.sequenza_generica, 5, 2)
        End If
        piatt_appoggio.macchina_generica = Mid(stringa_piattelli_esport.macchine_generica, 9, 4)
        Piattello3.aggiorna_piattello(piatt_appoggio)

        If stringa_piattelli_esport.tipo_disciplina = 1 Then
            piatt_appoggio.piattello_generico = Mid(stringa_piattelli_esport.sequenza_generica, 4, 1)
        Else
            piatt_appoggio.piattello_generico = Mid(stringa_piattelli_esport.sequenza_generica, 7, 2)
        End If
        piatt_appoggio.macchina_generica = Mid(stringa_piattelli_esport.macchine_generica, 13, 4)
        Piattello4.aggiorna_piattello(piatt_appoggio)

        ' Slot 5 checked against the formulas: one-character mode reads position 5, and
        ' two-character mode reads 2*5-1 = 9 for characters 9 and 10.
        If stringa_piattelli_esport.tipo_disciplina = 1 Then
            piatt_appoggio.piattello_generico = Mid(stringa_piattelli_esport.sequenza_generica, 5, 1)
        Else
            piatt_appoggio.piattello_generico = Mid(stringa_piattelli_esport.sequenza_generica, 9, 2)
        End If
        ' Slot 5 machine block: 4*5-3 = 17, so characters 17 to 20.
        piatt_appoggio.macchina_generica = Mid(stringa_piattelli_esport.macchine_generica, 17, 4)
        Piattello5.aggiorna_piattello(piatt_appoggio)

        If stringa_piattelli_esport.tipo_disciplina = 1 Then
            piatt_appoggio.piattello_generico = Mid(stringa_piattelli_esport.sequenza_generica, 6, 1)
        Else
            piatt_appoggio.piattello_generico = Mid(stringa_piattelli_esport.sequenza_generica, 11, 2)
        End If
        piatt_appoggio.macchina_generica = Mid(stringa_piattelli_esport.macchine_generica, 21, 4)
        Piattello6.aggiorna_piattello(piatt_appoggio)

        If stringa_piattelli_esport.tipo_disciplina = 1 Then
            piatt_appoggio.piattello_generico = Mid(stringa_piattelli_esport.sequenza_generica, 7, 1)
        Else
            piatt_appoggio.piattello_generico = Mid(stringa_piattelli_esport.sequenza_generica, 13, 2)
        End If
        piatt_appoggio.macchina_generica = Mid(stringa_piattelli_esport.macchine_generica, 25, 4)
        Piattello7.aggiorna_piattello(piatt_appoggio)

        If stringa_piattelli_esport.tipo_disciplina = 1 Then
            piatt_appoggio.piattello_generico = Mid(stringa_piattelli_esport.sequenza_generica, 8, 1)
        Else
            piatt_appoggio.piattello_generico = Mid(stringa_piattelli_esport.sequenza_generica, 15, 2)
        End If
        piatt_appoggio.macchina_generica = Mid(stringa_piattelli_esport.macchine_generica, 29, 4)
        Piattello8.aggiorna_piattello(piatt_appoggio)

        If stringa_piattelli_esport.tipo_disciplina = 1 Then
            piatt_appoggio.piattello_generico = Mid(stringa_piattelli_esport.sequenza_generica, 9, 1)
        Else
            piatt_appoggio.piattello_generico = Mid(stringa_piattelli_esport.sequenza_generica, 17, 2)
        End If
        piatt_appoggio.macchina_generica = Mid(stringa_piattelli_esport.macchine_generica, 33, 4)
        Piattello9.aggiorna_piattello(piatt_appoggio)

        If stringa_piattelli_esport.tipo_disciplina = 1 Then
            piatt_appoggio.piattello_generico = Mid(stringa_piattelli_esport.sequenza_generica, 10, 1)

        Else
            ' Slot 10 in two-character mode starts at 2*10-1 = 19 and takes characters 19 and 20.
            ' In one-character mode it reads position 10 alone.
            piatt_appoggio.piattello_generico = Mid(stringa_piattelli_esport.sequenza_generica, 19, 2)
        End If
        ' Slot 10 machine block starts at 4*10-3 = 37 and covers 37 to 40.
        piatt_appoggio.macchina_generica = Mid(stringa_piattelli_esport.macchine_generica, 37, 4)
        Piattello10.aggiorna_piattello(piatt_appoggio)

        If stringa_piattelli_esport.tipo_disciplina = 1 Then
            piatt_appoggio.piattello_generico = Mid(stringa_piattelli_esport.sequenza_generica, 11, 1)
        Else
            piatt_appoggio.piattello_generico = Mid(stringa_piattelli_esport.sequenza_generica, 21, 2)
        End If
        piatt_appoggio.macchina_generica = Mid(stringa_piattelli_esport.macchine_generica, 41, 4)
        Piattello11.aggiorna_piattello(piatt_appoggio)

        If stringa_piattelli_esport.tipo_disciplina = 1 Then
            piatt_appoggio.piattello_generico = Mid(stringa_piattelli_esport.sequenza_generica, 12, 1)
        Else
            piatt_appoggio.piattello_generico = Mid(stringa_piattelli_esport.sequenza_generica, 23, 2)
        End If
        piatt_appoggio.macchina_generica = Mid(stringa_piattelli_esport.macchine_generica, 45, 4)
        Piattello12.aggiorna_piattello(piatt_appoggio)


        ' From slot 13 on, one-character mode reads past position 12. A 12-character sequence
        ' string therefore leaves slots 13 to 25 with an empty code.
        If stringa_piattelli_esport.tipo_disciplina = 1 Then
            piatt_appoggio.piattello_generico = Mid(stringa_piattelli_esport.sequenza_generica, 13, 1)
        Else
            piatt_appoggio.piattello_generico = Mid(stringa_piattelli_esport.sequenza_generica, 25, 2)
        End If
        ' Slot 13 machine block: 4*13-3 = 49, covering 49 to 52.
        piatt_appoggio.macchina_generica = Mid(stringa_piattelli_esport.macchine_generica, 49, 4)
        Piattello13.aggiorna_piattello(piatt_appoggio)

        If stringa_piattelli_esport.tipo_disciplina = 1 Then
            piatt_appoggio.piattello_generico = Mid(stringa_piattelli_esport.sequenza_generica, 14, 1)
        Else
            piatt_appoggio.piattello_generico = Mid(stringa_piattelli_esport.sequenza_generica, 27, 2)
        End If
        piatt_appoggio.macchina_generica = Mid(stringa_piattelli_esport.macchine_generica, 53, 4)
        Piattello14.aggiorna_piattello(piatt_appoggio)

        If stringa_piattelli_esport.tipo_disciplina = 1 Then
            piatt_appoggio.piattello_generico = Mid(stringa_piattelli_esport.sequenza_generica, 15, 1)
        Else
            piatt_appoggio.piattello_generico = Mid(stringa_piattelli_esport.sequenza_generica, 29, 2)
        End If
        piatt_appoggio.macchina_generica = Mid(stringa_piattelli_esport.macchine_generica, 57, 4)
        Piattello15.aggiorna_piattello(piatt_appoggio)

        If stringa_piattelli_esport.tipo_disciplina = 1 Then
            piatt_appoggio.piattello_generico = Mid(stringa_piattelli_esport.sequenza_generica, 16, 1)
        Else
            ' Slot 16 two-character start is 31. A 30-character sequence in this mode fills slots
            ' 1 to 15 and gives an empty string from here on.
            piatt_appoggio.piattello_generico = Mid(stringa_piattelli_esport.sequenza_generica, 31, 2)
        End If
        piatt_appoggio.macchina_generica = Mid(stringa_piattelli_esport.macchine_generica, 61, 4)
        Piattello16.aggiorna_piattello(piatt_appoggio)

        If stringa_piattelli_esport.tipo_disciplina = 1 Then
            piatt_appoggio.piattello_generico = Mid(stringa_piattelli_esport.sequenza_generica, 17, 1)
        Else
            piatt_appoggio.piattello_generico = Mid(stringa_piattelli_esport.sequenza_generica, 33, 2)
        End If
        piatt_appoggio.macchina_generica = Mid(stringa_piattelli_esport.macchine_generica, 65, 4)
        Piattello17.aggiorna_piattello(piatt_appoggio)

        If stringa_piattelli_esport.tipo_disciplina = 1 Then
            piatt_appoggio.piattello_generico = Mid(stringa_piattelli_esport.sequenza_generica, 18, 1)
        Else
            piatt_appoggio.piattello_generico = Mid(stringa_piattelli_esport.sequenza_generica, 35, 2)
        End If
        piatt_appoggio.macchina_generica = Mid(stringa_piattelli_esport.macchine_generica, 69, 4)
        Piattello18.aggiorna_piattello(piatt_appoggio)

        If stringa_piattelli_esport.tipo_disciplina = 1 Then
            piatt_appoggio.piattello_generico = Mid(stringa_piattelli_esport.sequenza_generica, 19, 1)
        Else
            piatt_appoggio.piattello_generico = Mid(stringa_piattelli_esport.sequenza_generica, 37, 2)
        End If
        piatt_appoggio.macchina_generica = Mid(stringa_piattelli_esport.macchine_generica, 73, 4)
        Piattello19.aggiorna_piattello(piatt_appoggio)

        If stringa_piattelli_esport.tipo_disciplina = 1 Then
            piatt_appoggio.piattello_generico = Mid(stringa_piattelli_esport.sequenza_generica, 20, 1)
        Else
            piatt_appoggio.piattello_generico = Mid(stringa_piattelli_esport.sequenza_generica, 39, 2)
        End If
        piatt_appoggio.macchina_generica = Mid(stringa_piattelli_esport.macchine_generica, 77, 4)
        Piattello20.aggiorna_piattello(piatt_appoggio)

        If stringa_piattelli_esport.tipo_disciplina = 1 Then
            piatt_appoggio.piattello_generico = Mid(stringa_piattelli_esport.sequenza_generica, 21, 1)
        Else
            ' Slot 21 reads characters 41 and 42 in two-character mode, or position 21 in
            ' one-character mode.
            piatt_appoggio.piattello_generico = Mid(stringa_piattelli_esport.sequenza_generica, 41, 2)
        End If
        ' Slot 21 machine block: 4*21-3 = 81, covering 81 to 84.
        piatt_appoggio.macchina_generica = Mid(stringa_piattelli_esport.macchine_generica, 81, 4)
        Piattello21.aggiorna_piattello(piatt_appoggio)

        If stringa_piattelli_esport.tipo_disciplina = 1 Then
            piatt_appoggio.piattello_generico = Mid(stringa_piattelli_esport.sequenza_generica, 22, 1)
        Else
            piatt_appoggio.piattello_generico = Mid(stringa_piattelli_esport.sequenza_generica, 43, 2)
        End If
        piatt_appoggio.macchina_generica = Mid(stringa_piattelli_esport.macchine_generica, 85, 4)
        Piattello22.aggiorna_piattello(piatt_appoggio)

        If stringa_piattelli_esport.tipo_disciplina = 1 Then
            piatt_appoggio.piattello_generico = Mid(stringa_piattelli_esport.sequenza_generica, 23, 1)
        Else
            piatt_appoggio.piattello_generico = Mid(stringa_piattelli_esport.sequenza_generica, 45, 2)
        End If
        piatt_appoggio.macchina_generica = Mid(stringa_piattelli_esport.macchine_generica, 89, 4)
        Piattello23.aggiorna_piattello(piatt_appoggio)

        If stringa_piattelli_esport.tipo_disciplina = 1 Then
            piatt_appoggio.piattello_generico = Mid(stringa_piattelli_esport.sequenza_generica, 24, 1)
        Else
            piatt_appoggio.piattello_generico = Mid(stringa_piattelli_esport.sequenza_generica, 47, 2)
        End If
        piatt_appoggio.macchina_generica = Mid(stringa_piattelli_esport.macchine_generica, 93, 4)
        Piattello24.aggiorna_piattello(piatt_appoggio)

        If stringa_piattelli_esport.tipo_disciplina = 1 Then
            piatt_appoggio.piattello_generico = Mid(stringa_piattelli_esport.sequenza_generica, 25, 1)
        Else
            ' The last slot's two-character code is characters 49 and 50, so a 50-character string
            ' is exactly full in this mode. Any characters beyond position 50, or beyond 25 in
            ' one-character mode, are ignored.
            piatt_appoggio.piattello_generico = Mid(stringa_piattelli_esport.sequenza_generica, 49, 2)
        End If
        ' The final machine block covers characters 97 to 100. Anything after position 100 in
        ' macchine_generica is never read.
        piatt_appoggio.macchina_generica = Mid(stringa_piattelli_esport.macchine_generica, 97, 4)
        ' Slot 25 is the last one filled. No loop or count drives the slots, so adding or removing
        ' a Piattello object means adding or removing a block like this one with offsets that
        ' follow the same formulas.
        Piattello25.aggiorna_piattello(piatt_appoggio)

    End Sub
End Class
