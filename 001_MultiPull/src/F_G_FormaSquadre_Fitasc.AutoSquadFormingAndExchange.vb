Partial Public Class F_G_FormaSquadre_Fitasc
    Inherits Form

#Region "Pulsanti Principali"

    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        'AGGIUNTA NEL RANK
        Dim parametri As New U_OpenDB.parametri_operate_db
        ' parametri carries the UPDATE statements of the exchange mode and params the DELETE
        ' statements of the forming mode. Each statement is put into query_operate just before
        ' operate_db_multi runs it, so one object serves several queries in turn.
        Dim params As New U_OpenDB.parametri_operate_db
        Dim paramet As New U_OpenDB.parametri_operate_db

        ' cont_ris picks the shift for races of type 1. Index 0 of ComboBox2 means the orario 0
        ' rows, the first part of the label counts and the *_mattino squad size. Any other index
        ' means the orario 1 rows, the second part and *_pomeriggio. The value is also handed to
        ' inserisco_tir_in_squadra during the non-team placement.
        Dim cont_ris As Integer = 0
        ' Only the build section assigns this. When that section is skipped it keeps the Integer
        ' default 0, so the deletion below removes series other than 1 for every squad numbered 0
        ' or more, and the rotation starts from squad 0.
        Dim primo_num_squadra As Integer
        ' Per-squad sizes indexed from 1 to tot_squadre. Only the ranked branch fills it; in the
        ' other branch it is still Nothing when it is passed to estraggo_stringa_pedane.
        Dim num_tir_ISSF_OA() As Integer

        ' For other race types cont_ris stays 0, so they take the *_mattino size and the
        ' selections below that carry no orario condition.
        If vg_tipo_gara = 1 Then
            cont_ris = ComboBox2.SelectedIndex
        End If

        ' Forming mode. The build runs only when Label3 shows a value of 1 or less, or when
        ' ds_squadre has no rows. Otherwise control falls straight through to deleting and
        ' rotating the series that already exist.
        If flag_auto_exchange = 0 Then
            Dim tot_squadre As Integer

            '*** PRELIMINARI ***
            If Val(Label3.Text) <= 1 Or ds_squadre.Rows.Count = 0 Then

                ' With no shooters to place, the method exits before anything is deleted or
                ' rotated.
                If dt_da_associare.Rows.Count = 0 Then
                    Exit Sub
                End If

                ' While Label26 is visible the form refuses to build. It shows message 24 instead
                ' and changes nothing.
                If Me.Label26.Visible = True Then
                    Dim msg As New U_MsgBox_ok(Resources.Master.Resources.stringhe.epmenu_msginformazione,
                                               3,
                                               Resources.Master.Resources.stringhe.F_G_FormaSquadre_msg24,
                                               "")
                    msg.ShowDialog()
                    Exit Sub
                Else
                    ' Receives the shooters chosen for placement. ImportRow copies values by
                    ' column name, so the catqua column is added to let that column of
                    ' dt_da_associare come across instead of being dropped.
                    Dim dt_to_keep As New DataSet_mp.tab_tiratoriDataTable
                    If Not dt_to_keep.Columns.Contains("catqua") Then
                        dt_to_keep.Columns.Add("catqua")
                    End If

                    ' Asks whether to place only part of the list. appo_num is read as soon as the
                    ' dialog closes, and the value 1 opens the group filter.
                    Dim msg As New U_MsgBox_sino(Resources.Master.Resources.stringhe.epmenu_msgrichiesta,
                                                 1,
                                                 Resources.Master.Resources.stringhe.F_G_FormaSquadre_msg31,
                                                 Resources.Master.Resources.stringhe.epmenu_msgprocedere,
                                                 Resources.Master.Resources.stringhe.DC_Squadre_msg5,
                                                 Resources.Master.Resources.stringhe.DC_Squadre_msg4)
                    msg.ShowDialog()
                    Me.Refresh()
                    If appo_num = 1 Then 'voglio tenere solo foti o vice fiti
                        ' The filter dialog gets dt_da_associare and leaves its choice in the
                        ' shared appo, as pairs "KEY=value" joined by ";". An empty appo means no
                        ' filter and jumps to pprima, which copies every row.
                        Dim frm As New F_G_FormaSquadre_Gruppi(Me.dt_da_associare)
                        frm.ShowDialog()
                        If appo = "" Then
                            GoTo pprima
                        End If
                        ' Each pair is split again on "=" below, so each must contain one. For
                        ' example, "CAT=A;QUA=B" gives two pairs with keys CAT and QUA.
                        Dim parametri_filtro As String() = Split(appo, ";")
                        Dim dim_prm_filtro As Integer = parametri_filtro.Length
                        ' Declared with upper bound dim_prm_filtro, one slot more than the number
                        ' of pairs; only indexes 0 to dim_prm_filtro - 1 are read. Both arrays are
                        ' cleared for each row, so a match never carries over from the previous
                        ' row.
                        Dim c_sel(dim_prm_filtro) As Integer
                        Dim n_value_to_sel(dim_prm_filtro) As String
                        For i = 0 To dt_da_associare.Rows.Count - 1
                            For j = 0 To dim_prm_filtro - 1
                                c_sel(j) = 0
                                n_value_to_sel(j) = ""
                            Next
                            For j = 0 To dim_prm_filtro - 1
                                Dim tr As String() = Split(parametri_filtro(j), "=")
                                n_value_to_sel(j) = tr(0)
                                ' The key is used as a column name of dt_da_associare, so every
                                ' key in appo must name one of its columns. c_sel(j) is set to 1
                                ' when pair j matches this row.
                                If dt_da_associare.Rows(i).Item(tr(0)) = tr(1) Then c_sel(j) = 1
                            Next
                            Dim appo_sel As Integer = 1 'flag accettazione
                            ' One slot per recognised key, at indexes 1 to 8 in the order CAT,
                            ' QUA, NOC, SP1, SP2, SP3, CLU, yer; index 0 is not read. 0 means the
                            ' key is not in the filter, 2 means it is there but none of its pairs
                            ' matched, and 1 means one of its pairs matched. Pairs with the same
                            ' key therefore act as OR, and different keys act as AND.
                            Dim selezione(8) As Integer
                            For j = 1 To 8
                                selezione(j) = 0
                            Next
                            ' A pair that does not match sets 2 and the scan goes on; the first
                            ' pair that matches sets 1 and stops the scan. For example, filter
                            ' "CAT=A;CAT=B" on a row with CAT=B: j=0 gives 2, j=1 gives 1, so CAT
                            ' passes. The seven loops below repeat this for the other keys.
                            For j = 0 To dim_prm_filtro - 1
                                If n_value_to_sel(j) = "CAT" Then
                                    selezione(1) = 2
                                    If c_sel(j) = 1 Then
                                        selezione(1) = 1
                                        Exit For
                                    End If
                                End If
                            Next
                            For j = 0 To dim_prm_filtro - 1
                                If n_value_to_sel(j) = "QUA" Then
                                    selezione(2) = 2
                                    If c_sel(j) = 1 Then
                                        selezione(2) = 1
                                        Exit For
                                    End If
                                End If
                            Next
                            For j = 0 To dim_prm_filtro - 1
                                If n_value_to_sel(j) = "NOC" Then
                                    selezione(3) = 2
                                    If c_sel(j) = 1 Then
                                        selezione(3) = 1
                                        Exit For
                                    End If
                                End If
                            Next
                            For j = 0 To dim_prm_filtro - 1
                                If n_value_to_sel(j) = "SP1" Then
                                    selezione(4) = 2
                                    If c_sel(j) = 1 Then
                                        selezione(4) = 1
                                        Exit For
                                    End If
                                End If
                            Next
                            For j = 0 To dim_prm_filtro - 1
                                If n_value_to_sel(j) = "SP2" Then
                                    selezione(5) = 2
                                    If c_sel(j) = 1 Then
                                        selezione(5) = 1
                                        Exit For
                                    End If
                                End If
                            Next
                            For j = 0 To dim_prm_filtro - 1
                                If n_value_to_sel(j) = "SP3" Then
                                    selezione(6) = 2
                                    If c_sel(j) = 1 Then
                                        selezione(6) = 1
                                        Exit For
                                    End If
                                End If
                            Next
                            For j = 0 To dim_prm_filtro - 1
                                If n_value_to_sel(j) = "CLU" Then
                                    selezione(7) = 2
                                    If c_sel(j) = 1 Then
                                        selezione(7) = 1
                                        Exit For
                                    End If
                                End If
                            Next
                            For j = 0 To dim_prm_filtro - 1
                                If n_value_to_sel(j) = "yer" Then
                                    selezione(8) = 2
                                    If c_sel(j) = 1 Then
                                        selezione(8) = 1
                                        Exit For
                                    End If
                                End If
                            Next
                            ' A QUA match also satisfies CAT. When CAT matched but QUA did not, a
                            ' row whose QUA is empty or "---" still passes. For example, filter
                            ' "CAT=X;QUA=Y" accepts a row with CAT=X and QUA="---".
                            If selezione(2) = 1 Then selezione(1) = 1
                            If selezione(1) = 1 And selezione(2) <> 1 Then
                                If dt_da_associare.Rows(i).Item("QUA") = "" Or dt_da_associare.Rows(i).Item("QUA") = "---" Then
                                    selezione(2) = 1
                                End If
                            End If

                            ' Any slot left at 2 rejects the row, and slots at 0 play no part. A
                            ' filter made only of keys outside the eight above therefore accepts
                            ' every row.
                            For j = 1 To 8
                                If selezione(j) = 0 Then Continue For
                                If selezione(j) = 2 Then
                                    appo_sel = 0
                                    Exit For
                                End If
                            Next
                            If appo_sel = 1 Then dt_to_keep.ImportRow(dt_da_associare.Rows(i))
                        Next
                    Else
' Reached both when the user declines the filter and when the filter dialog returns nothing. Every
' candidate row is kept.
pprima:                     For i = 0 To dt_da_associare.Rows.Count - 1
                            dt_to_keep.ImportRow(dt_da_associare.Rows(i))
                        Next
                    End If
                    ProgressBar1.Visible = True
                    ProgressBar1.Value = 0

                    'vecchi record rimossi della vista
                    elimina_evidenza()

                    Me.Cursor = Cursors.WaitCursor

                    ' Label6 and Label7 carry the counts for the two shifts, possibly written as
                    ' "a/b". Val stops at the "/" and returns the first number, so "12/8" gives
                    ' 12. For race type 1, the split picks the part for the chosen shift: index 1
                    ' of "12/8" gives 8, and that part must exist. These totals are written back
                    ' into the labels as shooters are placed.
                    Dim tot_assoluto_mattino, tot_assoluto_pomeriggio As Integer
                    tot_assoluto_mattino = Val(Label6.Text)
                    tot_assoluto_pomeriggio = Val(Label7.Text)
                    Dim targhet_distribuiti_08() As String
                    Dim targhet_distribuiti_14() As String
                    targhet_distribuiti_08 = Split(Label6.Text, "/")
                    targhet_distribuiti_14 = Split(Label7.Text, "/")

                    If vg_tipo_gara = 1 Then
                        If ComboBox2.SelectedIndex = 0 Then
                            tot_assoluto_mattino = Val(targhet_distribuiti_08(0))
                            tot_assoluto_pomeriggio = Val(targhet_distribuiti_14(0))
                        Else
                            tot_assoluto_mattino = Val(targhet_distribuiti_08(1))
                            tot_assoluto_pomeriggio = Val(targhet_distribuiti_14(1))
                        End If
                    End If

                    ' First free squad number: one above the highest squad in series 1 of this
                    ' race, or 1 if there is none. For example, squads 1, 2 and 5 give 6. The
                    ' distinct squadra values are sorted in descending order so that the highest
                    ' sits in row 0.
                    primo_num_squadra = 1
                    ' serie is compared as the text '1' here and in every later selection and
                    ' deletion, so series 1 is the reference series that the rest are built from.
                    Dim temp_rowss As DataRow() = ds_squadre.Select("gara =" & vg_gara_sel & " And serie='" & 1 & "'")
                    If temp_rowss.Length > 0 Then
                        Dim dttemp As DataTable = temp_rowss.CopyToDataTable
                        Dim tabella_solo_serie As New DataTable
                        tabella_solo_serie = dttemp.DefaultView.ToTable(True, "squadra")
                        Dim ss As DataView = tabella_solo_serie.DefaultView
                        ss.Sort = "squadra DESC"
                        Dim dt_serie As DataTable = ss.ToTable
                        If dt_serie.Rows.Count > 0 Then
                            primo_num_squadra = dt_serie.Rows(0).Item("squadra") + 1
                        End If
                    End If
                    ' When the mask holds a different start number, the user is asked whether to
                    ' use it, and appo_num 1 adopts it. Both the comparison and the assignment
                    ' convert the mask text to a number implicitly.
                    If primo_num_squadra <> C_Mask2.MaskedTextBox1.Text Then
                        Dim msg_squadra As New U_MsgBox_sino(Resources.Master.Resources.stringhe.epmenu_msgrichiesta,
                                                 1,
                                                 Resources.Master.Resources.stringhe.F_G_FormaSquadre_msg30 & C_Mask2.MaskedTextBox1.Text,
                                                 Resources.Master.Resources.stringhe.epmenu_msgprocedere,
                                                 Resources.Master.Resources.stringhe.DC_Squadre_msg5,
                                                 Resources.Master.Resources.stringhe.DC_Squadre_msg4)
                        msg_squadra.ShowDialog()
                        Me.Refresh()
                        If appo_num = 1 Then
                            primo_num_squadra = C_Mask2.MaskedTextBox1.Text
                        End If
                    End If

                    ' num_squadreK counts squads of 8 − K shooters. In every case of the table
                    ' below, the counts weighted this way add up to the shooter count. For
                    ' example, 7 gives one num_squadre4 and one num_squadre5, which is 4 + 3. All
                    ' six counters start at zero for each build.
                    Dim num_squadre2 As Integer = 0
                    Dim num_squadre3 As Integer = 0
                    Dim num_squadre4 As Integer = 0
                    Dim num_squadre5 As Integer = 0
                    Dim num_squadre6 As Integer = 0
                    Dim num_squadre7 As Integer = 0
                    tot_squadre = 0
                    ' Caps the per-squad value in C_Mask1 for non-ranked disciplines.
                    Dim num_tot_serie As Integer = 6
                    Dim n_max_serie As Integer = 5
                    Dim n_carrelli As Integer = 4

                    ' Shooters already seated in series 1 of squads numbered from
                    ' primo_num_squadra up count toward the total to spread. With the default
                    ' start number this set is empty, because no squad lies above the current
                    ' highest. Only a lower number typed into the mask brings rows in here.
                    If vg_tipo_gara = 1 Then
                        If ComboBox2.SelectedIndex = 0 Then
                            temp_rowss = ds_squadre.Select("gara =" & vg_gara_sel & " AND orario=" & 0 & " AND serie='" & 1 & "' AND squadra>=" & primo_num_squadra)
                        Else
                            temp_rowss = ds_squadre.Select("gara =" & vg_gara_sel & " AND orario=" & 1 & " AND serie='" & 1 & "' AND squadra>=" & primo_num_squadra)
                        End If
                    Else
                        temp_rowss = ds_squadre.Select("gara =" & vg_gara_sel & " AND serie='" & 1 & "' AND squadra>=" & primo_num_squadra)
                    End If
                    ' The six-at-a-time loop below uses up tir_senza_bib_from_dt. tot_tirat_xgara
                    ' keeps the full count for scaling the progress bar.
                    Dim tir_senza_bib_from_dt As Integer = dt_to_keep.Rows.Count + temp_rowss.Length
                    Dim tot_tirat_xgara As Integer = tir_senza_bib_from_dt

                    '*******************************************************
                    ' CALCOLI PER GESTIRE IL NUMERO MASSIMO DI SQUADRE
                    ' DISTRIBUZIONE DI PIU' SQUADRE DELLO STESSO COMPARTO,
                    ' PER EVITARE UN TROPPO BASSO NUMERO DI ELEMENTI
                    '   4-4-4-3-3-3
                    '   5-5-5-4-4
                    '   6-6-6-5

                    ' RANK FITAV E MASTER
                    If vg_discipline_atene = nome_disciplina(9) Or vg_discipline_atene = nome_disciplina(15) Then
                        ' Ranked disciplines (nome_disciplina 9 and 15) use a fixed squad size
                        ' from vg_tir_squadra_2013_mattino or _pomeriggio. The number of squads is
                        ' the shooter count divided by that size, rounded up. For example, 23
                        ' shooters with size 6 give 4 squads, each first set to 6.
                        If cont_ris = 0 Then
                            tot_squadre = Math.Ceiling(tir_senza_bib_from_dt / (vg_tir_squadra_2013_mattino))

                            ReDim num_tir_ISSF_OA(tot_squadre)
                            For i = 1 To tot_squadre
                                num_tir_ISSF_OA(i) = vg_tir_squadra_2013_mattino
                            Next

                            'VARIANTE 5: distribuisco i tiratori avanzati
                            Dim num_squadre_app As Integer = tot_squadre
                            Dim tiratori_calcolati As Integer = tot_squadre * vg_tir_squadra_2013_mattino
                            If tiratori_calcolati > tir_senza_bib_from_dt Then
                                ' Takes away the surplus one seat at a time, starting from the
                                ' last squad and moving backwards, wrapping back to the last after
                                ' squad 1. For example, 20 shooters with size 6 give 24 seats;
                                ' squads 4, 3, 2 and 1 lose one each, leaving 5, 5, 5, 5.
                                While tiratori_calcolati <> tir_senza_bib_from_dt
                                    num_tir_ISSF_OA(num_squadre_app) = num_tir_ISSF_OA(num_squadre_app) - 1
                                    num_squadre_app = num_squadre_app - 1
                                    If num_squadre_app = 0 Then num_squadre_app = tot_squadre

                                    tiratori_calcolati = tiratori_calcolati - 1
                                End While
                            End If

                            ' STABILIAMO QUANTE COPPIE DI PEDANE SERVONO E IL RESIDUO
                            n_pedana_x_squadra_matt = 0
                            ' Rounds the squad size up to a multiple of 6. Sixes are taken while 7
                            ' or more remain, and any remainder adds one more six. For example,
                            ' size 6 gives 6, size 8 gives 12, size 13 gives 18, and size 0 gives
                            ' 0.
                            Dim residuo_pedane As Integer = vg_tir_squadra_2013_mattino
                            While residuo_pedane >= 7
                                residuo_pedane = residuo_pedane - 6
                                n_pedana_x_squadra_matt += 6
                            End While

                            If residuo_pedane > 0 Then
                                n_pedana_x_squadra_matt += 6
                            End If
                        Else
                            ' A zero afternoon size ends the method before any deletion, after
                            ' resetting the progress bar and the cursor. The afternoon branch then
                            ' mirrors the morning one.
                            If vg_tir_squadra_2013_pomeriggio = 0 Then
                                ProgressBar1.Visible = False
                                Me.Cursor = Cursors.Arrow
                                Exit Sub
                            End If
                            tot_squadre = Math.Ceiling(tir_senza_bib_from_dt / (vg_tir_squadra_2013_pomeriggio))

                            ReDim num_tir_ISSF_OA(tot_squadre)
                            For i = 1 To tot_squadre
                                num_tir_ISSF_OA(i) = vg_tir_squadra_2013_pomeriggio
                            Next

                            'VARIANTE 5: distribuisco i tiratori avanzati
                            Dim num_squadre_app As Integer = tot_squadre
                            Dim tiratori_calcolati As Integer = tot_squadre * vg_tir_squadra_2013_pomeriggio
                            If tiratori_calcolati > tir_senza_bib_from_dt Then
                                While tiratori_calcolati <> tir_senza_bib_from_dt
                                    num_tir_ISSF_OA(num_squadre_app) = num_tir_ISSF_OA(num_squadre_app) - 1
                                    num_squadre_app = num_squadre_app - 1
                                    If num_squadre_app = 0 Then num_squadre_app = tot_squadre

                                    tiratori_calcolati = tiratori_calcolati - 1
                                End While
                            End If

                            ' STABILIAMO QUANTE COPPIE DI PEDANE SERVONO E IL RESIDUO
                            n_pedana_x_squadra_pome = 0
                            Dim residuo_pedane As Integer = vg_tir_squadra_2013_pomeriggio
                            While residuo_pedane >= 7
                                residuo_pedane = residuo_pedane - 6
                                n_pedana_x_squadra_pome += 6
                            End While

                            If residuo_pedane > 0 Then
                                n_pedana_x_squadra_pome += 6
                            End If
                        End If

                    Else

                        ' Other disciplines: counts up to 10 come from a fixed table. Larger
                        ' counts are split into squads of 6, and the remainder is absorbed by
                        ' turning some sixes into fives or fours. Zero shooters fall to Case Else
                        ' and leave every count at 0, which gives no squads.
                        Select Case tir_senza_bib_from_dt

                            Case 1
                                num_squadre7 = 1
                            Case 2
                                num_squadre6 = 1
                            Case 3
                                num_squadre5 = 1
                            Case 4
                                num_squadre4 = 1
                            Case 5
                                'issf_yo
                                num_squadre3 = 1
                            Case 6
                                num_squadre2 = 1
                            Case 7
                                num_squadre4 = 1
                                num_squadre5 = 1
                            Case 8
                                num_squadre4 = 2
                            Case 9
                                num_squadre3 = 1
                                num_squadre4 = 1
                            Case 10
                                If vg_tipo_team = 1 Then
                                    num_squadre4 = 2
                                    num_squadre6 = 1
                                Else
                                    num_squadre3 = 2
                                End If

                            Case Else

                                ' For example, 17 gives two sixes with remainder 5, which becomes
                                ' one five: 6, 6, 5.
                                While tir_senza_bib_from_dt >= 6
                                    num_squadre2 = num_squadre2 + 1
                                    tir_senza_bib_from_dt = tir_senza_bib_from_dt - 6
                                End While
                                Select Case tir_senza_bib_from_dt

                                    Case 5
                                        num_squadre3 = num_squadre3 + 1
                                    ' In team races (vg_tipo_team 1) a remainder of 4 becomes a
                                    ' squad of 4. Otherwise one six is split into two fives, so 16
                                    ' gives 6, 5, 5.
                                    Case 4
                                        If vg_tipo_team = 1 Then
                                            num_squadre4 = num_squadre4 + 1
                                        Else
                                            num_squadre2 = num_squadre2 - 1
                                            num_squadre3 = num_squadre3 + 2
                                        End If

                                    ' For example, 15 gives 6, 5, 4 in team races. In other races
                                    ' both sixes are turned into three fives.
                                    Case 3
                                        If vg_tipo_team = 1 Then
                                            num_squadre2 = num_squadre2 - 1
                                            num_squadre4 = num_squadre4 + 1
                                            num_squadre3 = num_squadre3 + 1
                                        Else
                                            num_squadre2 = num_squadre2 - 2
                                            num_squadre3 = num_squadre3 + 3
                                        End If

                                    Case 2
                                        If vg_tipo_team = 1 Then
                                            num_squadre2 = num_squadre2 - 1
                                            num_squadre4 = num_squadre4 + 2
                                        Else
                                            ' For example, 20 (three sixes, remainder 2) gives
                                            ' four fives, and 14 (two sixes) gives 5, 5, 4. Case
                                            ' Else starts at 11 shooters, so at least one six
                                            ' exists here.
                                            If num_squadre2 > 2 Then
                                                num_squadre2 = num_squadre2 - 3
                                                num_squadre3 = num_squadre3 + 4
                                            Else
                                                num_squadre2 = num_squadre2 - 2
                                                num_squadre3 = num_squadre3 + 2
                                                num_squadre4 = num_squadre4 + 1
                                            End If
                                        End If

                                    Case 1
                                        If vg_tipo_team = 1 Then
                                            num_squadre2 = num_squadre2 - 1
                                            num_squadre4 = num_squadre4 + 1
                                            num_squadre5 = num_squadre5 + 1
                                        Else
                                            ' For example, 25 (four sixes, remainder 1) gives five
                                            ' fives, 19 gives 5, 5, 5, 4, and 13 gives 5, 4, 4.
                                            ' Any count that reaches Case Else with remainder 1
                                            ' has at least two sixes, so these three branches
                                            ' cover it.
                                            Select Case num_squadre2
                                                Case Is > 3
                                                    num_squadre2 = num_squadre2 - 4
                                                    num_squadre3 = num_squadre3 + 5
                                                Case 3
                                                    num_squadre2 = num_squadre2 - 3
                                                    num_squadre3 = num_squadre3 + 3
                                                    num_squadre4 = num_squadre4 + 1
                                                Case 2
                                                    num_squadre2 = num_squadre2 - 2
                                                    num_squadre3 = num_squadre3 + 1
                                                    num_squadre4 = num_squadre4 + 2
                                            End Select
                                        End If

                                End Select

                        End Select

                        'VARIANTE 4: Se num_squadre4 non è 0 controllo se è un effettivo
                        ' e nel caso lo trasformo in altra disciplina
                        If temp_rowss.Length > 0 And vg_tipo_team <> 1 Then
                            ' In non-team races with rows already seated in the squads being
                            ' re-formed, the first such squad holding 5 or 6 of them can override
                            ' the counts. With 5, the combined total is reduced by 6 while it is
                            ' 14 or more, and only a remainder of 7 or 8 changes the counts. With
                            ' 6, the override applies only to combined totals below 14.
                            Dim possibile_4carrelli As DataTable = temp_rowss.CopyToDataTable
                            Dim squadre_presenti4carrelli As New DataTable
                            squadre_presenti4carrelli = possibile_4carrelli.DefaultView.ToTable(True, "squadra")
                            If squadre_presenti4carrelli.Rows.Count > 0 Then
                                For sq = 0 To squadre_presenti4carrelli.Rows.Count - 1 'scorro tutte le squadre
                                    Dim tir_sq_x_fiti As DataRow() = possibile_4carrelli.Select("squadra=" & squadre_presenti4carrelli.Rows(sq).Item("squadra")) 'tiratori presenti in squadra
                                    If tir_sq_x_fiti.Length > 0 Then
                                        Select Case tir_sq_x_fiti.Length
                                            Case 5
                                                '4 pedane = issf_yo
                                                '3 pedane = issf_oa1 e issf_oa2
                                                '3 pedane = fitav_bb
                                                Dim residuo_ipo As Integer = dt_to_keep.Rows.Count + temp_rowss.Length

                                                While residuo_ipo >= 14
                                                    residuo_ipo = residuo_ipo - 6
                                                End While

                                                ' A remainder of 7 gives one squad of 2 and one of
                                                ' 5; a remainder of 8 gives one of 3 and one of 5.
                                                ' Other remainders keep the table counts. Either
                                                ' way, the Exit For below ends the scan at the first
                                                ' five-seat squad.
                                                Select Case residuo_ipo
                                                    Case 7
                                                        num_squadre6 = 1
                                                        num_squadre5 = 0
                                                        num_squadre4 = 0
                                                        num_squadre3 = 1
                                                    Case 8
                                                        num_squadre5 = 1
                                                        num_squadre4 = 0
                                                        num_squadre3 = 1
                                                End Select

                                                Exit For

                                            Case 6
                                                If (dt_to_keep.Rows.Count + temp_rowss.Length) < 14 Then

                                                    ' Each listed total keeps one squad of 6 and puts
                                                    ' the rest into one or two others: 7 gives 6 + 1, 8
                                                    ' gives 6 + 2, 9 gives 6 + 3, 10 gives 6 + 4, and 13
                                                    ' gives 6 + 4 + 3. Totals of 11 and 12 keep the
                                                    ' table counts and let the scan go on.
                                                    Select Case (dt_to_keep.Rows.Count + temp_rowss.Length)
                                                        Case 7
                                                            num_squadre7 = 1
                                                            num_squadre5 = 0
                                                            num_squadre4 = 0
                                                            num_squadre2 = 1
                                                        Case 8
                                                            num_squadre6 = 1
                                                            num_squadre4 = 0
                                                            num_squadre2 = 1
                                                        Case 9
                                                            num_squadre5 = 1
                                                            num_squadre4 = 0
                                                            num_squadre3 = 0
                                                            num_squadre2 = 1
                                                        Case 10
                                                            num_squadre4 = 1
                                                            num_squadre3 = 0
                                                            num_squadre2 = 1
                                                        Case 13
                                                            num_squadre5 = 1
                                                            num_squadre4 = 1
                                                            num_squadre3 = 0
                                                            num_squadre2 = 1
                                                    End Select

                                                    Exit For
                                                End If

                                        End Select

                                    End If
                                Next
                            End If
                        End If
                        '********************************
                        ' FINE RECUPERO COMPARTI (RANK e GIALLO)
                        '********************************

                        tot_squadre = num_squadre2 + num_squadre3 + num_squadre4 + num_squadre5 + num_squadre6 + num_squadre7
                    End If

                    '********************************
                    '* CONTINUO IL CICLO ORDINARIO *
                    '********************************
                    Dim dtcnazioni As New DataTable

                    ' Chooses the grouping key for spreading shooters: cat for vg_flag_vis 0, 2,
                    ' 10 and 12, qua for 1 and 11, naz for 3 and 13. Any other value leaves the
                    ' table empty, so no one is placed and only the deletion and rotation below
                    ' run.
                    Select Case vg_flag_vis
                        Case 0, 2, 10, 12
                            dtcnazioni = dt_to_keep.DefaultView.ToTable(True, "cat")
                        Case 1, 11
                            dtcnazioni = dt_to_keep.DefaultView.ToTable(True, "qua")
                        Case 3, 13
                            dtcnazioni = dt_to_keep.DefaultView.ToTable(True, "naz")
                    End Select
                    ' One row per group. Its naz field holds the group key, whichever column the
                    ' key came from. num_tiratori counts the shooters still to place, manuale
                    ' counts those already seated, and totale is their sum.
                    Dim tir_x_naz As New DataSet_mp.tab_num_tiratori_x_nazDataTable

                    If dtcnazioni.Rows.Count > 0 Then
                        ' Team mode: shooters come in pairs with the same n_team and the same
                        ' group, one per attribute, and each pair fills two adjacent pedane.
                        If vg_tipo_team = 1 Then
                            '*************************
                            Dim sq1, sq2 As String
                            ' The attributes default to M and W unless tab_gare_mixteam defines
                            ' the two attributes for vg_cod_team.
                            sq1 = "M"
                            sq2 = "W"
                            Dim dtsqmix As DataTable = U_OpenDB.GetTable("SELECT * FROM tab_gare_mixteam WHERE cod_team=" & vg_cod_team)
                            If dtsqmix.Rows.Count > 0 Then
                                sq1 = dtsqmix.Rows(0).Item("cod_attributo1")
                                sq2 = dtsqmix.Rows(0).Item("cod_attributo2")
                            End If
                            Dim msg1 As New U_MsgBox_sino(Resources.Master.Resources.stringhe.epmenu_msgrichiesta,
                                                 1,
                                                 Resources.Master.Resources.stringhe.mix_team1,
                                                 Resources.Master.Resources.stringhe.Generic_Seleziona,
                                                 sq1,
                                                 sq2)

                            '*************************
                            msg1.ShowDialog()
                            Me.Refresh()
                            Dim uno As String = sq1
                            Dim due As String = sq2
                            'Se seleziono due
                            If appo_num = 1 Then
                                ' appo_num 1 means the second attribute was picked to go first.
                                ' The uno shooter takes the odd pedana and the due shooter the one
                                ' after it.
                                uno = sq2
                                due = sq1
                            End If

                            'ordino per categoria progressivo squadra
                            Dim dvt As DataView = dt_to_keep.DefaultView
                            ' Sorting by group and n_team puts partners next to each other for the
                            ' check below. Within one n_team the two attributes may come in either
                            ' order, and the check accepts both.
                            Dim team_ordin As String
                            Select Case vg_flag_vis
                                Case 0, 2, 10, 12
                                    dvt.Sort = "cat ASC, n_team ASC"
                                    team_ordin = "cat"
                                Case 1, 11
                                    dvt.Sort = "qua ASC, n_team ASC"
                                    team_ordin = "qua"
                                Case 3, 13
                                    dvt.Sort = "naz ASC, n_team ASC"
                                    team_ordin = "naz"
                            End Select

                            Dim dtv_t As New DataTable
                            dtv_t = dvt.ToTable

                            Dim flag_iscritti_naz As Integer = 1

                            Dim num_team As Integer
                            Dim categoria As String
                            ' Walks the rows two at a time, since i is also stepped inside the
                            ' loop, and requires each row to be followed by its partner: same
                            ' n_team, same group, the other attribute. For example, W2 followed by
                            ' M2 with uno=M passes, while a lone M in team 1 followed by a row of
                            ' team 2 fails at once.
                            For i = 0 To dtv_t.Rows.Count - 2
                                If dtv_t.Rows(i).Item("team") = uno Then
                                    num_team = dtv_t.Rows(i).Item("n_team")
                                    categoria = dtv_t.Rows(i).Item(team_ordin)
                                    If dtv_t.Rows(i + 1).Item("team") = due And dtv_t.Rows(i + 1).Item("n_team") = num_team And dtv_t.Rows(i + 1).Item(team_ordin) = categoria Then
                                        i = i + 1
                                    Else
                                        flag_iscritti_naz = 0
                                        Exit For
                                    End If
                                Else
                                    num_team = dtv_t.Rows(i).Item("n_team")
                                    categoria = dtv_t.Rows(i).Item(team_ordin)
                                    If dtv_t.Rows(i + 1).Item("team") = uno And dtv_t.Rows(i + 1).Item("n_team") = num_team And dtv_t.Rows(i + 1).Item(team_ordin) = categoria Then
                                        i = i + 1
                                    Else
                                        flag_iscritti_naz = 0
                                        Exit For
                                    End If
                                End If
                            Next
                            ' An odd count leaves the last row without a partner.
                            If dtv_t.Rows.Count Mod 2 = 1 Then flag_iscritti_naz = 0
                            ' A list with an unpaired shooter stops the method before any change
                            ' to squads or tables.
                            If flag_iscritti_naz = 0 Then
                                ProgressBar1.Visible = False
                                Me.Cursor = Cursors.Arrow
                                Dim msg3 As New U_MsgBox_ok(Resources.Master.Resources.stringhe.epmenu_msginformazione, 3, Resources.Master.Resources.stringhe.errore_scorrere, "")
                                msg3.ShowDialog()
                                Exit Sub
                            End If
                            For Each Row As DataRow In dtcnazioni.Rows
                                Dim ctissf As DataSet_mp.tab_num_tiratori_x_nazRow
                                ctissf = tir_x_naz.Newtab_num_tiratori_x_nazRow
                                Select Case vg_flag_vis
                                    Case 0, 2, 10, 12
                                        ctissf.naz = Row.Item("cat")
                                        ctissf.num_tiratori = dt_to_keep.Select("cat = '" & Row.Item("cat") & "'").Length
                                    Case 1, 11
                                        ctissf.naz = Row.Item("qua")
                                        ctissf.num_tiratori = dt_to_keep.Select("qua = '" & Row.Item("qua") & "'").Length
                                    Case 3, 13
                                        ctissf.naz = Row.Item("naz")
                                        ctissf.num_tiratori = dt_to_keep.Select("naz = '" & Row.Item("naz") & "'").Length
                                End Select

                                tir_x_naz.Rows.Add(ctissf)
                            Next
                            ' For every group, adds to manuale the rows already seated in series 1
                            ' of the squads being formed, matched on criterio, or on naz for views
                            ' 3 and 13. totale is rewritten after each squad, so it holds the full
                            ' sum once the last squad has been counted.
                            For i = 0 To tir_x_naz.Rows.Count - 1
                                For x = primo_num_squadra To tot_squadre + primo_num_squadra - 1
                                    Dim appo_squadre1() As DataRow
                                    Select Case vg_flag_vis
                                        Case 0, 1, 2, 10, 11, 12
                                            appo_squadre1 = ds_squadre.Select("gara=" & vg_gara_sel & " AND serie = '" & 1 & "' AND squadra=" & x & " AND criterio='" & tir_x_naz.Rows(i).Item("naz") & "'")
                                        Case Else
                                            appo_squadre1 = ds_squadre.Select("gara=" & vg_gara_sel & " AND serie = '" & 1 & "' AND squadra=" & x & " AND naz='" & tir_x_naz.Rows(i).Item("naz") & "'")
                                    End Select

                                    ' manuale starts as DBNull in a new row, so it is set to 0
                                    ' before the first addition.
                                    If IsDBNull(tir_x_naz.Rows(i).Item("manuale")) Then
                                        tir_x_naz.Rows(i).Item("manuale") = 0
                                    End If

                                    tir_x_naz.Rows(i).Item("manuale") = tir_x_naz.Rows(i).Item("manuale") + appo_squadre1.Length
                                    tir_x_naz.Rows(i).Item("totale") = tir_x_naz.Rows(i).Item("manuale") + tir_x_naz.Rows(i).Item("num_tiratori")
                                    tir_x_naz.AcceptChanges()
                                Next
                            Next

                            'FACCIO SOLO IL SORT
                            Dim dvt1 As DataView = tir_x_naz.DefaultView
                            ' Groups with the largest totale are placed first, while the most
                            ' pairs are still free.
                            dvt1.Sort = "totale DESC"

                            Dim dtv_to_array As New DataTable
                            dtv_to_array = dvt1.ToTable

                            Dim n_inseriti As Integer = 0

                            'prendo array dell'orario di partenza alle squadre
                            Dim arr_orario_squadra(tot_squadre + primo_num_squadra - 1, 3) As Integer
                            'è una matrice che ha come primo indice il numero di squadra e come secondo indice la pedana
                            For s_stringa = 1 To tot_squadre + primo_num_squadra - 1 'scorro tutte le squadre
                                Dim n_stringa As Integer = estraggo_stringa_pedane(s_stringa, primo_num_squadra, num_squadre2, num_squadre3, num_squadre4, num_squadre5, num_squadre6, num_squadre7, num_tir_ISSF_OA, tot_squadre) 'numero di pedane della squadra
                                Dim arr_str() As Integer
                                ReDim arr_str(n_stringa / 2)
                                arr_str = ExtractNumber(CInt(n_stringa / 2), 0) 'array che contiene il numero di stringa assegnato alla squadra
                                ' The pair count is the squad's pedana count halved with CInt,
                                ' which rounds halves to the even number: 6 gives 3, 5 gives 2, 3
                                ' gives 2. This table is filled for every squad from 1 up,
                                ' including those below primo_num_squadra.
                                For x_arr_str = 1 To CInt(n_stringa / 2)
                                    ' arr_orario_squadra(squad, k) is the odd pedana that opens
                                    ' the k-th pair of a squad. Its second index tops out at 3, so
                                    ' a squad holds up to three pairs. The values 1 and 2 map to
                                    ' pedane 1 and 3, and any other value maps to 5, so pairs sit
                                    ' on pedane 1-2, 3-4 and 5-6.
                                    Select Case arr_str(x_arr_str)
                                        Case 1
                                            arr_orario_squadra(s_stringa, x_arr_str) = 1
                                        Case 2
                                            arr_orario_squadra(s_stringa, x_arr_str) = 3
                                        Case Else
                                            arr_orario_squadra(s_stringa, x_arr_str) = 5
                                    End Select
                                Next
                            Next

                            ' presenza1(squad) is the index of the next pair to fill in that
                            ' squad, starting at 1. It moves past pairs that are already taken or
                            ' that have just been filled.
                            Dim presenza1(tot_squadre + primo_num_squadra - 1) As Integer

                            For i = 1 To tot_squadre + primo_num_squadra - 1
                                presenza1(i) = 1
                            Next

                            For i = 0 To dtv_to_array.Rows.Count - 1
                                Dim rows_dt_to_keep As DataRow()
                                Select Case vg_flag_vis
                                    Case 0, 2, 10, 12
                                        rows_dt_to_keep = dt_to_keep.Select("cat='" & dtv_to_array.Rows(i).Item("naz") & "'")
                                    Case 1, 11
                                        rows_dt_to_keep = dt_to_keep.Select("qua='" & dtv_to_array.Rows(i).Item("naz") & "'")
                                    Case 3, 13
                                        rows_dt_to_keep = dt_to_keep.Select("naz='" & dtv_to_array.Rows(i).Item("naz") & "'")
                                End Select

                                ' The group's rows are sorted by n_team and given an inserito
                                ' column, set to 0 until the shooter is placed, so placed shooters
                                ' drop out of the selections below.
                                Dim dtable_paese As DataTable = rows_dt_to_keep.CopyToDataTable
                                Dim dvtt2 As DataView = dtable_paese.DefaultView
                                dvtt2.Sort = "n_team ASC"
                                Dim dttt2 As DataTable = dvtt2.ToTable

                                'aggiungo un campo flag
                                dttt2.Columns.Add("inserito", Type.GetType("System.Int32"))
                                If dttt2.Rows.Count > 0 Then
                                    For x = 0 To dttt2.Rows.Count - 1
                                        dttt2.Rows(x).Item("inserito") = 0
                                    Next
                                End If

                                If dttt2.Rows.Count > 0 Then
                                    Dim arr_squadra(tot_squadre - 1) As Integer

                                    ' arr_squadra is read at indexes 1 to tot_squadre, and its
                                    ' values are used as squad numbers starting from
                                    ' primo_num_squadra. x_squadra walks through it and wraps back
                                    ' to 1.
                                    arr_squadra = ExtractNumber(tot_squadre, primo_num_squadra - 1)

                                    'comincio l'associazione tra squadra pedana e tiratore
                                    Dim x_squadra As Integer = 1
                                    Dim cont_tir As Integer = 0

                                    ' The loop ends when every row of the group is placed, or when
                                    ' no unplaced row with the first attribute remains.
                                    Do While cont_tir <> dttt2.Rows.Count
                                        Dim y_fiti() As DataRow = dttt2.Select("inserito=" & 0 & " AND team='" & uno & "'")
                                        If y_fiti.Length > 0 Then
                                            ' inserisco_tir_in_squadra receives only a squad, a
                                            ' pedana and two numbers, so the shooter to seat is
                                            ' handed over in these shared valore_* fields. They
                                            ' must be set before every call. In team mode the
                                            ' criterio field takes the naz column, not the group
                                            ' key.
                                            valore_pettorale_da_spostare = y_fiti(0).Item("pettorale")
                                            valore_pettorale_da_spostare = y_fiti(0).Item("pettorale")
                                            valore_criterio_da_spostare = y_fiti(0).Item("naz")
                                            valore_naz_da_spostare = y_fiti(0).Item("naz")
                                            If vg_flag_vis = 0 Or vg_flag_vis = 10 Or vg_flag_vis = 1 Or vg_flag_vis = 11 Or vg_flag_vis = 2 Or vg_flag_vis = 12 Then
                                                valore_team_da_spostare = IIf(IsDBNull(y_fiti(0).Item("team_speciale")), "", y_fiti(0).Item("team_speciale"))
                                            Else
                                                valore_team_da_spostare = IIf(IsDBNull(y_fiti(0).Item("team")), "", y_fiti(0).Item("team"))
                                            End If

                                            Dim team_num_squadra As Integer = y_fiti(0).Item("n_team")

' Finds a squad that still has a free pair. When presenza1 is beyond the squad's pairs (for
' example 4 for a squad of 6 pedane), the next squad in arr_squadra is tried, wrapping to the
' first.
analisi_stringa_bis:
                                            Dim x_str_da_considerare As Integer = arr_squadra(x_squadra)
                                            Dim num_stringhe_to_do As Integer = estraggo_stringa_pedane(x_str_da_considerare, primo_num_squadra, num_squadre2, num_squadre3, num_squadre4, num_squadre5, num_squadre6, num_squadre7, num_tir_ISSF_OA, tot_squadre)
                                            Dim vai_stringa_succ As Integer = 0
                                            Do While vai_stringa_succ <= 0
                                                If presenza1(x_str_da_considerare) <= num_stringhe_to_do / 2 Then
                                                    vai_stringa_succ = 100
                                                Else
                                                    x_squadra = x_squadra + 1
                                                    If x_squadra > tot_squadre Then
                                                        x_squadra = 1
                                                    End If
                                                    GoTo analisi_stringa_bis
                                                End If
                                            Loop
                                            Dim numero_da_piazzare As Integer = arr_orario_squadra(x_str_da_considerare, presenza1(x_str_da_considerare))

                                            Dim flag_trovato_tu As Integer = 0
                                            ' A pair whose odd pedana already holds a series 1 row
                                            ' in ds_squadre is skipped: presenza1 moves on and the
                                            ' squad choice starts again.
                                            Do While flag_trovato_tu <= 0
                                                Dim rows_x_squadra As DataRow() = ds_squadre.Select("gara=" & vg_gara_sel & " AND squadra=" & x_str_da_considerare & " AND pedana=" & arr_orario_squadra(x_str_da_considerare, presenza1(x_str_da_considerare)) & " AND serie='" & 1 & "'")
                                                If rows_x_squadra.Length > 0 Then
                                                    presenza1(x_str_da_considerare) += 1
                                                    GoTo analisi_stringa_bis
                                                End If
                                                flag_trovato_tu = 100
                                            Loop

                                            ' The first-attribute shooter takes the odd pedana.
                                            ' The pair index then advances once for the whole
                                            ' pair, not once per shooter.
                                            Call inserisco_tir_in_squadra(x_str_da_considerare, numero_da_piazzare, 0, primo_num_squadra)

                                            cont_tir += 1

                                            presenza1(x_str_da_considerare) += 1

                                            'cerco riga tiratore
                                            For y = 0 To dttt2.Rows.Count - 1
                                                If dttt2.Rows(y).Item("pettorale") = valore_pettorale_da_spostare Then
                                                    dttt2.Rows(y).Item("inserito") = 1
                                                    dttt2.AcceptChanges()
                                                    Exit For
                                                End If
                                            Next

                                            'controllo se sul riporto ho il secondo il tiratore dell'altra squadra dopo il vice
                                            Dim l_flag_sec_team() As DataRow = dttt2.Select("inserito=" & 0 & " AND n_team=" & team_num_squadra & " AND team='" & due & "'")
                                            If l_flag_sec_team.Length > 0 Then
                                                valore_pettorale_da_spostare = l_flag_sec_team(0).Item("pettorale")
                                                valore_pettorale_da_spostare = l_flag_sec_team(0).Item("pettorale")
                                                valore_criterio_da_spostare = l_flag_sec_team(0).Item("naz")
                                                valore_naz_da_spostare = l_flag_sec_team(0).Item("naz")

                                                If vg_flag_vis = 0 Or vg_flag_vis = 10 Or vg_flag_vis = 1 Or vg_flag_vis = 11 Or vg_flag_vis = 2 Or vg_flag_vis = 12 Then
                                                    valore_team_da_spostare = IIf(IsDBNull(l_flag_sec_team(0).Item("team_speciale")), "", l_flag_sec_team(0).Item("team_speciale"))
                                                Else
                                                    valore_team_da_spostare = IIf(IsDBNull(l_flag_sec_team(0).Item("team")), "", l_flag_sec_team(0).Item("team"))
                                                End If

                                                Call inserisco_tir_in_squadra(x_str_da_considerare, numero_da_piazzare + 1, 0, primo_num_squadra)

                                                cont_tir += 1
                                                For y = 0 To dttt2.Rows.Count - 1
                                                    If dttt2.Rows(y).Item("pettorale") = valore_pettorale_da_spostare Then
                                                        dttt2.Rows(y).Item("inserito") = 1
                                                        dttt2.AcceptChanges()
                                                        Exit For
                                                    End If
                                                Next

                                                x_squadra = x_squadra + 1
                                                If x_squadra > tot_squadre Then
                                                    x_squadra = 1
                                                End If

                                            End If

                                        Else
                                            Exit Do
                                        End If
                                    Loop
                                End If
                            Next
                        Else
                            ' Non-team mode. For each group, team counts the shooters whose
                            ' team_speciale (or team, for views 3 and 13) is neither empty nor
                            ' "---". These are placed in a first pass and the rest in a second
                            ' pass.
                            For Each Row As DataRow In dtcnazioni.Rows
                                Dim ctissf As DataSet_mp.tab_num_tiratori_x_nazRow
                                ctissf = tir_x_naz.Newtab_num_tiratori_x_nazRow
                                Select Case vg_flag_vis
                                    Case 0, 2, 10, 12
                                        ctissf.naz = Row.Item("cat")
                                        ctissf.num_tiratori = dt_to_keep.Select("cat = '" & Row.Item("cat") & "'").Length
                                        ctissf.team = dt_to_keep.Select("cat = '" & Row.Item("cat") & "' AND team_speciale<>'" & "" & "' AND team_speciale<>'" & "---" & "'").Length
                                    Case 1, 11
                                        ctissf.naz = Row.Item("qua")
                                        ctissf.num_tiratori = dt_to_keep.Select("qua = '" & Row.Item("qua") & "'").Length
                                        ctissf.team = dt_to_keep.Select("qua = '" & Row.Item("qua") & "' AND team_speciale<>'" & "" & "' AND team_speciale<>'" & "---" & "'").Length
                                    Case 3, 13
                                        ctissf.naz = Row.Item("naz")
                                        ctissf.num_tiratori = dt_to_keep.Select("naz = '" & Row.Item("naz") & "'").Length
                                        ctissf.team = dt_to_keep.Select("naz = '" & Row.Item("naz") & "' AND team<>'" & "" & "' AND team<>'" & "---" & "'").Length
                                End Select

                                tir_x_naz.Rows.Add(ctissf)
                            Next
                            'FACCIO SOLO IL SORT
                            Dim dtv_to_array1 As New DataTable
                            ' Works like the team branch, but also adds into team the seated rows
                            ' whose team is neither empty nor "---", so both passes take account
                            ' of the rows already in place.
                            For i = 0 To tir_x_naz.Rows.Count - 1
                                For x = primo_num_squadra To tot_squadre + primo_num_squadra - 1
                                    Dim appo_squadre1() As DataRow
                                    Select Case vg_flag_vis
                                        Case 0, 1, 2, 10, 11, 12
                                            appo_squadre1 = ds_squadre.Select("gara=" & vg_gara_sel & " AND serie = '" & 1 & "' AND squadra=" & x & " AND criterio='" & tir_x_naz.Rows(i).Item("naz") & "'")
                                        Case Else
                                            appo_squadre1 = ds_squadre.Select("gara=" & vg_gara_sel & " AND serie = '" & 1 & "' AND squadra=" & x & " AND naz='" & tir_x_naz.Rows(i).Item("naz") & "'")
                                    End Select
                                    If IsDBNull(tir_x_naz.Rows(i).Item("manuale")) Then
                                        tir_x_naz.Rows(i).Item("manuale") = 0
                                    End If

                                    tir_x_naz.Rows(i).Item("manuale") = tir_x_naz.Rows(i).Item("manuale") + appo_squadre1.Length
                                    tir_x_naz.Rows(i).Item("totale") = tir_x_naz.Rows(i).Item("manuale") + tir_x_naz.Rows(i).Item("num_tiratori")
                                    If appo_squadre1.Length > 0 Then
                                        ' team may be DBNull in a new row and is set to 0 before
                                        ' it is first incremented.
                                        If IsDBNull(tir_x_naz.Rows(i).Item("team")) Then
                                            tir_x_naz.Rows(i).Item("team") = 0
                                        End If
                                        For z = 0 To appo_squadre1.Length - 1
                                            If appo_squadre1(z).Item("team") <> "" And appo_squadre1(z).Item("team") <> "---" Then
                                                tir_x_naz.Rows(i).Item("team") += 1
                                            End If
                                        Next
                                    End If
                                    tir_x_naz.AcceptChanges()
                                Next
                            Next

                            Dim dvt1 As DataView = tir_x_naz.DefaultView
                            dvt1.Sort = "totale DESC"
                            dtv_to_array1 = dvt1.ToTable

                            'QUESTO LO RICAVO IN CASO DI TIR ISCRITTI IN MODO DISOMOGENEO DALLA RIGA MAX
                            Dim num_persone_x_squadra As Integer = Math.Ceiling(dtv_to_array1.Rows(0).Item("totale") / tot_squadre)
                            ' This is the minimum seats per squad for the largest group, rounded
                            ' up: totale 14 over 4 squads gives 4. C_Mask1 is raised to it if
                            ' lower, then capped at the ranked squad size of the shift, or at 6
                            ' for other disciplines. The comparisons convert the mask text to a
                            ' number.
                            If num_persone_x_squadra > C_Mask1.MaskedTextBox1.Text Then
                                C_Mask1.MaskedTextBox1.Text = num_persone_x_squadra
                            End If
                            If vg_discipline_atene = nome_disciplina(9) Or vg_discipline_atene = nome_disciplina(15) Then
                                If cont_ris = 0 Then
                                    If C_Mask1.MaskedTextBox1.Text > vg_tir_squadra_2013_mattino Then
                                        C_Mask1.MaskedTextBox1.Text = vg_tir_squadra_2013_mattino
                                    End If
                                Else
                                    If C_Mask1.MaskedTextBox1.Text > vg_tir_squadra_2013_pomeriggio Then
                                        C_Mask1.MaskedTextBox1.Text = vg_tir_squadra_2013_pomeriggio
                                    End If
                                End If
                            Else
                                If C_Mask1.MaskedTextBox1.Text > num_tot_serie Then
                                    C_Mask1.MaskedTextBox1.Text = num_tot_serie
                                End If
                            End If

                            '****************************************************
                            '*** INIZIO AGGIUNTA GESTIONE NON CONCORRENTI ***
                            Dim n_tot_iscritti As Integer = 0

                            ' Team members are spread first. n_tot_iscritti is their total, and
                            ' C_Mask3 is raised to the rounded-up share per squad if lower: 10
                            ' over 4 squads gives 3.
                            For af = 0 To dtv_to_array1.Rows.Count - 1
                                n_tot_iscritti = n_tot_iscritti + dtv_to_array1.Rows(af).Item("team")
                            Next

                            num_persone_x_squadra = Math.Ceiling(n_tot_iscritti / tot_squadre)

                            If num_persone_x_squadra > C_Mask3.MaskedTextBox1.Text Then
                                C_Mask3.MaskedTextBox1.Text = num_persone_x_squadra
                            End If

                            Dim n_squadra_inizio As Integer = primo_num_squadra
                            Dim cont_tot_accodati As Integer = 0
                            Dim n_concorrenti As Integer

                            ' Groups with the most team members come first, and groups with equal
                            ' counts are ordered by totale.
                            dvt1.Sort = "team DESC, totale DESC"
                            dtv_to_array1 = dvt1.ToTable
                            For i = 0 To dtv_to_array1.Rows.Count - 1
                                ' The first-pass cap on team members per squad is the rounded-down
                                ' share: 10 over 4 gives 2. After each full pass over the squads,
                                ' the cap becomes the C_Mask3 value.
                                n_concorrenti = Int(n_tot_iscritti / tot_squadre)
                                Dim tirat_row_numb As DataRow()
                                Select Case vg_flag_vis
                                    Case 0, 2, 10, 12
                                        tirat_row_numb = dt_to_keep.Select("cat='" & dtv_to_array1.Rows(i).Item("naz") & "'")
                                    Case 1, 11
                                        tirat_row_numb = dt_to_keep.Select("qua='" & dtv_to_array1.Rows(i).Item("naz") & "'")
                                    Case 3, 13
                                        tirat_row_numb = dt_to_keep.Select("naz='" & dtv_to_array1.Rows(i).Item("naz") & "'")
                                End Select
                                Dim dtable_concorr As DataTable = tirat_row_numb.CopyToDataTable
                                Dim y_fiti() As DataRow
                                Select Case vg_flag_vis
                                    Case 0, 1, 2, 10, 11, 12
                                        ' Selects the group's team members: those whose
                                        ' team_speciale (or team, for views 3 and 13) is neither
                                        ' empty nor "---".
                                        y_fiti = dtable_concorr.Select("team_speciale<>''AND team_speciale<>'---'")
                                    Case Else
                                        y_fiti = dtable_concorr.Select("team<>''AND team<>'---'")
                                End Select

                                If y_fiti.Length > 0 Then
                                    Dim b_rnd(y_fiti.Length - 1) As Integer
                                    ' The loop reads b_rnd from entry 1 onward and subtracts 1
                                    ' from each entry to index y_fiti. The entries are therefore
                                    ' used as 1-based row positions, and entry 0 is not read.
                                    b_rnd = ExtractNumber(y_fiti.Length, 0)
                                    Dim i_rnd As Integer = 1
                                    Dim arr_squadra(tot_squadre - 1) As Integer
                                    arr_squadra = ExtractNumber(tot_squadre, primo_num_squadra - 1)
                                    Dim x_squadra As Integer = 1
                                    ' x_strng is the pedana count of the current squad, and
                                    ' arr_stringa gives the order in which its pedane are tried.
                                    Dim x_strng As Integer = estraggo_stringa_pedane(arr_squadra(x_squadra), primo_num_squadra, num_squadre2, num_squadre3, num_squadre4, num_squadre5, num_squadre6, num_squadre7, num_tir_ISSF_OA, tot_squadre)
                                    Dim arr_stringa(x_strng) As Integer
                                    arr_stringa = ExtractNumber(x_strng, 0)
                                    Dim x_stringa As Integer = 1
                                    Dim cont_accodati As Integer = 0
                                    Dim flag_agg_squadra As Integer = 0
                                    Dim n_iter_while_inc As Integer = 0
                                    For j = 1 To b_rnd.Length - 1
                                        valore_pettorale_da_spostare = y_fiti(b_rnd(j) - 1).Item("pettorale")
                                        valore_criterio_da_spostare = dtv_to_array1.Rows(i).Item("naz")
                                        valore_naz_da_spostare = y_fiti(b_rnd(j) - 1).Item("naz")
                                        If vg_flag_vis = 0 Or vg_flag_vis = 10 Or vg_flag_vis = 1 Or vg_flag_vis = 11 Or vg_flag_vis = 2 Or vg_flag_vis = 12 Then
                                            valore_team_da_spostare = IIf(IsDBNull(y_fiti(b_rnd(j) - 1).Item("team_speciale")), "", y_fiti(b_rnd(j) - 1).Item("team_speciale"))
                                        Else
                                            valore_team_da_spostare = IIf(IsDBNull(y_fiti(b_rnd(j) - 1).Item("team")), "", y_fiti(b_rnd(j) - 1).Item("team"))
                                        End If

                                        If valore_team_da_spostare <> "" And valore_team_da_spostare <> "---" Then

analizza_infiniti:
                                            ' A squad whose series 1 rows already reach its pedana
                                            ' count is full and is passed over.
                                            Dim ct_tot_tir_x_str() As DataRow = ds_squadre.Select("gara=" & vg_gara_sel & " AND serie = '" & 1 & "' AND squadra=" & arr_squadra(x_squadra))
                                            If ct_tot_tir_x_str.Length >= x_strng Then
                                            Else
analizza_strutture1:
                                                ' Looks for the first pedana in arr_stringa that is
                                                ' still empty in this squad. If every one is taken,
                                                ' the squad is left.
                                                Dim rows_di_ogni_pedana As DataRow() = ds_squadre.Select("gara=" & vg_gara_sel & " AND serie = '" & 1 & "' AND squadra=" & arr_squadra(x_squadra) & " AND pedana=" & arr_stringa(x_stringa))
                                                If rows_di_ogni_pedana.Length > 0 Then
                                                    x_stringa = x_stringa + 1
                                                    If x_stringa > x_strng Then
                                                        GoTo sq_succ
                                                    End If
                                                    GoTo analizza_strutture1
                                                End If

                                                ' On the first pass, a squad that already holds
                                                ' someone of the same team and naz is skipped. Once
                                                ' a full pass has gone by without a placement
                                                ' (n_iter_while_inc above 0), the shooter is seated
                                                ' there anyway. A squad already holding
                                                ' n_concorrenti team members is skipped.
                                                If ct_tot_tir_x_str.Length > 0 Then
                                                    Dim cnt_stesso_team As Integer = 0
                                                    For k = 0 To ct_tot_tir_x_str.Length - 1
                                                        If ct_tot_tir_x_str(k).Item("team") = valore_team_da_spostare And ct_tot_tir_x_str(k).Item("naz") = valore_naz_da_spostare Then
                                                            If n_iter_while_inc = 0 Then
                                                                GoTo sq_succ
                                                            End If
                                                            GoTo inserisci_team
                                                        End If
                                                        If ct_tot_tir_x_str(k).Item("team") <> "" And ct_tot_tir_x_str(k).Item("team") <> "---" Then
                                                            cnt_stesso_team = cnt_stesso_team + 1
                                                        End If
                                                    Next
                                                    If cnt_stesso_team >= n_concorrenti Then
                                                        GoTo sq_succ
                                                    End If
                                                End If

inserisci_team:
                                                ' Seats the shooter held in the valore_* fields at
                                                ' the chosen squad and pedana, for the shift in
                                                ' cont_ris, then updates the counters.
                                                Call inserisco_tir_in_squadra(arr_squadra(x_squadra), arr_stringa(x_stringa), cont_ris, primo_num_squadra)

                                                flag_agg_squadra = 1
                                                n_iter_while_inc = 0
                                                cont_accodati = cont_accodati + 1
                                                cont_tot_accodati = cont_tot_accodati + 1

                                                ' This pass fills the bar up to 20: 10 placed out of
                                                ' 40 gives 5. Label6 rises and Label7 falls by the
                                                ' number placed so far.
                                                ProgressBar1.Value = (cont_tot_accodati / tot_tirat_xgara) * 20
                                                Label6.Text = tot_assoluto_mattino + cont_tot_accodati
                                                Label7.Text = tot_assoluto_pomeriggio - cont_tot_accodati
                                                Label6.Refresh()
                                                Label7.Refresh()

                                                ' Once every team member of the group is seated,
                                                ' control moves on to the next group.
                                                If cont_accodati >= y_fiti.Length Then
                                                    GoTo sq_succ2
                                                End If
                                            End If
' After a placement, and after a squad is passed over, the next squad is taken. A wrap past the
' last squad counts as one full pass: it renews the squad order and raises the cap to C_Mask3.
' More than 3000 passes jump to ricarica, which skips the deletions and rotation and only reloads.
sq_succ:
                                            x_squadra = x_squadra + 1
                                            If x_squadra > tot_squadre Then
                                                n_iter_while_inc = n_iter_while_inc + 1
                                                If n_iter_while_inc > 3000 Then
                                                    GoTo ricarica
                                                End If
                                                n_concorrenti = C_Mask3.MaskedTextBox1.Text
                                                arr_squadra = ExtractNumber(tot_squadre, primo_num_squadra - 1)
                                                x_squadra = 1
                                                x_strng = estraggo_stringa_pedane(arr_squadra(x_squadra), primo_num_squadra, num_squadre2, num_squadre3, num_squadre4, num_squadre5, num_squadre6, num_squadre7, num_tir_ISSF_OA, tot_squadre)
                                                arr_stringa = ExtractNumber(x_strng, 0)
                                                x_stringa = 1

                                                ' If nothing has been placed since the last advance,
                                                ' the same shooter is tried in the new squad. After
                                                ' a placement the flag is cleared and the For moves
                                                ' to the next shooter, which starts from the next
                                                ' squad.
                                                If flag_agg_squadra = 0 Then
                                                    GoTo analizza_infiniti
                                                Else
                                                    flag_agg_squadra = 0
                                                End If
                                            Else
                                                x_strng = estraggo_stringa_pedane(arr_squadra(x_squadra), primo_num_squadra, num_squadre2, num_squadre3, num_squadre4, num_squadre5, num_squadre6, num_squadre7, num_tir_ISSF_OA, tot_squadre)
                                                arr_stringa = ExtractNumber(x_strng, 0)
                                                x_stringa = 1
                                                If flag_agg_squadra = 0 Then
                                                    GoTo analizza_infiniti
                                                Else
                                                    flag_agg_squadra = 0
                                                End If
                                            End If
                                        End If
                                    Next
                                End If
sq_succ2:
                            Next

                            ' Second pass, for shooters without a team, again taking groups in
                            ' totale order. n_concorrenti_x_naz, the sum of all totale values,
                            ' scales the bar from 20 to 50.
                            dvt1.Sort = "totale DESC"
                            dtv_to_array1 = dvt1.ToTable

                            Dim n_concorrenti_x_naz As Integer = 0

                            For ct_ris = 0 To dtv_to_array1.Rows.Count - 1
                                n_concorrenti_x_naz = n_concorrenti_x_naz + dtv_to_array1.Rows(ct_ris).Item("totale")
                            Next
                            For i = 0 To dtv_to_array1.Rows.Count - 1
                                ' The first-pass cap per squad is the group's totale divided by
                                ' the number of squads, rounded down: 14 over 4 gives 3. After
                                ' each full pass the cap becomes the C_Mask1 value.
                                n_concorrenti = Int(dtv_to_array1.Rows(i).Item("totale") / tot_squadre)
                                Dim tirat_row_numb As DataRow()
                                Select Case vg_flag_vis
                                    Case 0, 2, 10, 12
                                        tirat_row_numb = dt_to_keep.Select("cat='" & dtv_to_array1.Rows(i).Item("naz") & "'")
                                    Case 1, 11
                                        tirat_row_numb = dt_to_keep.Select("qua='" & dtv_to_array1.Rows(i).Item("naz") & "'")
                                    Case 3, 13
                                        tirat_row_numb = dt_to_keep.Select("naz='" & dtv_to_array1.Rows(i).Item("naz") & "'")
                                End Select

                                Dim dtable_concorr As DataTable = tirat_row_numb.CopyToDataTable
                                Dim y_fiti() As DataRow
                                Select Case vg_flag_vis
                                    Case 0, 1, 2, 10, 11, 12
                                        ' Selects the group's shooters without a team:
                                        ' team_speciale (or team, for views 3 and 13) is empty or
                                        ' "---".
                                        y_fiti = dtable_concorr.Select("team_speciale=''OR team_speciale='---'")
                                    Case Else
                                        y_fiti = dtable_concorr.Select("team=''OR team='---'")
                                End Select

                                If y_fiti.Length > 0 Then
                                    Dim b_rnd(y_fiti.Length - 1) As Integer
                                    b_rnd = ExtractNumber(y_fiti.Length, 0)
                                    Dim i_rnd As Integer = 1
                                    Dim arr_squadra(tot_squadre - 1) As Integer
                                    arr_squadra = ExtractNumber(tot_squadre, primo_num_squadra - 1)
                                    Dim x_squadra As Integer = 1

                                    Dim x_strng As Integer = estraggo_stringa_pedane(arr_squadra(x_squadra), primo_num_squadra, num_squadre2, num_squadre3, num_squadre4, num_squadre5, num_squadre6, num_squadre7, num_tir_ISSF_OA, tot_squadre)
                                    Dim arr_stringa(x_strng) As Integer

                                    arr_stringa = ExtractNumber(x_strng, 0)
                                    Dim x_stringa As Integer = 1
                                    Dim cont_accodati As Integer = 0
                                    Dim flag_agg_squadra As Integer = 0
                                    Dim n_iter_while_inc As Integer = 0
                                    For j = 1 To b_rnd.Length - 1
                                        valore_pettorale_da_spostare = y_fiti(b_rnd(j) - 1).Item("pettorale")
                                        valore_criterio_da_spostare = dtv_to_array1.Rows(i).Item("naz")
                                        valore_naz_da_spostare = y_fiti(b_rnd(j) - 1).Item("naz")
                                        If vg_flag_vis = 0 Or vg_flag_vis = 10 Or vg_flag_vis = 1 Or vg_flag_vis = 11 Or vg_flag_vis = 2 Or vg_flag_vis = 12 Then
                                            valore_team_da_spostare = IIf(IsDBNull(y_fiti(b_rnd(j) - 1).Item("team_speciale")), "", y_fiti(b_rnd(j) - 1).Item("team_speciale"))
                                        Else
                                            valore_team_da_spostare = IIf(IsDBNull(y_fiti(b_rnd(j) - 1).Item("team")), "", y_fiti(b_rnd(j) - 1).Item("team"))
                                        End If

analizza_infinita:
                                        ' Same full-squad and free-pedana search as the first
                                        ' pass, with its own labels.
                                        Dim ct_tot_tir_x_str() As DataRow = ds_squadre.Select("gara=" & vg_gara_sel & " AND serie = '" & 1 & "' AND squadra=" & arr_squadra(x_squadra))
                                        If ct_tot_tir_x_str.Length >= x_strng Then
                                        Else
analizza_strutture:
                                            Dim rows_di_ogni_pedana As DataRow() = ds_squadre.Select("gara=" & vg_gara_sel & " AND serie = '" & 1 & "' AND squadra=" & arr_squadra(x_squadra) & " AND pedana=" & arr_stringa(x_stringa))

                                            If rows_di_ogni_pedana.Length > 0 Then
                                                x_stringa = x_stringa + 1
                                                If x_stringa > x_strng Then
                                                    GoTo sq_succ4
                                                End If
                                                GoTo analizza_strutture
                                            End If

                                            ' Counts the rows in this squad that belong to the
                                            ' same group: by criterio for the cat and qua views,
                                            ' by naz for views 3 and 13, ignoring "---". At the
                                            ' cap the squad is skipped. Unlike the first pass,
                                            ' there is no forced seating later; only the cap
                                            ' rises, to C_Mask1.
                                            If ct_tot_tir_x_str.Length > 0 Then
                                                Dim cnt_stesso_criterio As Integer = 0
                                                For k = 0 To ct_tot_tir_x_str.Length - 1
                                                    Select Case vg_flag_vis
                                                        Case 0, 2, 10, 12
                                                            If ct_tot_tir_x_str(k).Item("criterio") = valore_criterio_da_spostare And ct_tot_tir_x_str(k).Item("criterio") <> "---" Then
                                                                cnt_stesso_criterio = cnt_stesso_criterio + 1
                                                            End If
                                                        Case 1, 11
                                                            If ct_tot_tir_x_str(k).Item("criterio") = valore_criterio_da_spostare And ct_tot_tir_x_str(k).Item("criterio") <> "---" Then
                                                                cnt_stesso_criterio = cnt_stesso_criterio + 1
                                                            End If
                                                        Case 3, 13
                                                            If ct_tot_tir_x_str(k).Item("naz") = valore_naz_da_spostare And ct_tot_tir_x_str(k).Item("naz") <> "---" Then
                                                                cnt_stesso_criterio = cnt_stesso_criterio + 1
                                                            End If
                                                    End Select
                                                Next
                                                If cnt_stesso_criterio >= n_concorrenti Then
                                                    GoTo sq_succ4
                                                End If
                                            End If

                                            ' Seats the non-team shooter at the chosen squad and
                                            ' pedana for the shift in cont_ris.
                                            Call inserisco_tir_in_squadra(arr_squadra(x_squadra), arr_stringa(x_stringa), cont_ris, primo_num_squadra)
                                            flag_agg_squadra = 1

                                            cont_accodati = cont_accodati + 1
                                            cont_tot_accodati = cont_tot_accodati + 1

                                            ' cont_tot_accodati still includes the shooters placed
                                            ' in the first pass. For example, 15 out of 60 gives
                                            ' 27.5, which the Integer Value rounds to 28.
                                            ProgressBar1.Value = 20 + ((cont_tot_accodati / n_concorrenti_x_naz) * 30)
                                            Label6.Text = tot_assoluto_mattino + cont_tot_accodati
                                            Label7.Text = tot_assoluto_pomeriggio - cont_tot_accodati
                                            Label6.Refresh()
                                            Label7.Refresh()

                                            ' Compares against every row of the group, team
                                            ' members included. When the group has team members
                                            ' this test is not met, and the pass ends when the For
                                            ' runs out of shooters.
                                            If cont_accodati >= tirat_row_numb.Length Then
                                                GoTo sq_succ5
                                            End If
                                        End If
' Same advance and pass limit as sq_succ, with the cap raised to C_Mask1 instead.
sq_succ4:
                                        x_squadra = x_squadra + 1
                                        If x_squadra > tot_squadre Then
                                            n_iter_while_inc = n_iter_while_inc + 1
                                            If n_iter_while_inc > 3000 Then
                                                GoTo ricarica
                                            End If
                                            n_concorrenti = C_Mask1.MaskedTextBox1.Text
                                            arr_squadra = ExtractNumber(tot_squadre, primo_num_squadra - 1)
                                            x_squadra = 1
                                            x_strng = estraggo_stringa_pedane(arr_squadra(x_squadra), primo_num_squadra, num_squadre2, num_squadre3, num_squadre4, num_squadre5, num_squadre6, num_squadre7, num_tir_ISSF_OA, tot_squadre)
                                            arr_stringa = ExtractNumber(x_strng, 0)
                                            x_stringa = 1

                                            If flag_agg_squadra = 0 Then
                                                GoTo analizza_infinita
                                            Else
                                                flag_agg_squadra = 0
                                            End If
                                        Else
                                            x_strng = estraggo_stringa_pedane(arr_squadra(x_squadra), primo_num_squadra, num_squadre2, num_squadre3, num_squadre4, num_squadre5, num_squadre6, num_squadre7, num_tir_ISSF_OA, tot_squadre)
                                            arr_stringa = ExtractNumber(x_strng, 0)
                                            x_stringa = 1
                                            If flag_agg_squadra = 0 Then
                                                GoTo analizza_infinita
                                            Else
                                                flag_agg_squadra = 0
                                            End If
                                        End If
                                    Next
                                End If
sq_succ5:
                            Next
                        End If
                    End If

                    ' FINE DISTRIBUZIONE SQUADRE

                    If vg_discipline_atene = nome_disciplina(15) Then
                        'completo le pedane libere della prima squadra
                        Dim dt_squadre_master As DataTable = U_OpenDB.GetTable("SELECT * FROM tab_squadre WHERE gara=" & vg_gara_sel)
                        ' For discipline 15, tops up the lowest-numbered squad. The rows are read
                        ' from tab_squadre, not from ds_squadre, and sorting by squad and then
                        ' pedana in descending order puts that squad's highest filled pedana in
                        ' row 0.
                        If dt_squadre_master.Rows.Count > 0 Then
                            Dim dv_squadre_master As DataView = dt_squadre_master.DefaultView
                            dv_squadre_master.Sort = "squadra, pedana DESC"
                            Dim dt_squadre_ord As DataTable = dv_squadre_master.ToTable
                            Dim squadra_master As Integer = dt_squadre_ord.Rows(0).Item("squadra")
                            Dim pedana_master As Integer = dt_squadre_ord.Rows(0).Item("pedana")
                            Dim sottosquadra_master As Integer = dt_squadre_ord.Rows(0).Item("sottosquadra") + 1
                            Dim posto_master As Integer = 1
                            ' Inserts a row with empty text fields for each pedana above the
                            ' highest one, up to vg_tir_squadra_2013_mattino. posto runs from 1 to
                            ' 6 and then sottosquadra goes up. For example, a highest pedana of 4
                            ' with size 6 adds pedane 5 and 6 with posto 1 and 2.
                            While pedana_master < vg_tir_squadra_2013_mattino
                                pedana_master = pedana_master + 1
                                insert_squadra(vg_gara_sel, 1, squadra_master, pedana_master, 0, "", "", "", 0, sottosquadra_master, posto_master, 0, 0, "", "", 9999, 0, "")
                                posto_master = posto_master + 1
                                If posto_master > 6 Then
                                    posto_master = 1
                                    sottosquadra_master = sottosquadra_master + 1
                                End If
                            End While
                        End If
                    End If
                End If
            End If

            'SEZIONE CANCELLA TIRATORI AVANTI SQUADRA SELEZIONATA
            params.query_operate = "DELETE FROM tab_squadre WHERE gara =" & vg_gara_sel & " AND serie<>'" & 1 & "' AND squadra>= " & primo_num_squadra
            ' Removes every series except 1 for the squads being re-formed, first in the database
            ' and then in ds_squadre, so the rotation can rebuild them from series 1.
            U_OpenDB.operate_db_multi(params)
            'pulizia dataset squadre
            If ds_squadre.Select("gara=" & vg_gara_sel & " AND serie<>'1' AND squadra>= " & primo_num_squadra).Length > 0 Then
                ' Walks backwards because Delete followed by AcceptChanges takes the row out of
                ' the collection at once. A forward walk would skip the row after each deleted
                ' one.
                For i = ds_squadre.Rows.Count - 1 To 0 Step -1
                    If ds_squadre.Rows(i).Item("serie") <> "1" And ds_squadre.Rows(i).Item("squadra") >= primo_num_squadra And ds_squadre.Rows(i).Item("gara") = vg_gara_sel Then
                        ds_squadre.Rows(i).Delete()
                        ds_squadre.AcceptChanges()
                    End If
                Next
            End If

            '****************************************************
            '* *** INIZIO ROTAZIONE ***
            '****************************************************
            Dim dt_posti_pettorali As DataTable
            Dim rowspospett() As DataRow
            Dim dtpospett As New DataTable
            rowspospett = ds_squadre.Select("gara=" & vg_gara_sel)

            If rowspospett.Length > 0 Then

                dtpospett = rowspospett.CopyToDataTable
                dt_posti_pettorali = dtpospett.DefaultView.ToTable(True, "squadra")
                Dim dvt As DataView = dt_posti_pettorali.DefaultView
                dvt.Sort = "squadra ASC"
                Dim dt As DataTable = dvt.ToTable
                ' The rotation covers squads from primo_num_squadra to the highest squad of the
                ' race. tot_squadre is recomputed from that range: a highest squad of 8 with start
                ' 5 gives 4. The number of distinct squads is passed to the rotation as well.
                Dim num_sq_max As Integer = dt.Rows(dt.Rows.Count - 1).Item("squadra")
                tot_squadre = num_sq_max - primo_num_squadra + 1
                Dim disciplina As Integer = 0

                ' The user is asked only when estrai_tipo_disciplina returns 0. An appo_num of 0
                ' after that dialog sets disciplina to 1; otherwise disciplina stays 0.
                Dim tipo_disciplina As Integer = GestioneClassifiche.estrai_tipo_disciplina(vg_discipline_atene)
                If tipo_disciplina = 0 Then
                    Dim msg2 As New U_MsgBox_sino(Resources.Master.Resources.stringhe.epmenu_msgrichiesta,
                                                  3,
                                                  Resources.Master.Resources.stringhe.rotazione_issf,
                                                  Resources.Master.Resources.stringhe.epmenu_msgprocedere,
                                                  Resources.Master.Resources.stringhe.DC_Squadre_msg5,
                                                  Resources.Master.Resources.stringhe.DC_Squadre_msg4)
                    msg2.ShowDialog()
                    Me.Refresh()
                    If appo_num = 0 Then
                        disciplina = 1
                    End If
                End If

                Dim dt_giorni As DataTable = U_OpenDB.GetTable("SELECT * FROM tab_gare_giorni WHERE gara=" & vg_gara_sel & " ORDER BY giorno ASC")
                ' Reads the first day of the race, so the race needs at least one tab_gare_giorni
                ' row. A positive serie_giorno_diversi opens the dialog for differing series
                ' before the rotation runs.
                If IsDBNull(dt_giorni.Rows(0).Item("serie_giorno_diversi")) = False Then
                    If dt_giorni.Rows(0).Item("serie_giorno_diversi") > 0 Then
                        F_G_FormaSquadre_ISSF_Rot_diverse.ShowDialog()
                    End If
                End If

                ' Runs once per squad in ascending order. Squads numbered below primo_num_squadra
                ' are not passed to the rotation.
                For x = primo_num_squadra To num_sq_max
                    rotazione_squadra_a_tutte_le_serie(x, 1, dt.Rows.Count, tot_squadre, primo_num_squadra, disciplina)
                Next

                Label9.Text = Resources.Master.Resources.stringhe.F_G_FormaSquadre_load3 & ":"
                Label9.Refresh()
            End If

            'cancello tutti i tiratori inseriti prima
            params.query_operate = "DELETE FROM tab_risultati WHERE gara =" & vg_gara_sel
            ' Every forming that gets this far clears the results, order and online rows of the
            ' whole race, not only those of the re-formed squads, in the database and in the
            ' loaded datasets. The 3000-pass exit jumps past this block.
            U_OpenDB.operate_db_multi(params)
            U_OpenDB.delete_ds_risultati(vg_gara_sel)

            params.query_operate = "DELETE FROM tab_odt WHERE gara =" & vg_gara_sel
            U_OpenDB.operate_db_multi(params)

            params.query_operate = "DELETE FROM tab_gare_online WHERE gara =" & vg_gara_sel
            U_OpenDB.operate_db_multi(params)

            U_OpenDB.delete_ds_odt(vg_gara_sel)

' Common end of forming, reached both normally and from the pass limit. The lists are reloaded
' either way, and the grid starts again from squad 1.
ricarica:
            'comunque li carico
            Call carico_da_iscrivere()
            n_squadra_su_griglie = 1

            Call carico_squadre()
            ProgressBar1.Visible = False

            Me.Cursor = Cursors.Arrow
        Else
            'EXC
            If Label3.Text <> 1 Then
                ' Exchange mode needs Label3 to show 1. The label text is compared to the number
                ' through implicit conversion, and any other value stops here with message 3.
                Dim msg3 As New U_MsgBox_ok(Resources.Master.Resources.stringhe.epmenu_msginformazione,
                                            1,
                                            Resources.Master.Resources.stringhe.F_G_FormaSquadre_msg3,
                                            "")
                msg3.ShowDialog()

                Exit Sub
            End If
            ' appo_num is zeroed so that closing the exchange dialog without a choice ends the
            ' method. A non-zero value means appo_num1 and appo_num2 hold the two bibs to swap.
            appo_num = 0
            F_G_FormaSquadre_Fitasc_Exc.ShowDialog()
            If appo_num = 0 Then
                Exit Sub
            End If

            Dim temp_row1 As DataRow()
            Dim temp_row2 As DataRow()
            temp_row1 = ds_squadre.Select("gara=" & vg_gara_sel & " AND pettorale= " & appo_num1)
            temp_row2 = ds_squadre.Select("gara=" & vg_gara_sel & " AND pettorale= " & appo_num2)
            ' Both bibs must be seated somewhere in the race; otherwise nothing changes and the
            ' grid is not reloaded.
            If temp_row1.Length > 0 And temp_row2.Length > 0 Then

                ' Each shooter's data is taken from their first row and written to every row of
                ' the other shooter. It is all read before any update, so the second loop writes
                ' bib 1's original values.
                Dim criterio1 As String = temp_row1(0).Item("criterio")
                Dim naz1 As String = temp_row1(0).Item("naz")
                Dim team1 As String = temp_row1(0).Item("team")

                Dim criterio2 As String = temp_row2(0).Item("criterio")
                Dim naz2 As String = temp_row2(0).Item("naz")
                Dim team2 As String = temp_row2(0).Item("team")

                Dim loop_var As Integer

                Dim appo_pedana As Object

                ' Each row of bib 1, one per series, gets bib 2's data in the database and in
                ' ds_squadre. Rows are found by serie, squadra and pedana rather than by bib, so
                ' the second loop does not touch rows that were just set to appo_num2. Quotes in
                ' the text values are doubled for the SQL string.
                For loop_var = 0 To temp_row1.Length - 1

                    appo_pedana = temp_row1(loop_var).Item("pedana")
                    parametri.query_operate = "UPDATE tab_squadre SET pettorale = " & appo_num2 & ", " _
                             & " criterio = '" & Replace(criterio2, "'", "''") & "', " _
                             & " naz = '" & Replace(naz2, "'", "''") & "', " _
                             & " team = '" & Replace(team2, "'", "''") & "' WHERE gara =" & vg_gara_sel _
                    & " AND serie='" & temp_row1(loop_var).Item("serie") _
                    & "' AND squadra= " & temp_row1(loop_var).Item("squadra") _
                    & " AND pedana= " & appo_pedana
                    U_OpenDB.operate_db_multi(parametri)

                    'aggiornamento ds_ISSF_OA...
                    Dim temp_row As DataRow() = ds_squadre.Select("gara=" & vg_gara_sel & " AND serie='" & temp_row1(loop_var).Item("serie") & "' AND squadra= " & temp_row1(loop_var).Item("squadra") & " AND pedana= " & appo_pedana)
                    If temp_row.Length > 0 Then
                        temp_row(0).Item("pettorale") = appo_num2
                        temp_row(0).Item("criterio") = criterio2
                        temp_row(0).Item("naz") = naz2
                        temp_row(0).Item("team") = team2
                        ds_squadre.AcceptChanges()
                    End If
                Next

                ' Mirror of the loop above: bib 2's positions receive bib 1's number, criterio,
                ' naz and team.
                For loop_var = 0 To temp_row2.Length - 1

                    appo_pedana = temp_row2(loop_var).Item("pedana")
                    parametri.query_operate = "UPDATE tab_squadre SET pettorale = " & appo_num1 & ", " _
                             & " criterio = '" & Replace(criterio1, "'", "''") & "', " _
                             & " naz = '" & Replace(naz1, "'", "''") & "', " _
                             & " team = '" & Replace(team1, "'", "''") & "' WHERE gara =" & vg_gara_sel _
                    & " AND serie='" & temp_row2(loop_var).Item("serie") _
                    & "' AND squadra= " & temp_row2(loop_var).Item("squadra") _
                    & " AND pedana= " & appo_pedana
                    U_OpenDB.operate_db_multi(parametri)

                    'aggiornamento ds_ISSF_OA...
                    Dim temp_row As DataRow() = ds_squadre.Select("gara=" & vg_gara_sel & " AND serie='" & temp_row2(loop_var).Item("serie") & "' AND squadra= " & temp_row2(loop_var).Item("squadra") & " AND pedana= " & appo_pedana)
                    If temp_row.Length > 0 Then
                        temp_row(0).Item("pettorale") = appo_num1
                        temp_row(0).Item("criterio") = criterio1
                        temp_row(0).Item("naz") = naz1
                        temp_row(0).Item("team") = team1
                        ds_squadre.AcceptChanges()
                    End If
                Next
                'SWAP BIB
                If vg_flag_vis <> 10 And vg_flag_vis <> 11 And vg_flag_vis <> 12 And vg_flag_vis <> 13 Then

                    ' For views other than 10 to 13, the bib numbers in tab_tiratori and
                    ' ds_tiratori are swapped too, with both values read before either update. If
                    ' either shooter is missing there, that table is left as it was.
                    Dim riga_da_cambiare As DataRow()
                    riga_da_cambiare = ds_tiratori.Select("gara=" & vg_gara_sel & " AND pettorale=" & appo_num1)
                    Dim riga_di_arrivo As DataRow()
                    riga_di_arrivo = ds_tiratori.Select("gara=" & vg_gara_sel & " AND pettorale=" & appo_num2)

                    If riga_da_cambiare.Length > 0 And riga_di_arrivo.Length > 0 Then

                        valore_bib_da_spostare = riga_da_cambiare(0).Item("bib")
                        valore_bib_di_arrivo = riga_di_arrivo(0).Item("bib")

                        parametri.query_operate = "UPDATE tab_tiratori SET bib= " & valore_bib_di_arrivo & " WHERE gara =" & vg_gara_sel _
                                & " AND pettorale=" & appo_num1
                        U_OpenDB.operate_db_multi(parametri)

                        parametri.query_operate = "UPDATE tab_tiratori SET bib= " & valore_bib_da_spostare & " WHERE gara =" & vg_gara_sel _
                              & " AND pettorale=" & appo_num2
                        U_OpenDB.operate_db_multi(parametri)

                        riga_da_cambiare(0).Item("bib") = valore_bib_di_arrivo
                        riga_di_arrivo(0).Item("bib") = valore_bib_da_spostare
                        ds_tiratori.AcceptChanges()
                    End If

                End If
                ' Reloads the squads so the grid shows the swapped positions.
                carico_squadre()
            End If
        End If
    End Sub

#End Region

End Class
