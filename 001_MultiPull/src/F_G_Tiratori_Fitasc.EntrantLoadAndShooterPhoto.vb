' Loads a competitor picked in DataGridView1 into the entry form, deletes a competitor along with
' their linked rows, highlights the clicked row, and switches re-entry pricing on or off. A
' double-click reads the bib from column 3, finds that bib's row in ds_tiratori for vg_gara_sel,
' and fills the text boxes, the criterio_tiratore array, the team labels and the payments. It then
' calls coloro_DGV1 and vedi_faccia, which shows a photo found through the ISSF id. These methods
' share form-level state: criterio_tiratore, vista_iscrizione, team_speciale, n_team_internaz and
' Label34, which holds the loaded bib. Deletion removes rows from the database first and then from
' the matching in-memory DataTables.
Imports MultiPullObjectModelSpotLight.helpers
Partial Public Class F_G_Tiratori_Fitasc
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Bib of the last competitor loaded by a double-click; it is set only when a matching
    ''' ds_tiratori row is found.
    ''' </summary>
    Dim pettorale_tiratore As Integer

    Private Sub DataGridView1_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles DataGridView1.DoubleClick
        If DataGridView1.CurrentRow Is Nothing Then Exit Sub
        ' Column 3 holds the bib and column 1 holds the name as "SURNAME, First"; the cell value
        ' is converted implicitly to Integer.
        Dim num_pett As Integer = DataGridView1.Item(3, DataGridView1.CurrentRow.Index).Value
        Dim nome As String = DataGridView1.Item(1, DataGridView1.CurrentRow.Index).Value.ToString
        ' An empty name skips all loading, but coloro_DGV1 and vedi_faccia at the end still run.
        If nome <> "" Then
            ' Runs before any field is filled, so the conditional assignments below land on top of
            ' the cleared form.
            pulisci_nuova_iscrizione()
            CheckBox2.Enabled = True
            ' Example: "ROSSI, mario" gives "ROSSI" in TextBox1 and, after Trim and proper case,
            ' "Mario" in TextBox2; a name with no comma sets only TextBox1.
            Dim Appoggio As String() = nome.Split(",")
            TextBox1.Text = Appoggio(0).ToUpper
            If Appoggio.Count > 1 Then
                TextBox2.Text = StrConv(Appoggio(1).Trim, vbProperCase)
            End If
            ' Filters on competition and bib; only the first match is used below.
            Dim FoundRows() As DataRow = ds_tiratori.Select("gara=" & vg_gara_sel & " AND pettorale = " & num_pett)
            If FoundRows.Length > 0 Then
                Label34.Text = FoundRows(0)("pettorale")
                ' Only a value with exactly three "/" parts fills the masks, e.g. "05/03/1980"
                ' gives 05, 03 and 1980; any other shape leaves them as they were.
                Dim data_nascita As String() = FoundRows(0)("data_nascita").ToString.Split("/")
                If data_nascita.Count = 3 Then
                    C_Mask4.MaskedTextBox1.Text = data_nascita(0)
                    C_Mask5.MaskedTextBox1.Text = data_nascita(1)
                    C_Mask6.MaskedTextBox1.Text = data_nascita(2)
                End If
                ' Slots 1 to 8 come from cat, qua, naz, sp1, sp2, sp3, clu and yer; slot 3 also
                ' names the flag file here and the nationality used in vedi_faccia's CSV lookup.
                criterio_tiratore(1) = FoundRows(0)("cat")
                criterio_tiratore(2) = FoundRows(0)("qua")
                criterio_tiratore(3) = FoundRows(0)("naz")
                criterio_tiratore(4) = FoundRows(0)("sp1")
                criterio_tiratore(5) = FoundRows(0)("sp2")
                criterio_tiratore(6) = FoundRows(0)("sp3")
                criterio_tiratore(7) = FoundRows(0)("clu")
                criterio_tiratore(8) = FoundRows(0)("yer")
                ' With vista_criteri 0, labels 5 and 6 show slots 1 and 2; labels 7 and 8 show naz
                ' and sp1 with a flag when vg_flag_vis is 3 or 13, and sp1 and sp2 otherwise.
                If vista_criteri = 0 Then
                    Label5.Text = criterio_tiratore(1)
                    Label6.Text = criterio_tiratore(2)
                    If vg_flag_vis = 3 Or vg_flag_vis = 13 Then
                        Label7.Text = criterio_tiratore(3)
                        Label8.Text = criterio_tiratore(4)
                        PictureBox1.Visible = True
                        Dim FileExists As System.IO.FileInfo
                        ' The flag path is BaseDirectory plus "/Flags/" plus the nationality and
                        ' ".jpg", e.g. "ITA" gives Flags/ITA.jpg; the picture is hidden when the
                        ' file is absent.
                        FileExists = New System.IO.FileInfo(System.IO.Path.Combine(System.AppDomain.CurrentDomain.BaseDirectory & "/Flags/", criterio_tiratore(3) & ".jpg"))
                        If FileExists.Exists Then
                            Generiche_Tutte.sostituisco_immagine(PictureBox1, Image.FromFile(System.IO.Path.Combine(System.AppDomain.CurrentDomain.BaseDirectory & "/Flags/", criterio_tiratore(3) & ".jpg")))
                        Else
                            PictureBox1.Visible = False
                        End If
                    Else
                        Label7.Text = criterio_tiratore(4)
                        Label8.Text = criterio_tiratore(5)
                    End If
                End If
                ' With vista_criteri 1, labels 6 to 8 show slots 6 to 8, and Label5 shows sp2 or
                ' the nationality with its flag; for any other vista_criteri the criteria labels
                ' are not touched.
                If vista_criteri = 1 Then
                    If vg_flag_vis = 3 Or vg_flag_vis = 13 Then
                        Label5.Text = criterio_tiratore(5)
                        PictureBox1.Visible = False
                    Else
                        Label5.Text = criterio_tiratore(3)
                        PictureBox1.Visible = True
                        Dim FileExists As System.IO.FileInfo
                        FileExists = New System.IO.FileInfo(System.IO.Path.Combine(System.AppDomain.CurrentDomain.BaseDirectory & "/Flags/", criterio_tiratore(3) & ".jpg"))
                        If FileExists.Exists Then
                            Generiche_Tutte.sostituisco_immagine(PictureBox1, Image.FromFile(System.IO.Path.Combine(System.AppDomain.CurrentDomain.BaseDirectory & "/Flags/", criterio_tiratore(3) & ".jpg")))
                        Else
                            PictureBox1.Visible = False
                        End If
                    End If
                    Label6.Text = criterio_tiratore(6)
                    Label7.Text = criterio_tiratore(7)
                    Label8.Text = criterio_tiratore(8)
                End If
                TextBox4.Text = FoundRows(0)("tessera")
                ' The time slot is applied only when vg_tipo_gara is 1; a negative stored value
                ' falls back to index 0.
                If vg_tipo_gara = 1 Then
                    If FoundRows(0)("orario") >= 0 Then
                        ComboBox2.SelectedIndex = FoundRows(0)("orario")
                    Else
                        ComboBox2.SelectedIndex = 0
                    End If
                End If
                TextBox5.Text = FoundRows(0)("email")
                TextBox6.Text = FoundRows(0)("cellulare")
                If Not IsDBNull(FoundRows(0)("cod_fis")) Then TextBox7.Text = FoundRows(0)("cod_fis") Else TextBox7.Text = ""
                ' Re-entry state is reset for this bib before it is derived from n_iscrizione.
                vista_iscrizione = 0
                val_n_reiscrizione = 0
                val_pett_n_reiscrizione = num_pett
                ' Rows sharing a positive n_iscrizione form one entry group, and vista_iscrizione
                ' is the count of the other rows: e.g. three rows sharing the number give 2.
                If FoundRows(0)("n_iscrizione") > 0 Then
                    val_n_reiscrizione = FoundRows(0)("n_iscrizione")
                    Dim FoundRows1() As DataRow = ds_tiratori.Select("gara=" & vg_gara_sel & " AND n_iscrizione = " & FoundRows(0)("n_iscrizione"))
                    vista_iscrizione = FoundRows1.Length - 1
                End If
                ' When vg_tipo_team is 1, the team comes from the team column and n_team (null
                ' becomes 1), and Label39 is refreshed with controllo_label10 = 1.
                If vg_tipo_team = 1 Then
                    label10_abbrev(FoundRows(0)("team"))
                    team_speciale = FoundRows(0)("team")
                    If IsDBNull(FoundRows(0)("n_team")) Then
                        n_team_internaz = 1
                    Else
                        n_team_internaz = FoundRows(0)("n_team")
                    End If
                    aggiorna_team_internaz(FoundRows(0)("naz"), 1)
                Else
                    ' For vg_flag_vis 0, 1, 2, 10, 11 or 12, team_speciale is used and then
                    ' cleared when verifico_appartenenza_team returns 0 for the eight criteria;
                    ' any other value follows the same path as vg_tipo_team 1.
                    If vg_flag_vis = 0 Or vg_flag_vis = 10 Or vg_flag_vis = 1 Or vg_flag_vis = 11 Or vg_flag_vis = 2 Or vg_flag_vis = 12 Then
                        label10_abbrev(FoundRows(0)("team_speciale"))
                        team_speciale = FoundRows(0)("team_speciale")
                        flag_inserisci_team = Generiche_Tutte.verifico_appartenenza_team(codice_class, criterio_tiratore(1), criterio_tiratore(2), criterio_tiratore(3), criterio_tiratore(4), criterio_tiratore(5), criterio_tiratore(6), criterio_tiratore(7), criterio_tiratore(8))
                        If flag_inserisci_team = 0 Then
                            team_speciale = ""
                            Label10.Text = ""
                        End If
                    Else
                        label10_abbrev(FoundRows(0)("team"))
                        team_speciale = FoundRows(0)("team")
                        If IsDBNull(FoundRows(0)("n_team")) Then
                            n_team_internaz = 1
                        Else
                            n_team_internaz = FoundRows(0)("n_team")
                        End If
                        aggiorna_team_internaz(FoundRows(0)("naz"), 1)
                    End If
                End If
                pettorale_tiratore = FoundRows(0)("pettorale")
                ' The price list is recomputed from category, qualification, the vista_iscrizione
                ' just derived, and the bib now in Label34.
                aggiorno_listino_iscrizione(criterio_tiratore(1), criterio_tiratore(2), vista_iscrizione, Val(Label34.Text))

                ' Payment masks are overwritten only for non-null values; formatta_eco then runs
                ' on whatever they hold.
                If Not IsDBNull(FoundRows(0)("pagato_iscriz")) Then C_Mask1.MaskedTextBox1.Text = FoundRows(0)("pagato_iscriz")
                If Not IsDBNull(FoundRows(0)("pagato_cauzione")) Then C_Mask2.MaskedTextBox1.Text = FoundRows(0)("pagato_cauzione")
                If Not IsDBNull(FoundRows(0)("pagato_serviziocampo")) Then C_Mask3.MaskedTextBox1.Text = FoundRows(0)("pagato_serviziocampo")
                formatta_eco()
                ' The ISSF id is shown only for vg_flag_vis 3 or 13; an empty TextBox3 makes
                ' vedi_faccia search the CSV instead.
                If Not IsDBNull(FoundRows(0)("issf_id")) Then
                    If vg_flag_vis = 3 Or vg_flag_vis = 13 Then TextBox3.Text = FoundRows(0)("issf_id") Else TextBox3.Text = ""
                Else
                    TextBox3.Text = ""
                End If
                ' vg_flag_vis 10 or above reads bib_fed, lower values read bib, and null shows 0
                ' in both cases.
                If vg_flag_vis >= 10 Then
                    If Not IsDBNull(FoundRows(0)("bib_fed")) Then
                        C_Mask10.MaskedTextBox1.Text = FoundRows(0)("bib_fed")
                    Else
                        C_Mask10.MaskedTextBox1.Text = 0
                    End If
                Else
                    If Not IsDBNull(FoundRows(0)("bib")) Then
                        C_Mask10.MaskedTextBox1.Text = FoundRows(0)("bib")
                    Else
                        C_Mask10.MaskedTextBox1.Text = 0
                    End If
                End If
                If Not IsDBNull(FoundRows(0)("n_iscrizione_fitasc")) Then Label41.Text = FoundRows(0)("n_iscrizione_fitasc")

                ' For vg_tipo_gara 2, squad and pedana come from the ds_squadre row of this bib in
                ' serie_iniziale.
                If vg_tipo_gara = 2 Then
                    Dim FoundRow2() As DataRow = ds_squadre.Select("gara=" & vg_gara_sel & " AND pettorale=" & FoundRows(0)("pettorale") & " AND serie='" & serie_iniziale & "'")
                    If FoundRow2.Length > 0 Then
                        C_Mask8.MaskedTextBox1.Text = FoundRow2(0)("squadra")
                        C_Mask9.MaskedTextBox1.Text = FoundRow2(0)("pedana")
                    End If
                End If
                ' Preset to 0 so that a null ingara also ends at index 0.
                ComboBox3.SelectedIndex = 0
                If Not IsDBNull(FoundRows(0)("ingara")) Then
                    If FoundRows(0)("ingara") >= 0 Then
                        ComboBox3.SelectedIndex = FoundRows(0)("ingara")
                    Else
                        ComboBox3.SelectedIndex = 0
                    End If
                End If
                ' Only ever checks the box; a zero or null socio_campo leaves it as it was.
                If Not IsDBNull(FoundRows(0)("socio_campo")) Then
                    If FoundRows(0)("socio_campo") > 0 Then
                        CheckBox1.Checked = True
                    End If
                End If
            End If
        End If
        coloro_DGV1()
        vedi_faccia()
    End Sub
    ''' <summary>
    ''' Does nothing unless vg_live_on_off is positive. With TextBox3 empty or "---", it finds the
    ''' competitor in Miscellaneus/ISSF_ID.csv by surname, first name and nationality slot 3. On a
    ''' match it shows the photo for that id, fills TextBox3 only for vg_flag_vis 3 or 13, and
    ''' overwrites the birth date from BIRTHDAY. Otherwise it loads the photo straight from
    ''' TextBox3.
    ''' </summary>
    Private Sub vedi_faccia()
        If vg_live_on_off > 0 Then
            Me.Cursor = Cursors.WaitCursor
            If TextBox3.Text = "" Or TextBox3.Text = "---" Then
                If System.IO.File.Exists(System.IO.Path.Combine(System.AppDomain.CurrentDomain.BaseDirectory & "/Miscellaneus/ISSF_ID.csv")) Then
                    Dim dt As DataTable = CsvUtil.GetTableFromCSV(System.IO.Path.Combine(System.AppDomain.CurrentDomain.BaseDirectory & "/Miscellaneus/ISSF_ID.csv"))
                    If dt.Rows.Count > 0 Then
                        ' Apostrophes become spaces so the quoted filter stays well-formed; O'NEIL
                        ' is therefore compared as "O NEIL".
                        Dim app As String = Replace(TextBox1.Text, "'", " ")
                        Dim app2 As String = Replace(TextBox2.Text, "'", " ")
                        Dim dr() As DataRow = dt.Select("FAMILY_NAM='" & app & "' AND FIRST_NAME='" & app2 & "' AND NAT='" & criterio_tiratore(3) & "'")
                        If dr.Length > 0 Then
                            ImageBitmapRetriever.ResizeImage(ImageBitmapRetriever.LoadPicture(dr(0)("issf_id")), PictureBox6, True)
                            PictureBox6.Visible = True
                            RectangleShape1.Visible = True
                            If vg_flag_vis = 3 Or vg_flag_vis = 13 Then
                                TextBox3.Text = dr(0)("issf_id")
                            End If
                            Dim nas() As String = Split(dr(0)("BIRTHDAY"), "/")
                            ' The CSV birth date needs at least three "/" parts; extra parts are
                            ' ignored.
                            If nas.Length > 2 Then
                                C_Mask4.MaskedTextBox1.Text = nas(0)
                                C_Mask5.MaskedTextBox1.Text = nas(1)
                                C_Mask6.MaskedTextBox1.Text = nas(2)
                            End If
                        Else
                            PictureBox6.Visible = False
                            RectangleShape1.Visible = False
                        End If
                    End If
                End If
            Else
                ImageBitmapRetriever.ResizeImage(ImageBitmapRetriever.LoadPicture(TextBox3.Text), PictureBox6, True)
                PictureBox6.Visible = True
                RectangleShape1.Visible = True
            End If
            Me.Cursor = Cursors.Arrow
        End If
    End Sub
    ''' <summary>
    ''' Hides Label39 and both buttons, then looks up the special criterion row for competition,
    ''' nationality and n_team_internaz. On a match it shows "n-descrizione", e.g. team 2 with
    ''' description "A" gives "2-A". controllo_label10 0 shows it unconditionally, 1 only when
    ''' Label10 is neither empty nor "---", and any other value never shows it.
    ''' </summary>
    Private Sub aggiorna_team_internaz(nazione As String, controllo_label10 As Integer)
        Label39.Visible = False
        Button14.Visible = False
        Button15.Visible = False
        ' Single quotes in the nationality are doubled, as SQL string literals require.
        Dim dt As DataTable = U_OpenDB.GetTable("SELECT * FROM tab_gare_criterio_speciale WHERE gara = " & vg_gara_sel & " AND criterio='" & Replace(nazione, "'", "''") & "' AND n_team=" & n_team_internaz)
        If dt.Rows.Count > 0 Then
            If controllo_label10 = 0 Or (controllo_label10 = 1 And (Label10.Text <> "" And Label10.Text <> "---")) Then
                Label39.Text = n_team_internaz & "-" & dt(0)("descrizione")
                Label39.Visible = True
                Button14.Visible = True
                Button15.Visible = True
            End If
        End If
    End Sub

    ''' <summary>
    ''' The Delete key asks for confirmation, and deletion goes ahead when appo_num is not 1 after
    ''' the dialog closes. Each table is cleared in the database first and then in its in-memory
    ''' DataTable, with AcceptChanges so rows are removed rather than left marked Deleted.
    ''' </summary>
    Private Sub DataGridView1_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles DataGridView1.KeyUp
        If e.KeyCode = Keys.Delete And DataGridView1.CurrentRow IsNot Nothing Then
            Dim MsgBoxSiNO As New U_MsgBox_sino(Global.Resources.Master.Resources.stringhe.epmenu_msgrichiesta, 3, Global.Resources.Master.Resources.stringhe.F_G_Tiratori_msg2 & ": " & DataGridView1.Item(1, DataGridView1.CurrentRow.Index).Value.ToString & "?", Global.Resources.Master.Resources.stringhe.epmenu_msgprocedere, Global.Resources.Master.Resources.stringhe.DC_Squadre_msg5, Global.Resources.Master.Resources.stringhe.DC_Squadre_msg4)
            MsgBoxSiNO.ShowDialog()
            Me.Refresh()
            If appo_num <> 1 Then
                Dim pettorale As Integer = DataGridView1.Item(3, DataGridView1.CurrentRow.Index).Value
                Dim Param As New U_OpenDB.parametri_operate_db
                Param.query_operate = "DELETE FROM tab_tiratori WHERE pettorale = " & pettorale & " AND gara=" & vg_gara_sel
                U_OpenDB.operate_db_multi(Param)
                Dim FoundRows1() As DataRow = ds_tiratori.Select("gara=" & vg_gara_sel & " AND pettorale=" & pettorale)
                If FoundRows1.Length > 0 Then
                    FoundRows1(0).Delete()
                    ds_tiratori.AcceptChanges()
                End If
                ' Runs before tab_squadre is cleared so the squad is still readable. When this
                ' competitor is the squad's only row, the squad's tab_odt rows are deleted too.
                Dim FoundRows() As DataRow = ds_squadre.Select("gara=" & vg_gara_sel & " AND pettorale=" & pettorale)
                If FoundRows.Length > 0 Then
                    Dim FoundRows2() As DataRow = ds_squadre.Select("gara=" & vg_gara_sel & " AND squadra = " & FoundRows(0)("squadra"))
                    If FoundRows2.Length = 1 Then
                        Param.query_operate = "DELETE FROM tab_odt WHERE squadra = " & FoundRows(0)("squadra") & " AND gara=" & vg_gara_sel
                        U_OpenDB.operate_db_multi(Param)
                        ' Walks backwards because Delete followed by AcceptChanges removes the row
                        ' and shifts the later indexes.
                        For i As Integer = ds_odt.Rows.Count - 1 To 0 Step -1
                            If ds_odt.Rows(i)("squadra") = FoundRows(0)("squadra") And ds_odt.Rows(i)("gara") = vg_gara_sel Then
                                ds_odt.Rows(i).Delete()
                                ds_odt.AcceptChanges()
                            End If
                        Next
                    End If
                End If
                Param.query_operate = "DELETE FROM tab_squadre WHERE pettorale = " & pettorale & " AND gara=" & vg_gara_sel
                U_OpenDB.operate_db_multi(Param)
                If ds_squadre.Select("gara=" & vg_gara_sel & " AND pettorale = " & pettorale).Length > 0 Then
                    For i As Integer = ds_squadre.Rows.Count - 1 To 0 Step -1
                        If ds_squadre.Rows(i)("pettorale") = pettorale And ds_squadre.Rows(i)("gara") = vg_gara_sel Then
                            ds_squadre.Rows(i).Delete()
                            ds_squadre.AcceptChanges()
                        End If
                    Next
                End If
                Param.query_operate = "DELETE FROM tab_risultati WHERE pettorale = " & pettorale & " AND gara=" & vg_gara_sel
                U_OpenDB.operate_db_multi(Param)
                If ds_risultati.Select("gara=" & vg_gara_sel & " AND pettorale = " & pettorale).Length > 0 Then
                    For i As Integer = ds_risultati.Rows.Count - 1 To 0 Step -1
                        If ds_risultati.Rows(i)("pettorale") = pettorale And ds_risultati.Rows(i)("gara") = vg_gara_sel Then
                            ds_risultati.Rows(i).Delete()
                            ds_risultati.AcceptChanges()
                        End If
                    Next
                End If
                ' Clears the form and reloads the list; squads are reloaded only when
                ' vista_criteri is 2.
                pulisci_nuova_iscrizione()
                carico_iscritti()
                If vista_criteri = 2 Then carico_squadre()
            End If
        End If
    End Sub
    Private Sub DataGridView1_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles DataGridView1.MouseClick
        ' A left click paints the current row yellow over 2 columns through colore_su_riga.
        If e.Button = Windows.Forms.MouseButtons.Left And DataGridView1.CurrentRow IsNot Nothing Then
            Dim ris As New riga_selezionata
            ris.n_riga = DataGridView1.CurrentRow.Index
            ris.colore = "giallo"
            ris.n_colonne = 2
            U_UtilitaGrid.colore_su_riga(DataGridView1, ris, 0)
            DataGridView1.Refresh()
        End If
    End Sub
    ''' <summary>
    ''' Enabled once a competitor is loaded. Checking sets vista_iscrizione to the number of
    ''' ds_tiratori rows with the bib in Label34 and reprices only when at least one exists; e.g. a
    ''' single row gives 1. Unchecking sets 0 and always reprices.
    ''' </summary>
    Private Sub CheckBox2_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox2.CheckedChanged
        If CheckBox2.Checked Then
            Dim nome_comp As String
            If TextBox2.Text = "" Then
                nome_comp = TextBox1.Text
                nome_comp = Replace(nome_comp, "'", "?")
            Else
                nome_comp = TextBox1.Text & ", " & TextBox2.Text
                nome_comp = Replace(nome_comp, "'", "?")
            End If
            vista_iscrizione = 1
            Dim FoundRows2() As DataRow = ds_tiratori.Select("gara=" & vg_gara_sel & " AND pettorale = " & Label34.Text)
            If FoundRows2.Length > 0 Then
                vista_iscrizione = FoundRows2.Length
                aggiorno_listino_iscrizione(criterio_tiratore(1), criterio_tiratore(2), vista_iscrizione, Val(Label34.Text))
            End If
        Else
            vista_iscrizione = 0
            aggiorno_listino_iscrizione(criterio_tiratore(1), criterio_tiratore(2), vista_iscrizione, Val(Label34.Text))
        End If
    End Sub
End Class
