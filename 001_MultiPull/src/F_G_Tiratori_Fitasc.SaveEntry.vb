Imports System.Data.SqlServerCe
Imports System.Data.OleDb
Imports MediaControl
Imports System.Math
Imports Scs
Imports System.Net.Sockets
Imports ActiveReports.Export.Pdf
Imports System.Windows.Forms.DataVisualization.Charting
Imports MySql.Data.MySqlClient
Imports Newtonsoft.Json
Imports ActiveReports.Export.Excel

Partial Public Class F_G_Tiratori_Fitasc
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Saves the shooter typed into the entry form, either as a new entry, as an edit of the entry
    ''' whose bib number sits in Label34, or as a re-entry of the same name and card in another
    ''' team. The local check value (0 new, 1 edit, 2 re-entry) is settled first by the validation
    ''' steps. It then decides whether a bib number is assigned and whether tab_tiratori gets an
    ''' UPDATE or an INSERT. Every database write is paired with the same change on the cached
    ''' ds_tiratori or ds_squadre rows followed by AcceptChanges, so the grids can be reloaded
    ''' without re-reading the tables. For vg_tipo_gara 2 the shooter is then placed in a squad and
    ''' station in tab_squadre, and finally the shared registry tab_tiratori_db is updated or
    ''' extended. An edited shooter whose squad already has a printed order sheet is refreshed in
    ''' that squad.
    ''' </summary>
    Private Sub Button6_Click(sender As Object, e As EventArgs) Handles Button6.Click
        Dim a As New U_OpenDB.parametri_operate_db
        Dim r, s, y, i As Integer

        Dim appo(), appo3 As String

        Dim appo1, appo2 As String

        ' Stays Nothing unless check is 2 in the squad-occupancy test below, so the IsNothing
        ' guard there skips the test for new entries and edits.
        Dim selectPettorale As DataRow()

        Dim grado As Integer
        Dim check As Integer

        ' An empty surname stops the save before any query runs or any bib number is assigned.
        If TextBox1.Text = "" Then
            Dim MyMessage_1 As New U_MsgBox_ok(Resources.Master.Resources.stringhe.epmenu_msginformazione, 1, Resources.Master.Resources.stringhe.F_G_Tiratori_msg3, "")
            MyMessage_1.ShowDialog()
            Exit Sub
        End If

        ' Values used below: 0 = new shooter, 1 = edit of the shooter whose bib number is shown in
        ' Label34, 2 = re-entry of an existing name and card as a separate entry.
        check = 0 ' variabile che serve a capire se sto inserendo un iscritto nuovo o modificando i dati di un iscritto già inserito senza uscire dalla maschera d'inserimento
        Dim appo_nome_tiratore_inserito As String
        ' The stored name is "Surname, Firstname", or just the surname when the first name is
        ' empty, with apostrophes turned into "?". For example "D'Amico" and "Luca" give "D?Amico,
        ' Luca". The same converted name is used for the duplicate lookup here and in
        ' tab_tiratori_db, so matches stay consistent with what was saved.
        If TextBox2.Text = "" Then
            appo_nome_tiratore_inserito = TextBox1.Text
            appo_nome_tiratore_inserito = Replace(appo_nome_tiratore_inserito, "'", "?")
        Else
            appo_nome_tiratore_inserito = TextBox1.Text & ", " & TextBox2.Text
            appo_nome_tiratore_inserito = Replace(appo_nome_tiratore_inserito, "'", "?")
        End If

        ''  verifico prima che non esista lo stesso nome tessera già iscritto codice aggiunto il 16.08.13
        Dim selectPettorale_pre As DataRow() = ds_tiratori.Select("gara=" & vg_gara_sel & " AND nome = '" & appo_nome_tiratore_inserito & "' AND tessera = '" & testo_sql(TextBox4.Text) & "'") 'pre-inserimento
        ' Rows with the same name and card already exist in this competition. Ten or more copies
        ' are refused outright. Otherwise a re-entry (CheckBox2) yields check 2. Without re-entry,
        ' an empty Label34 is refused as a duplicate, while a filled Label34 means the existing
        ' row is being edited (check 1).
        If selectPettorale_pre.Length > 0 Then
            If selectPettorale_pre.Length >= 10 Then
                Dim MyMessage_ok As New U_MsgBox_ok(Resources.Master.Resources.stringhe.epmenu_msginformazione, 3, Resources.Master.Resources.stringhe.tiratore_max_reiscritto, "")
                MyMessage_ok.ShowDialog()
                Exit Sub
            End If
            If Label34.Text = "" Then 'se la label che serve a memorizzare il pettorale eventualmente esistente è vuota .. è vero modifichiamo l'iscritto pur senza uscire dalla maschera
                'non mi serve a nulla mel caso voglio inserire un nuovo iscritto con nome e tessera uguale
                If CheckBox2.Checked = True Then
                    check = 2
                Else
                    Dim MyMessage_ok As New U_MsgBox_ok(Resources.Master.Resources.stringhe.epmenu_msginformazione, 3, Resources.Master.Resources.stringhe.tiratore_max_reiscritto1, "")
                    MyMessage_ok.ShowDialog()
                    Exit Sub
                End If
            Else
                If CheckBox2.Checked = True Then
                    check = 2
                Else
                    check = 1
                End If
            End If
        Else
            ' No duplicate exists, so an empty Label34 means a brand-new shooter and a filled one
            ' means an edit in which name or card changed.
            If Label34.Text = "" Then ' è un nuovo iscritto
                check = 0
            Else ' codice inserito per la modifica tiratori introdotto il 04.03.14
                check = 1
            End If
        End If


        ''controllo prima dell'inserimento se il pettorale che sto scorrendo è occupato (criterio dell'estrazione = 0 )
        ''il 18 ottobre verifico che io stia inserendo nel mezzo
        If vg_tipo_gara = 2 Then 'andata Code
            ' Only when both squad and station were typed and pos_scorrere_no_auto_man is 2. For a
            ' re-entry, the save is blocked if series '1' of that squad already holds someone on
            ' that station. Example: squad 4 station 2 already assigned gives one row and the save
            ' is aborted.
            If Val(C_Mask8.MaskedTextBox1.Text) > 0 And Val(C_Mask9.MaskedTextBox1.Text) > 0 And pos_scorrere_no_auto_man = 2 Then
                If check = 2 Then ' è il caso della stessa tessera da inserire per un  secondo team
                    selectPettorale = ds_squadre.Select("gara=" & vg_gara_sel & " AND squadra=" & C_Mask8.MaskedTextBox1.Text & " AND pedana=" & C_Mask9.MaskedTextBox1.Text & " AND serie='" & 1 & "'")
                End If
                If IsNothing(selectPettorale) = False Then
                    If selectPettorale.Length > 0 Then
                        Dim MyMessage_ok As New U_MsgBox_ok(Resources.Master.Resources.stringhe.epmenu_msginformazione, 1, Resources.Master.Resources.stringhe.F_G_FormaSquadre_msg9, "")
                        MyMessage_ok.ShowDialog()
                        Exit Sub
                    End If
                End If
                ''verifico se è stato stampato l'ODT per la squadra che sto modificando
                Dim selectPettorale_odt As DataRow() = ds_odt.Select("gara=" & vg_gara_sel & " AND squadra=" & C_Mask8.MaskedTextBox1.Text & " AND giorno=" & giorno_scorrere)
                ' Val of an empty Label34 is 0, so this blocks new entries into a squad whose
                ' order sheet for giorno_scorrere already exists, while edits (non-zero bib
                ' number) pass.
                If selectPettorale_odt.Length > 0 And Val(Label34.Text) = 0 Then
                    Dim MyMessage_ok As New U_MsgBox_ok(Resources.Master.Resources.stringhe.epmenu_msginformazione, 1, Resources.Master.Resources.stringhe.F_G_Tiratori_msg18, "")
                    MyMessage_ok.ShowDialog()
                    Exit Sub
                End If
            End If
        End If

        If CheckBox2.Checked = True Then
            ' Style 292 is YesNo + Question + DefaultButton2, so "No" is the default and cancels
            ' the re-entry.
            Dim risposta_reentry As MsgBoxResult = MsgBox(Resources.Master.Resources.stringhe.F_G_Tiratori_msg4, 292, "Question ! Re-Entry")
            If risposta_reentry = MsgBoxResult.No Then
                Exit Sub
            End If
        End If
        Dim grado_speciale As DataTable
        Dim team_grado_speciale() As String
        Dim s1 As Integer
        ' Enforces the maximum members of a team_speciale when vg_tipo_team is 0. Rows of this
        ' competition belonging to the same team are counted in s1, and their names are collected
        ' in team_grado_speciale. In individual modes the team_speciale column is compared. In the
        ' other modes the team column is compared.
        If vg_tipo_team = 0 Then
            If vg_flag_vis = 3 Or vg_flag_vis = 13 Or (vg_flag_vis <> 3 And vg_flag_vis <> 13 And tipo_team = 0) Then ' non è una gara a team fisso
                s1 = 0
                ' The array always keeps one spare slot beyond index s: after each stored name it
                ' is grown to s+1 with Preserve, so the next assignment at index s fits.
                ReDim team_grado_speciale(1)
                s = 0
                If vg_flag_vis = 0 Or vg_flag_vis = 10 Or vg_flag_vis = 1 Or vg_flag_vis = 11 Or vg_flag_vis = 2 Or vg_flag_vis = 12 Then 'individuale
                    For i = 0 To ds_tiratori.Rows.Count - 1
                        ' Rows whose team_speciale is "---" are never counted. When team_speciale
                        ' is empty the condition is always false and s1 stays 0.
                        If ds_tiratori.Rows(i).Item("gara") = vg_gara_sel And ds_tiratori.Rows(i).Item("team_speciale") = team_speciale And ds_tiratori.Rows(i).Item("team_speciale") <> "---" And team_speciale <> "" Then
                            s1 = s1 + 1
                            team_grado_speciale(s) = ds_tiratori.Rows(i).Item("nome")
                            s = s + 1
                            ReDim Preserve team_grado_speciale(s + 1)
                        End If
                    Next
                Else ' gara a squadra
                    If team_speciale <> "---" And team_speciale <> "" Then
                        For i = 0 To ds_tiratori.Rows.Count - 1
                            If ds_tiratori.Rows(i).Item("gara") = vg_gara_sel And ds_tiratori.Rows(i).Item("team") = team_speciale And ds_tiratori.Rows(i).Item("team_speciale") <> "---" And team_speciale <> "" Then
                                s1 = s1 + 1
                                team_grado_speciale(s) = ds_tiratori.Rows(i).Item("nome")
                                s = s + 1
                                ReDim Preserve team_grado_speciale(s + 1)
                            End If
                        Next
                    End If
                End If
                ' The limit n_tiratori comes from the ranking type codice_class. With no such row,
                ' no limit is enforced.
                grado_speciale = U_OpenDB.GetTable("SELECT * FROM tab_gare_classifiche_tipo WHERE cod_class= " & codice_class)
                If grado_speciale.Rows.Count > 0 Then
                    Dim appo_flag340 As Integer
                    appo_flag340 = 0
                    ' A name already among the members means the shooter being saved is already
                    ' counted (an edit), so the limit must not block it.
                    For i = 0 To s - 1
                        If appo_nome_tiratore_inserito = team_grado_speciale(i) Then
                            appo_flag340 = 1
                            Exit For
                        End If
                    Next
                    ' Example: n_tiratori 3 and three members found. A new name is refused, while
                    ' "D?Amico, Luca", if listed, is accepted.
                    If s1 >= grado_speciale.Rows(0).Item("n_tiratori") And appo_flag340 = 0 Then
                        Dim MyMessage_ok As New U_MsgBox_ok(Resources.Master.Resources.stringhe.epmenu_msgattenzione, 3, Resources.Master.Resources.stringhe.F_G_Tiratori_msg5 & " " & grado_speciale.Rows(0).Item("n_tiratori") & ", " & Resources.Master.Resources.stringhe.F_G_Tiratori_msg6, "")
                        MyMessage_ok.ShowDialog()
                        Exit Sub
                    End If
                End If
            End If
        End If
        ' Every early exit is above this point, so the arrow cursor set at the end is always
        ' restored on a normal return.
        Me.Cursor = Cursors.WaitCursor


        ' y becomes n_iscrizione, the group number linking a shooter's entries. It keeps
        ' val_n_reiscrizione unless a re-entry needs a new group.
        y = val_n_reiscrizione
        Select Case check 'aggiornamento pettorale tiratori
            Case 0 'è un nuovo iscritto
                ' For check 1 the existing bib number in Label34 is kept. For check 0 Label34 is
                ' empty here (from the branch at the top), so a number is always assigned.
                If Label34.Text = "" Then
                    aggiorno_pettorale()
                End If
            Case 2 'stessa tessera da inserire in team diverso
                ' A re-entry always gets its own bib number, so the two entries remain separate
                ' rows keyed by pettorale.
                aggiorno_pettorale() ' qui mi assegno un nuovo pettorale per evitare casini in divisione ad esempio
                If CheckBox2.Checked = True Then
                    ' When the original entry (val_pett_n_reiscrizione) has no group yet, the
                    ' smallest unused positive group number is chosen. y defaults to the count of
                    ' distinct used groups plus one, then 1..count is scanned for a gap. Example:
                    ' groups 1 and 3 in use give a default of 3, but no row has 2, so y = 2. With
                    ' groups 1 and 2, y = 3. With none, y = 1.
                    If val_n_reiscrizione = 0 Then
                        y = 1
                        Dim selectPettorale_reiscrizione_temp As DataRow() = ds_tiratori.Select("gara=" & vg_gara_sel & " AND n_iscrizione>" & 0)
                        If selectPettorale_reiscrizione_temp.Length > 0 Then
                            Dim tp As DataTable = selectPettorale_reiscrizione_temp.CopyToDataTable()
                            Dim tpp As DataTable = tp.DefaultView.ToTable(True, "n_iscrizione")
                            y = tpp.Rows.Count + 1
                            For i = 1 To tpp.Rows.Count
                                Dim selectPettorale_reiscrizione As DataRow() = ds_tiratori.Select("gara=" & vg_gara_sel & " AND n_iscrizione=" & i)
                                If selectPettorale_reiscrizione.Length = 0 Then
                                    y = i
                                    Exit For
                                End If
                            Next
                        End If
                        ' The original entry is moved into group y at once, in the database and in
                        ' the cache. The new row is inserted below with the same y, so both
                        ' entries share the group.
                        Dim appo_testo_temp As String = "UPDATE tab_tiratori SET n_iscrizione= " & y & " WHERE pettorale =" & val_pett_n_reiscrizione & " And gara=" & vg_gara_sel
                        a.query_operate = appo_testo_temp
                        U_OpenDB.operate_db_multi(a)
                        Dim tab_tiratori_temp As DataRow() = ds_tiratori.Select("gara=" & vg_gara_sel & " AND pettorale=" & val_pett_n_reiscrizione)
                        If tab_tiratori_temp.Length > 0 Then
                            tab_tiratori_temp(0).Item("n_iscrizione") = y
                            ds_tiratori.AcceptChanges()
                        End If
                    End If
                End If
        End Select


        ' appo is 1-based; index 0 and index 14 are never filled with data. Every slot starts as
        ' "---", so an empty field is stored as "---" rather than as an empty string.
        ReDim appo(21)
        For i = 1 To 21 ' tolgo gentlenent il 11.09.13
            appo(i) = "---"
        Next
        ' Indices 1-8 hold the criteria later written as cat, qua, naz, sp1, sp2, sp3, clu and
        ' yer. Only non-empty criteria replace the "---" default.
        For i = 1 To 8
            If criterio_tiratore(i) <> "" Then
                appo(i) = criterio_tiratore(i)
            End If
        Next
        ' Fixed slots: 9 card, 10-12 payments, 13 team, 15 mobile, 16 email, 17 birth date, 18
        ' ISSF id, 19 reinstatement payment, 20 team_speciale, 21 tax code.
        If TextBox4.Text <> "" Then appo(9) = TextBox4.Text
        If C_Mask1.MaskedTextBox1.Text <> "" Then appo(10) = C_Mask1.MaskedTextBox1.Text
        If C_Mask2.MaskedTextBox1.Text <> "" Then appo(11) = C_Mask2.MaskedTextBox1.Text
        If C_Mask3.MaskedTextBox1.Text <> "" Then appo(12) = C_Mask3.MaskedTextBox1.Text
        ' Unlike the other fields, the reinstatement value and team_speciale are copied even when
        ' empty, replacing the "---" default.
        appo(19) = reintegro_CMASK7
        appo(13) = team_speciale
        If TextBox6.Text <> "" Then appo(15) = TextBox6.Text
        If TextBox7.Text <> "" Then appo(21) = TextBox7.Text '<-- codice fiscale
        If TextBox5.Text <> "" Then appo(16) = TextBox5.Text
        If TextBox3.Text <> "" Then appo(18) = TextBox3.Text
        ' The date is written over the "00/00/0000" template in place, keeping leading zeros. A
        ' two-character day fills positions 1-2, a single digit only position 2. Example: day "5",
        ' month "11", year "1990" give "05/11/1990". An empty day or month replaces nothing and
        ' leaves "00".
        appo(17) = "00/00/0000"

        If Len(C_Mask4.MaskedTextBox1.Text) = 2 Then Mid(appo(17), 1, 2) = C_Mask4.MaskedTextBox1.Text Else Mid(appo(17), 2, 1) = C_Mask4.MaskedTextBox1.Text
        If Len(C_Mask5.MaskedTextBox1.Text) = 2 Then Mid(appo(17), 4, 2) = C_Mask5.MaskedTextBox1.Text Else Mid(appo(17), 5, 1) = C_Mask5.MaskedTextBox1.Text
        Mid(appo(17), 7, 4) = C_Mask6.MaskedTextBox1.Text
        ' The ComboBox2 index is saved in the orario column, with 0 when nothing is selected. The
        ' counts shown after saving rely on values 0 and 1.
        grado = 0
        If ComboBox2.SelectedIndex >= 0 Then
            grado = ComboBox2.SelectedIndex
        End If

        ' In individual modes the team_speciale value moves to slot 20 and the team column is
        ' saved empty. In other modes slot 20 keeps "---" and team carries the value.
        If vg_flag_vis = 0 Or vg_flag_vis = 10 Or vg_flag_vis = 1 Or vg_flag_vis = 11 Or vg_flag_vis = 2 Or vg_flag_vis = 12 Then
            appo(20) = appo(13)
            appo(13) = ""
        End If

        If IsDBNull(n_team_internaz) = True Then
            n_team_internaz = 1
        End If
        Dim socio_campo As Integer
        socio_campo = 0
        If CheckBox1.Checked Then socio_campo = 1

        ' Escaped copies are used only inside SQL text. The cached DataRows below get the
        ' unescaped appo values, so the cache holds "D'Amico"-style text, not doubled quotes.
        Dim appo_sql(21) As String
        For i = 1 To 21
            appo_sql(i) = testo_sql(appo(i))
        Next

        ' The edit statement is keyed by pettorale_tiratore and does not change the pettorale
        ' column. bib and bib_fed are both taken from C_Mask10 and concatenated unquoted, so that
        ' mask must contain a number.
        appo1 = "UPDATE tab_tiratori SET nome ='" & appo_nome_tiratore_inserito & "', cat= '" & appo_sql(1) & "', qua= '" & appo_sql(2) & "', naz= '" & appo_sql(3) & "', sp1= '" & appo_sql(4) & "', sp2= '" & appo_sql(5) & "', sp3= '" & appo_sql(6) & "', clu= '" & appo_sql(7) & "', yer= '" & appo_sql(8) & "', tessera= '" & appo_sql(9) & "', team= '" & appo_sql(13) & "', attributo= '" & testo_sql(attributo_tiratore) & "', pagato_iscriz= '" & appo_sql(10) & "', pagato_cauzione= '" & appo_sql(11) & "', pagato_serviziocampo= '" & appo_sql(12) & "', pagato_reintegro='" & appo_sql(19) & "', n_iscrizione= " & y & ", cellulare= '" & appo_sql(15) & "', email = '" & appo_sql(16) & "', orario= " & grado & ", data_nascita = '" & appo_sql(17) & "', team_speciale= '" & appo_sql(20) & "', issf_id = '" & appo_sql(18) & "', bib=" & C_Mask10.MaskedTextBox1.Text & ", cod_fis='" & appo_sql(21) & "', bib_fed=" & C_Mask10.MaskedTextBox1.Text & ", ingara=" & ComboBox3.SelectedIndex & ", n_team=" & n_team_internaz & ", socio_campo=" & socio_campo & " WHERE pettorale =" & pettorale_tiratore & " AND gara=" & vg_gara_sel
        ' The insert statement takes its bib number from Label34, filled earlier by
        ' aggiorno_pettorale for new entries and re-entries. It also records squadra_zero_base and
        ' anno_db, which the edit statement leaves untouched.
        appo2 = "INSERT INTO tab_tiratori (gara, nome, cat, qua, naz, sp1, sp2, sp3, clu, yer, tessera, pettorale, team, attributo, pagato_iscriz, pagato_cauzione, pagato_serviziocampo, pagato_reintegro, n_iscrizione, cellulare, email, orario, data_nascita, squadra, bib, team_speciale, issf_id, bib_fed, ingara, anno, n_team, socio_campo, cod_fis) values (" & vg_gara_sel & ",'" & appo_nome_tiratore_inserito & "', '" & appo_sql(1) & "', '" & appo_sql(2) & "', '" & appo_sql(3) & "', '" & appo_sql(4) & "', '" & appo_sql(5) & "', '" & appo_sql(6) & "', '" & appo_sql(7) & "', '" & appo_sql(8) & "', '" & appo_sql(9) & "', " & Label34.Text & ", '" & appo_sql(13) & "', '" & testo_sql(attributo_tiratore) & "', '" & appo_sql(10) & "', '" & appo_sql(11) & "', '" & appo_sql(12) & "', '" & appo_sql(19) & "', " & y & ", '" & appo_sql(15) & "', '" & appo_sql(16) & "', " & grado & ", '" & appo_sql(17) & "', '" & squadra_zero_base & "', " & C_Mask10.MaskedTextBox1.Text & ", '" & appo_sql(20) & "', '" & appo_sql(18) & "', " & C_Mask10.MaskedTextBox1.Text & ", " & ComboBox3.SelectedIndex & ", '" & anno_db & "'," & n_team_internaz & "," & socio_campo & ",'" & appo_sql(21) & "')"
        ' Only the query text is chosen here, while the cache is changed straight away. The single
        ' database call after the Select runs whichever statement was stored in a.
        Select Case check
            Case 1
                a.query_operate = appo1
                Dim selectPettorale_tiratori As DataRow() = ds_tiratori.Select("gara=" & vg_gara_sel & " AND pettorale=" & pettorale_tiratore)
                If selectPettorale_tiratori.Length > 0 Then
                    selectPettorale_tiratori(0).Item("nome") = appo_nome_tiratore_inserito
                    selectPettorale_tiratori(0).Item("cat") = appo(1)
                    selectPettorale_tiratori(0).Item("qua") = appo(2)
                    selectPettorale_tiratori(0).Item("naz") = appo(3)
                    selectPettorale_tiratori(0).Item("sp1") = appo(4)
                    selectPettorale_tiratori(0).Item("sp2") = appo(5)
                    selectPettorale_tiratori(0).Item("sp3") = appo(6)
                    selectPettorale_tiratori(0).Item("clu") = appo(7)
                    selectPettorale_tiratori(0).Item("yer") = appo(8)
                    selectPettorale_tiratori(0).Item("tessera") = appo(9)
                    selectPettorale_tiratori(0).Item("pettorale") = Label34.Text
                    selectPettorale_tiratori(0).Item("team") = appo(13)
                    selectPettorale_tiratori(0).Item("attributo") = attributo_tiratore
                    selectPettorale_tiratori(0).Item("pagato_iscriz") = appo(10)
                    selectPettorale_tiratori(0).Item("pagato_cauzione") = appo(11)
                    selectPettorale_tiratori(0).Item("pagato_serviziocampo") = appo(12)
                    selectPettorale_tiratori(0).Item("pagato_reintegro") = appo(19)
                    selectPettorale_tiratori(0).Item("issf_id") = appo(18)
                    selectPettorale_tiratori(0).Item("n_iscrizione") = y
                    selectPettorale_tiratori(0).Item("cellulare") = appo(15)
                    selectPettorale_tiratori(0).Item("email") = appo(16)
                    selectPettorale_tiratori(0).Item("orario") = grado
                    selectPettorale_tiratori(0).Item("data_nascita") = appo(17)
                    selectPettorale_tiratori(0).Item("team_speciale") = appo(20)
                    selectPettorale_tiratori(0).Item("bib") = C_Mask10.MaskedTextBox1.Text
                    selectPettorale_tiratori(0).Item("bib_fed") = C_Mask10.MaskedTextBox1.Text
                    selectPettorale_tiratori(0).Item("ingara") = ComboBox3.SelectedIndex
                    selectPettorale_tiratori(0).Item("n_team") = n_team_internaz
                    selectPettorale_tiratori(0).Item("socio_campo") = socio_campo
                    selectPettorale_tiratori(0).Item("cod_fis") = appo(21)

                    ds_tiratori.AcceptChanges()
                End If
            Case 0, 2
                a.query_operate = appo2
                Dim tab_tiratori_new As DataRow = ds_tiratori.NewRow
                tab_tiratori_new("gara") = vg_gara_sel
                tab_tiratori_new("nome") = appo_nome_tiratore_inserito
                tab_tiratori_new("cat") = appo(1)
                tab_tiratori_new("qua") = appo(2)
                tab_tiratori_new("naz") = appo(3)
                tab_tiratori_new("sp1") = appo(4)
                tab_tiratori_new("sp2") = appo(5)
                tab_tiratori_new("sp3") = appo(6)
                tab_tiratori_new("clu") = appo(7)
                tab_tiratori_new("yer") = appo(8)
                tab_tiratori_new("tessera") = appo(9)
                tab_tiratori_new("pettorale") = Label34.Text
                tab_tiratori_new("team") = appo(13)
                tab_tiratori_new("attributo") = attributo_tiratore
                tab_tiratori_new("pagato_iscriz") = appo(10)
                tab_tiratori_new("pagato_cauzione") = appo(11)
                tab_tiratori_new("pagato_serviziocampo") = appo(12)
                tab_tiratori_new("pagato_reintegro") = appo(19)
                tab_tiratori_new("issf_id") = appo(18)
                tab_tiratori_new("n_iscrizione") = y
                tab_tiratori_new("cellulare") = appo(15)
                tab_tiratori_new("email") = appo(16)
                tab_tiratori_new("orario") = grado
                tab_tiratori_new("data_nascita") = appo(17)
                tab_tiratori_new("squadra") = squadra_zero_base
                tab_tiratori_new("team_speciale") = appo(20)
                tab_tiratori_new("bib") = C_Mask10.MaskedTextBox1.Text
                tab_tiratori_new("bib_fed") = C_Mask10.MaskedTextBox1.Text
                tab_tiratori_new("ingara") = ComboBox3.SelectedIndex
                tab_tiratori_new("anno") = anno_db
                tab_tiratori_new("n_team") = n_team_internaz
                tab_tiratori_new("socio_campo") = socio_campo
                tab_tiratori_new("cod_fis") = appo(21)


                ds_tiratori.Rows.Add(tab_tiratori_new)
                ds_tiratori.AcceptChanges()
        End Select
        U_OpenDB.operate_db_multi(a)

        ' The team_speciale value is handed over through the shared Module1.appo just before the
        ' call, and only outside modes 3 and 13.
        If appo(20) <> "" And vg_flag_vis <> 3 And vg_flag_vis <> 13 Then
            Module1.appo = appo(20)
            inserisci_team_speciale()
        End If
        If vg_tipo_gara = 2 Then 'andata Code
            ' With automatic placement (value 1), cerco_pedana_squadra runs before the typed squad
            ' and station are tested below.
            If pos_scorrere_no_auto_man = 1 Then 'assegno squadra e pedana appena prima della seconda estrazione
                cerco_pedana_squadra()

            End If
            If Val(C_Mask8.MaskedTextBox1.Text) > 0 And Val(C_Mask9.MaskedTextBox1.Text) > 0 And pos_scorrere_no_auto_man > 0 Then '23.01.2014
                r = 0
                Dim appo_team_squadre As String
                Dim appo_criterio As String
                Dim a_tiratore As New U_OpenDB.parametri_operate_db
                Dim appo_bib As Integer

                ' tab_squadre receives the team matching the mode and a criterion built from
                ' category, qualification or "category/qualification" according to vg_flag_vis.
                ' For a mode outside the listed cases the criterion stays Nothing.
                If vg_flag_vis = 0 Or vg_flag_vis = 10 Or vg_flag_vis = 1 Or vg_flag_vis = 11 Or vg_flag_vis = 2 Or vg_flag_vis = 12 Then
                    appo_team_squadre = appo(20) 'team speciale
                Else
                    appo_team_squadre = appo(13)
                End If
                Select Case vg_flag_vis
                    Case 0, 3, 10, 13
                        appo_criterio = appo(1) 'categoria
                    Case 1, 11
                        appo_criterio = appo(2) 'qualifica
                    Case 2, 12
                        appo_criterio = appo(1) & "/" & appo(2) 'categoria/qualifica
                End Select

                ' The shooter's row in the starting series decides the path. The same squad and
                ' station means only criterion and team are refreshed. A different squad or
                ' station jumps to primo with r = 0 to move the row. No row sets r = 1 to insert
                ' one.
                Dim selectSquadre = ds_squadre.Select("gara=" & vg_gara_sel & " AND serie='" & serie_iniziale & "' AND pettorale=" & Label34.Text)

                If selectSquadre.Length > 0 Then
                    If selectSquadre(0).Item("squadra") = C_Mask8.MaskedTextBox1.Text And selectSquadre(0).Item("pedana") = C_Mask9.MaskedTextBox1.Text Then '5.11.2014
                        a_tiratore.query_operate = "UPDATE tab_squadre SET criterio='" & testo_sql(appo_criterio) & "',  team='" & testo_sql(appo_team_squadre) & "' WHERE gara=" & vg_gara_sel & " AND squadra=" & C_Mask8.MaskedTextBox1.Text & " AND pettorale=" & Label34.Text
                        U_OpenDB.operate_db_multi(a_tiratore)
                        Dim selectTiratori_squadraok As DataRow() = ds_squadre.Select("gara=" & vg_gara_sel & " AND squadra= " & C_Mask8.MaskedTextBox1.Text & " AND pettorale= " & Label34.Text)
                        If selectTiratori_squadraok.Length > 0 Then
                            selectTiratori_squadraok(0).Item("criterio") = appo_criterio
                            selectTiratori_squadraok(0).Item("team") = appo_team_squadre
                            ds_squadre.AcceptChanges()
                        End If
                        ' When that squad is already closed (scorrere_chiusa = 1), its draw is
                        ' redone so the changed data appear in it.
                        If selectSquadre(0).Item("scorrere_chiusa") = 1 Then
                            U_OpenDB.estrai_solo_una_squadra(C_Mask8.MaskedTextBox1.Text, 0, vg_n_piatt_ind)
                        End If
                    Else
                        ' Jumps into the Else block with r still 0, so the existing rows are moved
                        ' instead of inserted.
                        GoTo primo
                    End If
                Else
                    r = 1
primo:
                    ' Manual placement (value 2) leaves the other shooters in place. Otherwise
                    ' sposto_tiratori runs before this shooter is written into the squad.
                    If pos_scorrere_no_auto_man = 2 Then
                    Else
                        sposto_tiratori()
                    End If

                    Dim appo_squadra_string As String
                    If r = 0 Then
                        ' Every tab_squadre row for this bib number is moved, across all series,
                        ' and each matching cached row gets the same four values.
                        a_tiratore.query_operate = "UPDATE tab_squadre SET squadra=" & C_Mask8.MaskedTextBox1.Text & ",  pedana=" & C_Mask9.MaskedTextBox1.Text & ", criterio='" & testo_sql(appo_criterio) & "',  team='" & testo_sql(appo_team_squadre) & "' WHERE gara=" & vg_gara_sel & " AND pettorale=" & Label34.Text
                        U_OpenDB.operate_db_multi(a_tiratore)
                        Dim selectTiratori_squ = ds_squadre.Select("gara=" & vg_gara_sel & " AND pettorale= " & Label34.Text)
                        If selectTiratori_squ.Length > 0 Then
                            For i = 0 To selectTiratori_squ.Length - 1
                                selectTiratori_squ(i).Item("criterio") = appo_criterio
                                selectTiratori_squ(i).Item("team") = appo_team_squadre
                                selectTiratori_squ(i).Item("squadra") = C_Mask8.MaskedTextBox1.Text
                                selectTiratori_squ(i).Item("pedana") = C_Mask9.MaskedTextBox1.Text
                                ds_squadre.AcceptChanges()
                            Next
                        End If
                    Else
                        ' A fresh row in the starting series, with the remaining columns set to
                        ' zero, empty strings or 9999.
                        insert_squadra(vg_gara_sel, serie_iniziale, C_Mask8.MaskedTextBox1.Text, C_Mask9.MaskedTextBox1.Text, Label34.Text, appo_criterio, "", appo_team_squadre, 0, 0, 0, 0, 0, "", "", 9999, 0, "")
                    End If
                    ' The squad code is squadra_zero_base with its first character taken from
                    ' squadra_uno_base.
                    appo_squadra_string = squadra_zero_base
                    Mid(appo_squadra_string, 1, 1) = Mid(squadra_uno_base, 1, 1)
                    'assegno anche bibnumber e aggiorno lo stamp all'inserimento dei tiratori
                    If vg_flag_vis >= 10 Then
                        If C_Mask10.MaskedTextBox1.Text > 0 Then
                            appo_bib = C_Mask10.MaskedTextBox1.Text 'modificato il 18.02.16
                        Else
                            appo_bib = C_Mask9.MaskedTextBox1.Text + (C_Mask8.MaskedTextBox1.Text - 1) * 6
                        End If
                    Else
                        appo_bib = C_Mask9.MaskedTextBox1.Text + (C_Mask8.MaskedTextBox1.Text - 1) * 6 + bib_start
                    End If
                    a_tiratore.query_operate = "UPDATE tab_tiratori SET squadra = '" & appo_squadra_string & "', bib= " & appo_bib & " WHERE gara =" & vg_gara_sel & " AND pettorale= " & Label34.Text
                    U_OpenDB.operate_db_multi(a_tiratore)
                    Dim selectTiratori_squ_tir = ds_tiratori.Select("gara=" & vg_gara_sel & " AND pettorale= " & Label34.Text)
                    If selectTiratori_squ_tir.Length > 0 Then
                        selectTiratori_squ_tir(0).Item("squadra") = appo_squadra_string
                        selectTiratori_squ_tir(0).Item("bib") = appo_bib
                        ds_tiratori.AcceptChanges()
                    End If
                End If
            End If
            ' The squad grid is reloaded only when it is the current view. The entry list below is
            ' always reloaded.
            If vista_criteri = 2 Then carico_squadre()
        End If


        carico_iscritti()

        ' For individual rankings, the shooters saved with orario 0 and with orario 1 are counted
        ' into the two labels.
        If vg_tipo_gara = 1 Then 'classifica individuale
            Dim selectTiratori_uno_mat = ds_tiratori.Select("gara=" & vg_gara_sel & " AND orario = " & 0)
            Dim selectTiratori_uno_pom = ds_tiratori.Select("gara=" & vg_gara_sel & " AND orario = " & 1)

            Label24.Text = selectTiratori_uno_mat.Count
            Label25.Text = selectTiratori_uno_pom.Count
        End If
        ''verifico se il tiratore da inserire è già presente nella tabella di registrazione unica
        Dim tiratori_db_uno As New DataTable
        Dim riferimento_tiratore_db As Integer 'mi servira per la query del tiratore nel database
        Dim tiratore_db_nuovo As Integer
        ' The whole registry is read (name, card, ID) and searched with the same converted name
        ' and escaped card used above. The first match supplies the ID for the update.
        tiratori_db_uno = U_OpenDB.GetTable("SELECT nome, tessera, ID FROM tab_tiratori_db ")
        tiratore_db_nuovo = 0
        If tiratori_db_uno.Rows.Count > 0 Then
            Dim selectTiratori_db = tiratori_db_uno.Select("nome='" & appo_nome_tiratore_inserito & "' AND tessera ='" & testo_sql(TextBox4.Text) & "'")
            If selectTiratori_db.Length > 0 Then
                riferimento_tiratore_db = selectTiratori_db(0).Item("ID")
                tiratore_db_nuovo = 1 'il tiratore è già inserito nel database ho il riferimento
            End If
        End If

        ' With vg_DB_tipo 2, a new registry row stores category and qualification in the column
        ' pair belonging to the current discipline (cat_pc, cat_sp, cat_fu, cat_dt, cat_sk,
        ' cat_el, otherwise cat_fo). The update never changes category or qualification.
        If vg_DB_tipo = 2 Then
            Select Case vg_discipline_atene
                Case nome_disciplina(0), nome_disciplina(9)
                    appo1 = "UPDATE tab_tiratori_db SET naz= '" & appo_sql(3) & "', sp1= '" & appo_sql(4) & "', sp2= '" & appo_sql(5) & "', sp3= '" & appo_sql(6) & "', yer= '" & appo_sql(8) & "', tessera= '" & appo_sql(9) & "', cellulare = '" & appo_sql(15) & "', email= '" & appo_sql(16) & "', data_nascita= '" & appo_sql(17) & "', socio_campo=" & socio_campo & " WHERE ID = " & riferimento_tiratore_db
                    appo2 = "INSERT INTO tab_tiratori_db (nome, cat_pc, qua_pc, naz, sp1, sp2, sp3, clu, yer, tessera, cellulare, email, data_nascita, socio_campo) values ('" & appo_nome_tiratore_inserito & "', '" & appo_sql(1) & "', '" & appo_sql(2) & "', '" & appo_sql(3) & "', '" & appo_sql(4) & "', '" & appo_sql(5) & "', '" & appo_sql(6) & "', '" & appo_sql(7) & "', '" & appo_sql(8) & "', '" & appo_sql(9) & "', '" & appo_sql(15) & "', '" & appo_sql(16) & "', '" & appo_sql(17) & "'," & socio_campo & ")"
                Case nome_disciplina(1)
                    appo1 = "UPDATE tab_tiratori_db SET naz= '" & appo_sql(3) & "', sp1= '" & appo_sql(4) & "', sp2= '" & appo_sql(5) & "', sp3= '" & appo_sql(6) & "', yer= '" & appo_sql(8) & "', tessera= '" & appo_sql(9) & "', cellulare = '" & appo_sql(15) & "', email= '" & appo_sql(16) & "', data_nascita= '" & appo_sql(17) & "', socio_campo=" & socio_campo & " WHERE ID = " & riferimento_tiratore_db
                    appo2 = "INSERT INTO tab_tiratori_db (nome, cat_sp, qua_sp, naz, sp1, sp2, sp3, clu, yer, tessera, cellulare, email, data_nascita, socio_campo) values ('" & appo_nome_tiratore_inserito & "', '" & appo_sql(1) & "', '" & appo_sql(2) & "', '" & appo_sql(3) & "', '" & appo_sql(4) & "', '" & appo_sql(5) & "', '" & appo_sql(6) & "', '" & appo_sql(7) & "', '" & appo_sql(8) & "', '" & appo_sql(9) & "', '" & appo_sql(15) & "', '" & appo_sql(16) & "', '" & appo_sql(17) & "'," & socio_campo & ")"
                Case nome_disciplina(2)
                    appo1 = "UPDATE tab_tiratori_db SET naz= '" & appo_sql(3) & "', sp1= '" & appo_sql(4) & "', sp2= '" & appo_sql(5) & "', sp3= '" & appo_sql(6) & "', yer= '" & appo_sql(8) & "', tessera= '" & appo_sql(9) & "', cellulare = '" & appo_sql(15) & "', email= '" & appo_sql(16) & "', data_nascita= '" & appo_sql(17) & "', socio_campo=" & socio_campo & " WHERE ID = " & riferimento_tiratore_db
                    appo2 = "INSERT INTO tab_tiratori_db (nome, cat_fu, qua_fu, naz, sp1, sp2, sp3, clu, yer, tessera, cellulare, email, data_nascita, socio_campo) values ('" & appo_nome_tiratore_inserito & "', '" & appo_sql(1) & "', '" & appo_sql(2) & "', '" & appo_sql(3) & "', '" & appo_sql(4) & "', '" & appo_sql(5) & "', '" & appo_sql(6) & "', '" & appo_sql(7) & "', '" & appo_sql(8) & "', '" & appo_sql(9) & "', '" & appo_sql(15) & "', '" & appo_sql(16) & "', '" & appo_sql(17) & "'," & socio_campo & ")"

                Case nome_disciplina(5), nome_disciplina(6)
                    appo1 = "UPDATE tab_tiratori_db SET naz= '" & appo_sql(3) & "', sp1= '" & appo_sql(4) & "', sp2= '" & appo_sql(5) & "', sp3= '" & appo_sql(6) & "', yer= '" & appo_sql(8) & "', tessera= '" & appo_sql(9) & "', cellulare = '" & appo_sql(15) & "', email= '" & appo_sql(16) & "', data_nascita= '" & appo_sql(17) & "', socio_campo=" & socio_campo & " WHERE ID = " & riferimento_tiratore_db
                    appo2 = "INSERT INTO tab_tiratori_db (nome, cat_dt, qua_dt, naz, sp1, sp2, sp3, clu, yer, tessera, cellulare, email, data_nascita, socio_campo) values ('" & appo_nome_tiratore_inserito & "', '" & appo_sql(1) & "', '" & appo_sql(2) & "', '" & appo_sql(3) & "', '" & appo_sql(4) & "', '" & appo_sql(5) & "', '" & appo_sql(6) & "', '" & appo_sql(7) & "', '" & appo_sql(8) & "', '" & appo_sql(9) & "', '" & appo_sql(15) & "', '" & appo_sql(16) & "', '" & appo_sql(17) & "'," & socio_campo & ")"

                Case nome_disciplina(7), nome_disciplina(7)
                    appo1 = "UPDATE tab_tiratori_db SET naz= '" & appo_sql(3) & "', sp1= '" & appo_sql(4) & "', sp2= '" & appo_sql(5) & "', sp3= '" & appo_sql(6) & "', yer= '" & appo_sql(8) & "', tessera= '" & appo_sql(9) & "', cellulare = '" & appo_sql(15) & "', email= '" & appo_sql(16) & "', data_nascita= '" & appo_sql(17) & "', socio_campo=" & socio_campo & " WHERE ID = " & riferimento_tiratore_db
                    appo2 = "INSERT INTO tab_tiratori_db (nome, cat_sk, qua_sk, naz, sp1, sp2, sp3, clu, yer, tessera, cellulare, email, data_nascita, socio_campo) values ('" & appo_nome_tiratore_inserito & "', '" & appo_sql(1) & "', '" & appo_sql(2) & "', '" & appo_sql(3) & "', '" & appo_sql(4) & "', '" & appo_sql(5) & "', '" & appo_sql(6) & "', '" & appo_sql(7) & "', '" & appo_sql(8) & "', '" & appo_sql(9) & "', '" & appo_sql(15) & "', '" & appo_sql(16) & "', '" & appo_sql(17) & "'," & socio_campo & ")"
                Case nome_disciplina(15)
                    appo1 = "UPDATE tab_tiratori_db SET naz= '" & appo_sql(3) & "', sp1= '" & appo_sql(4) & "', sp2= '" & appo_sql(5) & "', sp3= '" & appo_sql(6) & "', yer= '" & appo_sql(8) & "', tessera= '" & appo_sql(9) & "', cellulare = '" & appo_sql(15) & "', email= '" & appo_sql(16) & "', data_nascita= '" & appo_sql(17) & "', socio_campo=" & socio_campo & " WHERE ID = " & riferimento_tiratore_db
                    appo2 = "INSERT INTO tab_tiratori_db (nome, cat_el, qua_el, naz, sp1, sp2, sp3, clu, yer, tessera, cellulare, email, data_nascita, socio_campo) values ('" & appo_nome_tiratore_inserito & "', '" & appo_sql(1) & "', '" & appo_sql(2) & "', '" & appo_sql(3) & "', '" & appo_sql(4) & "', '" & appo_sql(5) & "', '" & appo_sql(6) & "', '" & appo_sql(7) & "', '" & appo_sql(8) & "', '" & appo_sql(9) & "', '" & appo_sql(15) & "', '" & appo_sql(16) & "', '" & appo_sql(17) & "'," & socio_campo & ")"
                Case Else
                    appo1 = "UPDATE tab_tiratori_db SET naz= '" & appo_sql(3) & "', sp1= '" & appo_sql(4) & "', sp2= '" & appo_sql(5) & "', sp3= '" & appo_sql(6) & "', yer= '" & appo_sql(8) & "', tessera= '" & appo_sql(9) & "', cellulare = '" & appo_sql(15) & "', email= '" & appo_sql(16) & "', data_nascita= '" & appo_sql(17) & "', socio_campo=" & socio_campo & " WHERE ID = " & riferimento_tiratore_db
                    appo2 = "INSERT INTO tab_tiratori_db (nome, cat_fo, qua_fo, naz, sp1, sp2, sp3, clu, yer, tessera, cellulare, email, data_nascita, socio_campo) values ('" & appo_nome_tiratore_inserito & "', '" & appo_sql(1) & "', '" & appo_sql(2) & "', '" & appo_sql(3) & "', '" & appo_sql(4) & "', '" & appo_sql(5) & "', '" & appo_sql(6) & "', '" & appo_sql(7) & "', '" & appo_sql(8) & "', '" & appo_sql(9) & "', '" & appo_sql(15) & "', '" & appo_sql(16) & "', '" & appo_sql(17) & "'," & socio_campo & ")"
            End Select
        Else
            ' Otherwise two updates are prepared: appo3 also rewrites cat and qua, while appo1
            ' leaves them as stored in the registry.
            appo3 = "UPDATE tab_tiratori_db SET cat= '" & appo_sql(1) & "', qua= '" & appo_sql(2) & "', naz= '" & appo_sql(3) & "', sp1= '" & appo_sql(4) & "', sp2= '" & appo_sql(5) & "', sp3= '" & appo_sql(6) & "', yer= '" & appo_sql(8) & "', tessera= '" & appo_sql(9) & "', cellulare = '" & appo_sql(15) & "', email= '" & appo_sql(16) & "', data_nascita= '" & appo_sql(17) & "', socio_campo=" & socio_campo & " WHERE ID = " & riferimento_tiratore_db
            appo1 = "UPDATE tab_tiratori_db SET naz= '" & appo_sql(3) & "', sp1= '" & appo_sql(4) & "', sp2= '" & appo_sql(5) & "', sp3= '" & appo_sql(6) & "', yer= '" & appo_sql(8) & "', tessera= '" & appo_sql(9) & "', cellulare = '" & appo_sql(15) & "', email= '" & appo_sql(16) & "', data_nascita= '" & appo_sql(17) & "', socio_campo=" & socio_campo & " WHERE ID = " & riferimento_tiratore_db
            appo2 = "INSERT INTO tab_tiratori_db (nome, cat, qua, naz, sp1, sp2, sp3, clu, yer, tessera, cellulare, email, data_nascita, socio_campo) values ('" & appo_nome_tiratore_inserito & "', '" & appo_sql(1) & "', '" & appo_sql(2) & "', '" & appo_sql(3) & "', '" & appo_sql(4) & "', '" & appo_sql(5) & "', '" & appo_sql(6) & "', '" & appo_sql(7) & "', '" & appo_sql(8) & "', '" & appo_sql(9) & "', '" & appo_sql(15) & "', '" & appo_sql(16) & "', '" & appo_sql(17) & "'," & socio_campo & ")"
        End If
        ' A shooter missing from the registry is inserted. A known one is updated with appo1 for
        ' vg_DB_tipo 2. Otherwise the stored category and qualification are compared first.
        Select Case tiratore_db_nuovo
            Case 0 ' non è presente nel db
                a.query_operate = appo2
            Case 1 ' è presente nel db
                If vg_DB_tipo = 2 Then
                    a.query_operate = appo1
                Else
                    Dim tab_tiratori_db_verifica As DataTable = U_OpenDB.GetTable("SELECT * FROM tab_tiratori_db WHERE ID =" & riferimento_tiratore_db)
                    If tab_tiratori_db_verifica.Rows.Count > 0 Then
                        ' appo_num is set to 1 here, so reaching salto_tiratori_continua selects
                        ' appo1 and leaves the registry's category and qualification unchanged.
                        ' appo3 is used only if appo_num is 0 when the label is reached.
                        appo_num = 1 'lo metto temporaneamente ad 1 per dire che ho tolto la categoria e qualifica che erano prestabilite
                        ' Only non-null stored values are compared with slots 1 and 2. Any
                        ' difference leads to the dialog. When both are null, or all compared
                        ' values match, the dialog is skipped.
                        If IsDBNull(tab_tiratori_db_verifica.Rows(0).Item("cat")) = False Then
                            If IsDBNull(tab_tiratori_db_verifica.Rows(0).Item("qua")) = False Then
                                If tab_tiratori_db_verifica.Rows(0).Item("cat") <> appo(1) Or tab_tiratori_db_verifica.Rows(0).Item("qua") <> appo(2) Then
                                    GoTo salto_tiratori_db
                                Else
                                    GoTo salto_tiratori_continua ' continuo normalmente
                                End If
                            Else
                                If tab_tiratori_db_verifica.Rows(0).Item("cat") <> appo(1) Then
                                    GoTo salto_tiratori_db
                                Else
                                    GoTo salto_tiratori_continua ' continuo normalmente
                                End If
                            End If
                        Else
                            If IsDBNull(tab_tiratori_db_verifica.Rows(0).Item("qua")) = False Then
                                If tab_tiratori_db_verifica.Rows(0).Item("qua") <> appo(2) Then
                                    GoTo salto_tiratori_db
                                Else
                                    GoTo salto_tiratori_continua ' continuo normalmente
                                End If
                            Else
                                GoTo salto_tiratori_continua ' continuo normalmente
                            End If
                        End If
salto_tiratori_db:  ''il codice che di seguito elenco serve se un giorno volessi inserire un'opzione se ripristinare il database solamente nel caso ci fosse da modificare i dati oltre la categoria e qualifica
                        Dim titolo As String = ""
                        Dim grandezza As Integer = 3
                        Dim messaggio As String = Resources.Master.Resources.stringhe.tiratore_aggiorna_cat_qua
                        Dim nota As String = ""
                        Dim rispostaSI As String = Resources.Master.Resources.stringhe.DC_Squadre_msg5
                        Dim rispostaNO As String = Resources.Master.Resources.stringhe.DC_Squadre_msg4

                        ' The answer of the yes/no dialog is not read here, and execution
                        ' continues at salto_tiratori_continua either way.
                        Dim mymessage2 As New U_MsgBox_sino(titolo, grandezza, messaggio, nota, rispostaSI, rispostaNO)
                        mymessage2.ShowDialog()

                        Me.Refresh()

salto_tiratori_continua:
                        If appo_num = 0 Then
                            a.query_operate = appo3
                        Else
                            a.query_operate = appo1
                        End If

                    End If
                End If

        End Select

        ' Once the registry holds 300000 rows, new shooters are no longer added and a warning is
        ' shown instead. Updates of known shooters always run.
        If tiratori_db_uno.Rows.Count < 300000 Or tiratore_db_nuovo = 1 Then
            U_OpenDB.operate_db_multi(a)
        Else 'cosi la popolazione non supera i 300.000 tiratori in database
            Dim MyMessage_ok As New U_MsgBox_ok(Resources.Master.Resources.stringhe.epmenu_msgattenzione, 3, Resources.Master.Resources.stringhe.F_G_Tiratori_msg20, "")
            MyMessage_ok.ShowDialog()
        End If
        ' For an edit, if the shooter's squad already has an order sheet, that squad is refreshed
        ' with the new name, category, qualification, nation and the cached bib. flag_barra_estrai
        ' and flag_estrai are reset around the call.
        If check = 1 Then ' correzione errore modifica dati dopo estrazione prima divisione in serie
            'dato che la modifica la faccio ancora prima di stampare gli odt formo le squadre in base al nuovo pettorale
            ' aggiorno il pettorale del tiratore in base alle squadre eventulmente già formate
            Dim selectSquadre_tipoODT = ds_squadre.Select("gara=" & vg_gara_sel & " And pettorale=" & Label34.Text)
            If selectSquadre_tipoODT.Length > 0 Then

                Dim appo_squadra_temp123 As Integer = selectSquadre_tipoODT(0).Item("squadra")
                Dim appo_squadra_temp124 = ds_odt.Select("gara=" & vg_gara_sel & " And squadra=" & appo_squadra_temp123)
                If appo_squadra_temp124.Length > 0 Then
                    flag_barra_estrai = 0
                    Dim selectTiratori_pettorale_102 = ds_tiratori.Select("gara=" & vg_gara_sel & " And pettorale=" & Label34.Text)
                    If selectTiratori_pettorale_102.Length > 0 Then
                        U_OpenDB.aggiorna_solo_una_squadra(appo_nome_tiratore_inserito, Label34.Text, appo(1), appo(2), appo(3), selectTiratori_pettorale_102(0).Item("bib"))
                        flag_estrai = 0

                    End If
                End If
            End If
        End If

        '' fine codice per la registrazione dati nel database
        pulisci_nuova_iscrizione()
        ' After the form is cleared, focus returns to the surname box, ready for the next entry.
        If TextBox1.CanSelect = True Then
            TextBox1.Select()
        End If
        Me.Cursor = Cursors.Arrow
    End Sub

    ''' <summary>
    ''' Doubles each apostrophe so text can sit inside a single-quoted SQL literal or a
    ''' DataTable.Select filter, which both escape a quote by doubling it. For example "D'Amico"
    ''' becomes "D''Amico".
    ''' </summary>
    Private Shared Function testo_sql(ByVal valore As String) As String
        Return Replace(valore, "'", "''")
    End Function


End Class
