' Reworks an in-memory ranking table in place, and each function hands back the same DataTable it
' was given. The countback pass reads each row against the next one, so the table must already be
' in ranking order. Where two rows tie on tot_qualifica and on all eight series, the pass reads
' the columns CB8 down to CB1 and writes either an "R<n>-CB<k>" label or "AT" into note, using
' estraggo_CB to find the point where two countback values part. The two prize passes fill
' premiato, one from each shooter's reserved prizes and one from a prize table kept by position.
' serv_aggiorno_records copies note into record, so the countback labels reach record only if that
' pass runs afterwards.
Partial Public Class GestioneClassifiche
    ''' <summary>
    ''' Ties are settled only between neighbours, row i against row i+1. Both the countback switch
    ''' (cb) and the divisor passed to estraggo_CB (n_tiratori) come from the settings row of the
    ''' classification code. A missing settings row leaves cb at 0, and the table comes back
    ''' unchanged.
    ''' </summary>
    Public Shared Function serv_creo_CB_Note(dt_lavorazione As System.Data.DataTable, codice As Integer)
        Dim cb As Integer = 0
        Dim n_tiratori As Integer = 1
        ' Only the first returned row is read. Without it, n_tiratori keeps its default of 1.
        Dim dt As System.Data.DataTable = U_OpenDB.GetTable("SELECT * FROM tab_gare_classifiche_tipo WHERE cod_class=" & codice)
        If dt.Rows.Count > 0 Then
            cb = dt.Rows(0)("cb")
            n_tiratori = dt.Rows(0)("n_tiratori")
        End If


        ' VB's And evaluates both operands. With an empty table or a cb of 0 or below, none of the
        ' tie handling runs.
        If dt_lavorazione.Rows.Count > 0 And cb > 0 Then

            ' s_qul drops to 0 as soon as any row has a tot_finale above 0. It stays 1 only when
            ' every row's tot_finale is 0 or below.
            Dim s_qul As Integer = 1
            For i As Integer = 0 To dt_lavorazione.Rows.Count - 1
                If dt_lavorazione.Rows(i)("tot_finale") > 0 Then
                    s_qul = 0
                    Exit For
                End If
            Next
            ' tipo_finale is taken from the first row only. A null leaves lim at 0, which turns
            ' off the skip below.
            Dim lim As Integer = 0
            If Not IsDBNull(dt_lavorazione.Rows(0)("tipo_finale")) Then
                lim = dt_lavorazione.Rows(0)("tipo_finale")
            End If


            Dim flg_salta As Integer = 0
            Dim ok_qualifica As Integer = 1


            ' The loop stops at the next-to-last row because each pass reads row i+1. A one-row
            ' table makes no comparisons at all.
            For i As Integer = 0 To dt_lavorazione.Rows.Count - 2
                ' With a final type set and positive final totals present, indexes 0 to 4 are
                ' passed over. No tie notes are then written among the first five rows, and the
                ' pair of rows 4 and 5 is not compared either. For example, with lim 8 and s_qul
                ' 0, the first comparison made is row 5 against row 6.
                If lim > 0 And i < 5 And s_qul = 0 Then
                    Continue For
                Else
                    ' Rows without a positive qualification total get no note. Resetting
                    ' ok_qualifica to 1 keeps the previous pair's result from carrying into this
                    ' one.
                    If dt_lavorazione.Rows(i)("tot_qualifica") > 0 Then
                        ok_qualifica = 1
                        ' A different total ends the check for this pair with no note, through the
                        ' Else branch that sets ok_qualifica to 1.
                        If dt_lavorazione.Rows(i)("tot_qualifica") = dt_lavorazione.Rows(i + 1)("tot_qualifica") Then

                            ' If any of the eight series differs, ok_qualifica stays 1 and neither
                            ' row receives a note or "AT".
                            If dt_lavorazione.Rows(i)("serie8") = dt_lavorazione.Rows(i + 1)("serie8") And dt_lavorazione.Rows(i)("serie7") = dt_lavorazione.Rows(i + 1)("serie7") And dt_lavorazione.Rows(i)("serie6") = dt_lavorazione.Rows(i + 1)("serie6") And dt_lavorazione.Rows(i)("serie5") = dt_lavorazione.Rows(i + 1)("serie5") And dt_lavorazione.Rows(i)("serie4") = dt_lavorazione.Rows(i + 1)("serie4") And dt_lavorazione.Rows(i)("serie3") = dt_lavorazione.Rows(i + 1)("serie3") And dt_lavorazione.Rows(i)("serie2") = dt_lavorazione.Rows(i + 1)("serie2") And dt_lavorazione.Rows(i)("serie1") = dt_lavorazione.Rows(i + 1)("serie1") Then
                                ' An ok_qualifica of 0 means the pair is still tied. Each stage
                                ' below runs only while it is 0, so CB8 is tried first, and the
                                ' first stage where both values are present and differ ends the
                                ' search.
                                ok_qualifica = 0
                                Dim flg_aggiorno As Integer = 0
                                ' A null CB8 in either row skips this stage and lets the next
                                ' lower column decide.
                                If Not IsDBNull(dt_lavorazione.Rows(i)("CB8")) Then
                                    If Not IsDBNull(dt_lavorazione.Rows(i + 1)("CB8")) Then
                                        flg_aggiorno = 1
                                    End If
                                End If
                                If flg_aggiorno > 0 Then
                                    If dt_lavorazione.Rows(i)("CB8") <> dt_lavorazione.Rows(i + 1)("CB8") Then

                                        ' estraggo_CB gives "CB<k>" when row i's value parts from
                                        ' row i+1's at a bit row i holds, and "" otherwise. For
                                        ' example, "CB2" here produces the note "R8-CB2".
                                        Dim costr_val As String = estraggo_CB(dt_lavorazione.Rows(i)("CB8"), dt_lavorazione.Rows(i + 1)("CB8"), n_tiratori)

                                        ' An existing non-empty note is kept and the label is
                                        ' appended after "/", so "AT" becomes "AT/R8-CB2". A null
                                        ' or empty note is simply replaced by the label.
                                        If Not IsDBNull(dt_lavorazione.Rows(i)("note")) Then
                                            If dt_lavorazione.Rows(i)("note") <> "" Then

                                                If costr_val <> "" Then
                                                    dt_lavorazione.Rows(i)("note") = dt_lavorazione.Rows(i)("note") & "/" & "R8-" & costr_val
                                                End If
                                            Else

                                                If costr_val <> "" Then
                                                    dt_lavorazione.Rows(i)("note") = "R8-" & costr_val
                                                End If

                                            End If
                                        Else

                                            If costr_val <> "" Then
                                                dt_lavorazione.Rows(i)("note") = "R8-" & costr_val
                                            End If

                                        End If
                                        ' The pair counts as settled as soon as the values differ,
                                        ' even when estraggo_CB returned "" and no label was
                                        ' written. In that case neither row is marked "AT".
                                        ok_qualifica = 1
                                    End If
                                End If
                                ' Same stage for CB7 with the prefix "R7-". It is reached only
                                ' when the CB8 values were missing in a row or equal.
                                If ok_qualifica = 0 Then
                                    flg_aggiorno = 0
                                    If Not IsDBNull(dt_lavorazione.Rows(i)("CB7")) Then
                                        If Not IsDBNull(dt_lavorazione.Rows(i + 1)("CB7")) Then
                                            flg_aggiorno = 1
                                        End If
                                    End If
                                    If flg_aggiorno > 0 Then
                                        If dt_lavorazione.Rows(i)("CB7") <> dt_lavorazione.Rows(i + 1)("CB7") Then
                                            Dim costr_val As String = estraggo_CB(dt_lavorazione.Rows(i)("CB7"), dt_lavorazione.Rows(i + 1)("CB7"), n_tiratori)
                                            If Not IsDBNull(dt_lavorazione.Rows(i)("note")) Then
                                                If dt_lavorazione.Rows(i)("note") <> "" Then
                                                    If costr_val <> "" Then
                                                        dt_lavorazione.Rows(i)("note") = dt_lavorazione.Rows(i)("note") & "/" & "R7-" & costr_val
                                                    End If
                                                Else
                                                    If costr_val <> "" Then
                                                        dt_lavorazione.Rows(i)("note") = "R7-" & costr_val
                                                    End If
                                                End If
                                            Else
                                                If costr_val <> "" Then
                                                    dt_lavorazione.Rows(i)("note") = "R7-" & costr_val
                                                End If
                                            End If
                                            ok_qualifica = 1
                                        End If
                                    End If
                                End If
                                ' CB6 stage with "R6-", tried only after CB8 and CB7 left the pair
                                ' tied.
                                If ok_qualifica = 0 Then
                                    flg_aggiorno = 0
                                    If Not IsDBNull(dt_lavorazione.Rows(i)("CB6")) Then
                                        If Not IsDBNull(dt_lavorazione.Rows(i + 1)("CB6")) Then
                                            flg_aggiorno = 1
                                        End If
                                    End If
                                    If flg_aggiorno > 0 Then
                                        If dt_lavorazione.Rows(i)("CB6") <> dt_lavorazione.Rows(i + 1)("CB6") Then
                                            Dim costr_val As String = estraggo_CB(dt_lavorazione.Rows(i)("CB6"), dt_lavorazione.Rows(i + 1)("CB6"), n_tiratori)
                                            If Not IsDBNull(dt_lavorazione.Rows(i)("note")) Then
                                                If dt_lavorazione.Rows(i)("note") <> "" Then
                                                    If costr_val <> "" Then
                                                        dt_lavorazione.Rows(i)("note") = dt_lavorazione.Rows(i)("note") & "/" & "R6-" & costr_val
                                                    End If
                                                Else
                                                    If costr_val <> "" Then
                                                        dt_lavorazione.Rows(i)("note") = "R6-" & costr_val
                                                    End If
                                                End If
                                            Else
                                                If costr_val <> "" Then
                                                    dt_lavorazione.Rows(i)("note") = "R6-" & costr_val
                                                End If
                                            End If
                                            ok_qualifica = 1
                                        End If
                                    End If
                                End If
                                If ok_qualifica = 0 Then
                                    flg_aggiorno = 0
                                    If Not IsDBNull(dt_lavorazione.Rows(i)("CB5")) Then
                                        If Not IsDBNull(dt_lavorazione.Rows(i + 1)("CB5")) Then
                                            flg_aggiorno = 1
                                        End If
                                    End If
                                    If flg_aggiorno > 0 Then

                                        If dt_lavorazione.Rows(i)("CB5") <> dt_lavorazione.Rows(i + 1)("CB5") Then
                                            Dim costr_val As String = estraggo_CB(dt_lavorazione.Rows(i)("CB5"), dt_lavorazione.Rows(i + 1)("CB5"), n_tiratori)
                                            If Not IsDBNull(dt_lavorazione.Rows(i)("note")) Then
                                                If dt_lavorazione.Rows(i)("note") <> "" Then
                                                    If costr_val <> "" Then
                                                        dt_lavorazione.Rows(i)("note") = dt_lavorazione.Rows(i)("note") & "/" & "R5-" & costr_val
                                                    End If
                                                Else
                                                    If costr_val <> "" Then
                                                        dt_lavorazione.Rows(i)("note") = "R5-" & costr_val
                                                    End If
                                                End If
                                            Else
                                                If costr_val <> "" Then
                                                    dt_lavorazione.Rows(i)("note") = "R5-" & costr_val
                                                End If
                                            End If
                                            ok_qualifica = 1
                                        End If
                                    End If
                                End If
                                ' CB4 stage with "R4-". The same note-joining rules apply as for
                                ' CB8.
                                If ok_qualifica = 0 Then
                                    flg_aggiorno = 0
                                    If Not IsDBNull(dt_lavorazione.Rows(i)("CB4")) Then
                                        If Not IsDBNull(dt_lavorazione.Rows(i + 1)("CB4")) Then
                                            flg_aggiorno = 1
                                        End If
                                    End If
                                    If flg_aggiorno > 0 Then

                                        If dt_lavorazione.Rows(i)("CB4") <> dt_lavorazione.Rows(i + 1)("CB4") Then
                                            Dim costr_val As String = estraggo_CB(dt_lavorazione.Rows(i)("CB4"), dt_lavorazione.Rows(i + 1)("CB4"), n_tiratori)
                                            If Not IsDBNull(dt_lavorazione.Rows(i)("note")) Then
                                                If dt_lavorazione.Rows(i)("note") <> "" Then
                                                    If costr_val <> "" Then
                                                        dt_lavorazione.Rows(i)("note") = dt_lavorazione.Rows(i)("note") & "/" & "R4-" & costr_val
                                                    End If
                                                Else
                                                    If costr_val <> "" Then
                                                        dt_lavorazione.Rows(i)("note") = "R4-" & costr_val
                                                    End If
                                                End If
                                            Else
                                                If costr_val <> "" Then
                                                    dt_lavorazione.Rows(i)("note") = "R4-" & costr_val
                                                End If
                                            End If
                                            ok_qualifica = 1
                                        End If
                                    End If
                                End If
                                If ok_qualifica = 0 Then
                                    flg_aggiorno = 0
                                    If Not IsDBNull(dt_lavorazione.Rows(i)("CB3")) Then
                                        If Not IsDBNull(dt_lavorazione.Rows(i + 1)("CB3")) Then
                                            flg_aggiorno = 1
                                        End If
                                    End If
                                    If flg_aggiorno > 0 Then
                                        If dt_lavorazione.Rows(i)("CB3") <> dt_lavorazione.Rows(i + 1)("CB3") Then

                                            Dim costr_val As String = estraggo_CB(dt_lavorazione.Rows(i)("CB3"), dt_lavorazione.Rows(i + 1)("CB3"), n_tiratori)
                                            If Not IsDBNull(dt_lavorazione.Rows(i)("note")) Then
                                                If dt_lavorazione.Rows(i)("note") <> "" Then
                                                    If costr_val <> "" Then
                                                        dt_lavorazione.Rows(i)("note") = dt_lavorazione.Rows(i)("note") & "/" & "R3-" & costr_val
                                                    End If
                                                Else
                                                    If costr_val <> "" Then
                                                        dt_lavorazione.Rows(i)("note") = "R3-" & costr_val
                                                    End If
                                                End If
                                            Else
                                                If costr_val <> "" Then
                                                    dt_lavorazione.Rows(i)("note") = "R3-" & costr_val
                                                End If
                                            End If
                                            ok_qualifica = 1
                                        End If
                                    End If
                                End If
                                If ok_qualifica = 0 Then
                                    flg_aggiorno = 0
                                    If Not IsDBNull(dt_lavorazione.Rows(i)("CB2")) Then
                                        If Not IsDBNull(dt_lavorazione.Rows(i + 1)("CB2")) Then
                                            flg_aggiorno = 1
                                        End If
                                    End If
                                    If flg_aggiorno > 0 Then
                                        If dt_lavorazione.Rows(i)("CB2") <> dt_lavorazione.Rows(i + 1)("CB2") Then
                                            Dim costr_val As String = estraggo_CB(dt_lavorazione.Rows(i)("CB2"), dt_lavorazione.Rows(i + 1)("CB2"), n_tiratori)
                                            If Not IsDBNull(dt_lavorazione.Rows(i)("note")) Then
                                                If dt_lavorazione.Rows(i)("note") <> "" Then
                                                    If costr_val <> "" Then
                                                        dt_lavorazione.Rows(i)("note") = dt_lavorazione.Rows(i)("note") & "/" & "R2-" & costr_val
                                                    End If
                                                Else
                                                    If costr_val <> "" Then
                                                        dt_lavorazione.Rows(i)("note") = "R2-" & costr_val
                                                    End If
                                                End If
                                            Else
                                                If costr_val <> "" Then
                                                    dt_lavorazione.Rows(i)("note") = "R2-" & costr_val
                                                End If
                                            End If
                                            ok_qualifica = 1
                                        End If
                                    End If
                                End If
                                ' Last stage, CB1. If it also finds nothing, ok_qualifica stays 0
                                ' and both rows get "AT" below.
                                If ok_qualifica = 0 Then
                                    flg_aggiorno = 0
                                    If Not IsDBNull(dt_lavorazione.Rows(i)("CB1")) Then
                                        If Not IsDBNull(dt_lavorazione.Rows(i + 1)("CB1")) Then
                                            flg_aggiorno = 1
                                        End If
                                    End If
                                    If flg_aggiorno > 0 Then

                                        If dt_lavorazione.Rows(i)("CB1") <> dt_lavorazione.Rows(i + 1)("CB1") Then
                                            Dim costr_val As String = estraggo_CB(dt_lavorazione.Rows(i)("CB1"), dt_lavorazione.Rows(i + 1)("CB1"), n_tiratori)
                                            If Not IsDBNull(dt_lavorazione.Rows(i)("note")) Then
                                                If dt_lavorazione.Rows(i)("note") <> "" Then
                                                    If costr_val <> "" Then
                                                        dt_lavorazione.Rows(i)("note") = dt_lavorazione.Rows(i)("note") & "/" & "R1-" & costr_val
                                                    End If
                                                Else
                                                    If costr_val <> "" Then
                                                        dt_lavorazione.Rows(i)("note") = "R1-" & costr_val
                                                    End If
                                                End If
                                            Else
                                                If costr_val <> "" Then
                                                    dt_lavorazione.Rows(i)("note") = "R1-" & costr_val
                                                End If
                                            End If
                                            ok_qualifica = 1
                                        End If
                                    End If
                                End If
                            End If
                        Else
                            ok_qualifica = 1
                        End If
                        ' "AT" overwrites whatever note either row had. Row i+1 becomes row i on
                        ' the next pass, so a row tied with both neighbours can end as "AT/R8-CB3"
                        ' when its tie with the following row is broken by a countback column.
                        If ok_qualifica = 0 Then
                            dt_lavorazione.Rows(i)("note") = "AT"
                            dt_lavorazione.Rows(i + 1)("note") = "AT"
                        End If


                    End If
                End If


            Next


        End If

        ' This is the same object that was passed in, now modified.
        Return dt_lavorazione
    End Function

    ''' <summary>
    ''' Both values are divided by n_tir and then read as bit patterns, from bit t_CB-1 down to bit
    ''' 0. Bits present in both values are removed from both. The first bit set in CB1 but not in
    ''' CB2 starts a second phase, which returns "CB" followed by the number of bits already passed,
    ''' at the first lower bit CB1 lacks. The result is "" when the values match, when CB2 holds the
    ''' first differing bit, or when CB1 holds every remaining bit.
    ''' </summary>
    Public Shared Function estraggo_CB(ByVal CB1 As Double, ByVal CB2 As Double, n_tir As Integer)

        Dim tot_busta As String
        Dim spareggio As String = ""
        CB1 = CB1 / n_tir
        CB2 = CB2 / n_tir
        Dim val1 As String = ""
        Dim val2 As String = ""
        ' By default 25 bit positions are examined. When vg_discipline_atene equals
        ' nome_disciplina(6), 30 are examined instead.
        Dim t_CB As Integer = 25
        If vg_discipline_atene = nome_disciplina(6) Then
            t_CB = 30
        End If

        Dim val As Integer = t_CB
        Dim flg_slide As Integer = 0
        ' x counts down, so val runs from 2^(t_CB-1) to 1.
        For x As Integer = t_CB To 1 Step -1

            val = 2 ^ (x - 1)
            If flg_slide = 0 Then
                ' If CB2 holds this bit and CB1 does not, neither branch changes anything. CB2's
                ' remainder then stays at least as large as every lower val, so this test can
                ' never succeed again and "" is returned.
                If CB1 >= val And CB2 < val Then
                    CB1 = CB1 - val
                    flg_slide = 1
                Else
                    If CB1 >= val And CB2 >= val Then
                        CB1 = CB1 - val
                        CB2 = CB2 - val
                    End If
                End If
            Else
                If CB1 >= val Then
                    CB1 = CB1 - val
                Else
                    ' In VB, & binds more loosely than -, so t_CB - x is computed first. Example
                    ' with t_CB 25, CB1 = 2^24+2^23+2^21 and CB2 = 2^24: at x=25 bit 2^24 is
                    ' removed from both. At x=24, bit 2^23 is found only in CB1 and the second
                    ' phase starts. At x=23, CB1 lacks 2^22, so the result is "CB2".
                    spareggio = "CB" & t_CB - x
                    Exit For

                End If
            End If
        Next


        Return spareggio
    End Function




    ''' <summary>
    ''' For each ranking row, the shooter is looked up by gara and pettorale. Every reserved prize
    ''' whose code matches codice (or every prize, when codice is 0) is then added into premiato,
    ''' less the paid reintegro.
    ''' </summary>
    Public Shared Function serv_assegno_premi_su_dt_classifica(dt_lavorazione As System.Data.DataTable, codice As Integer, gara As Integer)

        If dt_lavorazione.Rows.Count > 0 Then
            For i As Integer = 0 To dt_lavorazione.Rows.Count - 1
                ' Only the first matching shooter is used. Rows with no matching shooter keep
                ' their premiato.
                Dim arr_drT() As DataRow = Module1.ds_tiratori.Select("gara=" & gara & "And pettorale=" & dt_lavorazione.Rows(i)("pettorale"))
                If arr_drT.Length > 0 Then
                    Dim val_reintegro As Integer = 0
                    If Not IsDBNull(arr_drT(0)("pagato_reintegro")) Then
                        ' Val reads the leading number. A missing or non-positive reintegro counts
                        ' as 0.
                        If Val(arr_drT(0)("pagato_reintegro")) > 0 Then
                            val_reintegro = Val(arr_drT(0)("pagato_reintegro"))
                        End If
                    End If
                    If Not IsDBNull(arr_drT(0)("premio_riservato")) Then
                        ' premio_riservato holds semicolon-separated amount;code pairs. Val reads
                        ' only the leading amount, so "50;3;20;7" passes this test as 50.
                        If Val(arr_drT(0)("premio_riservato")) > 0 Then
                            Dim arr_premi() As String = Split(arr_drT(0)("premio_riservato"), ";")

                            ' Step 2 visits each amount at pre and its code at pre+1.
                            For pre As Integer = 0 To arr_premi.Length - 1 Step 2
                                ' The code text is compared numerically with codice through
                                ' implicit conversion. A codice of 0 accepts every pair.
                                If arr_premi(pre + 1) = codice Or codice = 0 Then
                                    Dim val_premiato As Integer = 0
                                    If dt_lavorazione.Rows(i)("premiato") <> "" Then
                                        ' The current premiato is read back, so amounts build up
                                        ' across matching pairs and across repeated calls.
                                        val_premiato = Convert.ToDouble(dt_lavorazione.Rows(i)("premiato"))
                                    End If
                                    ' The reintegro is subtracted once for every matching pair.
                                    ' Example: with premiato "10.00", an amount of 50 and a
                                    ' reintegro of 5, the total is 55 and "55.00" is stored.
                                    Dim totale As Double = Val(val_premiato) + (Val(arr_premi(pre))) - val_reintegro
                                    dt_lavorazione.Rows(i)("premiato") = FormatNumber(totale, 2)
                                End If
                            Next
                        End If
                    End If
                End If
            Next

        End If

        Return dt_lavorazione
    End Function

    ''' <summary>
    ''' Overwrites premiato with the fixed prize for each position, counting ranked rows in table
    ''' order. Unlike the reserved-prize pass, nothing is added to an existing value.
    ''' </summary>
    Public Shared Function serv_assegno_premi_team_fissi_su_dt_classifica(dt_lavorazione As System.Data.DataTable, codice As Integer, gara As Integer)

        ' Prizes are read in ascending position. An empty prize table leaves dt_lavorazione
        ' untouched.
        Dim dt As System.Data.DataTable = U_OpenDB.GetTable("SELECT * FROM tab_gare_classifiche_premi WHERE  cod_class= " & codice & " ORDER BY posizione ASC")
        If dt.Rows.Count > 0 Then
            ' pos counts ranked rows rather than reading the rank value. Two rows that share rank
            ' 1 therefore get the prizes for positions 1 and 2.
            Dim pos As Integer = 1
            If dt_lavorazione.Rows.Count > 0 Then

                For i As Integer = 0 To dt_lavorazione.Rows.Count - 1
                    ' Rows with a null rank are skipped without using up a position, and they keep
                    ' their premiato.
                    If IsDBNull(dt_lavorazione.Rows(i)("rank")) = False Then

                        Dim rw_d() As DataRow = dt.Select("posizione=" & pos)
                        If rw_d.Length > 0 Then
                            Dim val_premiato As Double = Val(rw_d(0)("premio"))
                            dt_lavorazione.Rows(i)("premiato") = FormatNumber(val_premiato, 2)
                            pos = pos + 1
                        Else
                            ' The first position with no prize row ends the pass. For example,
                            ' with prizes for positions 1 to 3 and five ranked rows, rows 4 and 5
                            ' keep their premiato.
                            Return dt_lavorazione
                        End If
                    End If
                Next
            End If
        End If
        Return dt_lavorazione
    End Function




    ''' <summary>
    ''' Folds each row's note into its record column, as the last step after the notes have been
    ''' written.
    ''' </summary>
    Public Shared Function serv_aggiorno_records(dt_lavorazione As System.Data.DataTable)

        If dt_lavorazione.Rows.Count > 0 Then
            For i As Integer = 0 To dt_lavorazione.Rows.Count - 1
                ' fl_record drops to 0 only when record was extended. Otherwise the fallback
                ' further down runs.
                Dim fl_record As Integer = 1
                If Not IsDBNull(dt_lavorazione.Rows(i)("note")) Then
                    If Not IsDBNull(dt_lavorazione.Rows(i)("record")) Then
                        If dt_lavorazione.Rows(i)("record") <> "" Then
                            ' Example: a record of "R" and a note of "AT" give "R-AT".
                            dt_lavorazione.Rows(i)("record") = dt_lavorazione.Rows(i)("record") & "-" & dt_lavorazione.Rows(i)("note")
                            ' AcceptChanges acts on the whole table. Every row's pending edits,
                            ' including earlier note and premiato changes, are committed and their
                            ' RowState becomes Unchanged, so a later GetChanges will not return
                            ' them.
                            dt_lavorazione.AcceptChanges()
                            fl_record = 0
                        End If
                    End If

                End If
                ' The note takes the place of an empty or null record. A null note leaves the
                ' record as it was.
                If fl_record = 1 And Not IsDBNull(dt_lavorazione.Rows(i)("note")) Then
                    dt_lavorazione.Rows(i)("record") = dt_lavorazione.Rows(i)("note")
                End If
            Next

        End If

        ' The same table is returned, carrying the merged records.
        Return dt_lavorazione
    End Function
End Class
