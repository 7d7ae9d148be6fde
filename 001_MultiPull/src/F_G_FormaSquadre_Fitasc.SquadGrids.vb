' Rebuilds the team-composition grids of the squad-forming form from two in-memory tables. There
' is one grid per consecutive team number, starting at n_squadra_su_griglie. carico_squadre first
' lays out identical columns on every grid according to vg_flag_vis. It then fills one DataTable
' per grid in the shared data_griglia_generica array, taking each team's placement by pedana from
' ds_squadre and joining each placed pettorale to ds_tiratori for the shooter's details.
' DataGridView11 to 13 are always filled; the nine further grids and their labels are refreshed
' only outside the two disciplines nome_disciplina(9) and nome_disciplina(15). After binding, each
' grid is coloured and gets an AM/PM label, and the scroll row of the first three grids, saved on
' entry, is put back.
Imports System.Data.SqlServerCe

Partial Public Class F_G_FormaSquadre_Fitasc
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Depends on n_squadra_su_griglie, vg_flag_vis, vg_discipline_atene, vg_gara_sel, vg_tipo_gara
    ''' and the serie in Label3.Text, so these must be set before the call. Calling it again after
    ''' changing n_squadra_su_griglie pages the grids to other teams. It only reads ds_squadre and
    ''' ds_tiratori, and it recreates every column and table it uses on each call.
    ''' </summary>
    Private Sub carico_squadre()
        '------------------------------------------------------------------------------------
        ' PRECISIONE
        ' sezione che riguarda lo scorrimento delle squadre
        '------------------------------------------------------------------------------------
        'conterranno le righe correnti delle tre griglie visibili
        Dim cursore_iniziale_1 As Integer
        Dim cursore_iniziale_2 As Integer
        Dim cursore_iniziale_3 As Integer
        ' k runs over team numbers and a over grid slots; they advance together, so slot a always
        ' holds team n_squadra_su_griglie + a - 1.
        Dim k As Integer
        Dim a As Integer
        Dim numero_righe As Integer
        ' Start time of the team's lowest pedana; it is reset to 0 for each team, so a team with
        ' no rows counts as morning below.
        Dim orario_partenze As Integer


        ' The wait cursor covers the whole rebuild and is set back to Arrow only at the last line.
        Me.Cursor = Cursors.WaitCursor


        ' The three visible grids show consecutive team numbers; for example, with
        ' n_squadra_su_griglie = 7 the labels read 7, 8 and 9.
        Label51.Text = n_squadra_su_griglie
        Label52.Text = n_squadra_su_griglie + 1
        Label53.Text = n_squadra_su_griglie + 2

        '------------------------------------------------------------------------------------
        ' PRECISIONE
        ' Memorizzo la riga corrente delle griglie e le ripristino alla fine della pagina
        '------------------------------------------------------------------------------------

        'memorizzo la posizione corrente delle griglie attuali
        cursore_iniziale_1 = DataGridView11.FirstDisplayedScrollingRowIndex
        cursore_iniziale_2 = DataGridView12.FirstDisplayedScrollingRowIndex
        cursore_iniziale_3 = DataGridView13.FirstDisplayedScrollingRowIndex

        'Creo le colonne
        DataGridView11.Columns.Clear()
        DataGridView12.Columns.Clear()
        DataGridView13.Columns.Clear()

        Dim num_col As Integer = 7

        ' The three strings are parallel semicolon-separated lists: position i of v_nome_col, v_He
        ' and v_wid describes the same column. Only the leading entries get a header and a
        ' non-zero width; the trailing ones hold values the code reads later but with width 0.
        Dim v_nome_col As String = ""
        Dim v_He As String = ""
        ' Default widths are bib 40, second column 35 and nome 145, with the rest 0; cases 2/12
        ' and 3/13 override them.
        Dim v_wid As String = "40;35;145;0;0;0;0;0"

        ' vg_flag_vis picks what the second column shows: 0/10 category, 1/11 qualification, 2/12
        ' both joined, and 3/13 category plus nationality before the name. A value n and n+10 give
        ' the same layout here.
        Select Case vg_flag_vis
            Case 0, 10
                v_nome_col = "bib;cat;nome;pettorale;team;orario;naz;n_team"
                v_He = Resources.Master.Resources.stringhe.intest_dor & ";" & Resources.Master.Resources.stringhe.intest_cat & ";" & Resources.Master.Resources.stringhe.Generic_Nome & ";;;;;"

            Case 1, 11
                v_nome_col = "bib;qua;nome;pettorale;team;orario;naz;n_team"
                v_He = Resources.Master.Resources.stringhe.intest_dor & ";" & Resources.Master.Resources.stringhe.intest_qua & ";" & Resources.Master.Resources.stringhe.Generic_Nome & ";;;;;"

            Case 2, 12
                v_nome_col = "bib;catqua;nome;pettorale;team;orario;naz;n_team"
                v_He = Resources.Master.Resources.stringhe.intest_dor & ";" & Resources.Master.Resources.stringhe.intest_cq & ";" & Resources.Master.Resources.stringhe.Generic_Nome & ";;;;;"
                ' The joined cat/qua text needs a wider second column, taken from nome, so the
                ' total stays the same (40+45+135 = 40+35+145 = 220).
                v_wid = "40;45;135;0;0;0;0;0"

            ' Nationality becomes a visible third column ahead of the name, with widths still
            ' totalling 220. This shifts orario from index 5 to index 6, which is why the AM/PM
            ' checks below read Cells(6) for modes 3 and 13.
            Case 3
                v_nome_col = "bib;cat;naz;nome;pettorale;team;orario;n_team"
                v_He = Resources.Master.Resources.stringhe.intest_dor & ";" & Resources.Master.Resources.stringhe.intest_cat & ";" & Resources.Master.Resources.stringhe.intest_naz & ";" & Resources.Master.Resources.stringhe.Generic_Nome & ";;;;"
                v_wid = "40;35;35;110;0;0;0;0"

            ' Same layout as case 3.
            Case 13
                v_nome_col = "bib;cat;naz;nome;pettorale;team;orario;n_team"
                v_He = Resources.Master.Resources.stringhe.intest_dor & ";" & Resources.Master.Resources.stringhe.intest_cat & ";" & Resources.Master.Resources.stringhe.intest_naz & ";" & Resources.Master.Resources.stringhe.Generic_Nome & ";;;;"
                v_wid = "40;35;35;110;0;0;0;0"

        End Select

        Dim v_opz As Integer = 0

        ' All grids get the same column definitions, so any table in data_griglia_generica fits
        ' any grid.
        U_UtilitaGrid.crea_colonne(DataGridView11, num_col, v_nome_col, v_He, v_wid, v_opz)
        U_UtilitaGrid.crea_colonne(DataGridView12, num_col, v_nome_col, v_He, v_wid, v_opz)
        U_UtilitaGrid.crea_colonne(DataGridView13, num_col, v_nome_col, v_He, v_wid, v_opz)

        ' The default page is twelve teams, one for each grid from DataGridView11 to
        ' DataGridView22.
        numero_righe = 12


        'modalita ad alto numero di persone
        If vg_discipline_atene = nome_disciplina(9) Or vg_discipline_atene = nome_disciplina(15) Then

            ' In these two disciplines only three grids are used; labels 54 to 62 and grids 14 to
            ' 22 are not updated in this call.
            numero_righe = 3

        Else
            ' Labels 54 to 62 continue the numbering for grids 14 to 22; for example, with
            ' n_squadra_su_griglie = 7 they read 10 through 18.
            Label54.Text = n_squadra_su_griglie + 3
            Label55.Text = n_squadra_su_griglie + 4
            Label56.Text = n_squadra_su_griglie + 5
            Label57.Text = n_squadra_su_griglie + 6
            Label58.Text = n_squadra_su_griglie + 7
            Label59.Text = n_squadra_su_griglie + 8
            Label60.Text = n_squadra_su_griglie + 9
            Label61.Text = n_squadra_su_griglie + 10
            Label62.Text = n_squadra_su_griglie + 11

            DataGridView14.Columns.Clear()
            DataGridView15.Columns.Clear()
            DataGridView16.Columns.Clear()
            DataGridView17.Columns.Clear()
            DataGridView18.Columns.Clear()
            DataGridView19.Columns.Clear()
            DataGridView20.Columns.Clear()
            DataGridView21.Columns.Clear()
            DataGridView22.Columns.Clear()


            'e quelle in più fuori schermo
            U_UtilitaGrid.crea_colonne(DataGridView14, num_col, v_nome_col, v_He, v_wid, v_opz)
            U_UtilitaGrid.crea_colonne(DataGridView15, num_col, v_nome_col, v_He, v_wid, v_opz)
            U_UtilitaGrid.crea_colonne(DataGridView16, num_col, v_nome_col, v_He, v_wid, v_opz)
            U_UtilitaGrid.crea_colonne(DataGridView17, num_col, v_nome_col, v_He, v_wid, v_opz)
            U_UtilitaGrid.crea_colonne(DataGridView18, num_col, v_nome_col, v_He, v_wid, v_opz)
            U_UtilitaGrid.crea_colonne(DataGridView19, num_col, v_nome_col, v_He, v_wid, v_opz)
            U_UtilitaGrid.crea_colonne(DataGridView20, num_col, v_nome_col, v_He, v_wid, v_opz)
            U_UtilitaGrid.crea_colonne(DataGridView21, num_col, v_nome_col, v_He, v_wid, v_opz)
            U_UtilitaGrid.crea_colonne(DataGridView22, num_col, v_nome_col, v_He, v_wid, v_opz)

        End If

        'Creo la tabella per il caricamento delle informazioni  successivo
        For a = 1 To numero_righe

            ' A fresh table replaces the previous page's one in the shared array. Slots are
            ' indexed from 1 to match the grid order, with slot 1 feeding DataGridView11.
            data_griglia_generica(a) = New DataTable()

            'colonne visibili
            data_griglia_generica(a).Columns.Add("bib")

            ' The column name must match the second name in v_nome_col for the same vg_flag_vis,
            ' because rows are written by name. Modes 3 and 13 also use cat, and their naz column
            ' is added below like in every other mode.
            Select Case vg_flag_vis
                Case 0, 3, 10, 13
                    data_griglia_generica(a).Columns.Add("cat")
                Case 1, 11
                    data_griglia_generica(a).Columns.Add("qua")
                Case 2, 12
                    data_griglia_generica(a).Columns.Add("catqua")
            End Select


            'colonne visibili
            data_griglia_generica(a).Columns.Add("nome")
            ' These columns are added in every mode, because the loading code below always writes
            ' them, even when their grid width is 0.
            data_griglia_generica(a).Columns.Add("pettorale")
            data_griglia_generica(a).Columns.Add("team")
            data_griglia_generica(a).Columns.Add("orario")
            data_griglia_generica(a).Columns.Add("naz")
            data_griglia_generica(a).Columns.Add("n_team")

        Next

        '----------------------------------------------
        'inizio vero caricamento
        '----------------------------------------------

        a = 1

        ' Each pass loads team number k into slot a; for example, with n_squadra_su_griglie = 7
        ' and twelve grids, k runs from 7 to 18.
        For k = n_squadra_su_griglie To n_squadra_su_griglie + numero_righe - 1

            orario_partenze = 0

            ' Finds the squad rows of team k in the selected gara and in the serie shown in
            ' Label3. The filter is a DataTable expression built by concatenation, with gara and
            ' squadra as numbers and serie as a quoted string.
            Dim sq_trovate() As DataRow = ds_squadre.Select("gara=" & vg_gara_sel & " AND serie='" & Label3.Text & "' AND squadra=" & k)
            ' ds_get stays empty when the team has no rows, and it is only read inside the
            ' sq_trovate.Length > 0 checks.
            Dim ds_get As New DataTable

            If sq_trovate.Length > 0 Then

                ' Sorting by pedana makes Rows(0) the lowest pedana, whose orario is taken as the
                ' team's start time. For example, rows on pedane 3, 1 and 2 yield the orario of
                ' pedana 1.
                Dim tv = sq_trovate.CopyToDataTable

                Dim view = tv.DefaultView
                view.Sort = "pedana ASC"
                ds_get = view.ToTable()

                orario_partenze = ds_get.Rows(0).Item("orario")

            End If

            ' Outside the two high-count disciplines every team shows six positions, for pedane 1
            ' to 6.
            Dim numero_tiratori As Integer = 6

            'per modalià ad alto numero di persone modifico il numero di tiratori in base al campo orario della squadra:
            If vg_discipline_atene = nome_disciplina(9) Or vg_discipline_atene = nome_disciplina(15) Then
                ' A start orario of 0 or 99, including a team with no rows, selects the morning
                ' team size; any other value selects the afternoon size.
                If orario_partenze = 0 Or orario_partenze = 99 Then
                    numero_tiratori = vg_tir_squadra_2013_mattino
                Else
                    numero_tiratori = vg_tir_squadra_2013_pomeriggio
                End If
            End If

            ' The loop always adds numero_tiratori rows, so every grid has a fixed height and
            ' empty positions show "---". Here n_squadra is the pedana number, not a team number.
            For n_squadra = 1 To numero_tiratori

                Dim riga As DataRow
                ' Placeholder values go in first so every column holds a value even when no
                ' shooter is found; orario and n_team default to 0.
                riga = data_griglia_generica(a).NewRow
                riga.Item("nome") = "---"
                riga.Item("pettorale") = ""
                riga.Item("bib") = ""
                riga.Item("team") = ""
                riga.Item("orario") = 0
                riga.Item("naz") = ""
                riga.Item("n_team") = 0
                Select Case vg_flag_vis
                    Case 0, 3, 10, 13
                        riga.Item("cat") = ""

                    Case 1, 11
                        riga.Item("qua") = ""

                    Case 2, 12
                        riga.Item("catqua") = ""

                End Select

                'recupero il tiratore dallo scorrimento delle squadre e della pedana
                If sq_trovate.Length > 0 Then
                    ' Looks up the shooter placed on this pedana; if several rows share the
                    ' pedana, only the first is used.
                    Dim tir_trovato() As DataRow = ds_get.Select("pedana=" & n_squadra)

                    If tir_trovato.Length > 0 Then

                        Dim tir_2 As DataRow()

                        ' Joins to ds_tiratori by pettorale within the same gara; if no shooter
                        ' matches, the row stays a placeholder.
                        tir_2 = ds_tiratori.Select("gara=" & vg_gara_sel & " AND pettorale=" & tir_trovato(0).Item("pettorale"))

                        If tir_2.Length > 0 Then
                            riga.Item("bib") = tir_2(0).Item("bib")
                            ' Question marks in stored names are turned back into apostrophes for
                            ' display.
                            riga.Item("nome") = Replace(tir_2(0).Item("nome"), "?", "'")
                            riga.Item("pettorale") = tir_2(0).Item("pettorale")

                            ' Modes 0 to 2 and 10 to 12 show team_speciale; modes 3 and 13, and
                            ' any other value, show the ordinary team.
                            If vg_flag_vis = 0 Or vg_flag_vis = 10 Or vg_flag_vis = 1 Or vg_flag_vis = 11 Or vg_flag_vis = 2 Or vg_flag_vis = 12 Then
                                riga.Item("team") = tir_2(0).Item("team_speciale")
                            Else
                                riga.Item("team") = tir_2(0).Item("team")
                            End If

                            ' orario comes from the squad row rather than the shooter record, so
                            ' the AM/PM label reflects where the team is placed.
                            riga.Item("orario") = tir_trovato(0).Item("orario")
                            riga.Item("naz") = tir_2(0).Item("naz")
                            riga.Item("n_team") = tir_2(0).Item("n_team")

                            Select Case vg_flag_vis
                                Case 0, 3, 10, 13
                                    riga.Item("cat") = tir_2(0).Item("cat")

                                Case 1, 11
                                    riga.Item("qua") = tir_2(0).Item("qua")

                                Case 2, 12
                                    ' Joined display; for example, a cat of A and a qua of B give
                                    ' "A/B".
                                    riga.Item("catqua") = tir_2(0).Item("cat") & "/" & tir_2(0).Item("qua")

                            End Select

                        End If

                    End If

                End If

                data_griglia_generica(a).Rows.Add(riga)
                ' AcceptChanges after each Add marks the row unchanged, so the bound table carries
                ' no pending edits.
                data_griglia_generica(a).AcceptChanges()


            Next

            ' Moves to the next grid slot for the next team number.
            a = a + 1


        Next

        ' Binding replaces whatever table the grid showed on the previous page.
        DataGridView11.DataSource = data_griglia_generica(1)
        DataGridView12.DataSource = data_griglia_generica(2)
        DataGridView13.DataSource = data_griglia_generica(3)

        'MODALITA SICURI A PRBABILMENTE NON FUNZIONA PER GRIGLIE FUORI SCHERMO
        If vg_discipline_atene <> nome_disciplina(9) And vg_discipline_atene <> nome_disciplina(15) Then
            ' Tables 4 to 12 exist only when numero_righe was 12, so this condition must stay
            ' equal to the one that chose numero_righe above.
            DataGridView14.DataSource = data_griglia_generica(4)
            DataGridView15.DataSource = data_griglia_generica(5)
            DataGridView16.DataSource = data_griglia_generica(6)
            DataGridView17.DataSource = data_griglia_generica(7)
            DataGridView18.DataSource = data_griglia_generica(8)
            DataGridView19.DataSource = data_griglia_generica(9)
            DataGridView20.DataSource = data_griglia_generica(10)
            DataGridView21.DataSource = data_griglia_generica(11)
            DataGridView22.DataSource = data_griglia_generica(12)

        End If


        '----------------------------------------------
        'modifico colori
        '----------------------------------------------
        Label14.Visible = False

        ' Each of Label14 to Label25 belongs to grid 11 to 22 and is hidden first, then shown only
        ' if a row sets it. coloro_DGV1 gets the same arguments for every grid.
        coloro_DGV1(DataGridView11, 5, 7, 4, 3)
        'controllo colonna orarioper vedre se mettere simbolo am pm
        For Each row As DataGridViewRow In DataGridView11.Rows
            ' Applies only when vg_tipo_gara = 1. The first row with a non-empty bib decides,
            ' because once the label is visible the condition fails for later rows. Placeholder
            ' rows have an empty bib and are skipped.
            If vg_tipo_gara = 1 And row.Cells(0).Value <> "" And Label14.Visible = False Then

                ' orario sits at index 6 in the 3/13 layout and at index 5 in the others,
                ' following v_nome_col.
                If vg_flag_vis = 3 Or vg_flag_vis = 13 Then

                    If Not IsDBNull(row.Cells(6).Value) Then

                        ' An orario of 0 shows AM and any other non-null value shows PM; for
                        ' example, a team placed with orario 1 shows PM.
                        If row.Cells(6).Value = 0 Then
                            Label14.Text = "AM"
                        Else
                            Label14.Text = "PM"
                        End If
                        Label14.Visible = True
                    End If
                Else

                    If Not IsDBNull(row.Cells(5).Value) Then

                        If row.Cells(5).Value = 0 Then
                            Label14.Text = "AM"
                        Else
                            Label14.Text = "PM"
                        End If
                        Label14.Visible = True
                    End If

                End If

            End If
        Next

        Label15.Visible = False
        ' The second visible grid follows the same colouring and AM/PM rule, using Label15.
        coloro_DGV1(DataGridView12, 5, 7, 4, 3)
        'controllo colonna orarioper vedre se mettere simbolo am pm
        For Each row As DataGridViewRow In DataGridView12.Rows
            If vg_tipo_gara = 1 And row.Cells(0).Value <> "" And Label15.Visible = False Then
                If vg_flag_vis = 3 Or vg_flag_vis = 13 Then
                    If Not IsDBNull(row.Cells(6).Value) Then
                        If row.Cells(6).Value = 0 Then
                            Label15.Text = "AM"
                        Else
                            Label15.Text = "PM"
                        End If
                        Label15.Visible = True
                    End If
                Else
                    If Not IsDBNull(row.Cells(5).Value) Then

                        If row.Cells(5).Value = 0 Then
                            Label15.Text = "AM"
                        Else
                            Label15.Text = "PM"
                        End If

                        Label15.Visible = True
                    End If
                End If

            End If
        Next

        Label16.Visible = False
        ' The third visible grid does the same with Label16.
        coloro_DGV1(DataGridView13, 5, 7, 4, 3)
        'controllo colonna orarioper vedre se mettere simbolo am pm
        For Each row As DataGridViewRow In DataGridView13.Rows
            If vg_tipo_gara = 1 And row.Cells(0).Value <> "" And Label16.Visible = False Then
                If vg_flag_vis = 3 Or vg_flag_vis = 13 Then
                    If Not IsDBNull(row.Cells(6).Value) Then

                        If row.Cells(6).Value = 0 Then
                            Label16.Text = "AM"
                        Else
                            Label16.Text = "PM"
                        End If

                        Label16.Visible = True

                    End If
                Else
                    If Not IsDBNull(row.Cells(5).Value) Then

                        If row.Cells(5).Value = 0 Then
                            Label16.Text = "AM"
                        Else
                            Label16.Text = "PM"
                        End If

                        Label16.Visible = True

                    End If
                End If

            End If
        Next


        'MODALITA SICURI A PRBABILMENTE NON FUNZIONA PER GRIGLIE FUORI SCHERMO
        If vg_discipline_atene <> nome_disciplina(9) And vg_discipline_atene <> nome_disciplina(15) Then

            Label17.Visible = False
            ' Grids 14 to 22 repeat these steps with Label17 to Label25, and only when they were
            ' bound above.
            coloro_DGV1(DataGridView14, 5, 7, 4, 3)
            'controllo colonna orarioper vedre se mettere simbolo am pm
            For Each row As DataGridViewRow In DataGridView14.Rows
                If vg_tipo_gara = 1 And row.Cells(0).Value <> "" And Label17.Visible = False Then
                    If vg_flag_vis = 3 Or vg_flag_vis = 13 Then
                        If Not IsDBNull(row.Cells(6).Value) Then

                            If row.Cells(6).Value = 0 Then
                                Label17.Text = "AM"
                            Else
                                Label17.Text = "PM"
                            End If

                            Label17.Visible = True

                        End If
                    Else
                        If Not IsDBNull(row.Cells(5).Value) Then

                            If row.Cells(5).Value = 0 Then
                                Label17.Text = "AM"
                            Else
                                Label17.Text = "PM"
                            End If

                            Label17.Visible = True

                        End If
                    End If

                End If
            Next

            Label18.Visible = False
            coloro_DGV1(DataGridView15, 5, 7, 4, 3)
            'controllo colonna orarioper vedre se mettere simbolo am pm
            For Each row As DataGridViewRow In DataGridView15.Rows
                If vg_tipo_gara = 1 And row.Cells(0).Value <> "" And Label18.Visible = False Then
                    If vg_flag_vis = 3 Or vg_flag_vis = 13 Then
                        If Not IsDBNull(row.Cells(6).Value) Then

                            If row.Cells(6).Value = 0 Then
                                Label18.Text = "AM"
                            Else
                                Label18.Text = "PM"
                            End If

                            Label18.Visible = True

                        End If
                    Else
                        If Not IsDBNull(row.Cells(5).Value) Then

                            If row.Cells(5).Value = 0 Then
                                Label18.Text = "AM"
                            Else
                                Label18.Text = "PM"
                            End If

                            Label18.Visible = True

                        End If
                    End If

                End If
            Next

            Label19.Visible = False
            coloro_DGV1(DataGridView16, 5, 7, 4, 3)
            'controllo colonna orarioper vedre se mettere simbolo am pm
            For Each row As DataGridViewRow In DataGridView16.Rows
                If vg_tipo_gara = 1 And row.Cells(0).Value <> "" And Label19.Visible = False Then
                    If vg_flag_vis = 3 Or vg_flag_vis = 13 Then
                        If Not IsDBNull(row.Cells(6).Value) Then

                            If row.Cells(6).Value = 0 Then
                                Label19.Text = "AM"
                            Else
                                Label19.Text = "PM"
                            End If

                            Label19.Visible = True

                        End If
                    Else
                        If Not IsDBNull(row.Cells(5).Value) Then

                            If row.Cells(5).Value = 0 Then
                                Label19.Text = "AM"
                            Else
                                Label19.Text = "PM"
                            End If

                            Label19.Visible = True

                        End If
                    End If

                End If
            Next

            Label20.Visible = False
            coloro_DGV1(DataGridView17, 5, 7, 4, 3)
            'controllo colonna orarioper vedre se mettere simbolo am pm
            For Each row As DataGridViewRow In DataGridView17.Rows
                If vg_tipo_gara = 1 And row.Cells(0).Value <> "" And Label20.Visible = False Then
                    If vg_flag_vis = 3 Or vg_flag_vis = 13 Then
                        If Not IsDBNull(row.Cells(6).Value) Then

                            If row.Cells(6).Value = 0 Then
                                Label20.Text = "AM"
                            Else
                                Label20.Text = "PM"
                            End If

                            Label20.Visible = True

                        End If
                    Else
                        If Not IsDBNull(row.Cells(5).Value) Then

                            If row.Cells(5).Value = 0 Then
                                Label20.Text = "AM"
                            Else
                                Label20.Text = "PM"
                            End If

                            Label20.Visible = True

                        End If
                    End If

                End If
            Next

            Label21.Visible = False
            coloro_DGV1(DataGridView18, 5, 7, 4, 3)
            'controllo colonna orarioper vedre se mettere simbolo am pm
            For Each row As DataGridViewRow In DataGridView18.Rows
                If vg_tipo_gara = 1 And row.Cells(0).Value <> "" And Label21.Visible = False Then
                    If vg_flag_vis = 3 Or vg_flag_vis = 13 Then
                        If Not IsDBNull(row.Cells(6).Value) Then

                            If row.Cells(6).Value = 0 Then
                                Label21.Text = "AM"
                            Else
                                Label21.Text = "PM"
                            End If

                            Label21.Visible = True

                        End If
                    Else
                        If Not IsDBNull(row.Cells(5).Value) Then

                            If row.Cells(5).Value = 0 Then
                                Label21.Text = "AM"
                            Else
                                Label21.Text = "PM"
                            End If

                            Label21.Visible = True

                        End If
                    End If

                End If
            Next

            Label22.Visible = False
            coloro_DGV1(DataGridView19, 5, 7, 4, 3)
            'controllo colonna orarioper vedre se mettere simbolo am pm
            For Each row As DataGridViewRow In DataGridView19.Rows
                If vg_tipo_gara = 1 And row.Cells(0).Value <> "" And Label22.Visible = False Then
                    If vg_flag_vis = 3 Or vg_flag_vis = 13 Then
                        If Not IsDBNull(row.Cells(6).Value) Then

                            If row.Cells(6).Value = 0 Then
                                Label22.Text = "AM"
                            Else
                                Label22.Text = "PM"
                            End If

                            Label22.Visible = True

                        End If
                    Else
                        If Not IsDBNull(row.Cells(5).Value) Then

                            If row.Cells(5).Value = 0 Then
                                Label22.Text = "AM"
                            Else
                                Label22.Text = "PM"
                            End If

                            Label22.Visible = True

                        End If
                    End If

                End If
            Next

            Label23.Visible = False
            coloro_DGV1(DataGridView20, 5, 7, 4, 3)
            'controllo colonna orarioper vedre se mettere simbolo am pm
            For Each row As DataGridViewRow In DataGridView20.Rows
                If vg_tipo_gara = 1 And row.Cells(0).Value <> "" And Label23.Visible = False Then
                    If vg_flag_vis = 3 Or vg_flag_vis = 13 Then
                        If Not IsDBNull(row.Cells(6).Value) Then

                            If row.Cells(6).Value = 0 Then
                                Label23.Text = "AM"
                            Else
                                Label23.Text = "PM"
                            End If

                            Label23.Visible = True

                        End If
                    Else
                        If Not IsDBNull(row.Cells(5).Value) Then

                            If row.Cells(5).Value = 0 Then
                                Label23.Text = "AM"
                            Else
                                Label23.Text = "PM"
                            End If

                            Label23.Visible = True

                        End If
                    End If

                End If
            Next
            Label24.Visible = False
            coloro_DGV1(DataGridView21, 5, 7, 4, 3)
            'controllo colonna orarioper vedre se mettere simbolo am pm
            For Each row As DataGridViewRow In DataGridView21.Rows
                If vg_tipo_gara = 1 And row.Cells(0).Value <> "" And Label24.Visible = False Then
                    If vg_flag_vis = 3 Or vg_flag_vis = 13 Then
                        If Not IsDBNull(row.Cells(6).Value) Then

                            If row.Cells(6).Value = 0 Then
                                Label24.Text = "AM"
                            Else
                                Label24.Text = "PM"
                            End If

                            Label24.Visible = True

                        End If
                    Else
                        If Not IsDBNull(row.Cells(5).Value) Then

                            If row.Cells(5).Value = 0 Then
                                Label24.Text = "AM"
                            Else
                                Label24.Text = "PM"
                            End If

                            Label24.Visible = True

                        End If
                    End If

                End If
            Next

            Label25.Visible = False
            coloro_DGV1(DataGridView22, 5, 7, 4, 3)
            'controllo colonna orarioper vedre se mettere simbolo am pm
            For Each row As DataGridViewRow In DataGridView22.Rows
                If vg_tipo_gara = 1 And row.Cells(0).Value <> "" And Label25.Visible = False Then
                    If vg_flag_vis = 3 Or vg_flag_vis = 13 Then
                        If Not IsDBNull(row.Cells(6).Value) Then

                            If row.Cells(6).Value = 0 Then
                                Label25.Text = "AM"
                            Else
                                Label25.Text = "PM"
                            End If

                            Label25.Visible = True

                        End If
                    Else
                        If Not IsDBNull(row.Cells(5).Value) Then

                            If row.Cells(5).Value = 0 Then
                                Label25.Text = "AM"
                            Else
                                Label25.Text = "PM"
                            End If

                            Label25.Visible = True

                        End If
                    End If

                End If
            Next
        End If

        '------------------------------------------------------------------------------------
        ' PRECISIONE
        ' Memorizzo la riga corrente delle griglie e le ripristino alla fine della pagina
        '------------------------------------------------------------------------------------
        Try

            ' Puts the saved scroll row back and selects that row and its first cell. This fails
            ' when the saved index is -1 or beyond the new row count, for example after a
            ' team-size change. The exception is swallowed, and because one Try covers all three
            ' grids, a failure on an earlier grid skips the later ones.
            DataGridView11.FirstDisplayedScrollingRowIndex = cursore_iniziale_1
            DataGridView11.Rows(cursore_iniziale_1).Selected = True
            DataGridView11.Rows(cursore_iniziale_1).Cells(0).Selected = True

            DataGridView12.FirstDisplayedScrollingRowIndex = cursore_iniziale_2
            DataGridView12.Rows(cursore_iniziale_2).Selected = True
            DataGridView12.Rows(cursore_iniziale_2).Cells(0).Selected = True

            DataGridView13.FirstDisplayedScrollingRowIndex = cursore_iniziale_3
            DataGridView13.Rows(cursore_iniziale_3).Selected = True
            DataGridView13.Rows(cursore_iniziale_3).Cells(0).Selected = True

        Catch ex As Exception

        End Try

        ' Returns to the normal cursor once every grid has been rebuilt.
        Me.Cursor = Cursors.Arrow

    End Sub

End Class
