' Drives the shooter entry form's criteria pickers, special-team choice and blank new-entry state.
' The shared flag vista_criteri routes each grid double-click: with 0 or 1 the picked code goes
' into a slot of the criterio_tiratore array and team membership is refreshed, and with any other
' value the pick becomes a manual squad choice on the entry panel. vg_flag_vis decides which array
' slot each grid feeds. It also decides whether membership is checked with
' verifico_appartenenza_team or rebuilt from the nation in slot 3 with aggiorna_team_internaz.
' Deleting a special team clears it from the database and from the in-memory ds_tiratori and
' ds_squadre tables, pulisci_nuova_iscrizione resets the entry, and aggiorno_pettorale proposes a
' bib number.
Imports System.IO
Imports Resources.Master.Resources

Partial Public Class F_G_Tiratori_Fitasc
    Inherits System.Windows.Forms.Form

    'ARRIVO SEMPRE: 0 = CRITERI PICCOLI, 1 = CRITERI NORMALI, 2 = SOLO ISCRIZIONE, 9 = NUOVA REISCRIZIONE DA DC_SQUADRE
    'ARRIVO SEMPRE: 0 = ESCI, 1 = NUOVA REISCRIZIONE
    Dim nuovo_pettorale As Integer
    ''' <summary>
    ''' Squad selection mode: set to 1 when the reset runs for vg_tipo_gara 2, and to 2 when a squad
    ''' row is picked by hand from one of the grids.
    ''' </summary>
    Dim pos_scorrere_no_auto_man As Integer
    ''' <summary>
    ''' Both of these are set back to 0 by pulisci_nuova_iscrizione; nothing else in this file
    ''' writes them.
    ''' </summary>
    Dim val_n_reiscrizione As Integer
    Dim val_pett_n_reiscrizione As Integer

    ''' <summary>
    ''' Controls wired to events for this part of the form; the C_Mask fields are reached through
    ''' their inner MaskedTextBox1.
    ''' </summary>
    Friend WithEvents Label41 As System.Windows.Forms.Label
    Friend WithEvents C_Mask9 As Multi_Pull.C_Mask
    Friend WithEvents C_Mask8 As Multi_Pull.C_Mask
    Friend WithEvents C_Mask10 As Multi_Pull.C_Mask
    Friend WithEvents PictureBox6 As System.Windows.Forms.PictureBox
    Friend WithEvents RectangleShape1 As Microsoft.VisualBasic.PowerPacks.RectangleShape
    Friend WithEvents PictureBox8 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox7 As System.Windows.Forms.PictureBox
    Friend WithEvents Label50 As System.Windows.Forms.Label
    Friend WithEvents Label45 As System.Windows.Forms.Label
    Friend WithEvents TextBox3 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox5 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox6 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox7 As System.Windows.Forms.TextBox

    ''' <summary>
    ''' Clicking the label clears the criterion it shows; nothing happens until the first text box
    ''' holds a value.
    ''' </summary>
    Private Sub Label7_Click(sender As System.Object, e As System.EventArgs) Handles Label7.Click

        If TextBox1.Text = "" Then
            Exit Sub
        End If

        ' Only the two criteria views react; in the entry-only view the click is ignored.
        Select Case vista_criteri

            Case 0, 1

                Label7.Text = ""

                ' In the small view, modes 3 and 13 keep the nation in slot 3 and hide its flag
                ' picture; other modes keep this criterion in slot 4, and the normal view keeps it
                ' in slot 7.
                If vista_criteri = 0 Then
                    If vg_flag_vis = 3 Or vg_flag_vis = 13 Then
                        criterio_tiratore(3) = ""
                        PictureBox1.Visible = False
                    Else
                        criterio_tiratore(4) = ""
                    End If

                Else
                    criterio_tiratore(7) = ""
                End If

                'trova team 
                If vg_flag_vis = 0 Or vg_flag_vis = 10 Or vg_flag_vis = 1 Or vg_flag_vis = 11 Or vg_flag_vis = 2 Or vg_flag_vis = 12 Then
                    flag_inserisci_team = verifico_appartenenza_team(codice_class, criterio_tiratore(1), criterio_tiratore(2), criterio_tiratore(3), criterio_tiratore(4), criterio_tiratore(5), criterio_tiratore(6), criterio_tiratore(7), criterio_tiratore(8))
                    If flag_inserisci_team = 0 Then
                        Label10.Text = ""
                    End If
                Else
                    ' Other modes rebuild the international team from the nation in slot 3, so the
                    ' team chosen before is dropped.
                    aggiorna_team_internaz(criterio_tiratore(3), 1) 'passo cod_class = 3 nazione
                    Label10.Text = ""
                    team_speciale = ""
                End If

        End Select

    End Sub

    Private Sub Label8_Click(sender As System.Object, e As System.EventArgs) Handles Label8.Click

        If TextBox1.Text = "" Then
            Exit Sub
        End If

        Select Case vista_criteri

            Case 0, 1

                Label8.Text = ""

                ' Same slot layout as Label7 shifted by one: slot 4 for modes 3 and 13 in the
                ' small view, slot 5 otherwise, slot 8 in the normal view.
                If vista_criteri = 0 Then
                    If vg_flag_vis = 3 Or vg_flag_vis = 13 Then
                        criterio_tiratore(4) = ""
                    Else
                        criterio_tiratore(5) = ""
                    End If

                Else
                    criterio_tiratore(8) = ""
                End If

                'trova team 
                If vg_flag_vis = 0 Or vg_flag_vis = 10 Or vg_flag_vis = 1 Or vg_flag_vis = 11 Or vg_flag_vis = 2 Or vg_flag_vis = 12 Then
                    flag_inserisci_team = verifico_appartenenza_team(codice_class, criterio_tiratore(1), criterio_tiratore(2), criterio_tiratore(3), criterio_tiratore(4), criterio_tiratore(5), criterio_tiratore(6), criterio_tiratore(7), criterio_tiratore(8))
                    If flag_inserisci_team = 0 Then
                        Label10.Text = ""
                    End If
                End If

        End Select

    End Sub


    ''' <summary>
    ''' A double-click either stores the picked code as a criterion or, in the entry panel, takes
    ''' the squad shown in Label5 as a manual squad choice.
    ''' </summary>
    Private Sub DataGridView4_DoubleClick(sender As System.Object, e As System.EventArgs) Handles DataGridView4.DoubleClick

        Dim tmp As String

        ' Both an entered value in the first text box and a current row are needed, so a click on
        ' an empty grid does nothing.
        If TextBox1.Text = "" Or DataGridView4.CurrentRow Is Nothing Then
            Exit Sub
        End If

        Select Case vista_criteri

            Case 0, 1

                ' Column 0 holds the code that is stored and shown.
                tmp = DataGridView4.Item(0, DataGridView4.CurrentRow.Index).Value.ToString

                Label5.Text = tmp

                ' Slots 1 and 2 also drive the price list, so choosing them refreshes it with the
                ' bib number shown in Label34, read with Val.
                If vista_criteri = 0 Then
                    criterio_tiratore(1) = tmp
                    aggiorno_listino_iscrizione(criterio_tiratore(1), criterio_tiratore(2), vista_iscrizione, Val(Label34.Text))
                Else
                    ' In the normal view modes 3 and 13 store this grid in slot 5, all other modes
                    ' in slot 3.
                    If vg_flag_vis = 3 Or vg_flag_vis = 13 Then
                        criterio_tiratore(5) = tmp
                    Else
                        criterio_tiratore(3) = tmp
                    End If
                End If

                'trova team 
                If vg_flag_vis = 0 Or vg_flag_vis = 10 Or vg_flag_vis = 1 Or vg_flag_vis = 11 Or vg_flag_vis = 2 Or vg_flag_vis = 12 Then
                    flag_inserisci_team = verifico_appartenenza_team(codice_class, criterio_tiratore(1), criterio_tiratore(2), criterio_tiratore(3), criterio_tiratore(4), criterio_tiratore(5), criterio_tiratore(6), criterio_tiratore(7), criterio_tiratore(8))
                    If flag_inserisci_team = 0 Then
                        Label10.Text = ""
                    End If
                End If

            Case Else

                'picturebox lucchetto
                If picturebox_lucchetto(1) = 1 Then
                    Dim MsgBox_ok1 = New U_MsgBox_ok(stringhe.epmenu_msginformazione, 1, stringhe.F_G_Tiratori_msg18, "")
                    MsgBox_ok1.ShowDialog()
                    Exit Sub
                End If

                Dim nazione As String
                ' The nation column sits one place further right in modes 3 and 13.
                If vg_flag_vis = 3 Or vg_flag_vis = 13 Then
                    nazione = DataGridView4.Item(3, DataGridView4.CurrentRow.Index).Value.ToString
                Else
                    nazione = DataGridView4.Item(2, DataGridView4.CurrentRow.Index).Value.ToString
                End If


                ' Only rows whose nation column reads "---" can be taken by hand; any other row
                ' shows a message and the pick stops.
                If nazione = "---" Then

                    C_Mask8.MaskedTextBox1.Text = Label5.Text
                    ' The row position is stored one-based, so the third row of the grid gives 3.
                    C_Mask9.MaskedTextBox1.Text = DataGridView4.CurrentRow.Index + 1
                    ' Marks the squad as chosen by hand and hides the controls used by the other
                    ' selection mode.
                    pos_scorrere_no_auto_man = 2

                    C_Mask8.MaskedTextBox1.Visible = True
                    C_Mask9.MaskedTextBox1.Visible = True

                    Label45.Visible = False
                    Label50.Visible = False

                    PictureBox7.Visible = False
                    PictureBox8.Visible = False
                Else
                    Dim MsgBox_ok1 = New U_MsgBox_ok(stringhe.epmenu_msginformazione, 1, stringhe.F_G_FormaSquadre_msg9, "")
                    MsgBox_ok1.ShowDialog()
                    Exit Sub
                End If

        End Select

    End Sub

    ''' <summary>
    ''' Same flow as the DataGridView4 handler: Label6 shows the code, slot 2 takes it in the small
    ''' view and slot 6 in the normal view, and lock index 2 applies.
    ''' </summary>
    Private Sub DataGridView5_DoubleClick(sender As System.Object, e As System.EventArgs) Handles DataGridView5.DoubleClick

        Dim tmp As String

        If TextBox1.Text = "" Or DataGridView5.CurrentRow Is Nothing Then
            Exit Sub
        End If

        Select Case vista_criteri

            Case 0, 1

                tmp = DataGridView5.Item(0, DataGridView5.CurrentRow.Index).Value.ToString

                Label6.Text = tmp

                If vista_criteri = 0 Then
                    criterio_tiratore(2) = tmp
                    ' Slot 2 changes the price list too, so it is refreshed as for slot 1.
                    aggiorno_listino_iscrizione(criterio_tiratore(1), criterio_tiratore(2), vista_iscrizione, Val(Label34.Text))
                Else
                    criterio_tiratore(6) = tmp
                End If

                'trova team 
                If vg_flag_vis = 0 Or vg_flag_vis = 10 Or vg_flag_vis = 1 Or vg_flag_vis = 11 Or vg_flag_vis = 2 Or vg_flag_vis = 12 Then
                    flag_inserisci_team = verifico_appartenenza_team(codice_class, criterio_tiratore(1), criterio_tiratore(2), criterio_tiratore(3), criterio_tiratore(4), criterio_tiratore(5), criterio_tiratore(6), criterio_tiratore(7), criterio_tiratore(8))
                    If flag_inserisci_team = 0 Then
                        Label10.Text = ""
                    End If
                End If

            Case Else 'pannello iscrizione

                'picturebox lucchetto
                If picturebox_lucchetto(2) = 1 Then
                    Dim MsgBox_ok1 = New U_MsgBox_ok(stringhe.epmenu_msginformazione, 1, stringhe.F_G_Tiratori_msg18, "")
                    MsgBox_ok1.ShowDialog()
                    Exit Sub
                End If

                Dim nazione As String
                If vg_flag_vis = 3 Or vg_flag_vis = 13 Then
                    nazione = DataGridView5.Item(3, DataGridView5.CurrentRow.Index).Value.ToString
                Else
                    nazione = DataGridView5.Item(2, DataGridView5.CurrentRow.Index).Value.ToString
                End If


                If nazione = "---" Then

                    ' The squad text comes from Label6, which this grid fills in the criteria
                    ' views.
                    C_Mask8.MaskedTextBox1.Text = Label6.Text
                    C_Mask9.MaskedTextBox1.Text = DataGridView5.CurrentRow.Index + 1
                    pos_scorrere_no_auto_man = 2

                    C_Mask8.MaskedTextBox1.Visible = True
                    C_Mask9.MaskedTextBox1.Visible = True

                    Label45.Visible = False
                    Label50.Visible = False

                    PictureBox7.Visible = False
                    PictureBox8.Visible = False
                Else
                    Dim MsgBox_ok1 = New U_MsgBox_ok(stringhe.epmenu_msginformazione, 1, stringhe.F_G_FormaSquadre_msg9, "")
                    MsgBox_ok1.ShowDialog()
                    Exit Sub
                End If

        End Select


    End Sub

    ''' <summary>
    ''' Same flow as the other criteria grids, feeding Label7; in the small view for modes 3 and 13
    ''' it sets the nation and updates the flag picture.
    ''' </summary>
    Private Sub DataGridView6_DoubleClick(sender As System.Object, e As System.EventArgs) Handles DataGridView6.DoubleClick

        Dim tmp As String

        If TextBox1.Text = "" Or DataGridView6.CurrentRow Is Nothing Then
            Exit Sub
        End If

        Select Case vista_criteri


            Case 0, 1

                tmp = DataGridView6.Item(0, DataGridView6.CurrentRow.Index).Value.ToString

                Label7.Text = tmp

                ' Slot mapping matches Label7_Click, so clicking the label later clears the same
                ' slot this pick filled.
                If vista_criteri = 0 Then
                    If vg_flag_vis = 3 Or vg_flag_vis = 13 Then
                        criterio_tiratore(3) = tmp
                        ' vedi_faccia is called only after a nation is picked in the small view
                        ' for modes 3 and 13.
                        vedi_faccia()
                    Else
                        criterio_tiratore(4) = tmp
                    End If
                Else
                    criterio_tiratore(7) = tmp
                End If

                'trova team 
                If vg_flag_vis = 0 Or vg_flag_vis = 10 Or vg_flag_vis = 1 Or vg_flag_vis = 11 Or vg_flag_vis = 2 Or vg_flag_vis = 12 Then
                    flag_inserisci_team = verifico_appartenenza_team(codice_class, criterio_tiratore(1), criterio_tiratore(2), criterio_tiratore(3), criterio_tiratore(4), criterio_tiratore(5), criterio_tiratore(6), criterio_tiratore(7), criterio_tiratore(8))
                    If flag_inserisci_team = 0 Then
                        Label10.Text = ""
                    End If
                End If

                ' The flag image is loaded from the Flags folder under the application base
                ' directory, named after the code, e.g. code ITA loads ITA.jpg; a missing file
                ' falls back to blank.jpg.
                If vista_criteri = 0 And (vg_flag_vis = 3 Or vg_flag_vis = 13) Then
                    If File.Exists(Path.Combine(AppDomain.CurrentDomain.BaseDirectory + "/Flags/", tmp & ".jpg")) Then
                        Generiche_Tutte.sostituisco_immagine(PictureBox1, Image.FromFile(Path.Combine(AppDomain.CurrentDomain.BaseDirectory + "/Flags/", tmp & ".jpg")))
                    Else
                        Generiche_Tutte.sostituisco_immagine(PictureBox1, Image.FromFile(Path.Combine(AppDomain.CurrentDomain.BaseDirectory + "/Flags/", "blank.jpg")))
                    End If
                End If

            Case Else

                'picturebox lucchetto
                If picturebox_lucchetto(3) = 1 Then
                    Dim MsgBox_ok1 = New U_MsgBox_ok(stringhe.epmenu_msginformazione, 1, stringhe.F_G_Tiratori_msg18, "")
                    MsgBox_ok1.ShowDialog()
                    Exit Sub
                End If

                Dim nazione As String
                If vg_flag_vis = 3 Or vg_flag_vis = 13 Then
                    nazione = DataGridView6.Item(3, DataGridView6.CurrentRow.Index).Value.ToString
                Else
                    nazione = DataGridView6.Item(2, DataGridView6.CurrentRow.Index).Value.ToString
                End If


                If nazione = "---" Then

                    C_Mask8.MaskedTextBox1.Text = Label7.Text
                    C_Mask9.MaskedTextBox1.Text = DataGridView6.CurrentRow.Index + 1
                    pos_scorrere_no_auto_man = 2

                    C_Mask8.MaskedTextBox1.Visible = True
                    C_Mask9.MaskedTextBox1.Visible = True

                    Label45.Visible = False
                    Label50.Visible = False

                    PictureBox7.Visible = False
                    PictureBox8.Visible = False
                Else
                    Dim MsgBox_ok1 = New U_MsgBox_ok(stringhe.epmenu_msginformazione, 1, stringhe.F_G_FormaSquadre_msg9, "")
                    MsgBox_ok1.ShowDialog()
                    Exit Sub
                End If

        End Select

    End Sub

    ''' <summary>
    ''' Same flow again for Label8, with slot mapping matching Label8_Click and lock index 4.
    ''' </summary>
    Private Sub DataGridView7_DoubleClick(sender As System.Object, e As System.EventArgs) Handles DataGridView7.DoubleClick

        Dim tmp As String

        If TextBox1.Text = "" Or DataGridView7.CurrentRow Is Nothing Then
            Exit Sub
        End If

        Select Case vista_criteri

            Case 0, 1

                tmp = DataGridView7.Item(0, DataGridView7.CurrentRow.Index).Value.ToString

                Label8.Text = tmp

                ' Small view: slot 4 in modes 3 and 13, slot 5 otherwise; normal view: slot 8.
                If vista_criteri = 0 Then
                    If vg_flag_vis = 3 Or vg_flag_vis = 13 Then
                        criterio_tiratore(4) = tmp
                    Else
                        criterio_tiratore(5) = tmp
                    End If
                Else
                    criterio_tiratore(8) = tmp
                End If

                'trova team 
                If vg_flag_vis = 0 Or vg_flag_vis = 10 Or vg_flag_vis = 1 Or vg_flag_vis = 11 Or vg_flag_vis = 2 Or vg_flag_vis = 12 Then
                    flag_inserisci_team = verifico_appartenenza_team(codice_class, criterio_tiratore(1), criterio_tiratore(2), criterio_tiratore(3), criterio_tiratore(4), criterio_tiratore(5), criterio_tiratore(6), criterio_tiratore(7), criterio_tiratore(8))
                    If flag_inserisci_team = 0 Then
                        Label10.Text = ""
                    End If
                End If

            Case Else

                'picturebox lucchetto
                If picturebox_lucchetto(4) = 1 Then
                    Dim MsgBox_ok1 = New U_MsgBox_ok(stringhe.epmenu_msginformazione, 1, stringhe.F_G_Tiratori_msg18, "")
                    MsgBox_ok1.ShowDialog()
                    Exit Sub
                End If

                Dim nazione As String
                If vg_flag_vis = 3 Or vg_flag_vis = 13 Then
                    nazione = DataGridView7.Item(3, DataGridView7.CurrentRow.Index).Value.ToString
                Else
                    nazione = DataGridView7.Item(2, DataGridView7.CurrentRow.Index).Value.ToString
                End If


                If nazione = "---" Then

                    C_Mask8.MaskedTextBox1.Text = Label8.Text
                    C_Mask9.MaskedTextBox1.Text = DataGridView7.CurrentRow.Index + 1
                    pos_scorrere_no_auto_man = 2

                    C_Mask8.MaskedTextBox1.Visible = True
                    C_Mask9.MaskedTextBox1.Visible = True

                    Label45.Visible = False
                    Label50.Visible = False

                    PictureBox7.Visible = False
                    PictureBox8.Visible = False
                Else
                    Dim MsgBox_ok1 = New U_MsgBox_ok(stringhe.epmenu_msginformazione, 1, stringhe.F_G_FormaSquadre_msg9, "")
                    MsgBox_ok1.ShowDialog()
                    Exit Sub
                End If

        End Select

    End Sub

    ''' <summary>
    ''' Clearing the team label drops the special team and rebuilds the international team from the
    ''' nation in slot 3.
    ''' </summary>
    Private Sub Label10_Click(sender As System.Object, e As System.EventArgs) Handles Label10.Click
        Label10.Text = ""
        team_speciale = ""
        aggiorna_team_internaz(criterio_tiratore(3), 1)
    End Sub


    ''' <summary>
    ''' Picks a special team from the team grid; the rules depend on whether the mode checks
    ''' membership or builds international teams.
    ''' </summary>
    Private Sub DataGridView3_DoubleClick(sender As System.Object, e As System.EventArgs) Handles DataGridView3.DoubleClick

        Dim tmp_team_speciale As String

        ' In the membership-checking modes a team can only be taken when the last check left
        ' flag_inserisci_team nonzero; otherwise the team is cleared and a message shown.
        If vg_flag_vis = 0 Or vg_flag_vis = 10 Or vg_flag_vis = 1 Or vg_flag_vis = 11 Or vg_flag_vis = 2 Or vg_flag_vis = 12 Then

            If flag_inserisci_team = 0 Then
                Label10.Text = ""
                team_speciale = ""
                MsgBox(stringhe.F_G_Tiratori_msg1, MsgBoxStyle.Information, "Multi-Pull")
                Exit Sub
            Else
                If DataGridView3.CurrentRow Is Nothing Then
                    Exit Sub
                End If
                tmp_team_speciale = DataGridView3.Item(0, DataGridView3.CurrentRow.Index).Value.ToString
                ' The full name goes to label10_abbrev for display, while team_speciale keeps the
                ' full name.
                label10_abbrev(tmp_team_speciale)
                team_speciale = tmp_team_speciale
            End If

        Else

            If DataGridView3.CurrentRow Is Nothing Then
                Exit Sub
            End If
            tmp_team_speciale = DataGridView3.Item(0, DataGridView3.CurrentRow.Index).Value.ToString
            label10_abbrev(tmp_team_speciale)
            team_speciale = tmp_team_speciale

            ' In the international modes the count n_team_internaz is set to 1 before the team is
            ' rebuilt from the nation in slot 3.
            n_team_internaz = 1
            aggiorna_team_internaz(criterio_tiratore(3), 1) 'passo cod_class = 3 nazione

        End If

    End Sub

    ''' <summary>
    ''' Pressing Delete on a team row removes that special team for the selected race and unlinks it
    ''' from every shooter and squad that used it.
    ''' </summary>
    Private Sub DataGridView3_KeyUp(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles DataGridView3.KeyUp

        Dim nome_team As String
        Dim ds_ow_team As DataTable
        Dim rows() As DataRow
        Dim j As Integer
        Dim ds_squadre_del_team As DataTable

        ' Deletion is allowed only when vg_tipo_team is 0.
        If e.KeyCode = Keys.Delete And vg_tipo_team = 0 Then
            If DataGridView3.CurrentRow Is Nothing Then
                Exit Sub
            End If

            nome_team = DataGridView3.Item(0, DataGridView3.CurrentRow.Index).Value.ToString
            ' Doubling apostrophes keeps names such as O'Brien valid inside the quoted SQL and
            ' DataTable filter strings.
            Dim nome_team_sql As String = nome_team.Replace("'", "''")

            Dim MsgBox_sino2 = New U_MsgBox_sino(stringhe.epmenu_msgrichiesta, 3, stringhe.F_G_Tiratori_msg17 & " " & nome_team & "?", stringhe.epmenu_msgprocedere, stringhe.DC_Squadre_msg5, stringhe.DC_Squadre_msg4)
            MsgBox_sino2.ShowDialog()

            Me.Refresh()

            ' A value of 1 in appo_num after the dialog closes stops here, before anything is
            ' deleted.
            If appo_num = 1 Then
                Exit Sub
            End If

            'cancello team dentro DataGridView3
            Dim parametri_operate As New parametri_operate_db
            parametri_operate.query_operate = "DELETE FROM tab_gare_team_speciali WHERE descrizione ='" & nome_team_sql & "' AND gara=" & vg_gara_sel
            operate_db_multi(parametri_operate)

            'cancello team dentro DataGridView3
            ds_ow_team = GetTable("SELECT DISTINCT descrizione FROM tab_gare_team_speciali WHERE gara= " & vg_gara_sel & " AND cod_class=" & codice_class & " ORDER BY descrizione ASC")
            DataGridView3.DataSource = ds_ow_team

            'cerco tiratore con quel team
            Dim parametri_operate2 As New parametri_operate_db
            ' Every shooter of the race is read and compared with the unescaped name in memory;
            ' each match gets its own UPDATE keyed by race and bib.
            Dim ds_tiratori_an = GetTable("SELECT * FROM tab_tiratori WHERE gara=" & vg_gara_sel)
            If ds_tiratori_an.Rows.Count > 0 Then
                For i = 0 To ds_tiratori_an.Rows.Count - 1
                    If ds_tiratori_an.Rows(i).Item("team_speciale") = nome_team Then

                        'cancello team speciale
                        parametri_operate2.query_operate = "UPDATE tab_tiratori SET team_speciale=" & "''" & " WHERE gara=" & vg_gara_sel & " AND pettorale=" & ds_tiratori_an.Rows(i).Item("pettorale")
                        operate_db_multi(parametri_operate2)
                    End If
                Next
            End If

            'cancellazione team cancellato su ds_tiratori
            rows = ds_tiratori.Select("gara=" & vg_gara_sel & " AND team_speciale='" & nome_team_sql & "'")
            If rows.Length > 0 Then
                For j = 0 To rows.Length - 1
                    rows(j).Item("team_speciale") = ""
                    ds_tiratori.AcceptChanges()
                Next
            End If

            'cancello team cancellato su ds_squadre
            Dim rows_del As DataRow() = ds_squadre.Select("gara=" & vg_gara_sel & " AND team='" & nome_team_sql & "'")
            If rows_del.Length > 0 Then
                For Each Currentrow In rows_del
                    Currentrow.Item("team") = ""
                    ds_squadre.AcceptChanges()
                Next
            End If


            'cancellazione team cancellato su tb_squadre
            ds_squadre_del_team = GetTable("SELECT * FROM tab_squadre WHERE gara=" & vg_gara_sel)
            If ds_squadre_del_team.Rows.Count > 0 Then
                For j = 0 To ds_squadre_del_team.Rows.Count - 1
                    If ds_squadre_del_team.Rows(j).Item("team") = nome_team Then

                        'cancello team speciale
                        parametri_operate2.query_operate = "UPDATE tab_squadre SET team=" & "''" & " WHERE gara=" & vg_gara_sel & " AND squadra=" & ds_squadre_del_team.Rows(j).Item("squadra") & " AND serie='" & ds_squadre_del_team.Rows(j).Item("serie").ToString.Replace("'", "''") & "'" & " AND pedana=" & ds_squadre_del_team.Rows(j).Item("pedana")
                        operate_db_multi(parametri_operate2)
                    End If
                Next
            End If

        End If

    End Sub

    ''' <summary>
    ''' The button starts a fresh entry by resetting the form.
    ''' </summary>
    Private Sub Button5_Click(sender As System.Object, e As System.EventArgs) Handles Button5.Click
        pulisci_nuova_iscrizione()
    End Sub

    ''' <summary>
    ''' Puts the entry panel back to its blank state and sets the defaults that depend on mode and
    ''' race type.
    ''' </summary>
    Private Sub pulisci_nuova_iscrizione()

        'stato base per il pannello criteri
        Dim i As Integer

        TextBox1.Text = ""
        TextBox2.Text = ""
        TextBox3.Text = ""

        TextBox5.Text = ""
        TextBox6.Text = ""
        TextBox7.Text = ""

        ' Numeric fields restart from 0 rather than empty.
        TextBox4.Text = "0"

        C_Mask4.MaskedTextBox1.Text = ""
        C_Mask5.MaskedTextBox1.Text = ""
        C_Mask6.MaskedTextBox1.Text = ""
        C_Mask10.MaskedTextBox1.Text = 0

        C_Mask1.MaskedTextBox1.Text = ""
        C_Mask2.MaskedTextBox1.Text = ""
        C_Mask3.MaskedTextBox1.Text = ""

        ' An empty bib label makes Val return 0 in the price list call below.
        Label34.Text = ""

        vista_iscrizione = 0

        ' The entry-only view keeps its criteria labels, so they survive the reset.
        If vista_criteri <> 2 Then
            Label5.Text = ""
            Label6.Text = ""
            Label7.Text = ""
            Label8.Text = ""
        End If

        Label10.Text = ""
        team_speciale = ""
        Label41.Text = ""

        ' All eight criteria slots are emptied; index 0 is not touched here.
        For i = 1 To 8
            criterio_tiratore(i) = ""
        Next i

        CheckBox2.Checked = False
        CheckBox2.Enabled = False
        Button6.Enabled = True

        PictureBox1.Visible = False
        PictureBox6.Visible = False
        RectangleShape1.Visible = False

        ' Modes 3 and 13 show TextBox3 and its label with one button set, while the other modes
        ' show a different button set.
        If vg_flag_vis = 3 Or vg_flag_vis = 13 Then
            Label40.Visible = True
            TextBox3.Visible = True
            Button13.Visible = False
            Button12.Visible = True
            Button14.Visible = False
            Button15.Visible = False
            Label39.Visible = False
        Else
            Label40.Visible = False
            TextBox3.Visible = False
            Button13.Visible = True
            Button12.Visible = False
            Button14.Visible = True
            Button15.Visible = True
            Label39.Visible = True
            Label44.Visible = False
        End If

        'riempimento lista
        aggiorno_listino_iscrizione(criterio_tiratore(1), criterio_tiratore(2), vista_iscrizione, Val(Label34.Text))

        'CRITERI NAZIONE
        criterio_tiratore(3) = vg_club_nazione
        ' The nation is shown, with its flag, only where a grid feeds slot 3: Label7 in the small
        ' view for modes 3 and 13, Label5 in the normal view for the other modes.
        If (vista_criteri = 0 And (vg_flag_vis = 3 Or vg_flag_vis = 13)) Or (vista_criteri = 1 And (vg_flag_vis <> 3 And vg_flag_vis <> 13)) Then
            If vista_criteri = 0 And (vg_flag_vis = 3 Or vg_flag_vis = 13) Then
                Label7.Text = vg_club_nazione
            Else
                Label5.Text = vg_club_nazione
            End If

            PictureBox1.Visible = True
            If File.Exists(Path.Combine(AppDomain.CurrentDomain.BaseDirectory + "/Flags/", vg_club_nazione & ".jpg")) Then
                Generiche_Tutte.sostituisco_immagine(PictureBox1, Image.FromFile(Path.Combine(AppDomain.CurrentDomain.BaseDirectory + "/Flags/", vg_club_nazione & ".jpg")))
            Else
                Generiche_Tutte.sostituisco_immagine(PictureBox1, Image.FromFile(Path.Combine(AppDomain.CurrentDomain.BaseDirectory + "/Flags/", "blank.jpg")))
            End If

        End If


        ' Race type 2 shows the squad group and looks up a squad and stand automatically; other
        ' types hide every squad control, including the manual fields.
        If vg_tipo_gara = 2 Then

            GroupBox4.Visible = True
            Label2.Visible = True
            Label43.Visible = True
            Button4.Visible = True

            pos_scorrere_no_auto_man = 1

            trova_squadra_pedana()
        Else
            GroupBox4.Visible = False
            Label2.Visible = False
            Label43.Visible = False
            Button4.Visible = False
            C_Mask8.MaskedTextBox1.Visible = False
            C_Mask9.MaskedTextBox1.Visible = False
            Label45.Visible = False
            Label50.Visible = False
            PictureBox7.Visible = False
            PictureBox8.Visible = False
        End If


        ComboBox3.SelectedIndex = 0
        CheckBox1.Checked = False

        val_n_reiscrizione = 0
        val_pett_n_reiscrizione = 0

        ' Focus moves to the first text box only when it can take it, e.g. not while the form is
        ' hidden.
        If TextBox1.CanSelect = True Then
            TextBox1.Select()
        End If


    End Sub

    ''' <summary>
    ''' Finds the lowest free bib number in the selected race, or the next one after the count when
    ''' numbers 1 to count are all used.
    ''' </summary>
    Sub aggiorno_pettorale()

        Dim x As Integer
        Dim rows() As DataRow

        rows = ds_tiratori.Select("gara=" & vg_gara_sel)
        If rows.Length > 0 Then
            ' Starts from count plus one, so a fully packed range such as 1,2,3 gives 4.
            nuovo_pettorale = rows.Length + 1
            ' Only numbers 1 to the count need checking, since a gap must lie in that range if one
            ' exists; e.g. bibs 1,2,5 leave 3 free and give 3.
            For x = 1 To rows.Length
                Dim rowsa() As DataRow = ds_tiratori.Select("gara=" & vg_gara_sel & " AND pettorale=" & x)
                If rowsa.Length = 0 Then
                    nuovo_pettorale = x
                    Exit For

                End If
            Next x
        Else
            ' A race with no shooters starts at bib 1.
            nuovo_pettorale = 1
        End If

        Label34.Text = nuovo_pettorale

    End Sub


End Class
