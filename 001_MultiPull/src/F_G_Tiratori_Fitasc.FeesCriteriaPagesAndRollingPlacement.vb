' Part of the shooter-entry form that handles fees, the criterion pages, rolling-squad placement,
' special teams, station locks and receipts. formatta_eco rewrites the fee boxes and their total.
' Button11_Click moves vista_criteri through its pages, and aggiorna_criteri rebuilds the four
' grids, the labels and the flag picture from it, handing page 2 to carico_squadre. The rolling
' placement reads ds_squadre and vg_posizioni_scorrere through posto_libero_scorrere:
' trova_squadra_pedana shows the coming place, and cerco_pedana_squadra fills the squad and
' station boxes just before a save. The bib in Label34 ties the receipt and the placement to the
' current shooter.
Imports System.IO
Imports System.Data.SqlServerCe

Partial Public Class F_G_Tiratori_Fitasc
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Rewrites the three fee boxes and reintegro_CMASK7 as numbers with two decimals in the
    ''' current culture's format, then totals the three boxes into Label13. For example, in a
    ''' culture with a decimal point, boxes holding 12, 3.5 and "abc" become "12.00", "3.50" and
    ''' "0.00", and Label13 shows "15.50".
    ''' </summary>
    Private Sub formatta_eco()
        Dim totale As Double
        Dim totale_eco As Double
        If Not IsDBNull(C_Mask1.MaskedTextBox1.Text) Then
            ' conv_stringa_double reads the group and decimal separators that "{0:n2}" writes;
            ' text that is no number (such as "---") counts as 0.
            Dim n_temp As Double = If(IsNumeric(C_Mask1.MaskedTextBox1.Text), CsvUtil.conv_stringa_double(C_Mask1.MaskedTextBox1.Text), 0)
            C_Mask1.MaskedTextBox1.Text = String.Format("{0:n2}", n_temp)
        End If
        If Not IsDBNull(C_Mask2.MaskedTextBox1.Text) Then
            Dim n_temp As Double = If(IsNumeric(C_Mask2.MaskedTextBox1.Text), CsvUtil.conv_stringa_double(C_Mask2.MaskedTextBox1.Text), 0)
            C_Mask2.MaskedTextBox1.Text = String.Format("{0:n2}", n_temp)
        End If
        If Not IsDBNull(C_Mask3.MaskedTextBox1.Text) Then
            Dim n_temp As Double = If(IsNumeric(C_Mask3.MaskedTextBox1.Text), CsvUtil.conv_stringa_double(C_Mask3.MaskedTextBox1.Text), 0)
            C_Mask3.MaskedTextBox1.Text = String.Format("{0:n2}", n_temp)
        End If
        ' reintegro_CMASK7 gets the same two-decimal form, since Button9_Click passes it to the
        ' receipt, but it is not part of the total below.
        If Not IsDBNull(reintegro_CMASK7) Then
            Dim n_temp As Double = If(IsNumeric(reintegro_CMASK7), CsvUtil.conv_stringa_double(reintegro_CMASK7), 0)
            reintegro_CMASK7 = String.Format("{0:n2}", n_temp)
        End If

        ' The sum keeps its decimals, so Label13 shows the cents.
        totale = CsvUtil.conv_stringa_double(C_Mask1.MaskedTextBox1.Text) + CsvUtil.conv_stringa_double(C_Mask2.MaskedTextBox1.Text) + CsvUtil.conv_stringa_double(C_Mask3.MaskedTextBox1.Text)
        totale_eco = totale
        Label13.Text = String.Format("{0:n2}", totale_eco)
    End Sub
    ''' <summary>
    ''' Pages through the criterion grids. 0 goes to 1. From 1 the team page 2 follows only when
    ''' vg_tipo_gara is 2, and otherwise page 0 comes back. Page 2, or any other value, returns to
    ''' 0, so the pages cycle 0-1-0 or 0-1-2-0.
    ''' </summary>
    Private Sub Button11_Click(sender As Object, e As EventArgs) Handles Button11.Click
        Select Case vista_criteri
            Case 0
                vista_criteri = 1
            Case 1
                If vg_tipo_gara = 2 Then
                    vista_criteri = 2
                Else
                    vista_criteri = 0
                End If
            Case Else
                vista_criteri = 0
        End Select
        ' aggiorna_criteri reads vista_criteri, so the new page must be set before it runs.
        Call aggiorna_criteri()
    End Sub
    ''' <summary>
    ''' Rebuilds the four grids for the page in vista_criteri. Criteria 1 to 8 are split over pages
    ''' 0 and 1. When vg_flag_vis is 3 or 13, page 0 shows 1, 2, 3, 4 and page 1 shows 5, 6, 7, 8.
    ''' Otherwise page 0 shows 1, 2, 4, 5 and page 1 shows 3, 6, 7, 8. Label5 to Label8 take the
    ''' matching entries of criterio_tiratore for grids 4 to 7.
    ''' </summary>
    Private Sub aggiorna_criteri()

        ' Columns are cleared on every call, before crea_colonne builds them again, so each page
        ' starts from empty grids; page 2 builds no columns here.
        DataGridView4.Columns.Clear()
        DataGridView5.Columns.Clear()
        DataGridView6.Columns.Clear()
        DataGridView7.Columns.Clear()

        ' The criterion tooltip is set first for every page, and page 2 overwrites it with the
        ' team one.
        ToolTip1.SetToolTip(DataGridView4, Resources.Master.Resources.stringhe.F_G_Tiratori_load25)
        ToolTip1.SetToolTip(DataGridView5, Resources.Master.Resources.stringhe.F_G_Tiratori_load25)
        ToolTip1.SetToolTip(DataGridView6, Resources.Master.Resources.stringhe.F_G_Tiratori_load25)
        ToolTip1.SetToolTip(DataGridView7, Resources.Master.Resources.stringhe.F_G_Tiratori_load25)

        Select Case vista_criteri
            Case 0
                Dim colonne As Integer = 1
                Dim nomi_colonne As String = "criterio;descrizione"
                Dim head_colonne_1 As String = ""
                Dim head_colonne_2 As String = ""
                Dim head_colonne_3 As String = ""
                Dim head_colonne_4 As String = ""
                Dim width_colonne As String = "50;113"
                Dim alignment_colonne As Integer = 1
                head_colonne_1 = Resources.Master.Resources.stringhe.intest_cat & ";" & Resources.Master.Resources.stringhe.Generic_Descrizione
                head_colonne_2 = Resources.Master.Resources.stringhe.intest_qua & ";" & Resources.Master.Resources.stringhe.Generic_Descrizione

                Call U_UtilitaGrid.crea_colonne(DataGridView4, colonne, nomi_colonne, head_colonne_1, width_colonne, alignment_colonne)
                DataGridView4.DataSource = dt_criterio1
                Call U_UtilitaGrid.crea_colonne(DataGridView5, colonne, nomi_colonne, head_colonne_2, width_colonne, alignment_colonne)
                DataGridView5.DataSource = dt_criterio2

                Label5.Text = criterio_tiratore(1)
                Label6.Text = criterio_tiratore(2)
                If vg_flag_vis = 3 Or vg_flag_vis = 13 Then
                    head_colonne_3 = Resources.Master.Resources.stringhe.intest_naz & ";" & Resources.Master.Resources.stringhe.Generic_Descrizione
                    head_colonne_4 = "SP1;" & Resources.Master.Resources.stringhe.Generic_Descrizione
                    Call U_UtilitaGrid.crea_colonne(DataGridView6, colonne, nomi_colonne, head_colonne_3, width_colonne, alignment_colonne)
                    DataGridView6.DataSource = dt_criterio3
                    Call U_UtilitaGrid.crea_colonne(DataGridView7, colonne, nomi_colonne, head_colonne_4, width_colonne, alignment_colonne)
                    DataGridView7.DataSource = dt_criterio4
                    Label7.Text = criterio_tiratore(3)
                    Label8.Text = criterio_tiratore(4)
                    PictureBox1.Visible = True
                    ' The flag picture sits at (473, 489) when nationality, criterion 3, is on the
                    ' third grid. On page 1 it moves to (134, 489) when that criterion is on the
                    ' first grid.
                    PictureBox1.Location = New Point(473, 489)
                    ' The flag file is Flags/<value of criterion 3>.jpg under the program folder.
                    ' Without that file the picture is hidden.
                    Dim bandiera As New FileInfo(System.IO.Path.Combine((System.AppDomain.CurrentDomain.BaseDirectory & "/Flags/"), criterio_tiratore(3) & ".jpg"))
                    If bandiera.Exists Then
                        Generiche_Tutte.sostituisco_immagine(PictureBox1, System.Drawing.Image.FromFile(Path.Combine((AppDomain.CurrentDomain.BaseDirectory & "/Flags/"), criterio_tiratore(3) & ".jpg")))
                    Else
                        PictureBox1.Visible = False
                    End If
                Else
                    head_colonne_3 = "SP1;" & Resources.Master.Resources.stringhe.Generic_Descrizione
                    head_colonne_4 = "SP2;" & Resources.Master.Resources.stringhe.Generic_Descrizione
                    Call U_UtilitaGrid.crea_colonne(DataGridView6, colonne, nomi_colonne, head_colonne_3, width_colonne, alignment_colonne)
                    DataGridView6.DataSource = dt_criterio4
                    Call U_UtilitaGrid.crea_colonne(DataGridView7, colonne, nomi_colonne, head_colonne_4, width_colonne, alignment_colonne)
                    DataGridView7.DataSource = dt_criterio5
                    Label7.Text = criterio_tiratore(4)
                    Label8.Text = criterio_tiratore(5)
                    PictureBox1.Visible = False
                End If
                ' The team-page controls are hidden on both criterion pages, and only page 2 shows
                ' them.
                Button16.Visible = False
                Button10.Visible = False
                Label46.Visible = False
                Label47.Visible = False
                Label48.Visible = False
                Label49.Visible = False
                PictureBox2.Visible = False
                PictureBox3.Visible = False
                PictureBox4.Visible = False
                PictureBox5.Visible = False
                PictureBox9.Visible = False
                PictureBox10.Visible = False
                PictureBox11.Visible = False
                PictureBox12.Visible = False
            Case 1
                Dim colonne As Integer = 1
                Dim nomi_colonne As String = "criterio;descrizione"
                Dim head_colonne_1 As String = ""
                Dim head_colonne_2 As String = ""
                Dim head_colonne_3 As String = ""
                Dim head_colonne_4 As String = ""
                Dim width_colonne As String = "50;113"
                Dim alignment_colonne As Integer = 1
                head_colonne_2 = "SP3;" & Resources.Master.Resources.stringhe.Generic_Descrizione
                head_colonne_3 = Resources.Master.Resources.stringhe.Generic_Club & ";" & Resources.Master.Resources.stringhe.Generic_Descrizione
                head_colonne_4 = Resources.Master.Resources.stringhe.Generic_Anno & ";" & Resources.Master.Resources.stringhe.Generic_Descrizione

                Call U_UtilitaGrid.crea_colonne(DataGridView5, colonne, nomi_colonne, head_colonne_2, width_colonne, alignment_colonne)
                DataGridView5.DataSource = dt_criterio6
                Call U_UtilitaGrid.crea_colonne(DataGridView6, colonne, nomi_colonne, head_colonne_3, width_colonne, alignment_colonne)
                DataGridView6.DataSource = dt_criterio7
                Call U_UtilitaGrid.crea_colonne(DataGridView7, colonne, nomi_colonne, head_colonne_4, width_colonne, alignment_colonne)
                DataGridView7.DataSource = dt_criterio8

                Label6.Text = criterio_tiratore(6)
                Label7.Text = criterio_tiratore(7)
                Label8.Text = criterio_tiratore(8)
                ' The choice is the reverse of page 0. With vg_flag_vis 3 or 13, criterion 5 takes
                ' grid 4, since 1 to 4 were already on page 0. Otherwise nationality (3), left out
                ' of page 0, comes here together with its flag.
                If vg_flag_vis = 3 Or vg_flag_vis = 13 Then
                    head_colonne_1 = "SP2;" & Resources.Master.Resources.stringhe.Generic_Descrizione
                    Call U_UtilitaGrid.crea_colonne(DataGridView4, colonne, nomi_colonne, head_colonne_1, width_colonne, alignment_colonne)
                    DataGridView4.DataSource = dt_criterio5
                    Label5.Text = criterio_tiratore(5)
                    PictureBox1.Visible = False
                Else
                    head_colonne_1 = Resources.Master.Resources.stringhe.intest_naz & ";" & Resources.Master.Resources.stringhe.Generic_Descrizione
                    Call U_UtilitaGrid.crea_colonne(DataGridView4, colonne, nomi_colonne, head_colonne_1, width_colonne, alignment_colonne)
                    DataGridView4.DataSource = dt_criterio3
                    Label5.Text = criterio_tiratore(3)
                    PictureBox1.Visible = True
                    PictureBox1.Location = New Point(134, 489)
                    Dim bandiera As New FileInfo(System.IO.Path.Combine((System.AppDomain.CurrentDomain.BaseDirectory & "/Flags/"), criterio_tiratore(3) & ".jpg"))
                    If bandiera.Exists Then
                        Generiche_Tutte.sostituisco_immagine(PictureBox1, System.Drawing.Image.FromFile(Path.Combine((AppDomain.CurrentDomain.BaseDirectory & "/Flags/"), criterio_tiratore(3) & ".jpg")))
                    Else
                        PictureBox1.Visible = False
                    End If

                End If
                Button16.Visible = False
                Button10.Visible = False
                Label46.Visible = False
                Label47.Visible = False
                Label48.Visible = False
                Label49.Visible = False
                PictureBox2.Visible = False
                PictureBox3.Visible = False
                PictureBox4.Visible = False
                PictureBox5.Visible = False
                PictureBox9.Visible = False
                PictureBox10.Visible = False
                PictureBox11.Visible = False
                PictureBox12.Visible = False
            Case 2
                Button16.Visible = True
                Button10.Visible = True
                Label46.Visible = True
                Label47.Visible = True
                Label48.Visible = True
                Label49.Visible = True
                PictureBox1.Visible = False
                ToolTip1.SetToolTip(DataGridView4, Resources.Master.Resources.stringhe.Generic_Squadra)
                ToolTip1.SetToolTip(DataGridView5, Resources.Master.Resources.stringhe.Generic_Squadra)
                ToolTip1.SetToolTip(DataGridView6, Resources.Master.Resources.stringhe.Generic_Squadra)
                ToolTip1.SetToolTip(DataGridView7, Resources.Master.Resources.stringhe.Generic_Squadra)
                ' Page 2 builds no grids itself: the grids, left without columns at the top of
                ' this method, are handed to carico_squadre.
                Call carico_squadre()
        End Select
    End Sub

    ''' <summary>
    ''' Works out where a rolling-squad entry goes: the first squad of the first series that is not
    ''' locked and has fewer than six shooters, and in it the station that vg_posizioni_scorrere
    ''' gives to the next shooter. That string holds, group after group, the stations of a squad of
    ''' 1, 2, ... 6 shooters ("1;1;4;1;3;5;..."): with n shooters already in the squad, the newcomer
    ''' takes the last station of group n + 1, and sposto_tiratori moves the others to the first n.
    ''' </summary>
    Private Sub posto_libero_scorrere(ByRef squadra As Integer, ByRef pedana As String)
        squadra = 1
        Dim n_tiratori As Integer
        Do
            n_tiratori = ds_squadre.Select("gara=" & vg_gara_sel & " AND serie='" & serie_iniziale & "' AND squadra=" & squadra).Length
            Dim chiusa As Integer = ds_squadre.Select("gara=" & vg_gara_sel & " AND serie='" & 1 & "' AND squadra=" & squadra & " AND scorrere_chiusa=" & 1).Length
            ' The loop ends at the first squad that is not locked and has room. A squad number
            ' with no rows counts 0 shooters and no lock, so the search stops there at the latest.
            If chiusa = 0 And n_tiratori < 6 Then Exit Do
            squadra = squadra + 1
        Loop
        ' Each station takes two characters with its ";", so group k starts at character 1 + (k -
        ' 1)k, and the last station of group n + 1 lies 2n further on. With "1;1;4;1;3;5;...", n =
        ' 0 gives character 1, "1"; n = 1 gives 1 + 2 + 2 = 5, "4"; n = 2 gives 1 + 6 + 4 = 11,
        ' "5". Only one character is taken, so stations must be single digits.
        pedana = Mid(vg_posizioni_scorrere, 1 + n_tiratori * (n_tiratori + 1) + 2 * n_tiratori, 1)
    End Sub

    ''' <summary>
    ''' Shows the squad and station the next rolling entry will take (Label45, Label50) in place of
    ''' the manual boxes, which a double-click on a free station brings back.
    ''' </summary>
    Private Sub trova_squadra_pedana()
        Dim squadra As Integer
        Dim pedana As String = ""
        ' The place is only shown here. cerco_pedana_squadra works it out again at saving, from
        ' ds_squadre as it is then.
        posto_libero_scorrere(squadra, pedana)
        Label45.Text = squadra
        Label50.Text = pedana
        C_Mask8.MaskedTextBox1.Visible = False
        C_Mask9.MaskedTextBox1.Visible = False
        Label45.Visible = True
        Label50.Visible = True
        PictureBox7.Visible = True
        PictureBox8.Visible = True
    End Sub

    ''' <summary>
    ''' Fills C_Mask8 and C_Mask9 just before a rolling entry is saved: a shooter already placed in
    ''' the first series keeps his squad and station, a new one takes the free place found now.
    ''' </summary>
    Private Sub cerco_pedana_squadra()
        ' Val gives 0 for an empty or non-numeric bib. That skips the lookup, and the shooter is
        ' treated as new.
        If Val(Label34.Text) > 0 Then
            Dim posto() As DataRow = ds_squadre.Select("gara=" & vg_gara_sel & " AND serie='" & serie_iniziale & "' AND pettorale=" & Val(Label34.Text))
            If posto.Length > 0 Then
                ' Only the first row found is used. A shooter already in serie_iniziale keeps that
                ' squad and station instead of taking a second place.
                C_Mask8.MaskedTextBox1.Text = posto(0)("squadra")
                C_Mask9.MaskedTextBox1.Text = posto(0)("pedana")
                Exit Sub
            End If
        End If
        Dim squadra As Integer
        Dim pedana As String = ""
        posto_libero_scorrere(squadra, pedana)
        C_Mask8.MaskedTextBox1.Text = squadra
        C_Mask9.MaskedTextBox1.Text = pedana
    End Sub

    ''' <summary>
    ''' Adds the special team named in appo to the team list of the ranking shown (codice_class),
    ''' once, and shows the list again.
    ''' </summary>
    Private Sub inserisci_team_speciale()
        ' One command serves both steps. The count and the insert share the same three parameters,
        ' and only CommandText changes between them.
        Dim cmd As New SqlCeCommand("SELECT COUNT(*) FROM tab_gare_team_speciali WHERE gara = @gara AND cod_class = @cod_class AND descrizione = @descrizione", connessione_db)
        cmd.Parameters.AddWithValue("@gara", vg_gara_sel)
        cmd.Parameters.AddWithValue("@cod_class", codice_class)
        cmd.Parameters.AddWithValue("@descrizione", appo)
        Dim presenti As Integer = CInt(cmd.ExecuteScalar())
        ' A description already listed for this competition and ranking adds nothing, so repeated
        ' calls keep a single row.
        If presenti = 0 Then
            cmd.CommandText = "INSERT INTO tab_gare_team_speciali (gara, cod_class, descrizione) VALUES (@gara, @cod_class, @descrizione)"
            cmd.ExecuteNonQuery()
        End If
        cmd.Dispose()
        If vg_tipo_team = 0 And dt_class_team IsNot Nothing Then aggiorno_team_nazionali()
    End Sub

    ''' <summary>
    ''' Each lock picture passes the value shown in its matching label (Label5 to Label8) and its
    ''' position 1 to 4 to apro_chiudo_lucchetto. CInt raises an error if that label holds no
    ''' number.
    ''' </summary>
    Private Sub PictureBox2_Click(sender As Object, e As EventArgs) Handles PictureBox2.Click
        apro_chiudo_lucchetto(CInt(Label5.Text), 1)
    End Sub

    Private Sub PictureBox3_Click(sender As Object, e As EventArgs) Handles PictureBox3.Click
        apro_chiudo_lucchetto(CInt(Label6.Text), 2)
    End Sub

    Private Sub PictureBox4_Click(sender As Object, e As EventArgs) Handles PictureBox4.Click
        apro_chiudo_lucchetto(CInt(Label7.Text), 3)
    End Sub

    Private Sub PictureBox5_Click(sender As Object, e As EventArgs) Handles PictureBox5.Click
        apro_chiudo_lucchetto(CInt(Label8.Text), 4)
    End Sub

    ''' <summary>
    ''' Deletes the registration selected in the list, as the Del key on the list does.
    ''' </summary>
    Private Sub Button7_Click(sender As Object, e As EventArgs) Handles Button7.Click
        ' With no current row there is nothing to delete, so the click does nothing.
        If DataGridView1.CurrentRow Is Nothing Then Exit Sub
        ' The Del handler is called directly with a made-up Delete key event, so deletion follows
        ' the same path as the keyboard.
        DataGridView1_KeyUp(DataGridView1, New KeyEventArgs(Keys.Delete))
    End Sub

    ''' <summary>
    ''' Prints the receipt of the shooter loaded in the form: bib, entry fee and reinstatement go to
    ''' ReportViewer, whose "ricevuta_iscrizione" report is ReportViewer.stampa_ricevuta.
    ''' </summary>
    Private Sub Button9_Click(sender As Object, e As EventArgs) Handles Button9.Click
        ' With Label34 empty there is no bib to print a receipt for.
        If Label34.Text = "" Then Exit Sub
        Dim rp As New ReportViewer("ricevuta_iscrizione", 0, Label34.Text, C_Mask1.MaskedTextBox1.Text, reintegro_CMASK7, "", "", "", "", "", Nothing, Nothing, 0, False)
        rp.ShowDialog()
    End Sub

    ''' <summary>
    ''' Team entry (international competitions): fees and receipt per team.
    ''' </summary>
    Private Sub Button12_Click(sender As Object, e As EventArgs) Handles Button12.Click
        Dim team As New F_G_Tiratori_Fitasc_Team()
        team.ShowDialog()
    End Sub

End Class
