' Picks which of two shared name values the report shows for a numbered slot from 1 to 12, based
' on a per-slot flag that is defined outside this file. When the slot's vg_sempre flag equals 0,
' the name variable with the extra 4 suffix is used; otherwise the base name variable is used. A
' candidate is returned only if it is neither DBNull nor an empty string. All inputs are shared
' variables, so they must be filled before the call, and the function changes none of them.
Imports GrapeCity.ActiveReports
Imports GrapeCity.ActiveReports.Document.Section
Imports GrapeCity.ActiveReports.SectionReportModel


Partial Public Class TimeTableSingle_Sporting_3giorni
    Inherits SectionReport

    ''' <summary>
    ''' There is no As clause, so the result is an Object. Each Case assigns the return value at
    ''' most once, and a path that assigns nothing returns Nothing: a slot outside 1 to 12, a DBNull
    ''' name or an empty name. Callers must handle Nothing rather than expect an empty string.
    ''' </summary>
    Public Shared Function trovo_nome_campo_con_giorno4(ByVal campo As Integer)


        ' Every Case follows the same pattern. A new slot needs its own flag and both name
        ' variables, copied in the same shape.
        Select Case campo

            Case 1
                ' For example, campo = 1 with vg_sempre1 = 0 and vg_nome_campo14 = "Alpha" returns
                ' "Alpha". With vg_sempre1 = 2 the Else branch reads vg_nome_campo1 instead,
                ' because any nonzero flag goes there, not only 1.
                If vg_sempre1 = 0 Then

                    ' The DBNull test runs first, so the string comparison below only sees values
                    ' that are not DBNull.
                    If IsDBNull(vg_nome_campo14) = False Then
                        ' An empty name counts as missing. There is no fallback to vg_nome_campo1,
                        ' so the result stays Nothing even if the base name is filled.
                        If vg_nome_campo14 <> "" Then
                            trovo_nome_campo_con_giorno4 = vg_nome_campo14
                        End If
                    End If

                Else

                    ' This branch is reached for every nonzero vg_sempre1. It is checked the same
                    ' way, with no fallback to the 4-suffixed name.
                    If IsDBNull(vg_nome_campo1) = False Then
                        If vg_nome_campo1 <> "" Then
                            trovo_nome_campo_con_giorno4 = vg_nome_campo1
                        End If
                    End If

                End If

            Case 2

                ' This is the same rule for slot 2: a flag of 0 selects vg_nome_campo24, and any
                ' other value selects vg_nome_campo2.
                If vg_sempre2 = 0 Then

                    If IsDBNull(vg_nome_campo24) = False Then
                        If vg_nome_campo24 <> "" Then
                            trovo_nome_campo_con_giorno4 = vg_nome_campo24
                        End If
                    End If
                Else

                    If IsDBNull(vg_nome_campo2) = False Then
                        If vg_nome_campo2 <> "" Then
                            trovo_nome_campo_con_giorno4 = vg_nome_campo2
                        End If
                    End If

                End If

            Case 3
                If vg_sempre3 = 0 Then

                    If IsDBNull(vg_nome_campo34) = False Then
                        If vg_nome_campo34 <> "" Then
                            trovo_nome_campo_con_giorno4 = vg_nome_campo34
                        End If
                    End If
                Else

                    If IsDBNull(vg_nome_campo3) = False Then
                        If vg_nome_campo3 <> "" Then
                            trovo_nome_campo_con_giorno4 = vg_nome_campo3
                        End If
                    End If
                End If

            ' For slots 1 to 9, the 4-suffixed variable is the slot number followed by 4, so slot
            ' 4 reads vg_nome_campo44.
            Case 4

                If vg_sempre4 = 0 Then
                    If IsDBNull(vg_nome_campo44) = False Then
                        If vg_nome_campo44 <> "" Then
                            trovo_nome_campo_con_giorno4 = vg_nome_campo44
                        End If
                    End If
                Else

                    If IsDBNull(vg_nome_campo4) = False Then
                        If vg_nome_campo4 <> "" Then
                            trovo_nome_campo_con_giorno4 = vg_nome_campo4
                        End If
                    End If
                End If

            Case 5
                If vg_sempre5 = 0 Then
                    If IsDBNull(vg_nome_campo54) = False Then
                        If vg_nome_campo54 <> "" Then
                            trovo_nome_campo_con_giorno4 = vg_nome_campo54
                        End If
                    End If
                Else

                    If IsDBNull(vg_nome_campo5) = False Then
                        If vg_nome_campo5 <> "" Then
                            trovo_nome_campo_con_giorno4 = vg_nome_campo5
                        End If
                    End If
                End If

            Case 6
                If vg_sempre6 = 0 Then
                    If IsDBNull(vg_nome_campo64) = False Then
                        If vg_nome_campo64 <> "" Then
                            trovo_nome_campo_con_giorno4 = vg_nome_campo64
                        End If
                    End If
                Else
                    If IsDBNull(vg_nome_campo6) = False Then
                        If vg_nome_campo6 <> "" Then
                            trovo_nome_campo_con_giorno4 = vg_nome_campo6
                        End If
                    End If
                End If

            ' Slot 7 gives a Nothing result both when vg_nome_campo74 is DBNull and when it is "".
            ' The caller cannot tell these two cases apart.
            Case 7
                If vg_sempre7 = 0 Then
                    If IsDBNull(vg_nome_campo74) = False Then
                        If vg_nome_campo74 <> "" Then
                            trovo_nome_campo_con_giorno4 = vg_nome_campo74
                        End If
                    End If
                Else
                    If IsDBNull(vg_nome_campo7) = False Then
                        If vg_nome_campo7 <> "" Then
                            trovo_nome_campo_con_giorno4 = vg_nome_campo7
                        End If
                    End If
                End If


            Case 8
                If vg_sempre8 = 0 Then
                    If IsDBNull(vg_nome_campo84) = False Then
                        If vg_nome_campo84 <> "" Then
                            trovo_nome_campo_con_giorno4 = vg_nome_campo84
                        End If
                    End If
                Else
                    If IsDBNull(vg_nome_campo8) = False Then
                        If vg_nome_campo8 <> "" Then
                            trovo_nome_campo_con_giorno4 = vg_nome_campo8
                        End If
                    End If
                End If

            Case 9
                If vg_sempre9 = 0 Then
                    If IsDBNull(vg_nome_campo94) = False Then
                        If vg_nome_campo94 <> "" Then
                            trovo_nome_campo_con_giorno4 = vg_nome_campo94
                        End If
                    End If
                Else

                    If IsDBNull(vg_nome_campo9) = False Then
                        If vg_nome_campo9 <> "" Then
                            trovo_nome_campo_con_giorno4 = vg_nome_campo9
                        End If
                    End If
                End If

            ' From slot 10 onward, the 4-suffixed names append 4 to the two-digit slot number
            ' (104, 114, 124).
            Case 10
                If vg_sempre10 = 0 Then
                    If IsDBNull(vg_nome_campo104) = False Then
                        If vg_nome_campo104 <> "" Then
                            trovo_nome_campo_con_giorno4 = vg_nome_campo104
                        End If
                    End If
                Else

                    ' Slots 10 to 12 read vg_nome_campo100, vg_nome_campo110 and vg_nome_campo120
                    ' in the base branch, rather than a name built from the slot number alone.
                    If IsDBNull(vg_nome_campo100) = False Then
                        If vg_nome_campo100 <> "" Then
                            trovo_nome_campo_con_giorno4 = vg_nome_campo100
                        End If
                    End If
                End If

            Case 11
                If vg_sempre11 = 0 Then
                    If IsDBNull(vg_nome_campo114) = False Then
                        If vg_nome_campo114 <> "" Then
                            trovo_nome_campo_con_giorno4 = vg_nome_campo114
                        End If
                    End If
                Else
                    If IsDBNull(vg_nome_campo110) = False Then
                        If vg_nome_campo110 <> "" Then
                            trovo_nome_campo_con_giorno4 = vg_nome_campo110
                        End If
                    End If
                End If


            ' This is the last handled slot. Any campo above 12 or below 1 matches no Case, so the
            ' function ends without assigning a result.
            Case 12
                If vg_sempre12 = 0 Then
                    If IsDBNull(vg_nome_campo124) = False Then
                        If vg_nome_campo124 <> "" Then
                            trovo_nome_campo_con_giorno4 = vg_nome_campo124
                        End If
                    End If
                Else
                    If IsDBNull(vg_nome_campo120) = False Then
                        If vg_nome_campo120 <> "" Then
                            trovo_nome_campo_con_giorno4 = vg_nome_campo120
                        End If
                    End If
                End If

        End Select


    End Function


End Class
