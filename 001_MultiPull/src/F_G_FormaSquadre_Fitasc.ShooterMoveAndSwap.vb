' Moves a shooter between squad grids and the grid of shooters without a squad. Each change is
' written to tab_squadre, tab_tiratori and tab_odt through operate_db_multi and repeated in
' ds_squadre, ds_tiratori and ds_odt, so the in-memory copies match the database. The method takes
' its input from fields not declared here: the moving shooter (valore_*_da_spostare,
' flag_griglia_di_partenza), the target (flag_griglia_di_arrivo, nuova_squadra, nuova_pedana,
' nuovo_AMPM) and appo_num, which each confirmation dialog overwrites with the user's answer. An
' occupied target slot leads to a swap, an empty one to an insertion followed by helper calls that
' rebuild later series, and target grid 100 removes the shooter from their squad. Every path that
' is not cancelled ends by reloading the grids with carico_squadre and carico_da_iscrivere.
Partial Public Class F_G_FormaSquadre_Fitasc
    Inherits System.Windows.Forms.Form

    Private Sub aggiornamento_squadra()
        ' Moves are accepted only while Label3 shows 1. The comparison goes through an implicit
        ' conversion of the text to a number. On any other value the user sees an information
        ' message and nothing is read or written.
        If Me.Label3.Text <> 1 Then
            Dim U_msgbox As New U_MsgBox_ok(Global.Resources.Master.Resources.stringhe.epmenu_msginformazione, 1, Global.Resources.Master.Resources.stringhe.F_G_FormaSquadre_msg3, "")
            U_msgbox.ShowDialog()

            Exit Sub
        End If

        Dim parametri_operate_db_appo2 As New parametri_operate_db
        Dim parametri_operate_db_appo3 As New parametri_operate_db
        Dim parametri_operate_db_appo4 As New parametri_operate_db
        Dim tab_squadre_appo2 As New DataSet_mp.tab_squadreDataTable
        Dim tab_squadre_appo3 As New DataSet_mp.tab_squadreDataTable
        Dim i As Integer
        ' Set to 1 when the bib dialog below answers anything but 0. It then decides whether bibs
        ' are exchanged in a swap or updated with aggiorno_bib_tir.
        Dim flag_e_successivo As Integer
        Dim Ds_parametri_select() As DataRow
        Dim flag_criterio As String

        Me.Cursor = Cursors.WaitCursor

        ' flag_criterio names the grid column whose value becomes the criterio given to the
        ' mover's old slots in a swap between two squad grids. It follows the view mode
        ' vg_flag_vis, and a mode not listed here leaves it empty.
        flag_criterio = ""
        Select Case vg_flag_vis
            Case 0, 3, 10, 13
                flag_criterio = "cat"
            Case 1, 11
                flag_criterio = "qua"
            Case 2, 12
                flag_criterio = "catqua"
        End Select

        ' The target grid picks the action. Values 1 to 12 are squad grids, where slot
        ' nuova_pedana is row nuova_pedana - 1 (slot 3 is row 2), and 100 is the grid of shooters
        ' without a squad. Any other value skips straight to the reload at the end.
        Select Case flag_griglia_di_arrivo
            Case 1 To 12
                ' A slot whose nome is anything but "---" is occupied, so the move becomes a swap
                ' with the shooter there. "---" marks an empty slot, which the Else branch handles
                ' as an insertion.
                If data_griglia_generica(flag_griglia_di_arrivo).Rows(nuova_pedana - 1).Item("nome") <> "---" Then
                    nome1 = valore_nome_da_spostare
                    nome2 = data_griglia_generica(flag_griglia_di_arrivo).Rows(nuova_pedana - 1).Item("nome")
                    ' appo_num is shared with the dialog. Value 10 asks it to confirm a swap
                    ' between nome1 and nome2, and on return it holds the answer: 2 proceeds and 0
                    ' cancels. Any other answer changes nothing but still reaches the reload at
                    ' the end.
                    appo_num = 10
                    F_G_FormaSquadre_Fitasc_MsgBox.ShowDialog()

                    Select Case appo_num
                        Case 2
                            ' flag_griglia_di_partenza tells where the mover comes from: 100 for
                            ' the grid without a squad, 1 to 12 for a squad grid.
                            Select Case flag_griglia_di_partenza
                                Case 100   ' la partenza è una griglia non disposizione

                                    ' In a competition of type 1, the origin and target may lie in
                                    ' different AM/PM sessions, so the user must confirm. An
                                    ' answer that leaves appo_num at 1 stops the method before any
                                    ' write.
                                    If valore_AMPM_di_partenza <> nuovo_AMPM And vg_tipo_gara = 1 Then
                                        Dim U_msgbox As New U_MsgBox_sino(Global.Resources.Master.Resources.stringhe.epmenu_msgrichiesta, 3, Global.Resources.Master.Resources.stringhe.F_G_FormaSquadre_msg4, Global.Resources.Master.Resources.stringhe.epmenu_msgprocedere, Global.Resources.Master.Resources.stringhe.DC_Squadre_msg5, Global.Resources.Master.Resources.stringhe.DC_Squadre_msg4)
                                        U_msgbox.ShowDialog()
                                        Me.Refresh()
                                        If appo_num = 1 Then
                                            Exit Sub
                                        End If
                                    End If
                                    ' The wait cursor is set again after the dialogs, before the
                                    ' writes start.
                                    Me.Cursor = Cursors.WaitCursor

                                    '*************
                                    '*************
                                    '   SI Tratta di tiratori non assegnati  GRIGLIA "NON DISPOSIZIONE" 
                                    '
                                    ' devo trasferire i valori del conccorrente di arrivo  che è assegnato alla pedana e squadra che io devo 
                                    ' rendere liber e lasciandola a tutte le serie.
                                    '   voglio però mantenere i bib, changio solo pett, criterio naz team 
                                    '
                                    '*************
                                    '*************

                                    Ds_parametri_select = ds_squadre.Select("gara=" & vg_gara_sel & " AND pettorale= " & data_griglia_generica(flag_griglia_di_arrivo).Rows(nuova_pedana - 1).Item("pettorale"))
                                    ' Every tab_squadre row of the occupant, one per series where
                                    ' present, is rewritten with the mover's pettorale, criterio,
                                    ' naz and team. Squadra, serie and pedana stay, so the mover
                                    ' takes over the occupant's exact slot in each series.
                                    If Ds_parametri_select.Length > 0 Then
                                        ' Each UPDATE is keyed by the selected row's serie and
                                        ' squadra plus the occupant's old pettorale, so it reaches
                                        ' only that series of that squad. Text values pass through
                                        ' testo_sql so that embedded apostrophes cannot break the
                                        ' SQL literal.
                                        For i = 0 To Ds_parametri_select.Length - 1
                                            ' aggiorno il concorrente che si sposta
                                            parametri_operate_db_appo2.query_operate = "UPDATE tab_squadre SET pettorale = " & valore_pettorale_da_spostare &
                                                ",  criterio = '" & testo_sql(valore_criterio_da_spostare) & "',  naz = '" & testo_sql(valore_naz_da_spostare) & "',  team = '" & testo_sql(valore_team_da_spostare) & "' " &
                                                    "WHERE gara =" & vg_gara_sel & " AND serie='" & Ds_parametri_select(i).Item("serie") & "' AND squadra= " & Ds_parametri_select(i).Item("squadra") & " AND pettorale= " & data_griglia_generica(flag_griglia_di_arrivo).Rows(nuova_pedana - 1).Item("pettorale")
                                            operate_db_multi(parametri_operate_db_appo2)

                                            '**********************
                                            '*   Aggiorno le ds 
                                            '**********************
                                            Dim Ds_parametri_select_riga() As DataRow = ds_squadre.Select("gara=" & vg_gara_sel & " AND serie='" & Ds_parametri_select(i).Item("serie") & "' AND squadra= " & Ds_parametri_select(i).Item("squadra") & " AND pettorale= " & data_griglia_generica(flag_griglia_di_arrivo).Rows(nuova_pedana - 1).Item("pettorale"))
                                            If Ds_parametri_select_riga.Length() > 0 Then
                                                Ds_parametri_select_riga(0).Item("pettorale") = valore_pettorale_da_spostare
                                                Ds_parametri_select_riga(0).Item("criterio") = valore_criterio_da_spostare
                                                Ds_parametri_select_riga(0).Item("naz") = valore_naz_da_spostare
                                                Ds_parametri_select_riga(0).Item("team") = valore_team_da_spostare
                                                ds_squadre.AcceptChanges()
                                            End If
                                        Next

                                        ' aggiorno il concorrente che va alla partenza
                                        Dim bib_da_cambiare As Integer = 0
                                        ' The displaced occupant goes back to the state without a
                                        ' squad. Its bib is saved in bib_da_cambiare for the mover
                                        ' before being reset to 0, so this read must come before
                                        ' the UPDATE below.
                                        Dim Ds_parametri_squadre() As DataRow
                                        Ds_parametri_squadre = ds_tiratori.Select("gara=" & vg_gara_sel & " AND pettorale=" & data_griglia_generica(flag_griglia_di_arrivo).Rows(nuova_pedana - 1).Item("pettorale"))
                                        If Ds_parametri_squadre.Length > 0 Then
                                            bib_da_cambiare = Ds_parametri_squadre(0).Item("bib")
                                            ' The squadra column of tab_tiratori is handled one
                                            ' character per series. The Mid statement overwrites
                                            ' characters 1 to numero_di_serie with those of
                                            ' squadra_zero_base and never changes the string
                                            ' length. With 3 series, characters 1 to 3 are
                                            ' replaced and anything after them stays as it was.
                                            Dim squadra_zero As String = Ds_parametri_squadre(0).Item("squadra")
                                            For i = 1 To numero_di_serie
                                                Mid(squadra_zero, i, 1) = Mid(squadra_zero_base, i, 1)
                                            Next
                                            ' The occupant's pettorale is still read from the grid
                                            ' row, which none of the edits above change, because
                                            ' the grids are only rebuilt at the end.
                                            parametri_operate_db_appo2.query_operate = "UPDATE tab_tiratori SET squadra = '" & squadra_zero & "', bib=" & 0 & " WHERE gara =" & vg_gara_sel & " AND pettorale=" & data_griglia_generica(flag_griglia_di_arrivo).Rows(nuova_pedana - 1).Item("pettorale")
                                            operate_db_multi(parametri_operate_db_appo2)

                                            '*********************
                                            '   Aggiorno le datastet
                                            '*********************
                                            Ds_parametri_squadre(0).Item("squadra") = squadra_zero
                                            Ds_parametri_squadre(0).Item("bib") = 0
                                            ds_tiratori.AcceptChanges()
                                        End If


                                        ' The mover takes the squad characters from
                                        ' squadra_uno_base and the bib of the shooter it replaced.
                                        ' If the occupant had no ds_tiratori row, bib_da_cambiare
                                        ' is still 0 and the mover gets bib 0.
                                        Dim Ds_parametri_squadre_appo() As DataRow
                                        Ds_parametri_squadre_appo = ds_tiratori.Select("gara=" & vg_gara_sel & " AND pettorale=" & valore_pettorale_da_spostare)
                                        If Ds_parametri_squadre_appo.Length > 0 Then
                                            Dim squadra_uno As String = Ds_parametri_squadre_appo(0).Item("squadra")
                                            For i = 1 To numero_di_serie
                                                Mid(squadra_uno, i, 1) = Mid(squadra_uno_base, i, 1)
                                            Next
                                            parametri_operate_db_appo2.query_operate = "UPDATE tab_tiratori SET squadra = '" & squadra_uno & "', bib=" & bib_da_cambiare & " WHERE gara =" & vg_gara_sel & " AND pettorale=" & valore_pettorale_da_spostare
                                            operate_db_multi(parametri_operate_db_appo2)

                                            '*********************
                                            '   Aggiorno le datastet
                                            '*********************
                                            Ds_parametri_squadre_appo(0).Item("squadra") = squadra_uno
                                            Ds_parametri_squadre_appo(0).Item("bib") = bib_da_cambiare
                                            ds_tiratori.AcceptChanges()
                                        End If
                                        flag_estrai = 1
                                    End If

                                ' Both shooters already sit in squads, so their slots are
                                ' exchanged.
                                Case 1 To 12 ' la partenza è una partenza utente amministratore
                                    ' The same session check as above, but the form is not
                                    ' repainted after the dialog.
                                    If valore_AMPM_di_partenza <> nuovo_AMPM And vg_tipo_gara = 1 Then
                                        Dim U_msgbox As New U_MsgBox_sino(Global.Resources.Master.Resources.stringhe.epmenu_msgrichiesta, 3, Global.Resources.Master.Resources.stringhe.F_G_FormaSquadre_msg4, Global.Resources.Master.Resources.stringhe.epmenu_msgprocedere, Global.Resources.Master.Resources.stringhe.DC_Squadre_msg5, Global.Resources.Master.Resources.stringhe.DC_Squadre_msg4)
                                        U_msgbox.ShowDialog()
                                        If appo_num = 1 Then
                                            Exit Sub
                                        End If
                                    End If
                                    ' A second yes/no dialog decides whether the two shooters also
                                    ' exchange bibs. An answer that leaves appo_num at 0 keeps the
                                    ' bibs as they are.
                                    Dim U_msgbox1 As New U_MsgBox_sino(Global.Resources.Master.Resources.stringhe.epmenu_msgrichiesta, 3, Global.Resources.Master.Resources.stringhe.F_G_FormaSquadre_msg5, "", Global.Resources.Master.Resources.stringhe.DC_Squadre_msg5, Global.Resources.Master.Resources.stringhe.DC_Squadre_msg4)
                                    U_msgbox1.ShowDialog()
                                    If appo_num = 0 Then

                                        flag_e_successivo = 0
                                    Else
                                        flag_e_successivo = 1
                                    End If

                                    Me.Cursor = Cursors.WaitCursor

                                    '****************************
                                    '****************************
                                    '   aggiorno il tiratore come arrivo
                                    '***************************
                                    '***************************
                                    Ds_parametri_select = ds_squadre.Select("gara=" & vg_gara_sel & " AND pettorale= " & valore_pettorale_da_spostare)
                                    ' Both shooters' row sets are captured before any change. The
                                    ' occupant's set must be taken now: once the first loop writes
                                    ' the occupant's pettorale into the mover's slots, a new
                                    ' select by that pettorale would also return those slots.
                                    Dim Ds_parametri_select_appo() As DataRow
                                    Ds_parametri_select_appo = ds_squadre.Select("gara=" & vg_gara_sel & " AND pettorale= " & data_griglia_generica(flag_griglia_di_arrivo).Rows(nuova_pedana - 1).Item("pettorale"))

                                    ' Nothing is exchanged unless both shooters have at least one
                                    ' tab_squadre row in this competition.
                                    If Ds_parametri_select.Length > 0 And Ds_parametri_select_appo.Length > 0 Then

                                        '*****************************
                                        '    aggiorno posizione tirtore partente
                                        Dim pedana_appo As Object
                                        ' Each of the mover's slots is rewritten by serie, squadra
                                        ' and pedana rather than by pettorale. It receives the
                                        ' occupant's pettorale, naz and team, plus the criterio
                                        ' from the grid column chosen by flag_criterio.
                                        Dim Ds_parametri_select_pedana() As DataRow
                                        For i = 0 To Ds_parametri_select.Length - 1
                                            pedana_appo = Ds_parametri_select(i).Item("pedana")
                                            parametri_operate_db_appo2.query_operate = "UPDATE tab_squadre SET pettorale = " & data_griglia_generica(flag_griglia_di_arrivo).Rows(nuova_pedana - 1).Item("pettorale") &
                                             ",  criterio = '" & testo_sql(data_griglia_generica(flag_griglia_di_arrivo).Rows(nuova_pedana - 1).Item(flag_criterio)) & "',  naz = '" & testo_sql(data_griglia_generica(flag_griglia_di_arrivo).Rows(nuova_pedana - 1).Item("naz")) & "',  team = '" & testo_sql(data_griglia_generica(flag_griglia_di_arrivo).Rows(nuova_pedana - 1).Item("team")) & "' " &
                                                "WHERE gara =" & vg_gara_sel & " AND serie='" & Ds_parametri_select(i).Item("serie") & "' AND squadra= " & Ds_parametri_select(i).Item("squadra") & " AND pedana= " & pedana_appo
                                            operate_db_multi(parametri_operate_db_appo2)


                                            Ds_parametri_select_pedana = ds_squadre.Select("gara=" & vg_gara_sel & " AND serie='" & Ds_parametri_select(i).Item("serie") & "' AND squadra= " & Ds_parametri_select(i).Item("squadra") & " AND pedana= " & pedana_appo)
                                            If Ds_parametri_select_pedana.Length() > 0 Then
                                                Ds_parametri_select_pedana(0).Item("pettorale") = data_griglia_generica(flag_griglia_di_arrivo).Rows(nuova_pedana - 1).Item("pettorale")
                                                Ds_parametri_select_pedana(0).Item("criterio") = data_griglia_generica(flag_griglia_di_arrivo).Rows(nuova_pedana - 1).Item(flag_criterio)
                                                Ds_parametri_select_pedana(0).Item("naz") = data_griglia_generica(flag_griglia_di_arrivo).Rows(nuova_pedana - 1).Item("naz")
                                                Ds_parametri_select_pedana(0).Item("team") = data_griglia_generica(flag_griglia_di_arrivo).Rows(nuova_pedana - 1).Item("team")

                                                ds_squadre.AcceptChanges()
                                            End If
                                            flag_estrai = 1

                                        Next

                                        '****************************
                                        '****************************
                                        '   aggiorno il tiratore come partenza
                                        '***************************
                                        '***************************


                                        For i = 0 To Ds_parametri_select_appo.Length - 1
                                            ' The occupant's old slots, captured before the first
                                            ' loop, now get the mover's values. Keying on pedana
                                            ' keeps these updates off the slots just given the
                                            ' occupant's pettorale; with a key on pettorale, both
                                            ' sets of slots would end up holding the mover.
                                            pedana_appo = Ds_parametri_select_appo(i).Item("pedana")
                                            parametri_operate_db_appo2.query_operate = "UPDATE tab_squadre SET pettorale = " & valore_pettorale_da_spostare &
                                                ",  criterio = '" & testo_sql(valore_criterio_da_spostare) & "',  naz = '" & testo_sql(valore_naz_da_spostare) & "',  team = '" & testo_sql(valore_team_da_spostare) & "' " &
                                                "WHERE gara =" & vg_gara_sel & " AND serie='" & Ds_parametri_select_appo(i).Item("serie") & "' AND squadra= " & Ds_parametri_select_appo(i).Item("squadra") & " AND pedana= " & pedana_appo
                                            operate_db_multi(parametri_operate_db_appo2)
                                            ' Ds_parametri_select is reused for the cache lookup,
                                            ' because the mover's original selection has already
                                            ' been processed.
                                            Ds_parametri_select = ds_squadre.Select("gara=" & vg_gara_sel & " AND serie='" & Ds_parametri_select_appo(i).Item("serie") & "' AND squadra= " & Ds_parametri_select_appo(i).Item("squadra") & " AND pedana= " & pedana_appo)
                                            If Ds_parametri_select.Length() > 0 Then
                                                Ds_parametri_select(0).Item("pettorale") = valore_pettorale_da_spostare
                                                Ds_parametri_select(0).Item("criterio") = valore_criterio_da_spostare
                                                Ds_parametri_select(0).Item("naz") = valore_naz_da_spostare
                                                Ds_parametri_select(0).Item("team") = valore_team_da_spostare
                                                ds_squadre.AcceptChanges()
                                            End If
                                        Next
                                        ' Bib exchange when flag_e_successivo is 1. The mover
                                        ' takes valore_bib_di_arrivo and the occupant takes
                                        ' valore_bib_da_spostare, first in tab_tiratori and then
                                        ' in ds_tiratori.
                                        If flag_e_successivo = 1 Then

                                            parametri_operate_db_appo2.query_operate = "UPDATE tab_tiratori SET bib= " & valore_bib_di_arrivo &
                                                " WHERE gara =" & vg_gara_sel & " AND pettorale=" & valore_pettorale_da_spostare
                                            operate_db_multi(parametri_operate_db_appo2)

                                            parametri_operate_db_appo2.query_operate = "UPDATE tab_tiratori SET bib= " & valore_bib_da_spostare &
                                                " WHERE gara =" & vg_gara_sel & " AND pettorale=" & data_griglia_generica(flag_griglia_di_arrivo).Rows(nuova_pedana - 1).Item("pettorale")
                                            operate_db_multi(parametri_operate_db_appo2)


                                            ' The cache rows are looked up by pettorale, which the
                                            ' tab_squadre edits above do not affect because
                                            ' ds_tiratori is a separate table.
                                            Ds_parametri_select = ds_tiratori.Select("gara=" & vg_gara_sel & " AND pettorale=" & valore_pettorale_da_spostare)
                                            If Ds_parametri_select.Length > 0 Then
                                                Ds_parametri_select(0).Item("bib") = valore_bib_di_arrivo
                                                ds_tiratori.AcceptChanges()
                                            End If

                                            Ds_parametri_select_appo = ds_tiratori.Select("gara=" & vg_gara_sel & " AND pettorale=" & data_griglia_generica(flag_griglia_di_arrivo).Rows(nuova_pedana - 1).Item("pettorale"))
                                            If Ds_parametri_select_appo.Length > 0 Then
                                                Ds_parametri_select_appo(0).Item("bib") = valore_bib_da_spostare
                                                ds_tiratori.AcceptChanges()
                                            End If
                                        End If
                                    End If

                            End Select

                        ' Cancel in the swap dialog leaves everything untouched and also skips the
                        ' reload.
                        Case 0
                            Exit Sub
                    End Select

                Else

                    nome1 = valore_nome_da_spostare
                    ' The slot is empty, so dialog mode 20 asks to place the mover at the squad
                    ' and slot shown in nome2, for example "4 / 2".
                    nome2 = nuova_squadra & " / " & nuova_pedana
                    appo_num = 20
                    F_G_FormaSquadre_Fitasc_MsgBox.ShowDialog()

                    Select Case appo_num
                        Case 2
                            ' dando ok devo fare un trasferimento della riga alla nuova squadra 
                            ' ed inoltre devo rotare la riga  della nuova squadra su tutte le serie 
                            ' e trasferire anche tutto l'eventuale odt della riga alla nuova squadra
                            If vg_tipo_gara = 1 Then
                                ' nuovo_AMPM 99 means the target session is not known, so dialog
                                ' mode 40 asks for it. An answer of 2 selects session 0, and any
                                ' other answer selects session 1.
                                If nuovo_AMPM = 99 Then
                                    '           Chiedo se si tratta della AM o PM 
                                    nome1 = valore_nome_da_spostare
                                    appo_num = 40
                                    F_G_FormaSquadre_Fitasc_MsgBox.ShowDialog()

                                    If appo_num = 2 Then
                                        nuovo_AMPM = 0
                                    Else
                                        nuovo_AMPM = 1
                                    End If
                                Else

                                    ' With a known session that differs from the mover's, the user
                                    ' must confirm the change; an answer leaving appo_num at 1
                                    ' stops here.
                                    If valore_AMPM_di_partenza <> nuovo_AMPM Then ' fare il giro delle 2 boulle
                                        Dim U_msgbox As New U_MsgBox_sino(Global.Resources.Master.Resources.stringhe.epmenu_msgrichiesta, 3, Global.Resources.Master.Resources.stringhe.F_G_FormaSquadre_msg4, Global.Resources.Master.Resources.stringhe.epmenu_msgprocedere, Global.Resources.Master.Resources.stringhe.DC_Squadre_msg5, Global.Resources.Master.Resources.stringhe.DC_Squadre_msg4)
                                        U_msgbox.ShowDialog()
                                        Me.Refresh()
                                        If appo_num = 1 Then
                                            Exit Sub
                                        End If
                                    End If
                                End If
                            Else
                                nuovo_AMPM = 0
                            End If

                            Select Case flag_griglia_di_partenza
                                Case 100   ' la partenza è una griglia non disposizione

                                    Me.Cursor = Cursors.WaitCursor

                                    '   ricalcolo numererò perche comnpatoper accorciare lalunghezza stringa nuova_squadra come pedana
                                    If compatta_fitasc = 1 Then
                                        ' With compatta_fitasc 1, the target slot is clamped to
                                        ' one past the squad's series-1 rows, so no gap is left.
                                        ' With 3 rows in series 1 and slot 6 chosen, nuova_pedana
                                        ' becomes 4; with slot 2 chosen, it stays 2. Serie is
                                        ' filtered as the text '1', as in every serie filter here.
                                        Dim Ds_parametri_select2() As DataRow
                                        Ds_parametri_select2 = ds_squadre.Select("gara=" & vg_gara_sel & " AND squadra=" & nuova_squadra & " AND serie='" & 1 & "'")
                                        If nuova_pedana > Ds_parametri_select2.Length + 1 Then
                                            nuova_pedana = Ds_parametri_select2.Length + 1
                                        End If
                                    End If


                                    '***********************************************************************
                                    '
                                    '       la partenza su griglia non segue le logiche nel foglio di gara ve rifica,
                                    '  semplicemente assegna al tiratore in partenza la pedana griglia
                                    '
                                    '************************************************************************
                                    ' inserisco il tiratore nella Nuova tabella Squadra TAB_Squadra

                                    inserisco_tir_serie1(nuova_squadra, nuova_pedana, valore_pettorale_da_spostare, valore_criterio_da_spostare, valore_naz_da_spostare, valore_team_da_spostare, 1, nuovo_AMPM)

                                    ' cancello tab_squadra e tab_odt delle serie successive
                                    cancello_serie_successive(nuova_squadra)

                                    ' rotazione della tabella squadra alle serie successive
                                    rotazione_squadra_a_tutte_le_serie(nuova_squadra, 0, 0, 0, 0, 0)

                                    ' On this path aggiorno_bib_tir runs without asking, unlike
                                    ' the move from a squad grid, where it depends on
                                    ' flag_e_successivo. It is called after the insertion and
                                    ' rotation of the target squad.
                                    aggiorno_bib_tir(nuova_squadra, nuova_pedana, valore_pettorale_da_spostare)


                                    ' flag_estrai is set to 2 on the insertion paths and to 1 on
                                    ' the swap and removal paths.
                                    flag_estrai = 2         ' ricarico le tabelle

                                Case 1 To 12 ' la partenza è una partenza utente amministratore

                                    '   ricalcolo numererò perche comnpatoper accorciare lalunghezza stringa nuova_squadra come pedana
                                    If compatta_fitasc = 1 Then
                                        ' The same clamp as for a shooter coming from the grid
                                        ' without a squad, done before the bib question.
                                        Dim Ds_parametri_select2() As DataRow
                                        Ds_parametri_select2 = ds_squadre.Select("gara=" & vg_gara_sel & " AND squadra=" & nuova_squadra & " AND serie='" & 1 & "'")
                                        If nuova_pedana > Ds_parametri_select2.Length + 1 Then
                                            nuova_pedana = Ds_parametri_select2.Length + 1
                                        End If
                                    End If

                                    '************************************************************************
                                    '
                                    '           la partenza segue le regole nel caso ci sia, al mometo solo fitasc
                                    '
                                    '************************************************************************
                                    'la partenza è una griglia utente amministratore
                                    Dim U_msgbox As New U_MsgBox_sino(Global.Resources.Master.Resources.stringhe.epmenu_msgrichiesta, 3, Global.Resources.Master.Resources.stringhe.F_G_FormaSquadre_msg5, "", Global.Resources.Master.Resources.stringhe.DC_Squadre_msg5, Global.Resources.Master.Resources.stringhe.DC_Squadre_msg4)
                                    ' The answer sets flag_e_successivo. Below, it decides whether
                                    ' aggiorno_bib_tir runs and it is passed to
                                    ' compatto_squadra_aggiorno_bib.
                                    U_msgbox.ShowDialog()
                                    Me.Refresh()
                                    If appo_num = 0 Then
                                        flag_e_successivo = 0
                                    Else
                                        flag_e_successivo = 1
                                    End If

                                    Me.Cursor = Cursors.WaitCursor
                                    ' A different squad means the mover is added to the target and
                                    ' then taken out of the origin in every series. The same squad
                                    ' means only the series-1 position is removed and written
                                    ' again.
                                    If valore_squadra_di_partenza <> nuova_squadra Then ' si sposta


                                        'Devo cercare i tiratori a parità di pettorale, squadra diversa prima di cambiare serie
                                        ' questo perchè se serie-1 viene modifica ed il concorrente non è Best passa a serie2 cosa che non deve fare.
                                        inserisco_tir_serie1(nuova_squadra, nuova_pedana, valore_pettorale_da_spostare, valore_criterio_da_spostare,
                                                   valore_naz_da_spostare, valore_team_da_spostare, 1, nuovo_AMPM)
                                        ' The target squad is filled and rotated while the mover
                                        ' still has rows in the origin squad; those rows are
                                        ' deleted only afterwards.
                                        cancello_serie_successive(nuova_squadra)
                                        ' rotazione della tabella squadra alle serie successive
                                        rotazione_squadra_a_tutte_le_serie(nuova_squadra, 0, 0, 0, 0, 0)

                                        If flag_e_successivo = 1 Then
                                            aggiorno_bib_tir(nuova_squadra, nuova_pedana, valore_pettorale_da_spostare)
                                        End If

                                        ' For each series, the mover's rows in the origin squad
                                        ' are deleted from tab_squadre, then one matching cached
                                        ' row is removed from ds_squadre.
                                        For numero_di_serie_appo = 1 To numero_di_serie
                                            Ds_parametri_select = ds_squadre.Select("gara=" & vg_gara_sel & " AND squadra=" & valore_squadra_di_partenza & " AND serie='" & numero_di_serie_appo & "' AND pettorale=" & valore_pettorale_da_spostare)
                                            If Ds_parametri_select.Length > 0 Then
                                                parametri_operate_db_appo4.query_operate = "DELETE FROM tab_squadre WHERE squadra = " & valore_squadra_di_partenza & " AND gara=" & vg_gara_sel & " AND serie='" & numero_di_serie_appo & "' AND pettorale=" & valore_pettorale_da_spostare
                                                operate_db_multi(parametri_operate_db_appo4)
                                            End If
                                            ' The loop walks backwards because Delete followed by
                                            ' AcceptChanges removes the row from Rows at once and
                                            ' shifts the later indexes. Exit For stops at the
                                            ' first match found from the end. Serie is stored as
                                            ' text, so Val turns it into a number before the
                                            ' comparison.
                                            For X = ds_squadre.Rows.Count - 1 To 0 Step -1
                                                If Val(ds_squadre.Rows(X).Item("serie")) = numero_di_serie_appo And ds_squadre.Rows(X).Item("squadra") = valore_squadra_di_partenza And
                                                    ds_squadre.Rows(X).Item("pettorale") = valore_pettorale_da_spostare And ds_squadre.Rows(X).Item("gara") = vg_gara_sel Then
                                                    ds_squadre.Rows(X).Delete()
                                                    ds_squadre.AcceptChanges()
                                                    Exit For
                                                End If
                                            Next
                                        Next

                                        If compatta_fitasc = 1 Then
                                            ' With compatta_fitasc 1, the origin squad is
                                            ' compacted after the removal, and the bib choice is
                                            ' passed on.
                                            compatto_squadra_aggiorno_bib(valore_squadra_di_partenza, flag_e_successivo)
                                        End If

                                        ' When no series-1 row is left for the origin squad, its
                                        ' tab_odt rows are deleted for every series, in the
                                        ' database and in ds_odt.
                                        Ds_parametri_select = ds_squadre.Select("gara=" & vg_gara_sel & " AND squadra = " & valore_squadra_di_partenza & " AND serie='" & 1 & "'")
                                        If Ds_parametri_select.Length = 0 Then
                                            ' non ci sono più partenti cancello la riga dell'ODT
                                            For serie_a_bassso_del_chiamato = 1 To numero_di_serie
                                                parametri_operate_db_appo4.query_operate = "DELETE FROM tab_odt WHERE squadra = " & valore_squadra_di_partenza & " AND gara=" & vg_gara_sel & " AND serie='" & serie_a_bassso_del_chiamato & "'"
                                                operate_db_multi(parametri_operate_db_appo4)
                                                Ds_parametri_select = ds_odt.Select("gara=" & vg_gara_sel & " AND serie='" & serie_a_bassso_del_chiamato & "' AND squadra= " & valore_squadra_di_partenza)
                                                If Ds_parametri_select.Length > 0 Then
                                                    ' There is no Exit For here: every cached ds_odt row
                                                    ' of that squad and series is removed, and the
                                                    ' backwards walk keeps the remaining indexes valid
                                                    ' after each removal.
                                                    For X = ds_odt.Rows.Count - 1 To 0 Step -1
                                                        If ds_odt.Rows(X).Item("serie") = serie_a_bassso_del_chiamato And ds_odt.Rows(X).Item("squadra") = valore_squadra_di_partenza _
                                                            And ds_odt.Rows(X).Item("gara") = vg_gara_sel Then
                                                            ds_odt.Rows(X).Delete()
                                                            ds_odt.AcceptChanges()
                                                        End If
                                                    Next
                                                End If
                                            Next
                                        End If

                                        flag_estrai = 2     ' ricarico le tabelle
                                    Else

                                        ' trova tiratore partente nella stessa squadra 
                                        Ds_parametri_select = ds_squadre.Select("gara=" & vg_gara_sel & " AND squadra=" & valore_squadra_di_partenza & " AND serie='" & 1 & "' AND pettorale=" & valore_pettorale_da_spostare)
                                        ' Inside the same squad, the delete is also keyed by the
                                        ' old pedana, so it removes only the mover's old series-1
                                        ' position before the mover is inserted again at
                                        ' nuova_pedana.
                                        If Ds_parametri_select.Length > 0 Then
                                            parametri_operate_db_appo4.query_operate = "DELETE FROM tab_squadre WHERE squadra = " & valore_squadra_di_partenza & " AND gara=" & vg_gara_sel & " AND serie='" & 1 & "' AND pettorale=" & valore_pettorale_da_spostare & " AND pedana=" & valore_pedana_da_spostare
                                            operate_db_multi(parametri_operate_db_appo4)
                                            For X = ds_squadre.Rows.Count - 1 To 0 Step -1
                                                If Val(ds_squadre.Rows(X).Item("serie")) = 1 And ds_squadre.Rows(X).Item("squadra") = valore_squadra_di_partenza And ds_squadre.Rows(X).Item("pettorale") = valore_pettorale_da_spostare And
                                                    ds_squadre.Rows(X).Item("pedana") = valore_pedana_da_spostare And ds_squadre.Rows(X).Item("gara") = vg_gara_sel Then
                                                    ds_squadre.Rows(X).Delete()
                                                    ds_squadre.AcceptChanges()
                                                    Exit For
                                                End If
                                            Next
                                        End If

                                        inserisco_tir_serie1(nuova_squadra, nuova_pedana, valore_pettorale_da_spostare, valore_criterio_da_spostare,
                                                   valore_naz_da_spostare, valore_team_da_spostare, 1, nuovo_AMPM)

                                        ' cancello tab_squadra e tab_odt delle serie successive
                                        If compatta_fitasc = 1 Then
                                            ' With compatta_fitasc 1, this path calls only the
                                            ' compaction helper and does not run the
                                            ' clear-and-rotate calls of the Else branch.
                                            compatto_squadra_aggiorno_bib(valore_squadra_di_partenza, flag_e_successivo)
                                        Else
                                            ' rotazione della tabella squadra alle serie successive
                                            cancello_serie_successive(nuova_squadra)
                                            rotazione_squadra_a_tutte_le_serie(nuova_squadra, 0, 0, 0, 0, 0)

                                        End If
                                        ' Bibs are updated only when the bib question set
                                        ' flag_e_successivo to 1.
                                        If flag_e_successivo = 1 Then
                                            aggiorno_bib_tir(nuova_squadra, nuova_pedana, valore_pettorale_da_spostare)
                                        End If

                                        flag_estrai = 2     ' ricarico le tabelle
                                    End If

                            End Select
                        Case 0
                            Exit Sub
                    End Select

                End If
            ' Target 100 takes the mover out of their squad and back to the grid without a squad,
            ' after confirmation in dialog mode 30.
            Case 100   ' la partenza è una griglia non disposizione

                nome1 = valore_nome_da_spostare
                appo_num = 30
                F_G_FormaSquadre_Fitasc_MsgBox.ShowDialog()
                Select Case appo_num
                    Case 2

                        'devo cercare i tiratori a parità di pettorale, squadra diversa
                        For numero_di_serie_appo = 1 To numero_di_serie
                            ' The mover's rows in the origin squad are deleted series by series,
                            ' first in the database, then one matching cached row.
                            Ds_parametri_select = ds_squadre.Select("gara=" & vg_gara_sel & " AND squadra=" & valore_squadra_di_partenza & " AND serie='" & numero_di_serie_appo & "' AND pettorale=" & valore_pettorale_da_spostare)
                            If Ds_parametri_select.Length > 0 Then
                                parametri_operate_db_appo4.query_operate = "DELETE FROM tab_squadre WHERE squadra = " & valore_squadra_di_partenza & " AND gara=" & vg_gara_sel & " AND serie='" & numero_di_serie_appo & "' AND pettorale=" & valore_pettorale_da_spostare
                                operate_db_multi(parametri_operate_db_appo4)
                                For X = ds_squadre.Rows.Count - 1 To 0 Step -1
                                    If Val(ds_squadre.Rows(X).Item("serie")) = numero_di_serie_appo And ds_squadre.Rows(X).Item("squadra") = valore_squadra_di_partenza And
                                        ds_squadre.Rows(X).Item("pettorale") = valore_pettorale_da_spostare And ds_squadre.Rows(X).Item("gara") = vg_gara_sel Then
                                        ds_squadre.Rows(X).Delete()
                                        ds_squadre.AcceptChanges()
                                        Exit For
                                    End If
                                Next
                            End If
                        Next
                        If compatta_fitasc = 1 Then
                            ' On this path, compaction always receives 1 as its second argument;
                            ' no bib question is asked.
                            compatto_squadra_aggiorno_bib(valore_squadra_di_partenza, 1)
                        End If

                        flag_estrai = 1     ' ricarico le tabelle

                        Dim Ds_parametri_select2() As DataRow
                        Dim Data_table_parametri_select() As DataRow

                        ' An origin squad left without series-1 rows loses its tab_odt rows in
                        ' every series, in the database and in ds_odt.
                        Ds_parametri_select2 = ds_squadre.Select("gara=" & vg_gara_sel & " AND squadra = " & valore_squadra_di_partenza & " AND serie='" & 1 & "'")
                        If Ds_parametri_select2.Length = 0 Then
                            ' non ci sono più partenti cancello la riga dell'ODT
                            For serie_a_bassso_del_chiamato = 1 To numero_di_serie
                                parametri_operate_db_appo4.query_operate = "DELETE FROM tab_odt WHERE squadra = " & valore_squadra_di_partenza & " AND gara=" & vg_gara_sel & " AND serie='" & serie_a_bassso_del_chiamato & "'"
                                operate_db_multi(parametri_operate_db_appo4)
                                Ds_parametri_select = ds_odt.Select("gara=" & vg_gara_sel & " AND serie='" & serie_a_bassso_del_chiamato & "' AND squadra= " & valore_squadra_di_partenza)
                                If Ds_parametri_select.Length > 0 Then
                                    For X = ds_odt.Rows.Count - 1 To 0 Step -1
                                        If ds_odt.Rows(X).Item("serie") = serie_a_bassso_del_chiamato And ds_odt.Rows(X).Item("squadra") = valore_squadra_di_partenza _
                                            And ds_odt.Rows(X).Item("gara") = vg_gara_sel Then
                                            ds_odt.Rows(X).Delete()
                                            ds_odt.AcceptChanges()
                                        End If

                                    Next
                                End If
                            Next
                        End If

                        ' The mover's tab_tiratori row gets squad characters from
                        ' squadra_zero_base for each series and bib 0. This is the same state a
                        ' displaced occupant receives in a swap from the grid without a squad.
                        Data_table_parametri_select = ds_tiratori.Select("gara=" & vg_gara_sel & " AND pettorale=" & valore_pettorale_da_spostare)
                        If Data_table_parametri_select.Length > 0 Then
                            Dim squadra_zero As String = Data_table_parametri_select(0).Item("squadra")

                            For i = 1 To numero_di_serie
                                Mid(squadra_zero, i, 1) = Mid(squadra_zero_base, i, 1)
                            Next
                            parametri_operate_db_appo2.query_operate = "UPDATE tab_tiratori SET squadra = '" & squadra_zero & "', bib=" & 0 & " WHERE gara =" & vg_gara_sel & " AND pettorale=" & valore_pettorale_da_spostare
                            operate_db_multi(parametri_operate_db_appo2)

                            '***************
                            '   aggiono le datastet

                            Data_table_parametri_select(0).Item("squadra") = squadra_zero
                            Data_table_parametri_select(0).Item("bib") = 0
                            ds_tiratori.AcceptChanges()

                        End If

                    Case 0
                        ' Cancel in the removal dialog skips the reload.
                        Exit Sub
                End Select

        End Select

        ' Reached by every path that was not cancelled, including dialog answers other than 0 and
        ' 2 that changed nothing. The grids are rebuilt from the updated tables.
        carico_squadre()
        carico_da_iscrivere()

    End Sub

    ''' <summary>
    ''' Turns any value into text that fits inside a single-quoted SQL literal by doubling each
    ''' apostrophe, so l'arma becomes l''arma. Convert.ToString returns an empty string for Nothing
    ''' and for DBNull, so an empty field is written as ''.
    ''' </summary>
    Private Shared Function testo_sql(ByVal valore As Object) As String
        Return Convert.ToString(valore).Replace("'", "''")
    End Function

End Class
