''' <summary>
''' Shows one group (batteria) of up to six shooters on one field: their names, bibs and a fourth
''' info column in a grid, each position's target sequence in its own C_Piattelli control, and each
''' position's hit count in a label. Me.Tag picks the data source: 2 reads the local tables using
''' batteria_cd, any other value reads the remote tables using batteria_wifi, and both filter on
''' campo_wifi. aggiorna_tutto_griglia first builds a six-row placeholder table and fills it from
''' the first matching name row. It then rebuilds the grid columns through aggiusto_griglia_nomi,
''' binds and sorts the table, and pushes the result rows to the six controls. Button4 and Button3
''' step the group counter up or down and call aggiorna_tutto_griglia again.
''' </summary>
Public Class C_Maschera_Campo_TMC

    Public Sub aggiorna_tutto_griglia()

        ' Every label is reset first, so values left from the group shown before cannot remain
        ' when the new group has no rows.
        Label160.Text = Resources.Master.Resources.stringhe.Generic_Batteria & ":"
        Label162.Text = Resources.Master.Resources.stringhe.Generic_Squadra & "/" & Resources.Master.Resources.stringhe.Generic_Serie
        Label161.Text = ""
        Label163.Text = ""
        Label151.Text = 0
        Label152.Text = 0
        Label153.Text = 0
        Label154.Text = 0
        Label155.Text = 0
        Label156.Text = 0

        ' Each position starts from piattelli_vuota, so a position with no result row still goes
        ' to its control and counts zero hits.
        Dim sequenza_generica As String = piattelli_vuota
        Dim sequenza_generica2 As String = piattelli_vuota
        Dim sequenza_generica3 As String = piattelli_vuota
        Dim sequenza_generica4 As String = piattelli_vuota
        Dim sequenza_generica5 As String = piattelli_vuota
        Dim sequenza_generica6 As String = piattelli_vuota

        ' Stays 1 unless a result row has disciplina > 0. In the local branch it multiplies the
        ' target count shown in Label169.
        Dim tipo_disciplina As Integer = 1
        Dim dt_squadre_serie As New DataTable
        dt_squadre_serie.Columns.Add("pedana")
        dt_squadre_serie.Columns.Add("bib")
        dt_squadre_serie.Columns.Add("nome")
        dt_squadre_serie.Columns.Add("naz")

        Dim dt_p As DataTable = Nothing
        Dim dt_r As DataTable = Nothing
        Dim num_record_p As Integer = 0

        ' Six rows with pedana 1 to 6 always exist, so the later Rows(0) to Rows(5) indexing is
        ' always valid. A position with no name shows "---".
        For i4 As Integer = 1 To 6
            Dim row As DataRow = dt_squadre_serie.NewRow
            row("pedana") = i4
            row("bib") = ""
            row("nome") = "---"
            row("naz") = ""
            dt_squadre_serie.Rows.Add(row)

            dt_squadre_serie.AcceptChanges()
        Next

        Dim abbreviazione_disciplina As String = "NN"
        Dim modalita_visualizzazione_nomi As Integer = 0
        ' Tag 2 is the local source. The group/series labels are shown only here.
        If Me.Tag = 2 Then
            Label161.Visible = True
            Label162.Visible = True
            Label159.Text = batteria_cd
            Label169.Visible = False
            ' The filter is built by joining strings, so with batteria_cd = 3 and campo_wifi = 1
            ' it reads "batteria=3 AND n_campo=1".
            Dim foundRows_nomi() As DataRow = dt_nomi_locale.Select("batteria=" & batteria_cd & " AND n_campo=" & campo_wifi)
            Dim foundRows_risultati() As DataRow = dt_risultati_locale.Select("batteria=" & batteria_cd & " AND n_campo=" & campo_wifi)
            If foundRows_nomi.Count > 0 Then
                ' Only the first matching row is used later. num_record_p marks whether such a row
                ' exists.
                dt_p = foundRows_nomi.CopyToDataTable()
                num_record_p = 1
            Else
                num_record_p = 0
            End If
            If foundRows_risultati.Length > 0 Then
                dt_r = foundRows_risultati.CopyToDataTable()
            End If

            If num_record_p = 1 Then

                ' When a discipline is set and its type is 3, a series other than "F" shows
                ' squadra_vera. Every other case shows squadra.
                If IsDBNull(dt_p.Rows(0)("discipline_atene")) = False Then
                    Dim tipo_gara As Integer = GestioneClassifiche.estrai_tipo_disciplina(dt_p.Rows(0)("discipline_atene"))
                    If tipo_gara = 3 And dt_p.Rows(0)("serie") <> "F" Then
                        Label161.Text = dt_p.Rows(0)("squadra_vera") & "/" & dt_p.Rows(0)("serie")
                    Else
                        Label161.Text = dt_p.Rows(0)("squadra") & "/" & dt_p.Rows(0)("serie")
                    End If
                Else
                    Label161.Text = dt_p.Rows(0)("squadra") & "/" & dt_p.Rows(0)("serie")
                End If
                If IsDBNull(dt_p.Rows(0)("bib1")) = False Then dt_squadre_serie.Rows(0)("bib") = dt_p.Rows(0)("bib1")
                If IsDBNull(dt_p.Rows(0)("bib2")) = False Then dt_squadre_serie.Rows(1)("bib") = dt_p.Rows(0)("bib2")
                If IsDBNull(dt_p.Rows(0)("bib3")) = False Then dt_squadre_serie.Rows(2)("bib") = dt_p.Rows(0)("bib3")
                If IsDBNull(dt_p.Rows(0)("bib4")) = False Then dt_squadre_serie.Rows(3)("bib") = dt_p.Rows(0)("bib4")
                If IsDBNull(dt_p.Rows(0)("bib5")) = False Then dt_squadre_serie.Rows(4)("bib") = dt_p.Rows(0)("bib5")
                If IsDBNull(dt_p.Rows(0)("bib6")) = False Then dt_squadre_serie.Rows(5)("bib") = dt_p.Rows(0)("bib6")
                ' A gara value above zero selects column layout 1 in aggiusto_griglia_nomi.
                ' Otherwise the layout stays 0.
                If dt_p.Rows.Count > 0 Then
                    If IsDBNull(dt_p.Rows(0)("gara")) = False Then
                        If dt_p.Rows(0)("gara") > 0 Then
                            modalita_visualizzazione_nomi = 1
                        End If
                    End If
                End If
                If foundRows_risultati.Length > 0 Then
                    Dim numero_piattelli As Integer = 25
                    Dim abbreviazione_disciplina_pi As String = ""
                    ' The returned text is split on ";" and needs at least four fields. Field 0 is
                    ' the discipline type, field 1 is the short name for Label169, field 2 is the
                    ' target count, and field 3 is the abbreviation passed to the target controls.
                    If dt_r.Rows(0)("disciplina") > 0 Then
                        Dim dati_string As String = GenericRisultati.estraggo_dati_da_tabcodici_con_codice_disciplina(dt_r.Rows(0)("disciplina"))
                        Dim dati() As String = Split(dati_string, ";")
                        tipo_disciplina = CInt(dati(0))
                        abbreviazione_disciplina_pi = dati(1)
                        numero_piattelli = CInt(dati(2))
                        abbreviazione_disciplina = dati(3)
                    End If


                    ' For example, type 2 with 25 targets shows "abbr/50". A disciplina of 0 keeps
                    ' the defaults and shows "/25".
                    Label169.Text = abbreviazione_disciplina_pi & "/" & numero_piattelli * tipo_disciplina
                    Label169.Visible = True

                End If
            End If
        Else
            Label161.Visible = False
            Label162.Visible = False
            ' Any Tag other than 2 uses the remote tables and batteria_wifi. Label169 text comes
            ' ready-made from the lab169 column instead of being computed.
            Label159.Text = batteria_wifi
            Dim foundRows_nomi() As DataRow = dt_nomi_remoto.Select("batteria=" & batteria_wifi & " AND n_campo=" & campo_wifi)
            Dim foundRows_risultati() As DataRow = dt_risultati_remoto.Select("batteria=" & batteria_wifi & " AND n_campo=" & campo_wifi)
            If foundRows_nomi.Count > 0 Then
                dt_p = foundRows_nomi.CopyToDataTable()
                Label169.Text = dt_p.Rows(0)("lab169")
                Label169.Visible = True

                ' In this branch the layout stays 0 whenever a name row is found. It becomes 1
                ' only when none is found.
                num_record_p = 1

                If dt_p.Rows(0)("bib1") = 0 And dt_p.Rows(0)("bib2") = 0 And dt_p.Rows(0)("bib3") = 0 And dt_p.Rows(0)("bib4") = 0 And dt_p.Rows(0)("bib5") = 0 And dt_p.Rows(0)("bib6") = 0 Then
                    modalita_visualizzazione_nomi = 0
                End If
                ' A bib of 0 marks an empty position, so its nation value is blanked. The edit
                ' changes only the copied table dt_p and leaves dt_nomi_remoto as it was.
                If dt_p.Rows(0)("bib1") = 0 Then dt_p.Rows(0)("naz_speso1") = ""
                If dt_p.Rows(0)("bib2") = 0 Then dt_p.Rows(0)("naz_speso2") = ""
                If dt_p.Rows(0)("bib3") = 0 Then dt_p.Rows(0)("naz_speso3") = ""
                If dt_p.Rows(0)("bib4") = 0 Then dt_p.Rows(0)("naz_speso4") = ""
                If dt_p.Rows(0)("bib5") = 0 Then dt_p.Rows(0)("naz_speso5") = ""
                If dt_p.Rows(0)("bib6") = 0 Then dt_p.Rows(0)("naz_speso6") = ""
            Else
                Label169.Visible = False
                num_record_p = 0
                modalita_visualizzazione_nomi = 1
            End If

            If foundRows_risultati.Length > 0 Then
                dt_r = foundRows_risultati.CopyToDataTable()
                ' Here the discipline fields only feed the target controls, because Label169 was
                ' already set from lab169.
                If dt_r.Rows.Count > 0 Then
                    Dim numero_piattelli As Integer = 25
                    Dim abbreviazione_disciplina_pi As String = ""
                    If dt_r.Rows(0)("disciplina") > 0 Then
                        Dim dati_string As String = GenericRisultati.estraggo_dati_da_tabcodici_con_codice_disciplina(dt_r.Rows(0)("disciplina"))
                        Dim dati() As String = Split(dati_string, ";")
                        tipo_disciplina = CInt(dati(0))
                        abbreviazione_disciplina_pi = dati(1)
                        numero_piattelli = CInt(dati(2))
                        abbreviazione_disciplina = dati(3)
                    End If
                End If
            End If
        End If

        ' This is the same as num_record_p = 1 when Tag is 1 or 2. Any other Tag value leaves the
        ' placeholder rows unchanged.
        If (Me.Tag = 2 And num_record_p = 1) Or (Me.Tag = 1 And num_record_p = 1) Then
            If IsDBNull(dt_p.Rows(0)("nome1")) = False Then
                ' Every "?" in a name becomes an apostrophe. Null or empty names keep "---".
                If dt_p.Rows(0)("nome1") <> "" Then dt_squadre_serie.Rows(0)("nome") = Replace(dt_p.Rows(0)("nome1"), "?", "'")
            End If
            If IsDBNull(dt_p.Rows(0)("nome2")) = False Then
                If dt_p.Rows(0)("nome2") <> "" Then dt_squadre_serie.Rows(1)("nome") = Replace(dt_p.Rows(0)("nome2"), "?", "'")
            End If
            If IsDBNull(dt_p.Rows(0)("nome3")) = False Then
                If dt_p.Rows(0)("nome3") <> "" Then dt_squadre_serie.Rows(2)("nome") = Replace(dt_p.Rows(0)("nome3"), "?", "'")
            End If
            If IsDBNull(dt_p.Rows(0)("nome4")) = False Then
                If dt_p.Rows(0)("nome4") <> "" Then dt_squadre_serie.Rows(3)("nome") = Replace(dt_p.Rows(0)("nome4"), "?", "'")
            End If
            If IsDBNull(dt_p.Rows(0)("nome5")) = False Then
                If dt_p.Rows(0)("nome5") <> "" Then dt_squadre_serie.Rows(4)("nome") = Replace(dt_p.Rows(0)("nome5"), "?", "'")
            End If
            If IsDBNull(dt_p.Rows(0)("nome6")) = False Then
                If dt_p.Rows(0)("nome6") <> "" Then dt_squadre_serie.Rows(5)("nome") = Replace(dt_p.Rows(0)("nome6"), "?", "'")
            End If

            ' The naz cell is filled only for non-null values. Positions blanked earlier get an
            ' empty string.
            If IsDBNull(dt_p.Rows(0)("naz_speso1")) = False Then
                dt_squadre_serie.Rows(0)("naz") = dt_p.Rows(0)("naz_speso1")
            End If
            If IsDBNull(dt_p.Rows(0)("naz_speso2")) = False Then
                dt_squadre_serie.Rows(1)("naz") = dt_p.Rows(0)("naz_speso2")
            End If
            If IsDBNull(dt_p.Rows(0)("naz_speso3")) = False Then
                dt_squadre_serie.Rows(2)("naz") = dt_p.Rows(0)("naz_speso3")
            End If
            If IsDBNull(dt_p.Rows(0)("naz_speso4")) = False Then
                dt_squadre_serie.Rows(3)("naz") = dt_p.Rows(0)("naz_speso4")
            End If
            If IsDBNull(dt_p.Rows(0)("naz_speso5")) = False Then
                dt_squadre_serie.Rows(4)("naz") = dt_p.Rows(0)("naz_speso5")
            End If
            If IsDBNull(dt_p.Rows(0)("naz_speso6")) = False Then
                dt_squadre_serie.Rows(5)("naz") = dt_p.Rows(0)("naz_speso6")
            End If

            ' Bibs are copied after names and nations. A null bib leaves the placeholder empty
            ' string.
            If IsDBNull(dt_p.Rows(0)("bib1")) = False Then dt_squadre_serie.Rows(0)("bib") = dt_p.Rows(0)("bib1")
            If IsDBNull(dt_p.Rows(0)("bib2")) = False Then dt_squadre_serie.Rows(1)("bib") = dt_p.Rows(0)("bib2")
            If IsDBNull(dt_p.Rows(0)("bib3")) = False Then dt_squadre_serie.Rows(2)("bib") = dt_p.Rows(0)("bib3")
            If IsDBNull(dt_p.Rows(0)("bib4")) = False Then dt_squadre_serie.Rows(3)("bib") = dt_p.Rows(0)("bib4")
            If IsDBNull(dt_p.Rows(0)("bib5")) = False Then dt_squadre_serie.Rows(4)("bib") = dt_p.Rows(0)("bib5")
            If IsDBNull(dt_p.Rows(0)("bib6")) = False Then dt_squadre_serie.Rows(5)("bib") = dt_p.Rows(0)("bib6")
        End If

        ' Columns are cleared and rebuilt for the chosen layout before the table is bound, so
        ' headings and widths match the mode.
        aggiusto_griglia_nomi(modalita_visualizzazione_nomi)

        ' The grid is sorted ascending on its first column (pedana). Any exception from binding or
        ' sorting is swallowed, so the target controls and totals below still update.
        Try
            DataGridView1.DataSource = dt_squadre_serie
            Dim sortDirection As System.ComponentModel.ListSortDirection = ComponentModel.ListSortDirection.Ascending
            Dim sortColumn As DataGridViewColumn = DataGridView1.Columns(0)
            DataGridView1.Sort(sortColumn, sortDirection)
        Catch ex As Exception

        End Try

        ' Machine strings default to macchine_vuota. They are replaced only when the result row's
        ' value is not null.
        Dim macchine_teste1 As String = macchine_vuota
        Dim macchine_teste2 As String = macchine_vuota
        Dim macchine_teste3 As String = macchine_vuota
        Dim macchine_teste4 As String = macchine_vuota
        Dim macchine_teste5 As String = macchine_vuota
        Dim macchine_teste6 As String = macchine_vuota
        If IsNothing(dt_r) = False Then
            If dt_r.Rows.Count > 0 Then
                ' Each result row goes to its position through posizione. Values outside 1 to 6
                ' are ignored, and if two rows share a position, the later row wins.
                For k As Integer = 0 To dt_r.Rows.Count - 1

                    Select Case dt_r.Rows(k)("posizione")
                        Case 1
                            sequenza_generica = dt_r.Rows(k)("piattelli")
                            If IsDBNull(dt_r.Rows(k)("macchine")) = False Then macchine_teste1 = dt_r.Rows(k)("macchine")
                        Case 2
                            sequenza_generica2 = dt_r.Rows(k)("piattelli")
                            If IsDBNull(dt_r.Rows(k)("macchine")) = False Then macchine_teste2 = dt_r.Rows(k)("macchine")
                        Case 3
                            sequenza_generica3 = dt_r.Rows(k)("piattelli")
                            If IsDBNull(dt_r.Rows(k)("macchine")) = False Then macchine_teste3 = dt_r.Rows(k)("macchine")
                        Case 4
                            sequenza_generica4 = dt_r.Rows(k)("piattelli")
                            If IsDBNull(dt_r.Rows(k)("macchine")) = False Then macchine_teste4 = dt_r.Rows(k)("macchine")
                        Case 5
                            sequenza_generica5 = dt_r.Rows(k)("piattelli")
                            If IsDBNull(dt_r.Rows(k)("macchine")) = False Then macchine_teste5 = dt_r.Rows(k)("macchine")
                        Case 6
                            sequenza_generica6 = dt_r.Rows(k)("piattelli")
                            If IsDBNull(dt_r.Rows(k)("macchine")) = False Then macchine_teste6 = dt_r.Rows(k)("macchine")
                    End Select
                Next
                ' The description is always taken from the first result row.
                Label163.Text = dt_r.Rows(0)("desgara")

            End If
        End If

        ' One object is reused for all six calls. The discipline fields are set once, and the
        ' sequence and machine fields are reassigned before each control's aggiorna_piattelli.
        Dim sequenza_piattelli1 As New sequenza_piattelli
        sequenza_piattelli1.tipo_disciplina = tipo_disciplina
        sequenza_piattelli1.abbreviazione_disciplina = abbreviazione_disciplina

        sequenza_piattelli1.sequenza_generica = sequenza_generica
        sequenza_piattelli1.macchine_generica = macchine_teste1
        C_Piattelli1.aggiorna_piattelli(sequenza_piattelli1)
        sequenza_piattelli1.sequenza_generica = sequenza_generica2
        sequenza_piattelli1.macchine_generica = macchine_teste2
        C_Piattelli2.aggiorna_piattelli(sequenza_piattelli1)
        sequenza_piattelli1.sequenza_generica = sequenza_generica3
        sequenza_piattelli1.macchine_generica = macchine_teste3
        C_Piattelli3.aggiorna_piattelli(sequenza_piattelli1)
        sequenza_piattelli1.sequenza_generica = sequenza_generica4
        sequenza_piattelli1.macchine_generica = macchine_teste4
        C_Piattelli4.aggiorna_piattelli(sequenza_piattelli1)
        sequenza_piattelli1.sequenza_generica = sequenza_generica5
        sequenza_piattelli1.macchine_generica = macchine_teste5
        C_Piattelli5.aggiorna_piattelli(sequenza_piattelli1)
        sequenza_piattelli1.sequenza_generica = sequenza_generica6
        sequenza_piattelli1.macchine_generica = macchine_teste6
        C_Piattelli6.aggiorna_piattelli(sequenza_piattelli1)


        Dim tot_p1 As Integer = 0
        Dim tot_p2 As Integer = 0
        Dim tot_p3 As Integer = 0
        Dim tot_p4 As Integer = 0
        Dim tot_p5 As Integer = 0
        Dim tot_p6 As Integer = 0
        ' Hits are counted as positions among the first 50 whose character is 1. For example, a
        ' sequence starting "1101" counts 3 for those four targets.
        For s1 As Integer = 1 To 50
            If Mid(sequenza_generica, s1, 1) = 1 Then tot_p1 += 1
            If Mid(sequenza_generica2, s1, 1) = 1 Then tot_p2 += 1
            If Mid(sequenza_generica3, s1, 1) = 1 Then tot_p3 += 1
            If Mid(sequenza_generica4, s1, 1) = 1 Then tot_p4 += 1
            If Mid(sequenza_generica5, s1, 1) = 1 Then tot_p5 += 1
            If Mid(sequenza_generica6, s1, 1) = 1 Then tot_p6 += 1
        Next


        Label151.Text = tot_p1
        Label152.Text = tot_p2
        Label153.Text = tot_p3
        Label154.Text = tot_p4
        Label155.Text = tot_p5
        Label156.Text = tot_p6

    End Sub

    ''' <summary>
    ''' Chooses column widths and headings by mode and passes them, semicolon-separated, to
    ''' crea_colonne for five columns, where the fifth (tot_qual) has width 0. Mode 1 picks the
    ''' fourth heading from vg_flag_vis: 0/10 category, 1/11 qualification, 2/12 cq, 3/13 nation.
    ''' Any other vg_flag_vis value leaves the headings empty.
    ''' </summary>
    Private Sub aggiusto_griglia_nomi(ByVal modalita As Integer)
        Dim len1 As Integer = 4
        Dim nomi_colonna As String = "pedana;bib;nome;naz;tot_qual"

        Dim intestazione As String = ""

        Dim larg As String
        Select Case modalita
            Case 1
                larg = "15;35;95;45;0"
                Select Case vg_flag_vis
                    Case 0, 10
                        intestazione = Resources.Master.Resources.stringhe.intest_p & ";" & Resources.Master.Resources.stringhe.intest_dor & ";" & Resources.Master.Resources.stringhe.Generic_Nome & ";" & Resources.Master.Resources.stringhe.intest_cat & ";" & Resources.Master.Resources.stringhe.intest_res
                    Case 1, 11
                        intestazione = Resources.Master.Resources.stringhe.intest_p & ";" & Resources.Master.Resources.stringhe.intest_dor & ";" & Resources.Master.Resources.stringhe.Generic_Nome & ";" & Resources.Master.Resources.stringhe.intest_qua & ";" & Resources.Master.Resources.stringhe.intest_res
                    Case 2, 12
                        intestazione = Resources.Master.Resources.stringhe.intest_p & ";" & Resources.Master.Resources.stringhe.intest_dor & ";" & Resources.Master.Resources.stringhe.Generic_Nome & ";" & Resources.Master.Resources.stringhe.intest_cq & ";" & Resources.Master.Resources.stringhe.intest_res
                    Case 3, 13
                        intestazione = Resources.Master.Resources.stringhe.intest_p & ";" & Resources.Master.Resources.stringhe.intest_dor & ";" & Resources.Master.Resources.stringhe.Generic_Nome & ";" & Resources.Master.Resources.stringhe.intest_naz & ";" & Resources.Master.Resources.stringhe.intest_res
                End Select

            ' Any mode other than 1 labels the second column as code and the fourth with
            ' vg_valuta, and uses wider name and fourth columns.
            Case Else
                larg = "15;35;70;70;0"
                intestazione = Resources.Master.Resources.stringhe.intest_p & ";" & Resources.Master.Resources.stringhe.Generic_Codice & ";" & Resources.Master.Resources.stringhe.Generic_Nome & ";" & vg_valuta & ";" & ""
        End Select
        Dim ordine_colonne As Integer = 0
        ' Existing columns are removed before crea_colonne, so repeated refreshes do not stack
        ' duplicate columns.
        DataGridView1.Columns.Clear()
        crea_colonne(DataGridView1, len1, nomi_colonna, intestazione, larg, ordine_colonne)
    End Sub

    ''' <summary>
    ''' Moves to the next group with no upper bound. A group with no rows shows the placeholder grid
    ''' and zero totals.
    ''' </summary>
    Private Sub Button4_Click(sender As Object, e As EventArgs) Handles Button4.Click
        If Me.Tag = 2 Then
            batteria_cd += 1
        Else

            batteria_wifi += 1

        End If
        aggiorna_tutto_griglia()
    End Sub

    ''' <summary>
    ''' Moves to the previous group, but never below 1, then refreshes.
    ''' </summary>
    Private Sub Button3_Click(sender As Object, e As EventArgs) Handles Button3.Click
        If Me.Tag = 2 Then
            If batteria_cd > 1 Then
                batteria_cd -= 1
            End If

        Else

            If batteria_wifi > 1 Then
                batteria_wifi -= 1
            End If
        End If
        aggiorna_tutto_griglia()
    End Sub

End Class
