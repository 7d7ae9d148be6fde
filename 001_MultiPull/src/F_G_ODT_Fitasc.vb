Imports System.Data.SqlServerCe
Imports Resources.Master.Resources

''' <summary>
''' Shooting order (ordine di tiro) of one day of the selected competition. Create builds tab_odt
''' (and ds_odt) from the squads: in each series of the day every squad moves on to the next range
''' in use (vg_campo_odt_usato1..12, in their order; backwards with CheckBox1), the squads beyond
''' the number of ranges wait for the following relay (batteria), and a relay starts every
''' C_Mask4 minutes from C_Mask2:C_Mask3. A start time set for a range from a relay on
''' (F_G_ODT_Fitasc_starttime, tab_gare_online) moves that range's relays from there. The grid
''' shows the order by time; a double-click on a time changes it (F_G_ODT_Fitasc_Manuale_time),
''' on a squad opens the start times of its relay. ProgressBar1 is the bar estrai_tutto drives
''' when flag_barra_estrai is 2. estraggo_odt and estraggo_odt_2013 fill the tables the
''' timetable reports print (dt_odt_appo, dt_odt_appo_2013).
''' </summary>
Public Class F_G_ODT_Fitasc

    Private Sub F_G_ODT_Fitasc_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        epmenu.Timer1.Enabled = False
        Me.Icon = My.Resources.cerchi_new
        Me.Text = stringhe.F_G_odt_load1 & " - " & vg_desgara
        ProgressBar1.Visible = False
        GroupBox1.Text = stringhe.Generic_Ordineditiro
        Label1.Text = stringhe.F_G_odt_load6
        Label2.Text = stringhe.F_G_odt_load7
        Label4.Text = stringhe.F_G_odt_load8 & " (" & stringhe.F_G_Eval_load7 & ")"
        CheckBox1.Text = stringhe.odt_regular_invertito
        Button1.Text = stringhe.F_G_odt_load13
        Button2.Text = stringhe.F_G_odt_load12

        C_Mask2.MaskedTextBox1.Text = vg_ora_inizio_h
        C_Mask3.MaskedTextBox1.Text = vg_ora_inizio_m
        C_Mask4.MaskedTextBox1.Text = vg_durata_batteria_m

        ComboBox1.Items.Clear()
        Dim giorni As DataTable = GetTable("SELECT giorno, data_num FROM tab_gare_giorni WHERE gara=" & vg_gara_sel & " ORDER BY giorno")
        For i As Integer = 0 To giorni.Rows.Count - 1
            ComboBox1.Items.Add(giorni.Rows(i)("giorno"))
            If giorni.Rows(i)("data_num").ToString = vg_ddg Then ComboBox1.SelectedIndex = i
        Next
        If ComboBox1.Items.Count = 0 Then ComboBox1.Items.Add(1)
        If ComboBox1.SelectedIndex < 0 Then ComboBox1.SelectedIndex = 0

        estraggo_odt(ComboBox1.SelectedItem, 1, 0)
    End Sub

    ''' <summary>
    ''' Start hour (C_Mask2, tipo 201): 0 to 23.
    ''' </summary>
    Public Sub aggiusto_mask2()
        If Val(C_Mask2.MaskedTextBox1.Text) > 23 Then C_Mask2.MaskedTextBox1.Text = 23
    End Sub

    ''' <summary>
    ''' Start minutes (C_Mask3, tipo 200): 0 to 59.
    ''' </summary>
    Public Sub aggiusto_mask3()
        If Val(C_Mask3.MaskedTextBox1.Text) > 59 Then C_Mask3.MaskedTextBox1.Text = 59
    End Sub

    Private Function campi_usati() As List(Of Integer)
        Dim campi As New List(Of Integer)
        For Each campo As Integer In {vg_campo_odt_usato1, vg_campo_odt_usato2, vg_campo_odt_usato3, vg_campo_odt_usato4, vg_campo_odt_usato5, vg_campo_odt_usato6,
                                      vg_campo_odt_usato7, vg_campo_odt_usato8, vg_campo_odt_usato9, vg_campo_odt_usato10, vg_campo_odt_usato11, vg_campo_odt_usato12}
            If campo > 0 Then campi.Add(campo)
        Next
        Return campi
    End Function

    ''' <summary>
    ''' First series and number of series that squad shoots on giorno: the days' series follow one
    ''' another (tab_gare_giorni.serie), or squad by squad when tab_gare_giorni_diversi has them.
    ''' </summary>
    Private Sub serie_del_giorno(ByVal giorno As Integer, ByVal squadra As Integer, ByRef prima As Integer, ByRef quante As Integer)
        prima = 1
        quante = 0
        Dim diversi As DataTable = GetTable("SELECT giorno, serie FROM tab_gare_giorni_diversi WHERE gara=" & vg_gara_sel & " AND squadra=" & squadra & " ORDER BY giorno")
        Dim giorni As DataTable = diversi
        If diversi.Rows.Count = 0 Then giorni = GetTable("SELECT giorno, serie FROM tab_gare_giorni WHERE gara=" & vg_gara_sel & " ORDER BY giorno")
        For i As Integer = 0 To giorni.Rows.Count - 1
            Dim serie As Integer = 0
            If Not IsDBNull(giorni.Rows(i)("serie")) Then serie = giorni.Rows(i)("serie")
            If giorni.Rows(i)("giorno") = giorno Then
                quante = serie
                Exit For
            End If
            prima += serie
        Next
        If giorni.Rows.Count = 0 Then quante = Int(vg_n_piatt_serie / vg_n_piatt_ind)
    End Sub

    ''' <summary>
    ''' Time in seconds of relay batteria on range campo: from the competition start, or from the
    ''' start time that tab_gare_online sets for that range at the latest relay not after it.
    ''' </summary>
    Private Function orario(ByVal giorno As Integer, ByVal campo As Integer, ByVal batteria As Integer, ByVal inizio As Integer, ByVal durata As Integer) As Integer
        Dim partenze As DataTable = GetTable("SELECT * FROM tab_gare_online WHERE gara=" & vg_gara_sel & " AND giorno=" & giorno & " AND batteria<=" & batteria & " ORDER BY batteria DESC")
        For i As Integer = 0 To partenze.Rows.Count - 1
            If campo >= 1 And campo <= 12 Then
                If Not IsDBNull(partenze.Rows(i)("start_" & campo)) Then
                    If partenze.Rows(i)("start_" & campo) > 0 Then
                        Return partenze.Rows(i)("start_" & campo) * 60 + (batteria - partenze.Rows(i)("batteria")) * durata
                    End If
                End If
            End If
        Next
        Return inizio + (batteria - 1) * durata
    End Function

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        Dim giorno As Integer = ComboBox1.SelectedItem
        Dim campi As List(Of Integer) = campi_usati()
        If campi.Count = 0 Then
            Dim msg As New U_MsgBox_ok(stringhe.epmenu_msgattenzione, 3, stringhe.F_G_Gare_msg2, "")
            msg.ShowDialog()
            Exit Sub
        End If

        Dim righe_squadre() As DataRow = ds_squadre.Select("gara=" & vg_gara_sel)
        If righe_squadre.Length = 0 Then
            Dim msg As New U_MsgBox_ok(stringhe.epmenu_msgattenzione, 3, stringhe.F_G_odt_msg4, "")
            msg.ShowDialog()
            Exit Sub
        End If

        If ds_odt.Select("gara=" & vg_gara_sel & " AND giorno=" & giorno).Length > 0 Then
            Dim msg As New U_MsgBox_sino(stringhe.epmenu_msgrichiesta, 3, stringhe.F_G_odt_msg5, stringhe.epmenu_msgprocedere, stringhe.DC_Squadre_msg5, stringhe.DC_Squadre_msg4)
            msg.ShowDialog()
            If appo_num = 1 Then Exit Sub
            cancello_odt(giorno)
        End If

        vg_ora_inizio_h = CInt(Val(C_Mask2.MaskedTextBox1.Text))
        vg_ora_inizio_m = CInt(Val(C_Mask3.MaskedTextBox1.Text))
        vg_durata_batteria_m = CInt(Val(C_Mask4.MaskedTextBox1.Text))
        ConfigHelper.aggiorna_tab_cfg(ConfigHelper.HT_cfg_gara())

        Me.Cursor = Cursors.WaitCursor
        creo_odt(giorno, righe_squadre.CopyToDataTable, campi)

        flag_barra_estrai = 2
        estrai_tutto_con_verifica()
        estraggo_odt(giorno, 1, 0)
        Me.Cursor = Cursors.Arrow

        Dim fatto As New U_MsgBox_ok(stringhe.epmenu_msginformazione, 1, stringhe.F_G_odt_msg1, "")
        fatto.ShowDialog()
    End Sub

    ''' <summary>
    ''' Writes the relays of giorno: squad i of the day (morning before afternoon, then by number)
    ''' shoots its j-th series of the day on range (i + j) mod n (i - j backwards) of the ranges in
    ''' use, in relay j * ceil(squads / ranges) + i \ ranges + 1.
    ''' </summary>
    Private Sub creo_odt(ByVal giorno As Integer, ByVal squadre As DataTable, ByVal campi As List(Of Integer))
        Dim vista As DataView = squadre.DefaultView
        vista.Sort = "orario ASC, squadra ASC"
        Dim elenco As DataTable = vista.ToTable(True, "squadra")
        Dim n_campi As Integer = campi.Count
        Dim giri As Integer = Math.Ceiling(elenco.Rows.Count / n_campi)
        Dim inizio As Integer = (vg_ora_inizio_h * 60 + vg_ora_inizio_m) * 60
        Dim durata As Integer = vg_durata_batteria_m * 60

        Dim cmd As New SqlCeCommand("INSERT INTO tab_odt (gara, campo, batteria, giorno, squadra, serie, time, durata, squadravera, batteriavera) VALUES (@gara, @campo, @batteria, @giorno, @squadra, @serie, @time, @durata, @squadra, @batteria)", connessione_db)
        For i As Integer = 0 To elenco.Rows.Count - 1
            Dim squadra As Integer = elenco.Rows(i)("squadra")
            Dim prima As Integer
            Dim quante As Integer
            serie_del_giorno(giorno, squadra, prima, quante)
            For j As Integer = 0 To quante - 1
                Dim serie As String = CStr(prima + j)
                If squadre.Select("squadra=" & squadra & " AND serie='" & serie & "'").Length = 0 Then Continue For
                Dim indice_campo As Integer = (i + j) Mod n_campi
                If CheckBox1.Checked Then indice_campo = ((i - j) Mod n_campi + n_campi) Mod n_campi
                Dim campo As Integer = campi(indice_campo)
                Dim batteria As Integer = j * giri + i \ n_campi + 1
                Dim tempo As Integer = orario(giorno, campo, batteria, inizio, durata)

                cmd.Parameters.Clear()
                cmd.Parameters.AddWithValue("@gara", vg_gara_sel)
                cmd.Parameters.AddWithValue("@campo", campo)
                cmd.Parameters.AddWithValue("@batteria", batteria)
                cmd.Parameters.AddWithValue("@giorno", giorno)
                cmd.Parameters.AddWithValue("@squadra", squadra)
                cmd.Parameters.AddWithValue("@serie", serie)
                cmd.Parameters.AddWithValue("@time", tempo)
                cmd.Parameters.AddWithValue("@durata", durata)
                cmd.ExecuteNonQuery()

                Dim riga As DataRow = ds_odt.NewRow
                riga("gara") = vg_gara_sel
                riga("campo") = campo
                riga("batteria") = batteria
                riga("giorno") = giorno
                riga("squadra") = squadra
                riga("serie") = serie
                riga("time") = tempo
                riga("durata") = durata
                riga("squadravera") = squadra
                riga("batteriavera") = batteria
                ds_odt.Rows.Add(riga)
            Next
        Next
        ds_odt.AcceptChanges()
        cmd.Dispose()
    End Sub

    ''' <summary>
    ''' Removes the series relays of giorno; the finals and shoot-offs (series with letters) stay.
    ''' </summary>
    Private Sub cancello_odt(ByVal giorno As Integer)
        Dim cmd As New SqlCeCommand("DELETE FROM tab_odt WHERE gara = @gara AND giorno = @giorno AND serie = @serie", connessione_db)
        For i As Integer = ds_odt.Rows.Count - 1 To 0 Step -1
            Dim riga As DataRow = ds_odt.Rows(i)
            If riga("gara") = vg_gara_sel And riga("giorno") = giorno And IsNumeric(riga("serie")) Then
                cmd.Parameters.Clear()
                cmd.Parameters.AddWithValue("@gara", vg_gara_sel)
                cmd.Parameters.AddWithValue("@giorno", giorno)
                cmd.Parameters.AddWithValue("@serie", riga("serie"))
                cmd.ExecuteNonQuery()
                riga.Delete()
            End If
        Next
        ds_odt.AcceptChanges()
        cmd.Dispose()
    End Sub

    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        Dim giorno As Integer = ComboBox1.SelectedItem
        Dim msg As New U_MsgBox_sino(stringhe.epmenu_msgrichiesta, 3, stringhe.F_G_odt_load12 & "?", stringhe.epmenu_msgprocedere, stringhe.DC_Squadre_msg5, stringhe.DC_Squadre_msg4)
        msg.ShowDialog()
        If appo_num = 1 Then Exit Sub
        cancello_odt(giorno)
        flag_barra_estrai = 2
        estrai_tutto_con_verifica()
        estraggo_odt(giorno, 1, 0)
        Dim fatto As New U_MsgBox_ok(stringhe.epmenu_msginformazione, 1, stringhe.F_G_odt_msg2, "")
        fatto.ShowDialog()
    End Sub

    Private Sub ComboBox1_SelectionChangeCommitted(sender As Object, e As EventArgs) Handles ComboBox1.SelectionChangeCommitted
        estraggo_odt(ComboBox1.SelectedItem, 1, 0)
    End Sub

    ''' <summary>
    ''' Fills dt_odt_appo with the order of giorno, one row per time: time "hh:mm", and for each
    ''' range N the squad (campo_N), series, relay and competition (gara_N) shooting there. With
    ''' tutte_le_gare = 1 every competition shooting on the same date is taken, as the printed
    ''' timetable wants; with 0 the selected one only. aggiorno_griglia = 1 also shows it in the grid.
    ''' </summary>
    Public Sub estraggo_odt(ByVal giorno As Integer, ByVal aggiorno_griglia As Integer, ByVal tutte_le_gare As Integer)
        dt_odt_appo.Clear()
        Dim righe As New List(Of DataRow)
        For Each gara_giorno As DataRow In gare_del_giorno(giorno, tutte_le_gare).Rows
            righe.AddRange(ds_odt.Select("gara=" & gara_giorno("gara") & " AND giorno=" & gara_giorno("giorno")))
        Next
        righe.Sort(Function(a, b) CInt(a("time")).CompareTo(CInt(b("time"))))

        Dim per_orario As New Dictionary(Of Integer, DataSet_mp.tab_odt_manualeRow)
        For Each riga As DataRow In righe
            Dim campo As Integer = riga("campo")
            If campo < 1 Or campo > 12 Then Continue For
            Dim orario_riga As DataSet_mp.tab_odt_manualeRow = Nothing
            If Not per_orario.TryGetValue(riga("time"), orario_riga) Then
                orario_riga = dt_odt_appo.Newtab_odt_manualeRow()
                orario_riga("time") = GestioneClassifiche.calcolo_time(riga("time") \ 60)
                orario_riga("indice") = per_orario.Count + 1
                dt_odt_appo.Addtab_odt_manualeRow(orario_riga)
                per_orario.Add(riga("time"), orario_riga)
            End If
            orario_riga("campo_" & campo) = riga("squadra").ToString
            orario_riga("serie_" & campo) = riga("serie").ToString
            orario_riga("batteria" & campo) = riga("batteria").ToString
            orario_riga("gara_" & campo) = riga("gara").ToString
            orario_riga("vista_" & campo) = riga("squadra") & " (" & riga("serie") & ")"
        Next
        dt_odt_appo.AcceptChanges()

        If aggiorno_griglia = 1 Then
            Dim nomi As String = "time"
            Dim titoli As String = stringhe.F_G_odt_load4
            Dim larghezze As String = "60"
            Dim campi As List(Of Integer) = campi_usati()
            For Each campo As Integer In campi
                nomi &= ";vista_" & campo
                titoli &= ";" & stringhe.F_G_odt_load2 & " " & campo
                larghezze &= ";66"
            Next
            DataGridView1.DataSource = Nothing
            DataGridView1.Columns.Clear()
            crea_colonne(DataGridView1, campi.Count, nomi, titoli, larghezze, 0)
            DataGridView1.DataSource = dt_odt_appo
        End If
    End Sub

    ''' <summary>
    ''' Competitions and their day that shoot on the date of giorno of the selected competition.
    ''' </summary>
    Private Function gare_del_giorno(ByVal giorno As Integer, ByVal tutte_le_gare As Integer) As DataTable
        Dim cmd As New SqlCeCommand("SELECT gara, giorno FROM tab_gare_giorni WHERE gara = @gara AND giorno = @giorno", connessione_db)
        If tutte_le_gare = 1 Then
            cmd.CommandText = "SELECT gara, giorno FROM tab_gare_giorni WHERE data_num IN (SELECT data_num FROM tab_gare_giorni WHERE gara = @gara AND giorno = @giorno)"
        End If
        cmd.Parameters.AddWithValue("@gara", vg_gara_sel)
        cmd.Parameters.AddWithValue("@giorno", giorno)
        Dim gare As New DataTable
        gare.Load(cmd.ExecuteReader())
        cmd.Dispose()
        If gare.Rows.Count = 0 Then
            gare.Rows.Add(vg_gara_sel, giorno)
        End If
        Return gare
    End Function

    ''' <summary>
    ''' Fills dt_odt_appo_2013 with the order of giorno range by range (Compak Sporting OnLine):
    ''' row k holds, for each range N, the time, squad, relay, series and competition of its k-th
    ''' relay.
    ''' </summary>
    Public Sub estraggo_odt_2013(ByVal giorno As Integer)
        dt_odt_appo_2013.Clear()
        Dim righe As New List(Of DataRow)
        For Each gara_giorno As DataRow In gare_del_giorno(giorno, 1).Rows
            righe.AddRange(ds_odt.Select("gara=" & gara_giorno("gara") & " AND giorno=" & gara_giorno("giorno")))
        Next
        righe.Sort(Function(a, b) CInt(a("time")).CompareTo(CInt(b("time"))))

        Dim contatore(12) As Integer
        For Each riga As DataRow In righe
            Dim campo As Integer = riga("campo")
            If campo < 1 Or campo > 12 Then Continue For
            contatore(campo) += 1
            While dt_odt_appo_2013.Rows.Count < contatore(campo)
                Dim nuova As DataSet_mp.tab_odt_2013Row = dt_odt_appo_2013.Newtab_odt_2013Row()
                nuova("indice") = dt_odt_appo_2013.Rows.Count + 1
                nuova("giorno") = giorno
                dt_odt_appo_2013.Addtab_odt_2013Row(nuova)
            End While
            Dim riga_2013 As DataRow = dt_odt_appo_2013.Rows(contatore(campo) - 1)
            riga_2013("time" & campo) = GestioneClassifiche.calcolo_time(riga("time") \ 60)
            riga_2013("campo" & campo) = riga("squadra").ToString
            riga_2013("batteria" & campo) = riga("batteria").ToString
            riga_2013("gara" & campo) = riga("gara").ToString
            riga_2013("serie" & campo) = riga("serie").ToString
        Next
        dt_odt_appo_2013.AcceptChanges()
    End Sub

    Private Sub DataGridView1_CellDoubleClick(sender As Object, e As DataGridViewCellEventArgs) Handles DataGridView1.CellDoubleClick
        If e.RowIndex < 0 Then Exit Sub
        Dim giorno As Integer = ComboBox1.SelectedItem
        Dim ora_riga As String = dt_odt_appo.Rows(e.RowIndex)("time")
        Dim ora() As String = Split(ora_riga, ":")
        Dim secondi As Integer = (Val(ora(0)) * 60 + Val(ora(1))) * 60

        If e.ColumnIndex = 0 Then
            appo = ""
            Dim manuale As New F_G_ODT_Fitasc_Manuale_time(ora(0), ora(1), 0)
            manuale.ShowDialog()
            Dim nuova() As String = Split(appo, ":")
            If nuova.Length <> 2 Then Exit Sub
            Dim nuovi_secondi As Integer = (Val(nuova(0)) * 60 + Val(nuova(1))) * 60
            Dim cmd As New SqlCeCommand("UPDATE tab_odt SET time = @nuovo WHERE gara = @gara AND giorno = @giorno AND time = @vecchio", connessione_db)
            cmd.Parameters.AddWithValue("@nuovo", nuovi_secondi)
            cmd.Parameters.AddWithValue("@gara", vg_gara_sel)
            cmd.Parameters.AddWithValue("@giorno", giorno)
            cmd.Parameters.AddWithValue("@vecchio", secondi)
            cmd.ExecuteNonQuery()
            cmd.Dispose()
            For Each riga As DataRow In ds_odt.Select("gara=" & vg_gara_sel & " AND giorno=" & giorno & " AND time=" & secondi)
                riga("time") = nuovi_secondi
            Next
            ds_odt.AcceptChanges()
        Else
            Dim nome_colonna As String = DataGridView1.Columns(e.ColumnIndex).DataPropertyName
            Dim campo As Integer = Val(Replace(nome_colonna, "vista_", ""))
            If campo < 1 Or campo > 12 Then Exit Sub
            If IsDBNull(dt_odt_appo.Rows(e.RowIndex)("batteria" & campo)) Then Exit Sub
            Dim batteria As Integer = Val(dt_odt_appo.Rows(e.RowIndex)("batteria" & campo))
            Dim partenza As New F_G_ODT_Fitasc_starttime(ora_riga, batteria, giorno)
            partenza.ShowDialog()
            applico_partenze(giorno)
        End If
        estraggo_odt(giorno, 1, 0)
    End Sub

    ''' <summary>
    ''' Times again every relay of giorno after a start time has been set for a range.
    ''' </summary>
    Private Sub applico_partenze(ByVal giorno As Integer)
        Dim inizio As Integer = (vg_ora_inizio_h * 60 + vg_ora_inizio_m) * 60
        Dim durata As Integer = vg_durata_batteria_m * 60
        Dim cmd As New SqlCeCommand("UPDATE tab_odt SET time = @time WHERE gara = @gara AND giorno = @giorno AND campo = @campo AND batteria = @batteria AND serie = @serie", connessione_db)
        For Each riga As DataRow In ds_odt.Select("gara=" & vg_gara_sel & " AND giorno=" & giorno)
            If Not IsNumeric(riga("serie")) Then Continue For
            Dim tempo As Integer = orario(giorno, riga("campo"), riga("batteria"), inizio, durata)
            cmd.Parameters.Clear()
            cmd.Parameters.AddWithValue("@time", tempo)
            cmd.Parameters.AddWithValue("@gara", vg_gara_sel)
            cmd.Parameters.AddWithValue("@giorno", giorno)
            cmd.Parameters.AddWithValue("@campo", riga("campo"))
            cmd.Parameters.AddWithValue("@batteria", riga("batteria"))
            cmd.Parameters.AddWithValue("@serie", riga("serie"))
            cmd.ExecuteNonQuery()
            riga("time") = tempo
        Next
        ds_odt.AcceptChanges()
        cmd.Dispose()
    End Sub

    Private Sub F_G_ODT_Fitasc_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        epmenu.Timer1.Enabled = True
        Me.Dispose()
    End Sub

End Class
