' Maps a competition, its series code and a final type to a numeric layout code. The branch is
' chosen first by the shared setting vg_config_campi. Modes 1 and 11 read the competition's team
' type from tab_gare through GetTable, and mode 11 also reads its visibility type. Any other mode
' decides from the series code alone. A missing row or a null column leaves these types at 0, so
' the competition is then handled as team type 0. The nested class only carries one query string
' alongside the function.
Partial Public Class U_OpenDB
    Public Class parametri_operate_db
        Public query_operate As String
    End Class

    ''' <summary>
    ''' The result stays 0 when no branch assigns a code, for example when the stored team type is
    ''' something other than 0, 1 or 2.
    ''' </summary>
    Public Shared Function calcolo_codice_layout(ByVal gara As Integer, ByVal serie As String, ByVal tipo_finale As Integer)


        Dim tipo_team As Integer
        Dim tipo_vis As Integer

        Dim codice_layout As Integer

        codice_layout = 0

        Select Case vg_config_campi

            Case 1
                tipo_team = 0
                ' Only the team type is read here; a missing row or a null value keeps the default
                ' of 0 set just above.
                Dim t_tipo_tab_visibilita As DataTable = GetTable("SELECT tipo_team FROM tab_gare WHERE ID= " & gara)
                If t_tipo_tab_visibilita.Rows.Count > 0 Then
                    If Not IsDBNull(t_tipo_tab_visibilita.Rows(0)("tipo_team")) Then tipo_team = t_tipo_tab_visibilita.Rows(0)("tipo_team")
                End If

                ' For team type 1, the final series F to F4 share 31. A numbered series adds 48 to
                ' its numeric value, so "3" gives 51, and a non-numeric series such as "X" gives
                ' Val 0 plus 48, which is 48.
                If tipo_team = 1 Then
                    If serie = "F" Or serie = "F1" Or serie = "F2" Or serie = "F3" Or serie = "F4" Then
                        codice_layout = 31
                    Else
                        codice_layout = Val(serie) + 48
                    End If
                ElseIf tipo_team = 2 Then
                    ' For team type 2, the series S1 to S4, MB and MG share 47; every other series
                    ' goes through the single-digit rule below.
                    If serie = "S1" Or serie = "S2" Or serie = "S3" Or serie = "S4" Or serie = "MB" Or serie = "MG" Then
                        codice_layout = 47
                    Else
                        ' Capping at 9 keeps Hex to one digit, as for individual competitions.
                        If Val(serie) > 9 Then
                            codice_layout = 9
                        Else
                            ' Hex of a value from 0 to 9 is the same digit as text, which converts
                            ' back implicitly to that integer, so "7" yields 7.
                            codice_layout = Hex(Val(serie))
                        End If
                    End If
                ElseIf tipo_team = 0 Then

                    If serie = "F" Or serie = "F1" Or serie = "F2" Or serie = "F3" Or serie = "F4" Then
                        codice_layout = 31
                    Else
                        ' Team type 0 maps "T" to 0, the same result as series "0" or any
                        ' non-numeric series through Val.
                        If serie = "T" Then
                            codice_layout = 0
                        Else
                            If Val(serie) > 9 Then
                                codice_layout = 9
                            Else
                                codice_layout = Hex(Val(serie))
                            End If
                        End If
                    End If

                End If



            Case 11
                tipo_team = 0
                tipo_vis = 0
                ' Mode 11 also reads tipo_vis, which picks one of four pairs of codes. The values
                ' 10, 11 and 12 act like 0, 1 and 2, and any other value falls to the last pair.
                Dim t_tipo_tab_visibilita As DataTable = GetTable("SELECT tipo_team, tipo_vis FROM tab_gare WHERE ID= " & gara)
                If t_tipo_tab_visibilita.Rows.Count > 0 Then
                    If Not IsDBNull(t_tipo_tab_visibilita.Rows(0)("tipo_team")) Then tipo_team = t_tipo_tab_visibilita.Rows(0)("tipo_team")
                    If Not IsDBNull(t_tipo_tab_visibilita.Rows(0)("tipo_vis")) Then tipo_vis = t_tipo_tab_visibilita.Rows(0)("tipo_vis")
                End If

                If tipo_team = 1 Then
                    ' Within each pair the final series gets the even code and other series get
                    ' the odd one: team type 1 uses 16 to 23, team type 2 uses 32 to 39 and team
                    ' type 0 uses 0 to 7.
                    If serie = "F" Or serie = "F1" Or serie = "F2" Or serie = "F3" Or serie = "F4" Then

                        Select Case tipo_vis
                            Case 0, 10
                                codice_layout = 16
                            Case 1, 11
                                codice_layout = 18
                            Case 2, 12
                                codice_layout = 20
                            Case Else
                                codice_layout = 22
                        End Select

                    Else

                        Select Case tipo_vis
                            Case 0, 10
                                codice_layout = 17
                            Case 1, 11
                                codice_layout = 19
                            Case 2, 12
                                codice_layout = 21
                            Case Else
                                codice_layout = 23
                        End Select

                    End If
                ElseIf tipo_team = 2 Then
                    If serie = "S1" Or serie = "S2" Or serie = "S3" Or serie = "S4" Or serie = "MB" Or serie = "MG" Then

                        Select Case tipo_vis
                            Case 0, 10
                                codice_layout = 32
                            Case 1, 11
                                codice_layout = 34
                            Case 2, 12
                                codice_layout = 36
                            Case Else
                                codice_layout = 38
                        End Select

                    Else

                        Select Case tipo_vis
                            Case 0, 10
                                codice_layout = 33
                            Case 1, 11
                                codice_layout = 35
                            Case 2, 12
                                codice_layout = 37
                            Case Else
                                codice_layout = 39
                        End Select

                    End If
                ElseIf tipo_team = 0 Then

                    If serie = "F" Or serie = "F1" Or serie = "F2" Or serie = "F3" Or serie = "F4" Then


                        Select Case tipo_vis
                            Case 0, 10
                                ' This is the only place where tipo_finale matters. A value of 2
                                ' adds 48 to the even final code, so tipo_vis 11 with tipo_finale
                                ' 2 gives 50 instead of 2.
                                If tipo_finale = 2 Then
                                    codice_layout = 48
                                Else
                                    codice_layout = 0
                                End If

                            Case 1, 11
                                If tipo_finale = 2 Then
                                    codice_layout = 50
                                Else
                                    codice_layout = 2
                                End If

                            Case 2, 12
                                If tipo_finale = 2 Then
                                    codice_layout = 52
                                Else
                                    codice_layout = 4
                                End If

                            Case Else
                                If tipo_finale = 2 Then
                                    codice_layout = 54
                                Else
                                    codice_layout = 6
                                End If

                        End Select
                    Else

                        ' Non-final series under team type 0 ignore tipo_finale and take the odd
                        ' code of the pair, for example 3 for tipo_vis 1 or 11.
                        Select Case tipo_vis
                            Case 0, 10
                                codice_layout = 1
                            Case 1, 11
                                codice_layout = 3
                            Case 2, 12
                                codice_layout = 5
                            Case Else
                                codice_layout = 7
                        End Select

                    End If

                End If

            ' Other modes skip the database and ignore gara and tipo_finale: SQ and SF give 2, F
            ' to F4 give 4, and everything else gives 1.
            Case Else

                Select Case serie
                    Case "SQ", "SF"

                        codice_layout = 2

                    Case "F", "F1", "F2", "F3", "F4"

                        codice_layout = 4


                    Case Else
                        codice_layout = 1

                End Select

        End Select

        Return codice_layout

    End Function

End Class
