''' <summary>
''' Form that saves a manually chosen squad (serie SQ) and assigns it a field, heat and start time.
''' The constructor keeps a string of flags and the grid whose rows they index. The save button
''' validates the inputs, rejects a field/heat already taken, takes the first free SQ squad number
''' and clears its old rows. It then adds each flagged shooter in order and writes the matching
''' tab_odt row both to the database and to the in-memory ds_odt. The second button sends the names
''' for the chosen field/heat and flushes the pending queue of one of two lines.
''' </summary>
Public Class F_G_Classifiche_Fitasc_SH


    ''' <summary>
    ''' One character per row of _DGV1: a "1" at position m means grid row m-1 is put into the
    ''' squad.
    ''' </summary>
    Private _stringa_sh As String
    ''' <summary>
    ''' Grid whose column 2 holds the bib used to find each selected shooter in ds_tiratori.
    ''' </summary>
    Private _DGV1 As DataGridView


    Public Sub New(ByVal stringa_sh As String, ByVal DGV1 As DataGridView)

        ' Chiamata richiesta da Progettazione Windows Form.
        InitializeComponent()

        ' Aggiungere le eventuali istruzioni di inizializzazione dopo la chiamata a InitializeComponent()
        _stringa_sh = stringa_sh
        _DGV1 = DGV1


    End Sub


    Private Sub F_G_Classifiche_Fitasc_SH_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Me.Icon = My.Resources.cerchi_new


        Me.Label1.Text = "N. " & Resources.Master.Resources.stringhe.Generic_Campo & ":"
        Me.Label2.Text = "N. " & Resources.Master.Resources.stringhe.Generic_Batteria & ":"
        Me.Label3.Text = "N. " & Resources.Master.Resources.stringhe.Generic_Orario & ":"
        Me.Button1.Text = Resources.Master.Resources.stringhe.Generic_Salva
        Me.Button2.Text = Resources.Master.Resources.stringhe.Maschera_nomi1

        ' Puts the cursor on the field number box so typing can start at once.
        If (Me.C_Mask1.MaskedTextBox1.CanSelect) Then
            Me.C_Mask1.MaskedTextBox1.Select()
        End If
    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click

        ' Field, heat and hour must be non-empty and non-zero, while minutes only need to be
        ' non-empty, so "00" minutes is accepted.
        If Val(Me.C_Mask1.MaskedTextBox1.Text) = 0 Or Me.C_Mask1.MaskedTextBox1.Text = "" Or Val(Me.C_Mask2.MaskedTextBox1.Text) = 0 Or Me.C_Mask2.MaskedTextBox1.Text = "" Or Val(Me.C_Mask3.MaskedTextBox1.Text) = 0 Or Me.C_Mask3.MaskedTextBox1.Text = "" Or Me.C_Mask4.MaskedTextBox1.Text = "" Then
            MsgBox(Resources.Master.Resources.stringhe.DC_Risult_msg1, MsgBoxStyle.Information, "Multi-Pull")
            If (Me.C_Mask1.MaskedTextBox1.CanSelect) Then
                Me.C_Mask1.MaskedTextBox1.Select()
            End If
            Exit Sub
        End If
        ' The field limit depends on the configuration: at most 6 when vg_config_campi is 0,
        ' otherwise at most 8.
        If (vg_config_campi = 0 And Val(Me.C_Mask1.MaskedTextBox1.Text) > 6) Or (vg_config_campi > 0 And Val(Me.C_Mask1.MaskedTextBox1.Text) > 8) Then
            MsgBox(Resources.Master.Resources.stringhe.DC_Risult_msg2, MsgBoxStyle.Information, "Multi-Pull")
            If (Me.C_Mask1.MaskedTextBox1.CanSelect) Then
                Me.C_Mask1.MaskedTextBox1.Select()
            End If
            Exit Sub
        End If
        If Val(Me.C_Mask2.MaskedTextBox1.Text) > 42 Then
            MsgBox(Resources.Master.Resources.stringhe.DC_Risult_msg3, MsgBoxStyle.Information, "Multi-Pull")
            If (Me.C_Mask1.MaskedTextBox1.CanSelect) Then
                Me.C_Mask1.MaskedTextBox1.Select()
            End If
            Exit Sub
        End If

        Dim giorno_sel As Integer = 1
        Dim dataA As DataTable

        ' Rows are sorted by giorno descending, so row 0 gives the latest day of the selected
        ' competition; with no days the clash checks below are skipped.
        dataA = GetTable("SELECT * FROM tab_gare_giorni WHERE gara=" & vg_gara_sel & " ORDER BY giorno DESC")
        If dataA.Rows.Count > 0 Then
            giorno_sel = dataA.Rows(0)("giorno")
            Dim righe_odt As DataRow() = ds_odt.Select("gara=" & vg_gara_sel & " AND giorno=" & giorno_sel & " AND campo=" & Val(Me.C_Mask1.MaskedTextBox1.Text) & " AND batteria=" & Val(Me.C_Mask2.MaskedTextBox1.Text))

            If righe_odt.Length > 0 Then

                ' An existing slot on this field/heat blocks the save unless it belongs to an SQ
                ' squad or to squad vg_code_class_estratta + 1.
                If righe_odt(0).Item("serie") <> "SQ" And righe_odt(0).Item("squadra") <> vg_code_class_estratta + 1 Then
                    MsgBox(Resources.Master.Resources.stringhe.F_G_FormaSquadre_msg9, MsgBoxStyle.Information, "Multi-Pull")
                    Me.C_Mask1.MaskedTextBox1.Text = ""
                    Me.C_Mask2.MaskedTextBox1.Text = ""
                    If (Me.C_Mask1.MaskedTextBox1.CanSelect) Then
                        Me.C_Mask1.MaskedTextBox1.Select()
                    End If
                    Exit Sub
                End If
            End If


            ' Other competitions held on the same data_num share the fields, so any of their rows
            ' on this field/heat is also a clash.
            Dim dataB As DataTable = GetTable("SELECT * FROM tab_gare_giorni WHERE data_num=" & dataA.Rows(0)("data_num"))
            If dataB.Rows.Count > 0 Then
                For i As Integer = 0 To dataB.Rows.Count - 1
                    If vg_gara_sel <> dataB.Rows(i)("gara") Then
                        Dim righe_odt_B As DataRow() = ds_odt.Select("gara=" & dataB.Rows(i)("gara") & " AND giorno=" & dataB.Rows(i)("giorno") & " AND campo=" & Val(Me.C_Mask1.MaskedTextBox1.Text) & " AND batteria=" & Val(Me.C_Mask2.MaskedTextBox1.Text))

                        If righe_odt_B.Length > 0 Then
                            MsgBox(Resources.Master.Resources.stringhe.F_G_FormaSquadre_msg9, MsgBoxStyle.Information, "Multi-Pull")
                            Me.C_Mask1.MaskedTextBox1.Text = ""
                            Me.C_Mask2.MaskedTextBox1.Text = ""
                            If (Me.C_Mask1.MaskedTextBox1.CanSelect) Then
                                Me.C_Mask1.MaskedTextBox1.Select()
                            End If
                            Exit Sub

                        End If

                    End If
                Next
            End If


        End If

        '################################################### RICERCA SQUADRA LIBERA
        Dim parametri_operate_db As New U_OpenDB.parametri_operate_db

        Dim parametri_operate_db1 As New U_OpenDB.parametri_operate_db
        ' i_chia ends as the smallest positive squad number not used by an SQ squad. Each outer
        ' pass rescans and bumps it on a match, so with squads 1, 2, 4 it goes 1, 2, 3 and then
        ' stays 3. With n squads, n passes are always enough.
        Dim i_chia As Integer = 1
        Dim right_ser As DataRow()
        right_ser = ds_squadre.Select("gara=" & vg_gara_sel & " AND serie='SQ'")
        If right_ser.Length > 0 Then
            For i1 As Integer = 0 To right_ser.Length - 1
                For i2 As Integer = 0 To right_ser.Length - 1
                    If right_ser(i2).Item("squadra") = i_chia Then
                        i_chia = i_chia + 1
                        Exit For
                    End If
                Next
            Next
        End If
        ' Any leftover rows under the chosen number are removed from the database before the new
        ' members are inserted.
        parametri_operate_db.query_operate = "DELETE FROM tab_squadre WHERE gara =" & vg_gara_sel & " AND squadra=" & i_chia & " AND serie='SQ'"
        operate_db_multi(parametri_operate_db)

        ' Walks backwards so deleting a row does not shift rows still to be checked. AcceptChanges
        ' after Delete removes the row from the table.
        For g As Integer = ds_squadre.Rows.Count - 1 To 0 Step -1

            If ds_squadre(g).Item("serie") = "SQ" And ds_squadre(g).Item("gara") = vg_gara_sel And ds_squadre(g).Item("squadra") = i_chia Then
                ds_squadre.Rows(g).Delete()
                ds_squadre.AcceptChanges()
            End If
        Next


        ' Start time in seconds from midnight: hour 9 and minute 30 give 9*3600 + 30*60 = 34200.
        Dim orario As Integer = (Me.C_Mask3.MaskedTextBox1.Text * 60 * 60) + (Me.C_Mask4.MaskedTextBox1.Text * 60)
        Dim posizione As Integer = 1
        ' posizione only advances for shooters actually found, so members get consecutive places
        ' 1, 2, 3… even if a flagged bib is missing.
        For m As Integer = 1 To Len(_stringa_sh)

            If Mid(_stringa_sh, m, 1) = 1 Then
                Dim sh_tir As DataRow()
                sh_tir = ds_tiratori.Select("gara=" & vg_gara_sel & " AND bib=" & _DGV1(2, m - 1).Value)
                If sh_tir.Length > 0 Then

                    GenericRisultati.getF_G_Risultati_Fitasc().inserisco_tir_squadra(posizione, sh_tir(0).Item("pettorale"), vg_gara_sel, i_chia, "SQ", orario, 0, vg_code_class_estratta, 9999)

                    posizione = posizione + 1

                End If
            End If
        Next

        ' Clears any previous schedule entry of this squad before writing the new one.
        parametri_operate_db.query_operate = "DELETE FROM tab_odt WHERE gara =" & vg_gara_sel & " AND serie='SQ' AND squadra=" & i_chia
        operate_db_multi(parametri_operate_db)

        If ds_odt.Select("gara=" & vg_gara_sel & " AND serie='SQ' AND squadra=" & i_chia).Length > 0 Then
            ' Scans from the end and removes the first matching in-memory row it meets, then
            ' stops.
            For k As Integer = ds_odt.Rows.Count - 1 To 0 Step -1
                If ds_odt.Rows(k).Item("gara") = vg_gara_sel And ds_odt.Rows(k).Item("serie") = "SQ" And ds_odt.Rows(k).Item("squadra") = i_chia Then
                    ds_odt.Rows(k).Delete()
                    ds_odt.AcceptChanges()
                    Exit For
                End If
            Next
        End If

        ' The day written is vg_giorni, not the giorno_sel used for the clash checks. The duration
        ' is vg_durata_batteria_m times 20.
        parametri_operate_db1.query_operate = "INSERT INTO tab_odt (gara, campo, batteria, giorno, squadra, serie, time, durata) values (" & vg_gara_sel & ", " & Val(Me.C_Mask1.MaskedTextBox1.Text) & ", " & Val(Me.C_Mask2.MaskedTextBox1.Text) & "," & vg_giorni & ", " & i_chia & ",'SQ', " & orario & ", " & vg_durata_batteria_m * 20 & ")"
        operate_db_multi(parametri_operate_db1)
        ' Mirrors the inserted tab_odt row in ds_odt, so later clash checks in this form see it
        ' without reloading.
        Dim row As DataRow = ds_odt.NewRow()
        row.Item("gara") = vg_gara_sel
        row.Item("campo") = Me.C_Mask1.MaskedTextBox1.Text
        row.Item("batteria") = Me.C_Mask2.MaskedTextBox1.Text
        row.Item("giorno") = vg_giorni
        row.Item("squadra") = i_chia
        row.Item("serie") = "SQ"
        row.Item("time") = orario
        row.Item("durata") = vg_durata_batteria_m * 20
        ds_odt.Rows.Add(row)
        ds_odt.AcceptChanges()

        estrai_solo_una_squadra(i_chia, 7, 25)

        ' Refreshes the views for the saved field number.
        aggiorno_maschere(Val(Me.C_Mask1.MaskedTextBox1.Text), 0)

    End Sub

    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click

        ' Does nothing while flag_analizza_atr is 1.
        If flag_analizza_atr = 1 Then
            Exit Sub
        End If
        epmenu.preparo_invio_nomi(Val(Me.C_Mask1.MaskedTextBox1.Text), Val(Me.C_Mask2.MaskedTextBox1.Text), "manuale")
        epmenu.invia_nomi()

        Dim linea_atr As Integer

        If vg_config_campi = 0 Or vg_config_campi = 1 Or vg_config_campi = 11 Or (vg_config_campi = 2 And Val(Me.C_Mask1.MaskedTextBox1.Text) < 5) Or (vg_config_campi = 3 And Val(Me.C_Mask1.MaskedTextBox1.Text) < 7) Then
            linea_atr = 1
        Else
            linea_atr = 2
        End If

        ' Only the chosen line's queue is analysed. It is then emptied and its index reset, so the
        ' same data is not processed twice.
        If linea_atr = 1 Then
            If Len(coda_atr) > 0 Then
                epmenu.analizza_atr(coda_atr, linea_atr)
                coda_atr = ""
                indice_coda_atr = 0
            End If
        Else
            If Len(coda_atr1) > 0 Then
                epmenu.analizza_atr(coda_atr1, linea_atr)
                coda_atr1 = ""
                indice_coda_atr1 = 0
            End If
        End If
        ' Reset after the send, whichever line was used.
        flag_oncomm = 0
    End Sub

    Private Sub F_G_Classifiche_Fitasc_SH_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        ' Disposes the form on close, so a new instance has to be created each time it is shown.
        Me.Dispose()
    End Sub
End Class
