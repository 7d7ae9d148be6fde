' Refreshes the display for one battery on one field. It picks the battery number, loads that
' battery's names row and results rows from the database, and then draws the names grid, the six
' per-position target panels, the discipline and score labels, and a status icon. aggiorna_griglia
' shares the class fields stringa_loc_piattelli1 to 6, dt_estrai_nomi and dt_estrai_risultati with
' the rest of the class and overwrites them on each call. The order of steps matters. Label159 has
' to be set before any query. The results rows are written back (disciplina and flag) before their
' sequences are read. The discipline has to be resolved before the panels and totals are drawn.
Imports System.ComponentModel

Partial Public Class C_Maschera_Campo
    Inherits UserControl

    ''' <summary>
    ''' batteria_aggiornata selects which of the twelve Module1.vg_batteria_correnteN counters
    ''' becomes the battery number in Label159. A counter of 0 or less is shown as 1. A selector
    ''' outside 1 to 12 leaves Label159 unchanged. Label158 and Label159 then key every query and
    ''' the UPDATE below, so this Select must run first.
    ''' </summary>
    Public Sub aggiorna_griglia(ByVal batteria_aggiornata As Integer)
        Select Case batteria_aggiornata
            Case 1
                If Module1.vg_batteria_corrente1 > 0 Then
                    Label159.Text = Module1.vg_batteria_corrente1
                Else
                    Label159.Text = 1
                End If
            Case 2
                If Module1.vg_batteria_corrente2 > 0 Then
                    Label159.Text = Module1.vg_batteria_corrente2
                Else
                    Label159.Text = 1
                End If
            Case 3
                If Module1.vg_batteria_corrente3 > 0 Then
                    Label159.Text = Module1.vg_batteria_corrente3
                Else
                    Label159.Text = 1
                End If
            Case 4
                If Module1.vg_batteria_corrente4 > 0 Then
                    Label159.Text = Module1.vg_batteria_corrente4
                Else
                    Label159.Text = 1
                End If
            Case 5
                If Module1.vg_batteria_corrente5 > 0 Then
                    Label159.Text = Module1.vg_batteria_corrente5
                Else
                    Label159.Text = 1
                End If
            Case 6
                If Module1.vg_batteria_corrente6 > 0 Then
                    Label159.Text = Module1.vg_batteria_corrente6
                Else
                    Label159.Text = 1
                End If
            Case 7
                If Module1.vg_batteria_corrente7 > 0 Then
                    Label159.Text = Module1.vg_batteria_corrente7
                Else
                    Label159.Text = 1
                End If
            Case 8
                If Module1.vg_batteria_corrente8 > 0 Then
                    Label159.Text = Module1.vg_batteria_corrente8
                Else
                    Label159.Text = 1
                End If
            Case 9
                If Module1.vg_batteria_corrente9 > 0 Then
                    Label159.Text = Module1.vg_batteria_corrente9
                Else
                    Label159.Text = 1
                End If
            Case 10
                If Module1.vg_batteria_corrente10 > 0 Then
                    Label159.Text = Module1.vg_batteria_corrente10
                Else
                    Label159.Text = 1
                End If
            Case 11
                If Module1.vg_batteria_corrente11 > 0 Then
                    Label159.Text = Module1.vg_batteria_corrente11
                Else
                    Label159.Text = 1
                End If
            Case 12
                If Module1.vg_batteria_corrente12 > 0 Then
                    Label159.Text = Module1.vg_batteria_corrente12
                Else
                    Label159.Text = 1
                End If
        End Select

        ' Each of the six positions starts from the module's empty machine and target strings. A
        ' position with no results row still passes a defined string to its panel and to the
        ' totals. The target strings are class fields, so they keep their values after the call.
        Dim macchine_loc1 As String
        Dim macchine_loc2 As String
        Dim macchine_loc3 As String
        Dim macchine_loc4 As String
        Dim macchine_loc5 As String
        Dim macchine_loc6 As String
        macchine_loc1 = Module1.macchine_vuota
        macchine_loc2 = Module1.macchine_vuota
        macchine_loc3 = Module1.macchine_vuota
        macchine_loc4 = Module1.macchine_vuota
        macchine_loc5 = Module1.macchine_vuota
        macchine_loc6 = Module1.macchine_vuota
        stringa_loc_piattelli1 = Module1.piattelli_vuota
        stringa_loc_piattelli2 = Module1.piattelli_vuota
        stringa_loc_piattelli3 = Module1.piattelli_vuota
        stringa_loc_piattelli4 = Module1.piattelli_vuota
        stringa_loc_piattelli5 = Module1.piattelli_vuota
        stringa_loc_piattelli6 = Module1.piattelli_vuota
        ' These are the fallback discipline values, used when neither the results rows nor the
        ' names row give a discipline code. With these defaults Label169 reads "--- / 25" (25
        ' targets times type 1).
        Dim tipo_disciplina As Integer = 1
        Dim nome_disciplina As String = "---"
        Dim abbre_disciplina As String = "NN"
        Dim codice_disciplina_campo As Integer = 0
        Dim piattelli_x_serie As Integer = 25
        Dim disciplina_campo_corrente As Integer = 0
        Dim read_flag As Integer = 0

        ' The table gets six placeholder rows, one for each pedana 1 to 6, so the grid shows six
        ' lines even when no names row exists. Columns added by name only are String columns, so
        ' pedana and tot_qual hold text.
        Dim dt_template As New DataTable
        dt_template.Columns.Add("pedana")
        dt_template.Columns.Add("bib")
        dt_template.Columns.Add("nome")
        dt_template.Columns.Add("naz")
        dt_template.Columns.Add("tot_qual")
        For a = 1 To 6
            Dim newrow = dt_template.NewRow()
            newrow("pedana") = a
            newrow("bib") = ""
            newrow("nome") = "---"
            newrow("naz") = ""
            newrow("tot_qual") = 0
            dt_template.Rows.Add(newrow)
            dt_template.AcceptChanges()
        Next

        ' Label170 is reset to the Generic_Allenamento text on red, and the other labels are
        ' cleared. Label170 changes only when a names row is found below.
        Label170.BackColor = Color.Red
        Label170.Text = Resources.Master.Resources.stringhe.Generic_Allenamento
        Label161.Text = ""
        Label163.Text = ""
        Label169.Text = ""
        Label1.Text = ""
        Label3.Text = ""

        ' The texts of Label158 and Label159 are put unquoted into the SQL, so both are expected
        ' to hold plain numbers. Both result tables go into class fields and are replaced on every
        ' call.
        dt_estrai_nomi = GetTable("SELECT * FROM tab_ep_nomi WHERE n_campo=" & Label158.Text & " and batteria = " & Label159.Text)
        dt_estrai_risultati = GetTable("SELECT * FROM tab_ep_risultati WHERE n_campo=" & Label158.Text & " and batteria = " & Label159.Text)

        ' Only the first names row is used: every value read below comes from Rows(0).
        If dt_estrai_nomi.Rows.Count > 0 Then
            Label163.Text = dt_estrai_nomi.Rows(0).Item("desgara")
            ' The timing row is looked up by campo and batteria. Label3 is filled only when
            ' ora_reale is non-null and non-empty. It is then placed 6 pixels to the right of
            ' Label163, so it follows the desgara text.
            Dim dt_ora_reale As DataTable = GetTable("SELECT * FROM tab_orari WHERE campo=" & Label158.Text & " and batteria = " & Label159.Text)
            If dt_ora_reale.Rows.Count > 0 Then
                If Not IsDBNull(dt_ora_reale.Rows(0).Item("ora_reale")) AndAlso dt_ora_reale.Rows(0).Item("ora_reale") <> "" Then
                    Label3.Location = New Point(Label163.Size.Width + 6, 4)
                    If Not IsDBNull(dt_ora_reale.Rows(0).Item("differenza")) Then
                        If dt_ora_reale.Rows(0).Item("differenza") <> "" Then
                            ' If differenza starts with "-" or equals "0:0", Label3 shows "/ "
                            ' plus ora_reale in blue. Any other value, for example "0:12", is
                            ' added in parentheses in red, giving "/ <ora_reale>  (0:12)".
                            If Mid(dt_ora_reale.Rows(0).Item("differenza"), 1, 1) = "-" Or dt_ora_reale.Rows(0).Item("differenza") = "0:0" Then
                                Label3.Text = "/ " & dt_ora_reale.Rows(0).Item("ora_reale")
                                Label3.ForeColor = Color.Blue
                            Else
                                Label3.Text = "/ " & dt_ora_reale.Rows(0).Item("ora_reale") & "  (" & dt_ora_reale.Rows(0).Item("differenza") & ")"
                                Label3.ForeColor = Color.Red
                            End If
                        Else
                            ' When differenza is empty or null, ora_reale is shown alone in blue,
                            ' without the "/ " prefix used above.
                            Label3.Text = dt_ora_reale.Rows(0).Item("ora_reale")
                            Label3.ForeColor = Color.Blue
                        End If
                    Else
                        Label3.Text = dt_ora_reale.Rows(0).Item("ora_reale")
                        Label3.ForeColor = Color.Blue
                    End If
                End If

            End If

            ' The day from the names row is shown after the label_giorno prefix and is also passed
            ' to aggiorno_nome_campo.
            Label1.Text = label_giorno & dt_estrai_nomi.Rows(0).Item("giorno")
            aggiorno_nome_campo(dt_estrai_nomi.Rows(0).Item("giorno"))

            ' When estrai_tipo_disciplina returns 3 and serie is not "F", the label uses
            ' squadra_vera. In every other case, including a null discipline_atene, it uses
            ' squadra. The result always has the form "<squadra or squadra_vera>/<serie>".
            If Not IsDBNull(dt_estrai_nomi.Rows(0).Item("discipline_atene")) Then
                Dim id_tipo_disicplina As Integer = estrai_tipo_disciplina(dt_estrai_nomi.Rows(0).Item("discipline_atene"))
                If id_tipo_disicplina = 3 And dt_estrai_nomi.Rows(0).Item("serie") <> "F" Then
                    Label161.Text = dt_estrai_nomi.Rows(0).Item("squadra_vera") & "/" & dt_estrai_nomi.Rows(0).Item("serie")
                Else
                    Label161.Text = dt_estrai_nomi.Rows(0).Item("squadra") & "/" & dt_estrai_nomi.Rows(0).Item("serie")
                End If
            Else
                Label161.Text = dt_estrai_nomi.Rows(0).Item("squadra") & "/" & dt_estrai_nomi.Rows(0).Item("serie")
            End If
            ' Finding a names row switches Label170 to the Generic_Gara text on lime.
            Label170.Text = Resources.Master.Resources.stringhe.Generic_Gara
            Label170.BackColor = Color.Lime

            ' Slots 1 to 6 of the names row (bib, nome, naz and qua with suffixes 1 to 6) map to
            ' template rows 0 to 5. A null column keeps the placeholder value.
            If Not IsDBNull(dt_estrai_nomi.Rows(0).Item("bib1")) Then dt_template.Rows(0).Item("bib") = dt_estrai_nomi.Rows(0).Item("bib1")
            If Not IsDBNull(dt_estrai_nomi.Rows(0).Item("bib2")) Then dt_template.Rows(1).Item("bib") = dt_estrai_nomi.Rows(0).Item("bib2")
            If Not IsDBNull(dt_estrai_nomi.Rows(0).Item("bib3")) Then dt_template.Rows(2).Item("bib") = dt_estrai_nomi.Rows(0).Item("bib3")
            If Not IsDBNull(dt_estrai_nomi.Rows(0).Item("bib4")) Then dt_template.Rows(3).Item("bib") = dt_estrai_nomi.Rows(0).Item("bib4")
            If Not IsDBNull(dt_estrai_nomi.Rows(0).Item("bib5")) Then dt_template.Rows(4).Item("bib") = dt_estrai_nomi.Rows(0).Item("bib5")
            If Not IsDBNull(dt_estrai_nomi.Rows(0).Item("bib6")) Then dt_template.Rows(5).Item("bib") = dt_estrai_nomi.Rows(0).Item("bib6")

            ' A name is taken only when it is non-empty, and every "?" in it becomes an
            ' apostrophe, so "a?b" displays as "a'b". An empty name keeps "---".
            If Not IsDBNull(dt_estrai_nomi.Rows(0).Item("nome1")) Then
                If dt_estrai_nomi.Rows(0).Item("nome1") <> "" Then dt_template.Rows(0).Item("nome") = Replace(dt_estrai_nomi.Rows(0).Item("nome1"), "?", "'")
            End If
            If Not IsDBNull(dt_estrai_nomi.Rows(0).Item("nome2")) Then
                If dt_estrai_nomi.Rows(0).Item("nome2") <> "" Then dt_template.Rows(1).Item("nome") = Replace(dt_estrai_nomi.Rows(0).Item("nome2"), "?", "'")
            End If
            If Not IsDBNull(dt_estrai_nomi.Rows(0).Item("nome3")) Then
                If dt_estrai_nomi.Rows(0).Item("nome3") <> "" Then dt_template.Rows(2).Item("nome") = Replace(dt_estrai_nomi.Rows(0).Item("nome3"), "?", "'")
            End If
            If Not IsDBNull(dt_estrai_nomi.Rows(0).Item("nome4")) Then
                If dt_estrai_nomi.Rows(0).Item("nome4") <> "" Then dt_template.Rows(3).Item("nome") = Replace(dt_estrai_nomi.Rows(0).Item("nome4"), "?", "'")
            End If
            If Not IsDBNull(dt_estrai_nomi.Rows(0).Item("nome5")) Then
                If dt_estrai_nomi.Rows(0).Item("nome5") <> "" Then dt_template.Rows(4).Item("nome") = Replace(dt_estrai_nomi.Rows(0).Item("nome5"), "?", "'")
            End If
            If Not IsDBNull(dt_estrai_nomi.Rows(0).Item("nome6")) Then
                If dt_estrai_nomi.Rows(0).Item("nome6") <> "" Then dt_template.Rows(5).Item("nome") = Replace(dt_estrai_nomi.Rows(0).Item("nome6"), "?", "'")
            End If
            If Not IsDBNull(dt_estrai_nomi.Rows(0).Item("naz1")) Then dt_template.Rows(0).Item("naz") = dt_estrai_nomi.Rows(0).Item("naz1")
            If Not IsDBNull(dt_estrai_nomi.Rows(0).Item("naz2")) Then dt_template.Rows(1).Item("naz") = dt_estrai_nomi.Rows(0).Item("naz2")
            If Not IsDBNull(dt_estrai_nomi.Rows(0).Item("naz3")) Then dt_template.Rows(2).Item("naz") = dt_estrai_nomi.Rows(0).Item("naz3")
            If Not IsDBNull(dt_estrai_nomi.Rows(0).Item("naz4")) Then dt_template.Rows(3).Item("naz") = dt_estrai_nomi.Rows(0).Item("naz4")
            If Not IsDBNull(dt_estrai_nomi.Rows(0).Item("naz5")) Then dt_template.Rows(4).Item("naz") = dt_estrai_nomi.Rows(0).Item("naz5")
            If Not IsDBNull(dt_estrai_nomi.Rows(0).Item("naz6")) Then dt_template.Rows(5).Item("naz") = dt_estrai_nomi.Rows(0).Item("naz6")
            If Not IsDBNull(dt_estrai_nomi.Rows(0).Item("qua1")) Then dt_template.Rows(0).Item("tot_qual") = dt_estrai_nomi.Rows(0).Item("qua1")
            If Not IsDBNull(dt_estrai_nomi.Rows(0).Item("qua2")) Then dt_template.Rows(1).Item("tot_qual") = dt_estrai_nomi.Rows(0).Item("qua2")
            If Not IsDBNull(dt_estrai_nomi.Rows(0).Item("qua3")) Then dt_template.Rows(2).Item("tot_qual") = dt_estrai_nomi.Rows(0).Item("qua3")
            If Not IsDBNull(dt_estrai_nomi.Rows(0).Item("qua4")) Then dt_template.Rows(3).Item("tot_qual") = dt_estrai_nomi.Rows(0).Item("qua4")
            If Not IsDBNull(dt_estrai_nomi.Rows(0).Item("qua5")) Then dt_template.Rows(4).Item("tot_qual") = dt_estrai_nomi.Rows(0).Item("qua5")
            If Not IsDBNull(dt_estrai_nomi.Rows(0).Item("qua6")) Then dt_template.Rows(5).Item("tot_qual") = dt_estrai_nomi.Rows(0).Item("qua6")

        End If
        ' livello_x_gara is 1 only when the names row has a non-null gara above 0; otherwise it is
        ' 0. It is passed to aggiusto_griglia_nomi before DataSource is assigned.
        Dim livello_x_gara As Integer = 0
        If dt_estrai_nomi.Rows.Count > 0 Then
            If Not IsDBNull(dt_estrai_nomi.Rows(0).Item("gara")) Then
                If dt_estrai_nomi.Rows(0).Item("gara") > 0 Then
                    livello_x_gara = 1
                End If
            End If
        End If
        aggiusto_griglia_nomi(livello_x_gara)
        DataGridView1.DataSource = dt_template
        Dim sortOrderDirection As ListSortDirection
        sortOrderDirection = ListSortDirection.Ascending
        ' The grid is sorted ascending on its first column. Because the template columns are
        ' String, the sort is textual. For the single-digit pedana values 1 to 6, textual order
        ' matches numeric order.
        Dim column As DataGridViewColumn = DataGridView1.Columns(0)

        DataGridView1.Sort(column, sortOrderDirection)

        ' The first pass over the results rows sets read_flag to 1 if any row has flag 1.
        ' disciplina_campo_corrente takes the first positive disciplina found and ignores later
        ' ones. For rows with disciplina 0, 0, 7, 9 it becomes 7.
        If dt_estrai_risultati.Rows.Count > 0 Then
            For a = 0 To dt_estrai_risultati.Rows.Count - 1
                If dt_estrai_risultati.Rows(a).Item("flag") = 1 Then read_flag = 1
                If dt_estrai_risultati.Rows(a).Item("disciplina") > 0 Then
                    If disciplina_campo_corrente = 0 Then disciplina_campo_corrente = dt_estrai_risultati.Rows(a).Item("disciplina")
                End If
            Next
            ' The merged disciplina and flag are written back to every results row with this
            ' n_campo and batteria, so all positions agree. If no row had a positive disciplina, 0
            ' is stored.
            Dim operata_db As New parametri_operate_db
            operata_db.query_operate = "UPDATE tab_ep_risultati SET disciplina=" & disciplina_campo_corrente & ", flag=" & read_flag & " WHERE n_campo=" & Label158.Text & " and batteria = " & Label159.Text
            operate_db_multi(operata_db)


            ' The in-memory rows are set to the flag value just written. AcceptChanges then marks
            ' them as unchanged rather than as pending edits.
            For b = 0 To dt_estrai_risultati.Rows.Count - 1
                dt_estrai_risultati.Rows(b).Item("flag") = read_flag
                dt_estrai_risultati.AcceptChanges()
            Next
            ' Each results row fills the position given by its posizione. A posizione outside 1 to
            ' 6 is skipped. When two rows share a posizione, the later row wins. A null macchine
            ' keeps the empty default.
            For b = 0 To dt_estrai_risultati.Rows.Count - 1
                Select Case dt_estrai_risultati.Rows(b).Item("posizione")
                    Case 1
                        stringa_loc_piattelli1 = dt_estrai_risultati.Rows(b).Item("piattelli")
                        If Not IsDBNull(dt_estrai_risultati.Rows(b).Item("macchine")) Then macchine_loc1 = dt_estrai_risultati.Rows(b).Item("macchine")
                    Case 2
                        stringa_loc_piattelli2 = dt_estrai_risultati.Rows(b).Item("piattelli")
                        If Not IsDBNull(dt_estrai_risultati.Rows(b).Item("macchine")) Then macchine_loc2 = dt_estrai_risultati.Rows(b).Item("macchine")
                    Case 3
                        stringa_loc_piattelli3 = dt_estrai_risultati.Rows(b).Item("piattelli")
                        If Not IsDBNull(dt_estrai_risultati.Rows(b).Item("macchine")) Then macchine_loc3 = dt_estrai_risultati.Rows(b).Item("macchine")
                    Case 4
                        stringa_loc_piattelli4 = dt_estrai_risultati.Rows(b).Item("piattelli")
                        If Not IsDBNull(dt_estrai_risultati.Rows(b).Item("macchine")) Then macchine_loc4 = dt_estrai_risultati.Rows(b).Item("macchine")
                    Case 5
                        stringa_loc_piattelli5 = dt_estrai_risultati.Rows(b).Item("piattelli")
                        If Not IsDBNull(dt_estrai_risultati.Rows(b).Item("macchine")) Then macchine_loc5 = dt_estrai_risultati.Rows(b).Item("macchine")
                    Case 6
                        stringa_loc_piattelli6 = dt_estrai_risultati.Rows(b).Item("piattelli")
                        If Not IsDBNull(dt_estrai_risultati.Rows(b).Item("macchine")) Then macchine_loc6 = dt_estrai_risultati.Rows(b).Item("macchine")

                End Select

            Next

        Else
            ' With no results rows, read_flag is set to 1. This controls the status icon when
            ' vg_gestigare is 0.
            read_flag = 1
        End If


        ' If discipline_atene equals Module1.nome_disciplina(10), the code forces type 2, "Trap 3"
        ' and 25 targets per series, but leaves disciplina_campo_corrente unchanged. If the
        ' results rows already gave a code, the lookup below overrides these values. Otherwise a
        ' missing code is chosen from discipline_atene, or from vg_discipline_atene when that
        ' column is null.
        If dt_estrai_nomi.Rows.Count > 0 Then
            If Not IsDBNull(dt_estrai_nomi.Rows(0).Item("discipline_atene")) Then
                If dt_estrai_nomi.Rows(0).Item("discipline_atene") = Module1.nome_disciplina(10) Then
                    tipo_disciplina = 2
                    nome_disciplina = "Trap 3"
                    piattelli_x_serie = 25
                Else
                    If disciplina_campo_corrente = 0 Then disciplina_campo_corrente = scelgo_codice_disciplina_con_gara(dt_estrai_nomi.Rows(0).Item("discipline_atene"))
                End If
            Else
                If disciplina_campo_corrente = 0 Then disciplina_campo_corrente = scelgo_codice_disciplina_con_gara(vg_discipline_atene)
            End If
            ' Label171 is made visible only when a names row exists and vg_gestigare is below 2.
            ' Without a names row it is hidden. Case 2 further down hides it in every case.
            If vg_gestigare < 2 Then Label171.Visible = True
        Else
            Label171.Visible = False
        End If


        ' The lookup returns four ";"-separated fields in this order: type, name, targets per
        ' series, abbreviation. They are converted implicitly. A return of "2;X;25;AB" gives type
        ' 2, 25 targets and a Label169 text of "X / 50".
        If disciplina_campo_corrente > 0 Then
            Dim stringa_ritorno As String = estraggo_dati_da_tabcodici_con_codice_disciplina(disciplina_campo_corrente)
            Dim tokens() As String = Split(stringa_ritorno, ";")
            tipo_disciplina = tokens(0)
            nome_disciplina = tokens(1)
            piattelli_x_serie = tokens(2)
            abbre_disciplina = tokens(3)
        End If
        Label169.Text = nome_disciplina & " / " & piattelli_x_serie * tipo_disciplina
        ' Scale labels: type 1 marks every 5 targets up to 25, and any other type every 10 up to
        ' 50. These match the Label169 total only when piattelli_x_serie is 25.
        If tipo_disciplina = 1 Then
            Label172.Text = "5"
            Label173.Text = "10"
            Label174.Text = "15"
            Label175.Text = "20"
            Label176.Text = "25"
        Else
            Label172.Text = "10"
            Label173.Text = "20"
            Label174.Text = "30"
            Label175.Text = "40"
            Label176.Text = "50"
        End If
        ' One sequenza_piattelli instance serves all six panels. The type and abbreviation are set
        ' once. The sequence and machine strings are overwritten just before each
        ' aggiorna_piattelli call, so each panel receives its own position's strings when called.
        Dim multi_pannello As New sequenza_piattelli
        multi_pannello.tipo_disciplina = tipo_disciplina
        multi_pannello.abbreviazione_disciplina = abbre_disciplina
        multi_pannello.sequenza_generica = stringa_loc_piattelli1
        multi_pannello.macchine_generica = macchine_loc1
        Piattelli1.aggiorna_piattelli(multi_pannello)
        multi_pannello.sequenza_generica = stringa_loc_piattelli2
        multi_pannello.macchine_generica = macchine_loc2
        Piattelli2.aggiorna_piattelli(multi_pannello)
        multi_pannello.sequenza_generica = stringa_loc_piattelli3
        multi_pannello.macchine_generica = macchine_loc3
        Piattelli3.aggiorna_piattelli(multi_pannello)

        multi_pannello.sequenza_generica = stringa_loc_piattelli4
        multi_pannello.macchine_generica = macchine_loc4
        Piattelli4.aggiorna_piattelli(multi_pannello)
        multi_pannello.sequenza_generica = stringa_loc_piattelli5
        multi_pannello.macchine_generica = macchine_loc5
        Piattelli5.aggiorna_piattelli(multi_pannello)
        multi_pannello.sequenza_generica = stringa_loc_piattelli6
        multi_pannello.macchine_generica = macchine_loc6
        Piattelli6.aggiorna_piattelli(multi_pannello)

        ' Totals for MF, FT, EF and KT come from helper routines instead of the hit count below.
        ' id_num_serie is 4 for EF and KT and 5 for MF and FT.
        If abbre_disciplina = "MF" Or abbre_disciplina = "FT" Or abbre_disciplina = "EF" Or abbre_disciplina = "KT" Then
            Dim id_num_serie As Integer = 5
            If abbre_disciplina = "EF" Or abbre_disciplina = "KT" Then id_num_serie = 4
            ' MF and EF combine the target strings of positions 1 to 4 and show only two totals,
            ' in Label152 and Label154; the other four labels are blanked. FT and KT combine all
            ' six strings and show only Label153 and Label156.
            If abbre_disciplina = "MF" Or abbre_disciplina = "EF" Then
                Dim tot_qual1 As Integer
                Dim tot_qual2 As Integer
                Dim tot_qual3 As Integer
                Dim tot_qual4 As Integer
                calcolo_totale_punti_2(id_num_serie, stringa_loc_piattelli1, stringa_loc_piattelli2, stringa_loc_piattelli3, stringa_loc_piattelli4, tot_qual2, tot_qual4)

                Label151.Text = ""
                Label152.Text = tot_qual2
                Label153.Text = ""
                Label154.Text = tot_qual4
                Label155.Text = ""
                Label156.Text = ""
            Else
                Dim tot_qual1 As Integer
                Dim tot_qual2 As Integer
                Dim tot_qual3 As Integer
                Dim tot_qual4 As Integer
                Dim tot_qual5 As Integer
                Dim tot_qual6 As Integer
                calcolo_totale_punti_3(id_num_serie, stringa_loc_piattelli1, stringa_loc_piattelli2, stringa_loc_piattelli3, stringa_loc_piattelli4, stringa_loc_piattelli5, stringa_loc_piattelli6, tot_qual3, tot_qual6)
                Label151.Text = ""
                Label152.Text = ""
                Label153.Text = tot_qual3
                Label154.Text = ""
                Label155.Text = ""
                Label156.Text = tot_qual6

            End If
        Else
            Dim tot_qual1 As Integer = 0
            Dim tot_qual2 As Integer = 0
            Dim tot_qual3 As Integer = 0
            Dim tot_qual4 As Integer = 0
            Dim tot_qual5 As Integer = 0
            Dim tot_qual6 As Integer = 0
            ' For every other discipline, each position's total is the number of "1" characters in
            ' the first 50 places of its target string. A string starting "1101" counts 3 from
            ' those four places.
            For a = 1 To 50
                If Mid(stringa_loc_piattelli1, a, 1) = 1 Then tot_qual1 = tot_qual1 + 1
                If Mid(stringa_loc_piattelli2, a, 1) = 1 Then tot_qual2 = tot_qual2 + 1
                If Mid(stringa_loc_piattelli3, a, 1) = 1 Then tot_qual3 = tot_qual3 + 1
                If Mid(stringa_loc_piattelli4, a, 1) = 1 Then tot_qual4 = tot_qual4 + 1
                If Mid(stringa_loc_piattelli5, a, 1) = 1 Then tot_qual5 = tot_qual5 + 1
                If Mid(stringa_loc_piattelli6, a, 1) = 1 Then tot_qual6 = tot_qual6 + 1
            Next

            ' For serie F1 to F4, S3 and S4, the matching qualification score qua1 to qua6 (null
            ' counted as 0) is added. So 20 hits with qua 118 display as 138.
            If dt_estrai_nomi.Rows.Count > 0 Then
                If dt_estrai_nomi.Rows(0).Item("serie") = "F1" Or dt_estrai_nomi.Rows(0).Item("serie") = "F2" Or dt_estrai_nomi.Rows(0).Item("serie") = "F3" Or dt_estrai_nomi.Rows(0).Item("serie") = "F4" Or dt_estrai_nomi.Rows(0).Item("serie") = "S3" Or dt_estrai_nomi.Rows(0).Item("serie") = "S4" Then
                    tot_qual1 = tot_qual1 + If(IsDBNull(dt_estrai_nomi.Rows(0).Item("qua1")), 0, dt_estrai_nomi.Rows(0).Item("qua1"))
                    tot_qual2 = tot_qual2 + If(IsDBNull(dt_estrai_nomi.Rows(0).Item("qua2")), 0, dt_estrai_nomi.Rows(0).Item("qua2"))
                    tot_qual3 = tot_qual3 + If(IsDBNull(dt_estrai_nomi.Rows(0).Item("qua3")), 0, dt_estrai_nomi.Rows(0).Item("qua3"))
                    tot_qual4 = tot_qual4 + If(IsDBNull(dt_estrai_nomi.Rows(0).Item("qua4")), 0, dt_estrai_nomi.Rows(0).Item("qua4"))
                    tot_qual5 = tot_qual5 + If(IsDBNull(dt_estrai_nomi.Rows(0).Item("qua5")), 0, dt_estrai_nomi.Rows(0).Item("qua5"))
                    tot_qual6 = tot_qual6 + If(IsDBNull(dt_estrai_nomi.Rows(0).Item("qua6")), 0, dt_estrai_nomi.Rows(0).Item("qua6"))
                End If
            End If

            Label151.Text = tot_qual1
            Label152.Text = tot_qual2
            Label153.Text = tot_qual3
            Label154.Text = tot_qual4
            Label155.Text = tot_qual5
            Label156.Text = tot_qual6
        End If

        ' Status icon: with vg_gestigare 0 it follows read_flag, where 0 gives image 1 and 1 or 2
        ' give image 0. With 1 it follows vg_sius_x_connesso for this field with the mapping
        ' reversed, where 0 gives image 0. With 2 the icon is hidden. Any other value leaves the
        ' icon as it was.
        Select Case vg_gestigare

            Case 0
                Select Case read_flag
                    Case 0
                        Label171.ImageIndex = 1
                    Case 1, 2
                        Label171.ImageIndex = 0
                End Select

            Case 1
                Select Case vg_sius_x_connesso(Label158.Text)
                    Case 0
                        Label171.ImageIndex = 0
                    Case 1, 2
                        Label171.ImageIndex = 1
                End Select

            Case 2
                Label171.Visible = False
        End Select

        ' Refresh repaints the icon at once instead of waiting for the next paint cycle.
        Label171.Refresh()
        ' The header colour depends only on _BatteriaCorrente and NumeroBatteria, not on
        ' batteria_aggiornata, so it is recomputed on every refresh.
        If _BatteriaCorrente = NumeroBatteria Then
            DataGridView1.ColumnHeadersDefaultCellStyle.BackColor = Color.Yellow
        Else
            DataGridView1.ColumnHeadersDefaultCellStyle.BackColor = Color.LightGray

        End If

    End Sub


End Class
