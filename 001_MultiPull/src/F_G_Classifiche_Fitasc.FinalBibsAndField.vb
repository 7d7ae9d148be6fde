' Records final-round bib numbers for shooters and suggests the field number and start time for a
' final. agg_bibfinaleteam writes the team and individual final bib to tab_tiratori through
' operate_db_multi, then copies the same values into the in-memory ds_tiratori so the loaded data
' matches without a reload. ricerca_campo_finale reads the competitions run on the day in
' Module1.vg_ddg, scans the squad schedule in ds_odt for the latest time and for the highest
' qualification squad on the field typed in C_Mask1, and puts the proposed field in C_Mask2 and
' the start time in TextBox1, time_minuti and time_minuti_string.
Partial Public Class F_G_Classifiche_Fitasc
    Inherits System.Windows.Forms.Form

#Region "Bib finali"
    Private Sub agg_bibfinaleteam(gara As Integer, pett As Integer, bib_fin_team As String, bib_finale As Integer)
        Dim parametri_operate As New parametri_operate_db

        ' Single quotes in the team bib are doubled so the value stays inside its SQL literal;
        ' gara, pett and bib_finale are integers and are concatenated directly.
        parametri_operate.query_operate = "UPDATE tab_tiratori SET " &
            "bib_finale_team='" & Replace(bib_fin_team, "'", "''") & "', " &
            "bib_finale=" & bib_finale & " " &
            "WHERE gara =" & gara & " AND pettorale= " & pett

        operate_db_multi(parametri_operate)


        'aggiorna dataset
        For x As Integer = 0 To ds_tiratori.Rows.Count - 1
            ' The loop stops at the first row matching both gara and pettorale, so only one row
            ' per shooter is updated.
            If ds_tiratori.Rows(x)("pettorale") = pett And
        ds_tiratori.Rows(x)("gara") = gara Then
                ds_tiratori.Rows(x)("bib_finale") = bib_finale
                ds_tiratori.Rows(x)("bib_finale_team") = bib_fin_team
                ' AcceptChanges marks the table's pending edits as committed, so these in-memory
                ' changes are not treated as unsaved.
                ds_tiratori.AcceptChanges()

                Exit For
            End If
        Next

    End Sub

    Sub ricerca_campo_finale()
        Dim campo_fin As Integer = 0
        TextBox1.Text = ""

        Dim dt_date As New DataTable
        dt_date = GetTable("SELECT * FROM tab_gare_giorni WHERE data_num='" & Module1.vg_ddg & "'")

        If dt_date.Rows.Count > 0 And ds_odt.Rows.Count > 0 Then
            Dim time_max As Integer = 0
            Dim battr_max As Integer

            ' time_max starts from the first row's time and keeps the largest over every row of
            ' ds_odt, whatever its competition or field.
            For i As Integer = 0 To ds_odt.Rows.Count - 1
                If i = 0 Then
                    time_max = ds_odt.Rows(i)("time")
                Else
                    If time_max < ds_odt.Rows(i)("time") Then
                        time_max = ds_odt.Rows(i)("time")
                    End If
                End If
            Next
            'aggiungo la durata della batteria più recupero
            time_max += vg_durata_batteria_m * 60 * 2
            'ricerco la batteria con numerro maggiore e il suo time
            battr_max = 1

            Dim dt_carch As New DataTable
            Dim dt_sch As New DataTable
            For i As Integer = 0 To dt_date.Rows.Count - 1

                ' Qualification squads only: the RT, SH and F series are left out. The field
                ' number goes in unquoted, read from C_Mask1 as a number (0 when it holds none).
                Dim rows() As DataRow = ds_odt.Select("gara=" & dt_date.Rows(i)("gara") & " AND " &
                                                      "giorno=" & dt_date.Rows(i)("giorno") & " AND " &
                                                      "campo=" & CInt(Val(C_Mask1.MaskedTextBox1.Text)) & " AND " &
                                                      "serie <>'RT' AND " &
                                                      "serie <>'SH' AND " &
                                                      "serie <>'FA' AND " &
                                                      "serie <>'FB' AND " &
                                                      "serie <>'FC' AND " &
                                                      "serie <>'FD' AND " &
                                                      "serie <>'FE' AND " &
                                                      "serie <>'FF'")

                If rows.Length > 0 Then
                    Dim dt As DataTable = rows.CopyToDataTable()
                    Dim dv_batt_max As DataView = dt.DefaultView
                    ' Sorting by batteria descending puts the highest squad number in row 0 of
                    ' dt_carch.
                    dv_batt_max.Sort = "batteria DESC"
                    dt_carch = dv_batt_max.ToTable

                    If battr_max < dt_carch.Rows(0)("batteria") Then
                        battr_max = dt_carch.Rows(0)("batteria")
                    End If

                    If time_max < dt_carch.Rows(0)("time") Then
                        time_max = dt_carch.Rows(0)("time")
                    End If

                End If
            Next

            ' If the highest qualification squad found is 6, the suggested field is 7; with no
            ' matching squads battr_max stays 1, giving 2.
            campo_fin = 1 + battr_max

            If Not IsDBNull(time_max) Then
                Dim durata_minuti As Integer
                'discipline atene: trap é 20 pidoni ognuno 5 sec
                If vg_discipline_atene = nome_disciplina(9) Or vg_discipline_atene = nome_disciplina(15) Then
                    ' Both branches divide seconds by 60 into an Integer, which rounds rather than
                    ' truncates: for time_max 37230 and vg_durata_batteria_m 0 the result is
                    ' 620.5, stored as 620.
                    Dim durata As Integer = time_max + (vg_durata_batteria_m * 6)
                    durata_minuti = durata / 60
                Else
                    Dim durata As Integer = time_max + (vg_durata_batteria_m * 60)
                    durata_minuti = durata / 60
                End If

                time_minuti = durata_minuti

                Dim ora As String = calcolo_time(durata_minuti)
                TextBox1.Text = ora
                time_minuti_string = TextBox1.Text
            End If
        End If

        ' campo_fin is still 0 when the day has no competitions or ds_odt is empty, so field 1 is
        ' proposed.
        If campo_fin > 0 Then
            C_Mask2.MaskedTextBox1.Text = campo_fin
        Else
            C_Mask2.MaskedTextBox1.Text = 1
        End If
    End Sub

#End Region
End Class
