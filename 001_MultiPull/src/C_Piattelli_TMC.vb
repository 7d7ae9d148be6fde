''' <summary>
''' Splits one packed sequence string into 25 per-plate codes and passes each, in order, to the
''' matching object from Piattello1_TMC through Piattello25_TMC via aggiorna_piattello_TMC. One
''' sequenza_piattello_TMC instance is created, given the input's discipline type once, and then
''' only its piattello_generico field changes between calls. The discipline type sets the slot
''' width: 1 means one character per plate, and any other value means two. The input is therefore
''' read left to right in fixed slots: 25 characters for type 1 and 50 for the others.
''' </summary>
Public Class C_Piattelli_TMC
    Public Sub aggiorna_piattelli_TMC(ByVal stringa_piattelli_esport As sequenza_piattelli_TMC)
        ' The same instance is reused for all 25 calls. tipo_disciplina_piattello is assigned only
        ' here, so every plate receives the input's discipline type unchanged.
        Dim piattello_sequenza As New sequenza_piattello_TMC
        piattello_sequenza.tipo_disciplina_piattello = stringa_piattelli_esport.tipo_disciplina

        ' The width rule is repeated in each block. With type 1, plate n reads position n. Any
        ' other type, including 0 or values above 2, gives plate n two characters starting at
        ' 2n-1, so plate 1 reads positions 1-2.
        If stringa_piattelli_esport.tipo_disciplina = 1 Then
            ' Mid is 1-based, so start 1 is the first character. If the string is empty or too
            ' short, Mid returns what is left or an empty string rather than raising.
            piattello_sequenza.piattello_generico = Mid(stringa_piattelli_esport.sequenza_generica, 1, 1)
        Else
            piattello_sequenza.piattello_generico = Mid(stringa_piattelli_esport.sequenza_generica, 1, 2)
        End If
        ' Each call sees the field as it is at call time. The next block overwrites
        ' piattello_generico before Piattello2_TMC is called, so each assignment must stay
        ' directly before its own call.
        Piattello1_TMC.aggiorna_piattello_TMC(piattello_sequenza)
        If stringa_piattelli_esport.tipo_disciplina = 1 Then
            piattello_sequenza.piattello_generico = Mid(stringa_piattelli_esport.sequenza_generica, 2, 1)
        Else
            ' This is plate 2's two-character slot: start 3 = 2*2-1, covering positions 3-4. For
            ' example, with "0A0B0C..." plate 2 gets "0B".
            piattello_sequenza.piattello_generico = Mid(stringa_piattelli_esport.sequenza_generica, 3, 2)
        End If
        Piattello2_TMC.aggiorna_piattello_TMC(piattello_sequenza)
        If stringa_piattelli_esport.tipo_disciplina = 1 Then
            piattello_sequenza.piattello_generico = Mid(stringa_piattelli_esport.sequenza_generica, 3, 1)
        Else
            piattello_sequenza.piattello_generico = Mid(stringa_piattelli_esport.sequenza_generica, 5, 2)
        End If
        Piattello3_TMC.aggiorna_piattello_TMC(piattello_sequenza)
        If stringa_piattelli_esport.tipo_disciplina = 1 Then
            piattello_sequenza.piattello_generico = Mid(stringa_piattelli_esport.sequenza_generica, 4, 1)
        Else
            ' Plate 4 starts at 7 = 2*4-1, covering positions 7-8. Under type 1 it reads only
            ' position 4.
            piattello_sequenza.piattello_generico = Mid(stringa_piattelli_esport.sequenza_generica, 7, 2)
        End If
        Piattello4_TMC.aggiorna_piattello_TMC(piattello_sequenza)
        If stringa_piattelli_esport.tipo_disciplina = 1 Then
            piattello_sequenza.piattello_generico = Mid(stringa_piattelli_esport.sequenza_generica, 5, 1)
        Else
            piattello_sequenza.piattello_generico = Mid(stringa_piattelli_esport.sequenza_generica, 9, 2)
        End If
        Piattello5_TMC.aggiorna_piattello_TMC(piattello_sequenza)
        If stringa_piattelli_esport.tipo_disciplina = 1 Then
            piattello_sequenza.piattello_generico = Mid(stringa_piattelli_esport.sequenza_generica, 6, 1)
        Else
            piattello_sequenza.piattello_generico = Mid(stringa_piattelli_esport.sequenza_generica, 11, 2)
        End If
        Piattello6_TMC.aggiorna_piattello_TMC(piattello_sequenza)
        If stringa_piattelli_esport.tipo_disciplina = 1 Then
            piattello_sequenza.piattello_generico = Mid(stringa_piattelli_esport.sequenza_generica, 7, 1)
        Else
            piattello_sequenza.piattello_generico = Mid(stringa_piattelli_esport.sequenza_generica, 13, 2)
        End If
        Piattello7_TMC.aggiorna_piattello_TMC(piattello_sequenza)
        If stringa_piattelli_esport.tipo_disciplina = 1 Then
            piattello_sequenza.piattello_generico = Mid(stringa_piattelli_esport.sequenza_generica, 8, 1)
        Else
            piattello_sequenza.piattello_generico = Mid(stringa_piattelli_esport.sequenza_generica, 15, 2)
        End If
        Piattello8_TMC.aggiorna_piattello_TMC(piattello_sequenza)
        If stringa_piattelli_esport.tipo_disciplina = 1 Then
            piattello_sequenza.piattello_generico = Mid(stringa_piattelli_esport.sequenza_generica, 9, 1)
        Else
            ' A short input gives partial or empty slots. With a type-2 string of 15 characters,
            ' plate 8 (start 15) gets one character, and plates 9 through 25 get empty strings.
            piattello_sequenza.piattello_generico = Mid(stringa_piattelli_esport.sequenza_generica, 17, 2)
        End If
        Piattello9_TMC.aggiorna_piattello_TMC(piattello_sequenza)
        If stringa_piattelli_esport.tipo_disciplina = 1 Then
            piattello_sequenza.piattello_generico = Mid(stringa_piattelli_esport.sequenza_generica, 10, 1)
        Else
            piattello_sequenza.piattello_generico = Mid(stringa_piattelli_esport.sequenza_generica, 19, 2)
        End If
        Piattello10_TMC.aggiorna_piattello_TMC(piattello_sequenza)
        If stringa_piattelli_esport.tipo_disciplina = 1 Then
            piattello_sequenza.piattello_generico = Mid(stringa_piattelli_esport.sequenza_generica, 11, 1)
        Else
            piattello_sequenza.piattello_generico = Mid(stringa_piattelli_esport.sequenza_generica, 21, 2)
        End If
        Piattello11_TMC.aggiorna_piattello_TMC(piattello_sequenza)
        If stringa_piattelli_esport.tipo_disciplina = 1 Then
            piattello_sequenza.piattello_generico = Mid(stringa_piattelli_esport.sequenza_generica, 12, 1)
        Else
            piattello_sequenza.piattello_generico = Mid(stringa_piattelli_esport.sequenza_generica, 23, 2)
        End If
        Piattello12_TMC.aggiorna_piattello_TMC(piattello_sequenza)
        If stringa_piattelli_esport.tipo_disciplina = 1 Then
            piattello_sequenza.piattello_generico = Mid(stringa_piattelli_esport.sequenza_generica, 13, 1)
        Else
            piattello_sequenza.piattello_generico = Mid(stringa_piattelli_esport.sequenza_generica, 25, 2)
        End If
        Piattello13_TMC.aggiorna_piattello_TMC(piattello_sequenza)
        If stringa_piattelli_esport.tipo_disciplina = 1 Then
            piattello_sequenza.piattello_generico = Mid(stringa_piattelli_esport.sequenza_generica, 14, 1)
        Else
            piattello_sequenza.piattello_generico = Mid(stringa_piattelli_esport.sequenza_generica, 27, 2)
        End If
        Piattello14_TMC.aggiorna_piattello_TMC(piattello_sequenza)
        If stringa_piattelli_esport.tipo_disciplina = 1 Then
            piattello_sequenza.piattello_generico = Mid(stringa_piattelli_esport.sequenza_generica, 15, 1)
        Else
            piattello_sequenza.piattello_generico = Mid(stringa_piattelli_esport.sequenza_generica, 29, 2)
        End If
        Piattello15_TMC.aggiorna_piattello_TMC(piattello_sequenza)
        If stringa_piattelli_esport.tipo_disciplina = 1 Then
            piattello_sequenza.piattello_generico = Mid(stringa_piattelli_esport.sequenza_generica, 16, 1)
        Else
            ' Plate 16 uses start 31 = 2*16-1. Every block keeps the same pairing of start n for
            ' type 1 and 2n-1 otherwise. A new plate would need both offsets and its own call.
            piattello_sequenza.piattello_generico = Mid(stringa_piattelli_esport.sequenza_generica, 31, 2)
        End If
        Piattello16_TMC.aggiorna_piattello_TMC(piattello_sequenza)
        If stringa_piattelli_esport.tipo_disciplina = 1 Then
            piattello_sequenza.piattello_generico = Mid(stringa_piattelli_esport.sequenza_generica, 17, 1)
        Else
            piattello_sequenza.piattello_generico = Mid(stringa_piattelli_esport.sequenza_generica, 33, 2)
        End If
        Piattello17_TMC.aggiorna_piattello_TMC(piattello_sequenza)
        If stringa_piattelli_esport.tipo_disciplina = 1 Then
            piattello_sequenza.piattello_generico = Mid(stringa_piattelli_esport.sequenza_generica, 18, 1)
        Else
            piattello_sequenza.piattello_generico = Mid(stringa_piattelli_esport.sequenza_generica, 35, 2)
        End If
        Piattello18_TMC.aggiorna_piattello_TMC(piattello_sequenza)
        If stringa_piattelli_esport.tipo_disciplina = 1 Then
            piattello_sequenza.piattello_generico = Mid(stringa_piattelli_esport.sequenza_generica, 19, 1)
        Else
            piattello_sequenza.piattello_generico = Mid(stringa_piattelli_esport.sequenza_generica, 37, 2)
        End If
        Piattello19_TMC.aggiorna_piattello_TMC(piattello_sequenza)
        If stringa_piattelli_esport.tipo_disciplina = 1 Then
            piattello_sequenza.piattello_generico = Mid(stringa_piattelli_esport.sequenza_generica, 20, 1)
        Else
            piattello_sequenza.piattello_generico = Mid(stringa_piattelli_esport.sequenza_generica, 39, 2)
        End If
        Piattello20_TMC.aggiorna_piattello_TMC(piattello_sequenza)
        If stringa_piattelli_esport.tipo_disciplina = 1 Then
            piattello_sequenza.piattello_generico = Mid(stringa_piattelli_esport.sequenza_generica, 21, 1)
        Else
            piattello_sequenza.piattello_generico = Mid(stringa_piattelli_esport.sequenza_generica, 41, 2)
        End If
        Piattello21_TMC.aggiorna_piattello_TMC(piattello_sequenza)
        If stringa_piattelli_esport.tipo_disciplina = 1 Then
            piattello_sequenza.piattello_generico = Mid(stringa_piattelli_esport.sequenza_generica, 22, 1)
        Else
            piattello_sequenza.piattello_generico = Mid(stringa_piattelli_esport.sequenza_generica, 43, 2)
        End If
        Piattello22_TMC.aggiorna_piattello_TMC(piattello_sequenza)
        If stringa_piattelli_esport.tipo_disciplina = 1 Then
            piattello_sequenza.piattello_generico = Mid(stringa_piattelli_esport.sequenza_generica, 23, 1)
        Else
            piattello_sequenza.piattello_generico = Mid(stringa_piattelli_esport.sequenza_generica, 45, 2)
        End If
        Piattello23_TMC.aggiorna_piattello_TMC(piattello_sequenza)
        If stringa_piattelli_esport.tipo_disciplina = 1 Then
            piattello_sequenza.piattello_generico = Mid(stringa_piattelli_esport.sequenza_generica, 24, 1)
        Else
            piattello_sequenza.piattello_generico = Mid(stringa_piattelli_esport.sequenza_generica, 47, 2)
        End If

        ' Plate 24's slice, assigned in the block above, is delivered here. Positions 47-48 hold
        ' it under two-character slots.
        Piattello24_TMC.aggiorna_piattello_TMC(piattello_sequenza)
        If stringa_piattelli_esport.tipo_disciplina = 1 Then
            piattello_sequenza.piattello_generico = Mid(stringa_piattelli_esport.sequenza_generica, 25, 1)
        Else
            ' This is the last slot: start 25 for type 1 and 49 otherwise. Characters past
            ' position 25 or 50 are never read, so longer inputs are truncated silently.
            piattello_sequenza.piattello_generico = Mid(stringa_piattelli_esport.sequenza_generica, 49, 2)
        End If
        ' After this final call the method returns, and piattello_sequenza still holds plate 25's
        ' slice.
        Piattello25_TMC.aggiorna_piattello_TMC(piattello_sequenza)
    End Sub

End Class
