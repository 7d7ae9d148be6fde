''' <summary>
''' Shared helpers for competition results. It keeps one lazily recreated results form, converts
''' between field letters A–L and numbers 1–12, and decodes packed bit values into two-digit placing
''' codes. It also maps discipline names to numeric codes, reads a code's row from tab_codici, and
''' scores per-target character strings. The form instance is the only state shared between methods.
''' The codes produced by scelgo_codice_disciplina_con_gara match discipline numbers tested in
''' calcolo_performances. The team scoring functions sum hits per series and hand back match points
''' through ByRef totals rather than a return value.
''' </summary>
Public Class GenericRisultati
    ''' <summary>
    ''' Single shared instance handed out by getF_G_Risultati_Fitasc; it is replaced only when
    ''' missing or disposed.
    ''' </summary>
    Private Shared F_G_Risultati_Fitasc_global As F_G_Risultati_Fitasc
    Public Shared Function getF_G_Risultati_Fitasc() As F_G_Risultati_Fitasc
        ' A disposed form cannot be shown again, so a fresh one is built after the previous one
        ' was closed; callers therefore get a usable instance on every call.
        If (F_G_Risultati_Fitasc_global Is Nothing) OrElse F_G_Risultati_Fitasc_global.IsDisposed Then
            ' Forces a full blocking garbage collection each time the form has to be rebuilt,
            ' before the new instance is created.
            GC.Collect()
            F_G_Risultati_Fitasc_global = New F_G_Risultati_Fitasc()
        End If
        Return F_G_Risultati_Fitasc_global

    End Function
    'serve per identificare il campo e il numero di target del campo scelto
    Public Shared Function lettera_campo(n_campo As Integer)
        Dim nome_campi As String
        nome_campi = "ABCDEFGHIJKL"
        Return Mid(nome_campi, n_campo, 1)
    End Function
    ''' <summary>
    ''' Letters with no case give 0, as does any other text.
    ''' </summary>
    Public Shared Function lettera_numero(lettera_usata As String)
        Dim numero_campo As Integer
        ' Trim lets padded input such as " C " still match and give 3.
        Select Case Trim(lettera_usata)
            Case "A"
                numero_campo = 1
            Case "B"
                numero_campo = 2
            Case "C"
                numero_campo = 3
            Case "D"
                numero_campo = 4
            Case "E"
                numero_campo = 5
            Case "F"
                numero_campo = 6
            Case "G"
                numero_campo = 7
            Case "H"
                numero_campo = 8
            Case "I"
                numero_campo = 9
            Case "J"
                numero_campo = 10
            Case "K"
                numero_campo = 11
            Case "L"
                numero_campo = 12
        End Select
        Return numero_campo
    End Function
    'calcolo piazzamento
    Public Shared Function calcolo_performances(discipl1_atr As Integer, mpunt1_atr As Integer, mflag1_atr As Integer, mspa1_atr As Integer)
        Dim piazzati As String = "00"
        Dim piazzati_spareggio As String = "00"
        Dim cont_pt_sp As Integer = 0
        ' First group: only mspa1_atr is read, and it must be exactly one power of two; mflag1_atr
        ' picks the range 01–08 when 0, else 09–15. For example mflag 0 and mspa 16 give "05",
        ' while mflag 1 and mspa 16 give "13". A value with several bits, such as 3, matches no
        ' test and stays "00", and piazzati_spareggio stays "00" for the whole group.
        If (discipl1_atr = 1 Or discipl1_atr = 2 Or discipl1_atr = 6 Or discipl1_atr = 7 Or discipl1_atr = 8 Or discipl1_atr = 9 Or discipl1_atr = 25 Or discipl1_atr = 29 Or discipl1_atr = 30 Or discipl1_atr = 17 Or discipl1_atr = 19 Or discipl1_atr = 33 Or discipl1_atr = 49 Or discipl1_atr = 34 Or discipl1_atr = 18 Or discipl1_atr = 20 Or discipl1_atr = 21 Or discipl1_atr = 35) Then
            If mflag1_atr = 0 Then
                If mspa1_atr = 1 Then piazzati = "01"
                If mspa1_atr = 2 Then piazzati = "02"
                If mspa1_atr = 4 Then piazzati = "03"
                If mspa1_atr = 8 Then piazzati = "04"
                If mspa1_atr = 16 Then piazzati = "05"
                If mspa1_atr = 32 Then piazzati = "06"
                If mspa1_atr = 64 Then piazzati = "07"
                If mspa1_atr = 128 Then piazzati = "08"
            Else

                ' In this range 128 has no step, so mspa 128 with a nonzero flag leaves "00".
                If mspa1_atr = 1 Then piazzati = "09"
                If mspa1_atr = 2 Then piazzati = "10"
                If mspa1_atr = 4 Then piazzati = "11"
                If mspa1_atr = 8 Then piazzati = "12"
                If mspa1_atr = 16 Then piazzati = "13"
                If mspa1_atr = 32 Then piazzati = "14"
                If mspa1_atr = 64 Then piazzati = "15"

            End If
        End If

        ' Second group: bits of mpunt1_atr are scanned from 128 down to 1, then bits of mspa1_atr
        ' from 64 down to 1. The first set bit found goes into piazzati, and the second goes into
        ' piazzati_spareggio with an immediate return. cont_pt_sp records that a first one was
        ' found. Examples: mpunt 6 gives "03;02", mpunt 0 with mspa 3 gives "10;09", mpunt 1 with
        ' mspa 32 gives "01;14", and a single bit such as mpunt 16 gives "05;00".
        If (discipl1_atr = 131 Or discipl1_atr = 132 Or discipl1_atr = 133 Or discipl1_atr = 78 Or discipl1_atr = 81 Or discipl1_atr = 148 Or discipl1_atr = 149 Or discipl1_atr = 150 Or discipl1_atr = 87 Or discipl1_atr = 88 Or discipl1_atr = 154 Or discipl1_atr = 91 Or discipl1_atr = 92 Or discipl1_atr = 95 Or discipl1_atr = 134 Or discipl1_atr = 97 Or discipl1_atr = 135 Or discipl1_atr = 136 Or discipl1_atr = 137 Or discipl1_atr = 138) Then
            If mpunt1_atr >= 128 Then
                ' Subtracting clears the bit just handled so each lower test sees only the
                ' remaining bits.
                mpunt1_atr -= 128
                ' The 128 step is always the first one tested, so it never needs the spareggio
                ' branch.
                piazzati = "08"
                cont_pt_sp = 1
            End If

            If mpunt1_atr >= 64 Then
                mpunt1_atr -= 64
                If cont_pt_sp = 0 Then
                    piazzati = "07"
                    cont_pt_sp = 1
                Else
                    piazzati_spareggio = "07"
                    Return piazzati + ";" + piazzati_spareggio
                End If
            End If
            If mpunt1_atr >= 32 Then
                mpunt1_atr -= 32
                If cont_pt_sp = 0 Then
                    piazzati = "06"
                    cont_pt_sp = 1
                Else
                    piazzati_spareggio = "06"
                    Return piazzati + ";" + piazzati_spareggio
                End If

            End If
            If mpunt1_atr >= 16 Then
                mpunt1_atr -= 16
                If cont_pt_sp = 0 Then
                    piazzati = "05"
                    cont_pt_sp = 1
                Else
                    piazzati_spareggio = "05"
                    Return piazzati + ";" + piazzati_spareggio
                End If

            End If
            If mpunt1_atr >= 8 Then
                mpunt1_atr -= 8
                If cont_pt_sp = 0 Then
                    piazzati = "04"
                    cont_pt_sp = 1
                Else
                    piazzati_spareggio = "04"
                    Return piazzati + ";" + piazzati_spareggio
                End If

            End If
            If mpunt1_atr >= 4 Then
                mpunt1_atr -= 4
                If cont_pt_sp = 0 Then
                    piazzati = "03"
                    cont_pt_sp = 1
                Else
                    piazzati_spareggio = "03"
                    Return piazzati + ";" + piazzati_spareggio
                End If

            End If
            If mpunt1_atr >= 2 Then
                mpunt1_atr -= 2
                If cont_pt_sp = 0 Then
                    piazzati = "02"
                    cont_pt_sp = 1
                Else
                    piazzati_spareggio = "02"
                    Return piazzati + ";" + piazzati_spareggio
                End If

            End If
            ' The 1 bit is not subtracted because mpunt1_atr is not read after this test.
            If mpunt1_atr >= 1 Then
                If cont_pt_sp = 0 Then
                    piazzati = "01"
                    cont_pt_sp = 1
                Else
                    piazzati_spareggio = "01"
                    Return piazzati + ";" + piazzati_spareggio
                End If

            End If

            ' mspa1_atr bits map in reverse of their weight: 64 gives "15" and 1 gives "09".
            If mspa1_atr >= 64 Then
                mspa1_atr -= 64
                If cont_pt_sp = 0 Then
                    piazzati = "15"
                    cont_pt_sp = 1
                Else
                    piazzati_spareggio = "15"
                    Return piazzati + ";" + piazzati_spareggio
                End If

            End If
            If mspa1_atr >= 32 Then
                mspa1_atr -= 32
                If cont_pt_sp = 0 Then
                    piazzati = "14"
                    cont_pt_sp = 1
                Else
                    piazzati_spareggio = "14"
                    Return piazzati + ";" + piazzati_spareggio
                End If

            End If
            If mspa1_atr >= 16 Then
                mspa1_atr -= 16
                If cont_pt_sp = 0 Then
                    piazzati = "13"
                    cont_pt_sp = 1
                Else
                    piazzati_spareggio = "13"
                    Return piazzati + ";" + piazzati_spareggio
                End If

            End If
            If mspa1_atr >= 8 Then
                mspa1_atr -= 8
                If cont_pt_sp = 0 Then
                    piazzati = "12"
                    cont_pt_sp = 1
                Else
                    piazzati_spareggio = "12"
                    Return piazzati + ";" + piazzati_spareggio
                End If

            End If
            If mspa1_atr >= 4 Then
                mspa1_atr -= 4
                If cont_pt_sp = 0 Then
                    piazzati = "11"
                    cont_pt_sp = 1
                Else
                    piazzati_spareggio = "11"
                    Return piazzati + ";" + piazzati_spareggio
                End If

            End If
            If mspa1_atr >= 2 Then
                mspa1_atr -= 2
                If cont_pt_sp = 0 Then
                    piazzati = "10"
                    cont_pt_sp = 1
                Else
                    piazzati_spareggio = "10"
                    Return piazzati + ";" + piazzati_spareggio
                End If

            End If
            ' Last test of the group, so cont_pt_sp is not updated here.
            If mspa1_atr >= 1 Then
                If cont_pt_sp = 0 Then
                    piazzati = "09"
                Else
                    piazzati_spareggio = "09"
                    Return piazzati + ";" + piazzati_spareggio
                End If

            End If

        End If

        ' Discipline 82 does two independent highest-set-bit lookups. piazzati_spareggio comes
        ' from mpunt1_atr in ascending order (128 gives "08", 1 gives "01"). piazzati comes from
        ' mspa1_atr in the opposite order (128 gives "01", 1 gives "08"). For example mpunt 20 and
        ' mspa 5 give "06;05". A zero argument leaves its code at "00", and values of 256 or more
        ' fall into the top step.
        If discipl1_atr = 82 Then
            If mpunt1_atr >= 128 Then
                piazzati_spareggio = "08"
            Else
                If mpunt1_atr >= 64 Then
                    piazzati_spareggio = "07"
                Else
                    If mpunt1_atr >= 32 Then
                        piazzati_spareggio = "06"
                    Else
                        If mpunt1_atr >= 16 Then
                            piazzati_spareggio = "05"
                        Else
                            If mpunt1_atr >= 8 Then
                                piazzati_spareggio = "04"
                            Else
                                If mpunt1_atr >= 4 Then
                                    piazzati_spareggio = "03"
                                Else
                                    If mpunt1_atr >= 2 Then
                                        piazzati_spareggio = "02"
                                    Else
                                        If mpunt1_atr >= 1 Then
                                            piazzati_spareggio = "01"
                                        Else
                                        End If
                                    End If
                                End If
                            End If
                        End If
                    End If
                End If
            End If
            If mspa1_atr >= 128 Then
                piazzati = "01"
            Else
                If mspa1_atr >= 64 Then
                    piazzati = "02"
                Else
                    If mspa1_atr >= 32 Then
                        piazzati = "03"
                    Else
                        If mspa1_atr >= 16 Then
                            piazzati = "04"
                        Else
                            If mspa1_atr >= 8 Then
                                piazzati = "05"
                            Else
                                If mspa1_atr >= 4 Then
                                    piazzati = "06"
                                Else
                                    If mspa1_atr >= 2 Then
                                        piazzati = "07"
                                    Else
                                        If mspa1_atr >= 1 Then
                                            piazzati = "08"
                                        Else
                                        End If
                                    End If
                                End If
                            End If
                        End If
                    End If
                End If
            End If
        Else

        End If
        ' Common exit for all three groups and for unmatched codes; only the second group can
        ' return earlier.
        Return piazzati + ";" + piazzati_spareggio

    End Function
    ''' <summary>
    ''' Compares disc_atene with entries of nome_disciplina, and Select Case takes the first Case
    ''' that matches. A name matching none of the listed entries (entries 4 and 8 have no Case)
    ''' returns 0. Entries 5 and 6 both give 135. In calcolo_performances, codes 81, 78 and 135 fall
    ''' in its second group, 1 and 2 in its first, and 82 in its own branch. The codes 991–995 are
    ''' in no group there and would give "00;00".
    ''' </summary>
    Public Shared Function scelgo_codice_disciplina_con_gara(disc_atene As String)
        Dim codice_disciplina As Integer
        Select Case disc_atene
            Case nome_disciplina(0), nome_disciplina(9), nome_disciplina(15)
                codice_disciplina = 82
            Case nome_disciplina(1)
                codice_disciplina = 81
            Case nome_disciplina(2)
                codice_disciplina = 2
            Case nome_disciplina(3)
                codice_disciplina = 1
            Case nome_disciplina(5)
                codice_disciplina = 135
            Case nome_disciplina(6)
                codice_disciplina = 135
            Case nome_disciplina(7)
                codice_disciplina = 78

            Case nome_disciplina(10)
                codice_disciplina = 991
            Case nome_disciplina(11)
                codice_disciplina = 992
            Case nome_disciplina(12)
                codice_disciplina = 993
            Case nome_disciplina(13)
                codice_disciplina = 994
            Case nome_disciplina(14)
                codice_disciplina = 995
        End Select
        Return codice_disciplina
    End Function
    ''' <summary>
    ''' Returns "flag_c;descrizione;n_piatti;codifica" built from the first row whose codice
    ''' matches. When no row exists, the defaults give "1;;25;". The fields are joined with ";" so a
    ''' caller reads them back by position after splitting.
    ''' </summary>
    Public Shared Function estraggo_dati_da_tabcodici_con_codice_disciplina(codice As Integer)
        Dim flag_c As Integer = 1 'se a 0 non si pùo scegliere una gara con la disciplina
        Dim descrizione As String = ""
        Dim n_piatti As Integer = 25
        Dim codifica As String = ""
        ' codice is an Integer, so only a number is concatenated into the query text.
        Dim comando As String = "SELECT * FROM tab_codici WHERE codice = " & codice
        Dim tab_codici As New DataTable
        tab_codici = U_OpenDB.GetTable(comando)
        ' If several rows share the code, only the first one returned is used.
        If tab_codici.Rows.Count > 0 Then
            flag_c = tab_codici.Rows(0).Item("flag_c")
            descrizione = tab_codici.Rows(0).Item("descrizione")
            n_piatti = tab_codici.Rows(0).Item("n_piattelli")
            codifica = tab_codici.Rows(0).Item("codifica")
        End If
        Return flag_c & ";" & descrizione & ";" & n_piatti & ";" & codifica
    End Function
    ''' <summary>
    ''' Counts the '1' characters among the first 2 × n_piatti positions of stringa_piattelli, and
    ''' never looks past position 50. n_piatti is a string converted implicitly, so "25" scans 50
    ''' positions, and "30" would ask for 60 but stops after 50. Characters '0' and '2' are not
    ''' counted.
    ''' </summary>
    Public Shared Function calcolo_totale(stringa_piattelli As String, n_piatti As String)
        Dim t_colpi As Integer = 0
        Dim n_piatti_x_2 As Integer = n_piatti * 2
        For cont_pp = 1 To n_piatti_x_2
            ' Hard cap that keeps the scan within the first 50 characters whatever n_piatti says.
            If cont_pp > 50 Then Exit For
            ' The single character is compared with the number 1, so it is converted to a number
            ' before the test.
            If Mid(stringa_piattelli, cont_pp, 1) = 1 Then
                t_colpi += 1
            End If
        Next
        Return t_colpi
    End Function
    ''' <summary>
    ''' Builds a 25-character state string, one character per target, and leaves any position not
    ''' written as '0'. Types 1 and 3 read one source character per target, type 2 reads a pair per
    ''' target, and any other type returns the 25 zeros unchanged. The target string has only 25
    ''' positions, so n_piatti is expected to be at most 25.
    ''' </summary>
    Public Shared Function estrai_stringa_target(stringa_piattelli As String, n_piatti As String, tipo_disciplina_1_2 As Integer)
        '0 nulla ancora compiuto
        '1 rosso
        '2 verde
        Dim stringa_target As String = "0000000000000000000000000"
        Select Case tipo_disciplina_1_2
            Case 1, 3
                '"1010110001111000000001010111110000000101.1") 
                '"2010110001111000000002010112120000000202.1")
                For i As Integer = 1 To n_piatti
                    ' The Mid statement overwrites position i in place. Source '2' gives 0, '1'
                    ' gives 2 and '0' gives 1, so "1020" becomes "2101" followed by zeros.
                    If Mid(stringa_piattelli, i, 1) = 2 Then Mid$(stringa_target, i, 1) = 0 'rosso che deve tirare
                    If Mid(stringa_piattelli, i, 1) = 1 Then Mid$(stringa_target, i, 1) = 2 'verde rosso già tirati
                    If Mid(stringa_piattelli, i, 1) = 0 Then Mid$(stringa_target, i, 1) = 1 'verde che deve tirare
                Next
            Case 2
                '"1000000100111001010100000100111001010101.2"
                '"0000000000000000000000000000000000000000.2")
                For i As Integer = 1 To n_piatti
                    ' Target i uses source characters 2i−1 and 2i. For example "1000" gives "3"
                    ' for target 1 (pair "10") and "1" for target 2 (pair "00"). Any other pair,
                    ' such as "12", leaves that target at 0.
                    If Mid(stringa_piattelli, ((i - 1) * 2) + 1, 2) = "00" Then Mid$(stringa_target, i, 1) = 1
                    If Mid(stringa_piattelli, ((i - 1) * 2) + 1, 2) = "11" Then Mid$(stringa_target, i, 1) = 2
                    If Mid(stringa_piattelli, ((i - 1) * 2) + 1, 2) = "22" Then Mid$(stringa_target, i, 1) = 0
                    If Mid(stringa_piattelli, ((i - 1) * 2) + 1, 2) = "10" Then Mid$(stringa_target, i, 1) = 3
                    If Mid(stringa_piattelli, ((i - 1) * 2) + 1, 2) = "01" Then Mid$(stringa_target, i, 1) = 4
                Next
        End Select
        Return stringa_target
    End Function

    ''' <summary>
    ''' Two-team match scoring: strings 1 and 2 belong to team one, strings 3 and 4 to team two.
    ''' Both totals are reset to 0 and stay 0 unless every string has at least 25 characters. The
    ''' results come back only through mask_tot1_int and mask_tot2_int, since the function has no
    ''' Return.
    ''' </summary>
    Public Shared Function calcolo_totale_punti_2(serie_piatt As Integer, stringa_piattelli1 As String, stringa_piattelli2 As String, stringa_piattelli3 As String, stringa_piattelli4 As String, ByRef mask_tot1_int As Integer, ByRef mask_tot2_int As Integer)

        Dim prev_rit As Integer

        Dim t_colpi1 As Integer
        Dim t_colpi2 As Integer

        mask_tot1_int = 0
        mask_tot2_int = 0


        'valuto il calcolo solo se per tutti e 4 ci sono 25 pezzi
        If stringa_piattelli1.Length >= 25 And stringa_piattelli2.Length >= 25 And stringa_piattelli3.Length >= 25 And stringa_piattelli4.Length >= 25 Then


            prev_rit = 0
            ' These flags live outside the Do loop. Once a shooter's string shows '2', that
            ' shooter's later characters are ignored in this series and in every later series.
            Dim ended_tir11 As Integer = 0
            Dim ended_tir12 As Integer = 0
            Dim ended_tir21 As Integer = 0
            Dim ended_tir22 As Integer = 0
            Dim cont_ser As Integer = 0
            ' Runs exactly five series, with cont_ser from 0 to 4. Series k covers positions
            ' k·serie_piatt+1 to (k+1)·serie_piatt, so serie_piatt 5 gives 1–5, 6–10, …, 21–25.
            ' Positions past a string's end come back from Mid as "" and match nothing.
            Do

                t_colpi1 = 0
                t_colpi2 = 0
                ' Reset per series, so a series gives points only if some active shooter has a '1'
                ' or '0' in it.
                prev_rit = 0 'ripristina il provvisorio ritirati a 0

                For ii = 1 + (cont_ser * serie_piatt) To serie_piatt + (cont_ser * serie_piatt) ' parte dal primo piattello tirato e arriva all' ultimo 
                    'il primo se è l'ultimo e legge solo l'ultimo sta in "2" altrimenti legge solo in 1 o 0 e non in 2
                    '".1" indica che nella serie ho tirato un piattello
                    'controllo se è colpito ma solo se non torna scarto come ritirato
                    If ended_tir11 = 0 Then
                        If Mid(stringa_piattelli1, ii, 1) = "1" Then t_colpi1 = t_colpi1 + 1 'colpito
                        If Mid(stringa_piattelli1, ii, 1) = "1" Or Mid(stringa_piattelli1, ii, 1) = "0" Then prev_rit = 1 ' questo comunica che uno è tirato in conferma dell' esistenza di almeno un piattello di conteggio
                        If Mid(stringa_piattelli1, ii, 1) = "2" Then ended_tir11 = 1
                    End If

                    If ended_tir12 = 0 Then
                        If Mid(stringa_piattelli2, ii, 1) = "1" Then t_colpi1 = t_colpi1 + 1 'colpito
                        If Mid(stringa_piattelli2, ii, 1) = "1" Or Mid(stringa_piattelli2, ii, 1) = "0" Then prev_rit = 1 ' questo comunica che uno è tirato in conferma dell' esistenza di almeno un piattello di conteggio
                        If Mid(stringa_piattelli2, ii, 1) = "2" Then ended_tir12 = 1
                    End If

                    If ended_tir21 = 0 Then
                        If Mid(stringa_piattelli3, ii, 1) = "1" Then t_colpi2 = t_colpi2 + 1 'colpito
                        If Mid(stringa_piattelli3, ii, 1) = "1" Or Mid(stringa_piattelli3, ii, 1) = "0" Then prev_rit = 1 ' questo comunica che uno è tirato in conferma dell' esistenza di almeno un piattello di conteggio
                        If Mid(stringa_piattelli3, ii, 1) = "2" Then ended_tir21 = 1
                    End If
                    If ended_tir22 = 0 Then
                        If Mid(stringa_piattelli4, ii, 1) = "1" Then t_colpi2 = t_colpi2 + 1 'colpito
                        If Mid(stringa_piattelli4, ii, 1) = "1" Or Mid(stringa_piattelli4, ii, 1) = "0" Then prev_rit = 1 ' questo comunica che uno è tirato in conferma dell' esistenza di almeno un piattello di conteggio
                        If Mid(stringa_piattelli4, ii, 1) = "2" Then ended_tir22 = 1
                    End If

                Next ii
                'faccio il calcolo di chi ha vinto
                'gestione mask
                If prev_rit > 0 Then
                    ' A tie gives each team 1 point and a win gives the winner 2, so every scored
                    ' series adds 2 points in total. For example 7 hits against 6 adds 2 to
                    ' mask_tot1_int, and 5 against 5 adds 1 to each. Five series cap each team at
                    ' 10.
                    Select Case t_colpi1 - t_colpi2
                        Case 0 'parita assegno 1 punto a tutti e due (corrisponde a 3 in decimale con mask2 a 1 = 1 pt)
                            mask_tot1_int += 1
                            mask_tot2_int += 1
                        Case Is > 0 'vince la miglior skette
                            mask_tot1_int += 2
                        Case Else
                            mask_tot2_int += 2
                    End Select
                End If
                ' Moves to the next block of serie_piatt positions; the loop ends after the fifth
                ' series.
                cont_ser += 1
            Loop Until cont_ser > 4
            ' esce qua
        End If
    End Function
    ''' <summary>
    ''' Same scoring as calcolo_totale_punti_2 with three shooters per team: strings 1–3 are team
    ''' one and strings 4–6 are team two. All six strings must have at least 25 characters,
    ''' otherwise both totals stay 0. The results come back only through the ByRef totals.
    ''' </summary>
    Public Shared Function calcolo_totale_punti_3(serie_piatt As Integer, stringa_piattelli1 As String, stringa_piattelli2 As String, stringa_piattelli3 As String, stringa_piattelli4 As String, stringa_piattelli5 As String, stringa_piattelli6 As String, ByRef mask_tot1_int As Integer, ByRef mask_tot2_int As Integer)

        Dim prev_rit As Integer

        Dim t_colpi1 As Integer
        Dim t_colpi2 As Integer

        mask_tot1_int = 0
        mask_tot2_int = 0


        'valuto il calcolo solo se per tutti e 6 ci sono 25 pezzi
        If stringa_piattelli1.Length >= 25 And stringa_piattelli2.Length >= 25 And stringa_piattelli3.Length >= 25 And stringa_piattelli4.Length >= 25 And stringa_piattelli5.Length >= 25 And stringa_piattelli6.Length >= 25 Then


            prev_rit = 0
            ' As in the two-shooter version, each flag persists across all five series once its
            ' shooter's string shows '2'.
            Dim ended_tir11 As Integer = 0
            Dim ended_tir12 As Integer = 0
            Dim ended_tir13 As Integer = 0
            Dim ended_tir21 As Integer = 0
            Dim ended_tir22 As Integer = 0
            Dim ended_tir23 As Integer = 0
            Dim cont_ser As Integer = 0
            Do

                t_colpi1 = 0
                t_colpi2 = 0
                prev_rit = 0 'ripristina il provvisorio ritirati a 0

                ' Series k reads positions k·serie_piatt+1 to (k+1)·serie_piatt for all six
                ' strings.
                For ii = 1 + (cont_ser * serie_piatt) To serie_piatt + (cont_ser * serie_piatt) ' parte dal primo piattello tirato e arriva all' ultimo 
                    'il primo se è l'ultimo e legge solo l'ultimo sta in "2" altrimenti legge solo in 1 o 0 e non in 2
                    '".1" indica che nella serie ho tirato un piattello
                    'controllo se è colpito ma solo se non torna scarto come ritirato
                    If ended_tir11 = 0 Then
                        If Mid(stringa_piattelli1, ii, 1) = "1" Then t_colpi1 = t_colpi1 + 1 'colpito
                        If Mid(stringa_piattelli1, ii, 1) = "1" Or Mid(stringa_piattelli1, ii, 1) = "0" Then prev_rit = 1 ' questo comunica che uno è tirato in conferma dell' esistenza di almeno un piattello di conteggio
                        If Mid(stringa_piattelli1, ii, 1) = "2" Then ended_tir11 = 1
                    End If

                    If ended_tir12 = 0 Then
                        If Mid(stringa_piattelli2, ii, 1) = "1" Then t_colpi1 = t_colpi1 + 1 'colpito
                        If Mid(stringa_piattelli2, ii, 1) = "1" Or Mid(stringa_piattelli2, ii, 1) = "0" Then prev_rit = 1 ' questo comunica che uno è tirato in conferma dell' esistenza di almeno un piattello di conteggio
                        If Mid(stringa_piattelli2, ii, 1) = "2" Then ended_tir12 = 1
                    End If
                    If ended_tir13 = 0 Then
                        If Mid(stringa_piattelli3, ii, 1) = "1" Then t_colpi1 = t_colpi1 + 1 'colpito
                        If Mid(stringa_piattelli3, ii, 1) = "1" Or Mid(stringa_piattelli3, ii, 1) = "0" Then prev_rit = 1 ' questo comunica che uno è tirato in conferma dell' esistenza di almeno un piattello di conteggio
                        If Mid(stringa_piattelli3, ii, 1) = "2" Then ended_tir13 = 1
                    End If
                    If ended_tir21 = 0 Then
                        If Mid(stringa_piattelli4, ii, 1) = "1" Then t_colpi2 = t_colpi2 + 1 'colpito
                        If Mid(stringa_piattelli4, ii, 1) = "1" Or Mid(stringa_piattelli4, ii, 1) = "0" Then prev_rit = 1 ' questo comunica che uno è tirato in conferma dell' esistenza di almeno un piattello di conteggio
                        If Mid(stringa_piattelli4, ii, 1) = "2" Then ended_tir21 = 1
                    End If
                    If ended_tir22 = 0 Then
                        If Mid(stringa_piattelli5, ii, 1) = "1" Then t_colpi2 = t_colpi2 + 1 'colpito
                        If Mid(stringa_piattelli5, ii, 1) = "1" Or Mid(stringa_piattelli5, ii, 1) = "0" Then prev_rit = 1 ' questo comunica che uno è tirato in conferma dell' esistenza di almeno un piattello di conteggio
                        If Mid(stringa_piattelli5, ii, 1) = "2" Then ended_tir22 = 1
                    End If
                    If ended_tir23 = 0 Then
                        If Mid(stringa_piattelli6, ii, 1) = "1" Then t_colpi2 = t_colpi2 + 1 'colpito
                        If Mid(stringa_piattelli6, ii, 1) = "1" Or Mid(stringa_piattelli6, ii, 1) = "0" Then prev_rit = 1 ' questo comunica che uno è tirato in conferma dell' esistenza di almeno un piattello di conteggio
                        If Mid(stringa_piattelli6, ii, 1) = "2" Then ended_tir23 = 1
                    End If

                Next ii
                'faccio il calcolo di chi ha vinto
                'gestione mask
                If prev_rit > 0 Then
                    ' Team sums here add three shooters. For example 4+4+3 = 11 against 3+4+4 = 11
                    ' is a tie and gives 1 point each, while 12 against 11 gives team one 2
                    ' points.
                    Select Case t_colpi1 - t_colpi2
                        Case 0 'parita assegno 1 punto a tutti e due (corrisponde a 3 in decimale con mask2 a 1 = 1 pt)
                            mask_tot1_int += 1
                            mask_tot2_int += 1
                        Case Is > 0 'vince la miglior skette
                            mask_tot1_int += 2
                        Case Else
                            mask_tot2_int += 2
                    End Select
                End If
                ' Five series in total, the same as the two-shooter version.
                cont_ser += 1
            Loop Until cont_ser > 4
            ' esce qua
        End If
    End Function

End Class
