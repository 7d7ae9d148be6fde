Imports System.Data
Imports System.Windows.Forms
Imports Multi_Pull
Imports Multi_Pull.Module1
Imports Xunit
Imports MultiPull.Tests.ProgramHost

''' <summary>
''' Competition set-up, registration, squads, the shooting order and the day, each
''' through the screens' own code on the SQLite database. Confirmation dialogs are answered with
''' their first button, as a user who agrees would.
''' </summary>
Public Class SetupRegistrationTests

#Region "Helpers"

    ''' <summary>
    ''' The program started as a user starts it; confirmations are answered yes, and any other dialog
    ''' gets what Scelgo does, then it is closed.
    ''' </summary>
    Private Shared Sub ConProgramma(prova As Action)
        ' Risposta is set inside the callback Avvio runs, so every dialog the test opens goes
        ' through Rispondo.
        Avvio(Sub(principale)
                  Risposta = AddressOf Rispondo
                  prova()
              End Sub)
    End Sub

    ''' <summary>What the user does in a dialog that is not a message box, before it is closed.</summary>
    Private Shared Scelgo As Action(Of Form)

    ''' <summary>
    ''' A confirmation accepted by Si counts as handled; otherwise Scelgo, if one is set, acts on
    ''' the dialog and it counts as handled; with neither it returns False.
    ''' </summary>
    Private Shared Function Rispondo(f As Form) As Boolean
        If Si(f) Then Return True
        If Scelgo Is Nothing Then Return False
        Scelgo(f)
        Return True
    End Function

    ''' <summary>
    ''' A one-day competition of the day on ranges 1 to 3, saved by ConfigHelper as F_G_Gare_Fitasc
    ''' saves it, and selected.
    ''' </summary>
    Friend Shared Function NuovaGara(nome As String, tipo_gara As Integer, piattelli As Integer) As Integer
        ' Cleared first; it is set again from MAX(ID) once the save is done.
        vg_gara_sel = 0
        ' Day, month and four-digit year with no separators; the same text goes into data_num of
        ' the day row below.
        vg_ddg = Date.Today.ToString("ddMMyyyy")
        ' Six upper-case hex characters from a fresh GUID keep names unique across tests that
        ' share the database.
        vg_desgara = nome & " " & Guid.NewGuid().ToString("N").Substring(0, 6).ToUpper()
        vg_discipline_atene = nome_disciplina(0)
        vg_giorni = 1
        vg_n_piatt_ind = 25
        vg_n_piatt_serie = piattelli
        vg_tipo_gara = tipo_gara
        vg_flag_vis = 0
        vg_tipo_team = 0
        ' The three ranges used are 1, 2 and 3.
        vg_campo_odt_usato1 = 1 : vg_campo_odt_usato2 = 2 : vg_campo_odt_usato3 = 3
        ConfigHelper.salvo_gara(ConfigHelper.HT_salva_gara())
        ' Takes the highest ID as the competition just saved, so this relies on nothing else
        ' inserting into tab_gare at the same moment.
        vg_gara_sel = CInt(U_OpenDB.GetTable("SELECT MAX(ID) AS id FROM tab_gare").Rows(0)("id"))
        ' Series come from integer division by 25, so 50 targets give 2 series and 25 give 1; rot1
        ' to rot6 are set to 1 to 6.
        Esegui("INSERT INTO tab_gare_giorni (gara, giorno, data_num, serie, rot1, rot2, rot3, rot4, rot5, rot6, serie_giorno_diversi) VALUES (" &
               vg_gara_sel & ", 1, '" & vg_ddg & "', " & piattelli \ 25 & ", 1, 2, 3, 4, 5, 6, 0)")
        ' The competition is reloaded before the day, because the day belongs to the competition
        ' now selected.
        ConfigHelper.setto_gara()
        ConfigHelper.setto_giorno()
        Return vg_gara_sel
    End Function

    ''' <summary>
    ''' Counts rows, so with SELECT DISTINCT it counts distinct values.
    ''' </summary>
    Friend Shared Function Conta(sql As String) As Integer
        Return U_OpenDB.GetTable(sql).Rows.Count
    End Function

    Private Shared Sub Iscrivo(form As F_G_Tiratori_Fitasc, cognome As String, nome As String, categoria As String, quota As String)
        ' The form is cleared before each entry so fields from the previous shooter do not carry
        ' over.
        Chiamo(form, "pulisci_nuova_iscrizione")
        form.TextBox1.Text = cognome
        form.TextBox2.Text = nome
        ' The card number is the first three letters plus "1", so ROSSI gives ROS1, which the
        ' registration test looks for; the surname needs at least three characters.
        form.TextBox4.Text = cognome.Substring(0, 3) & "1"
        If categoria <> "" Then
            ' The last row whose first cell equals the category is the one picked.
            Dim riga As Integer = -1
            For Each r As DataGridViewRow In form.DataGridView4.Rows
                If CStr(r.Cells(0).Value) = categoria Then riga = r.Index
            Next
            form.DataGridView4.CurrentCell = form.DataGridView4.Rows(riga).Cells(0)
            ' The category is taken through the grid's double-click handler, as a user would pick
            ' it.
            Chiamo(form, "DataGridView4_DoubleClick", form.DataGridView4, EventArgs.Empty)
        End If
        ' An empty quota leaves the fee box as pulisci_nuova_iscrizione left it.
        If quota <> "" Then form.C_Mask1.MaskedTextBox1.Text = quota
        Chiamo(form, "Button6_Click", form.Button6, EventArgs.Empty)
    End Sub

    ''' <summary>
    ''' The squads drawn on the squad screen, under a watch that stops the draw after 30 s, so a
    ''' draw that never ends fails the test instead of holding the run.
    ''' </summary>
    Private Shared Sub Sorteggio()
        ' The My.Forms default instance, the same one the program itself opens.
        Dim squadre As F_G_FormaSquadre_Fitasc = Multi_Pull.My.MyProject.Forms.F_G_FormaSquadre_Fitasc
        squadre.Show()
        Application.DoEvents()
        ' The test thread is captured so the timer callback, which runs on a pool thread, can
        ' abort it.
        Dim prova As Threading.Thread = Threading.Thread.CurrentThread
        Dim finito As Boolean = False
        ' The timer fires once, after 30000 ms, with no period; finito stops it from aborting a
        ' draw that has already returned.
        Using guardia As New Threading.Timer(Sub() If Not finito Then prova.Abort(), Nothing, 30000, Threading.Timeout.Infinite)
            Try
                Chiamo(squadre, "Button2_Click", squadre.Button2, EventArgs.Empty)
                finito = True
            Catch ex As Threading.ThreadAbortException
                ' ResetAbort stops the ThreadAbortException from being raised again at the end of
                ' the Catch, so the test's own failure message is what leaves.
                Threading.Thread.ResetAbort()
                Throw New Xunit.Sdk.XunitException("the draw never ended")
            End Try
        End Using
        squadre.Close()
    End Sub

#End Region

    ''' <summary>A competition created on the competition screen is copied into a new one.</summary>
    <Fact>
    Public Sub Competition_created_on_screen_is_copied_with_its_days()
        ConProgramma(
            Sub()
                Dim originale As Integer = NuovaGara("ORIGINE", 0, 50)
                ' A squad row at orario 32400 (9 × 3600 s) with scorrere_chiusa not given, so the
                ' column is NULL in the original; the last assertion checks it stays NULL in the
                ' copy.
                Esegui("INSERT INTO tab_squadre (gara, serie, squadra, pedana, pettorale, criterio, naz, team, orario, squadra_F) VALUES (@p0, '1', 1, 1, 1, '', 'ITA', '', 32400, 9999)", originale)
                Dim form As New F_G_Gare_Fitasc()
                Dim nuova As Integer
                form.Show()
                Application.DoEvents()
                ' nuova_gara readies the screen, then the name typed and the Leave handler create
                ' the new competition and select it, as the next asserts check.
                Chiamo(form, "nuova_gara")
                form.TextBox1.Text = "COPIA " & originale
                Chiamo(form, "TextBox1_Leave", form.TextBox1, EventArgs.Empty)
                nuova = vg_gara_sel
                Assert.NotEqual(originale, nuova)
                Assert.Equal(1, Conta("SELECT * FROM tab_gare WHERE ID=" & nuova & " AND desgara='COPIA " & originale & "'"))

                ' For the pick-a-competition dialog: it selects the original's row and
                ' double-clicks it, which is how the dialog returns the choice.
                Scelgo = Sub(dialogo)
                             Dim elenco As DataGridView = CType(dialogo.Controls.Find("DataGridView1", True)(0), DataGridView)
                             For Each r As DataGridViewRow In elenco.Rows
                                 If CInt(r.Cells(0).Value) = originale Then elenco.CurrentCell = r.Cells(0)
                             Next
                             Chiamo(dialogo, "DataGridView1_DoubleClick", elenco, EventArgs.Empty)
                         End Sub
                ' The copy dialog opens during this call, so Scelgo must be set before it and
                ' cleared after; it is Shared, and leaving it set would answer later dialogs the
                ' same way.
                Chiamo(form, "Button6_Click", form.Button6, EventArgs.Empty)
                Scelgo = Nothing
                form.Close()
                Assert.Equal(50, CInt(U_OpenDB.GetTable("SELECT n_piatt_serie FROM tab_gare WHERE ID=" & nuova).Rows(0)(0)))
                ' The copied day keeps 2 series, from 50 targets split by 25.
                Assert.Equal(1, Conta("SELECT * FROM tab_gare_giorni WHERE gara=" & nuova & " AND serie=2"))
                ' A squad column left empty stays empty in the copy.
                Assert.True(IsDBNull(U_OpenDB.GetTable("SELECT scorrere_chiusa FROM tab_squadre WHERE gara=" & nuova & " AND orario=32400").Rows(0)(0)))
            End Sub)
    End Sub

    ''' <summary>A Compak scheme edited for range 2 is saved, given to the range and read back.</summary>
    <Fact>
    Public Sub Range_scheme_saved_for_a_range_is_read_back()
        ConProgramma(
            Sub()
                NuovaGara("SCHEMI", 0, 50)
                ' Range 2 is the one the scheme is given to, which the campo2 join below checks.
                appo_num = 2
                Dim form As F_G_Gare_Ranges_Schemi = Multi_Pull.My.MyProject.Forms.F_G_Gare_Ranges_Schemi
                form.Show()
                Application.DoEvents()
                Chiamo(form, "nuovo_schema")
                form.TextBox1.Text = "PROVA"
                form.C_Schema1_1.valore_piattello = "B"
                form.C_Schema1_1.numero_lancio = 3
                ' The controls are refreshed from the properties set above; only then does Button3
                ' save them.
                form.aggiorno_tutti_i_controlli_in_base_alle_proprieta()
                Chiamo(form, "Button3_Click", form.Button3, EventArgs.Empty)
                ' The save hands back the scheme name in appo.
                Assert.Equal("PROVA", appo)
                Dim campo2 As DataTable = U_OpenDB.GetTable("SELECT tab_schemi_compak.* FROM tab_schemi_compak INNER JOIN tab_gare_schemi ON tab_gare_schemi.campo2=tab_schemi_compak.codice WHERE tab_gare_schemi.gara=" & vg_gara_sel)
                Assert.Equal("B", campo2.Rows(0)("piattello1").ToString())
                Assert.Equal(3, CInt(campo2.Rows(0)("tipo_lancio1")))
            End Sub)
    End Sub

    ''' <summary>A single-price fee list made with the wizard is saved and becomes the competition's.</summary>
    <Fact>
    Public Sub Fee_list_made_with_the_wizard_is_saved_for_the_competition()
        ConProgramma(
            Sub()
                NuovaGara("LISTINO", 0, 50)
                Dim nome As String = "LISTINO " & vg_gara_sel
                Dim wizard As New W_1("Economical")
                wizard.Show()
                ' Pumps messages while the wizard's Timer1 runs its page change, for at most 10 s,
                ' so each step finds the next page ready.
                Dim passo As Action =
                    Sub()
                        Dim limite As Date = Date.Now.AddSeconds(10)
                        Do While wizard.Timer1.Enabled And Date.Now < limite
                            Application.DoEvents()
                        Loop
                    End Sub
                passo()
                ' When flag_wizard is 1 there is an extra first page, answered with RadioButton1
                ' before the name page.
                If flag_wizard = 1 Then
                    wizard.RadioButton1.Checked = True
                    wizard.Button1.PerformClick()
                    passo()
                End If
                wizard.TextBox1.Text = nome
                wizard.Button1.PerformClick()
                passo()
                wizard.RadioButton1.Checked = True
                ' A second press of Next during the fade is ignored.
                wizard.Button1.PerformClick()
                wizard.Button1.PerformClick()
                passo()
                ' The wizard is still open after the double press, so the second press did not
                ' skip a page or close it.
                Assert.False(wizard.IsDisposed)
                wizard.TextBox2.Text = "60"
                wizard.TextBox3.Text = "50"
                ' A lone separator left in a price box counts as 0.
                wizard.TextBox4.Text = ","
                ' The Leave handler turns the lone "," into 0, which is saved as "0,00" with a
                ' comma decimal separator.
                Chiamo(wizard, "TextBox4_Leave", wizard.TextBox4, EventArgs.Empty)
                wizard.Button1.PerformClick()
                Dim listino As DataTable = U_OpenDB.GetTable("SELECT * FROM tab_gare_iscrizioni WHERE tipologia='" & nome & "'")
                Assert.Equal(1, listino.Rows.Count)
                Assert.Equal("60", listino.Rows(0)("iscrizione"))
                Assert.Equal("0,00", listino.Rows(0)("serviziocampo"))
                ' Saving also makes the new list the competition's current one in
                ' vg_eco_iscrizione.
                Assert.Equal(CInt(listino.Rows(0)("cod_iscriz")), vg_eco_iscrizione)
                ' The fee screen opens on the first list when the remembered one has no rows left.
                vg_eco_iscrizione += 1
                Dim eco As New F_G_Gare_eco()
                eco.Show()
                ' Opening the fee screen puts vg_eco_iscrizione back on the list just saved.
                Assert.Equal(CInt(listino.Rows(0)("cod_iscriz")), vg_eco_iscrizione)
                eco.Close()
            End Sub)
    End Sub

    ''' <summary>A category typed in the criteria list is stored with its description.</summary>
    <Fact>
    Public Sub Category_typed_in_the_criteria_list_is_stored()
        ConProgramma(
            Sub()
                NuovaGara("CRITERI", 0, 50)
                ' List 1, matching the n=1 in the queries below.
                appo_num = 1
                Dim criteri As New F_G_Gare_catqua()
                criteri.Show()
                Application.DoEvents()
                criteri.TextBox1.Text = "ladies"
                ' The Leave handlers store "ladies" as the code LAD and "lady shooters" as the
                ' description "Lady Shooters", as the final asserts show.
                Chiamo(criteri, "TextBox1_Leave", criteri.TextBox1, EventArgs.Empty)
                criteri.TextBox2.Text = "lady shooters"
                Chiamo(criteri, "TextBox2_Leave", criteri.TextBox2, EventArgs.Empty)
                ' Up on a row below a gap left by a deletion puts it before the row above.
                For Each codice As String In {"VET", "JUN"}
                    criteri.TextBox1.Text = codice
                    Chiamo(criteri, "TextBox1_Leave", criteri.TextBox1, EventArgs.Empty)
                Next
                ' Finds a grid row index by code; First throws when the code is not in the grid.
                Dim riga_di = Function(codice As String) criteri.DataGridView2.Rows.Cast(Of DataGridViewRow)().First(Function(r) r.Cells(0).Value.ToString = codice).Index
                criteri.DataGridView2.CurrentCell = criteri.DataGridView2(0, riga_di("VET"))
                ' Delete on VET leaves a gap between the priorities of the codes around it; JUN is
                ' then selected with a double-click and moved up.
                Chiamo(criteri, "DataGridView2_KeyUp", criteri.DataGridView2, New KeyEventArgs(Keys.Delete))
                DoppioClic(criteri.DataGridView2, riga_di("JUN"))
                Chiamo(criteri, "DataGridView2_KeyUp", criteri.DataGridView2, New KeyEventArgs(Keys.Up))
                Dim priorita = Function(codice As String) CInt(U_OpenDB.GetTable("SELECT priorita FROM tab_gare_criteri WHERE n=1 AND criterio='" & codice & "'").Rows(0)(0))
                ' After Up, JUN has a lower priority value than LAD.
                Assert.True(priorita("JUN") < priorita("LAD"))
                criteri.Close()
                Dim riga As DataTable = U_OpenDB.GetTable("SELECT * FROM tab_gare_criteri WHERE n=1 AND criterio='LAD'")
                Assert.Equal(1, riga.Rows.Count)
                Assert.Equal("Lady Shooters", riga.Rows(0)("descrizione"))
            End Sub)
    End Sub

    ''' <summary>The sponsors set on the sponsor screen are saved with the competition.</summary>
    <Fact>
    Public Sub Sponsors_set_on_screen_are_saved_with_the_competition()
        ConProgramma(
            Sub()
                Dim gara As Integer = NuovaGara("SPONSOR", 0, 50)
                Dim sponsor As New F_G_Gare_Sponsors()
                sponsor.Show()
                Application.DoEvents()
                sponsor.TextBox5.Text = "Miscellaneus/sponsor1.png"
                ' The path is stored only when the screen closes; nothing else saves it.
                sponsor.Close()
                Assert.Equal("Miscellaneus/sponsor1.png", U_OpenDB.GetTable("SELECT sponsor1 FROM tab_gare WHERE ID=" & gara).Rows(0)(0))
            End Sub)
    End Sub

    ''' <summary>The evaluation asks for the shooters first, then shows the evaluation report.</summary>
    <Fact>
    Public Sub Evaluation_needs_shooters_then_shows_its_report()
        ConProgramma(
            Sub()
                NuovaGara("VALUTAZIONE", 0, 50)
                ' Replaced so the report viewer is accepted as well as confirmations; the report
                ' opens during the test and is recorded in Risposte.
                Risposta = Function(dialogo) Si(dialogo) OrElse TypeOf dialogo Is ReportViewer_eva
                Dim valutazione As New F_G_Gare_Evaluation_Fitasc("1", "25", "50")
                valutazione.Show()
                Application.DoEvents()
                Assert.Equal("3", valutazione.Label5.Text)
                ' With the box empty, the only dialog shown is an OK message box, recorded in
                ' Risposte.
                valutazione.C_Mask7.MaskedTextBox1.Text = ""
                valutazione.Button1.PerformClick()
                Assert.Equal({"U_MsgBox_ok"}, Risposte.ToArray())
                valutazione.C_Mask7.MaskedTextBox1.Text = "60"
                ' With 60 in the box, the last dialog shown is the report viewer.
                valutazione.Button1.PerformClick()
                valutazione.Close()
                Assert.Equal("ReportViewer_eva", Risposte.Last())
            End Sub)
    End Sub

    ''' <summary>A team's fee is recorded for a category in an international competition.</summary>
    <Fact>
    Public Sub Team_fee_is_recorded_for_a_category()
        ConProgramma(
            Sub()
                Dim gara As Integer = NuovaGara("SQUADRE", 0, 50)
                ' The international setting the team screen needs; it is set back to 0 before the
                ' asserts because the value is shared.
                vg_flag_vis = 3
                ' The nation ITA and the category SEN the screen's lists offer, picked below by
                ' double-click.
                Esegui("INSERT INTO tab_gare_criteri (tipo_criterio, criterio, descrizione) VALUES ('NOC', 'ITA', 'Italy')")
                Esegui("INSERT INTO tab_gare_criteri (tipo_criterio, criterio, descrizione) VALUES ('CAT', 'SEN', 'Senior')")
                Dim squadre As New F_G_Tiratori_Fitasc_Team()
                squadre.Show()
                Application.DoEvents()
                For Each r As DataGridViewRow In squadre.DataGridView4.Rows
                    If CStr(r.Cells(0).Value) = "SEN" Then squadre.DataGridView4.CurrentCell = r.Cells(0)
                Next
                Chiamo(squadre, "DataGridView4_DoubleClick", squadre.DataGridView4, EventArgs.Empty)
                For Each r As DataGridViewRow In squadre.DataGridView3.Rows
                    If CStr(r.Cells(0).Value) = "ITA" Then squadre.DataGridView3.CurrentCell = r.Cells(0)
                Next
                Chiamo(squadre, "DataGridView3_DoubleClick", squadre.DataGridView3, EventArgs.Empty)
                squadre.C_Mask1.MaskedTextBox1.Text = "120"
                ' Button1 records the fee typed for the picked team and category.
                squadre.Button1.PerformClick()
                squadre.Close()
                vg_flag_vis = 0
                Dim quota As DataTable = U_OpenDB.GetTable("SELECT * FROM tab_iscriz_team WHERE gara=" & gara & " AND team='ITA' AND cat='SEN'")
                Assert.Equal("120", quota.Rows(0)("pagato_iscrizione"))
            End Sub)
    End Sub

    ''' <summary>The class name typed in the new-class dialog comes back in appo, Cancel empties it.</summary>
    <Fact>
    Public Sub New_class_dialog_answers_the_typed_name_or_nothing()
        ConProgramma(
            Sub()
                Dim dialogo As New F_G_Gare_Class_New("New Individual Classification")
                dialogo.Show()
                ' The spaces around the name are trimmed, giving "Juniores".
                dialogo.TextBox1.Text = "  Juniores "
                dialogo.Button1.PerformClick()
                Assert.Equal("Juniores", appo)
                dialogo = New F_G_Gare_Class_New("New Individual Classification")
                dialogo.Show()
                dialogo.TextBox1.Text = "Ladies"
                ' Button2 cancels, which sets appo to "" even though text was typed.
                dialogo.Button2.PerformClick()
                Assert.Equal("", appo)
            End Sub)
    End Sub

    ''' <summary>
    ''' Prizes cleared or typed on the ranking screens before any ranking is opened are stored
    ''' nowhere: no class 99999 appears and nothing is filed under code 0, the Open class.
    ''' </summary>
    <Fact>
    Public Sub Prizes_entered_before_a_ranking_is_opened_are_not_stored()
        ConProgramma(
            Sub()
                NuovaGara("CLASSI", 0, 50)
                Dim individuali As New F_G_Gare_Class_Ind()
                individuali.Show()
                Application.DoEvents()
                ' With no ranking open, Button1 must not create a ranking under code 99999.
                Chiamo(individuali, "Button1_Click", individuali.Button1, EventArgs.Empty)
                individuali.Close()
                Assert.Equal(0, U_OpenDB.GetTable("SELECT * FROM tab_gare_classifiche_tipo WHERE cod_class=99999").Rows.Count)
                Dim speciali As New F_G_Gare_Class_Ind_Speciali()
                speciali.Show()
                Application.DoEvents()
                speciali.TextBox1.Text = "100"
                ' The prize typed with no ranking open must not be filed under code 0.
                Chiamo(speciali, "TextBox1_Leave", speciali.TextBox1, EventArgs.Empty)
                speciali.Close()
                Assert.Equal(0, U_OpenDB.GetTable("SELECT * FROM tab_gare_classifiche_premi WHERE cod_class=0").Rows.Count)
            End Sub)
    End Sub

    ''' <summary>A series choice saved with nothing ticked opens again with nothing ticked.</summary>
    <Fact>
    Public Sub Empty_series_choice_opens_again_unticked()
        ConProgramma(
            Sub()
                ' appo1_appo1 carries the series choice; it starts empty and must still be empty
                ' after the dialog closes.
                appo1_appo1 = ""
                ' With 4 series, CheckBox4 is shown and nothing is ticked.
                Dim serie As New F_G_Gare_Class_Ind_serie("Juniores", 4)
                serie.Show()
                Application.DoEvents()
                Assert.True(serie.CheckBox4.Visible)
                Assert.False(serie.CheckBox1.Checked Or serie.CheckBox4.Checked)
                serie.Close()
                Assert.Equal("", appo1_appo1)
            End Sub)
    End Sub

    ''' <summary>
    ''' A shooter registered with a category and a paid fee is saved in the
    ''' competition and in the shooter archive.
    ''' </summary>
    <Fact>
    Public Sub Shooter_registered_with_fee_and_category_is_saved()
        ConProgramma(
            Sub()
                Dim gara As Integer = NuovaGara("ISCRIZIONI", 0, 50)
                Esegui("INSERT INTO tab_gare_criteri (tipo_criterio, criterio, descrizione) VALUES ('CAT', 'JUN', 'Junior')")
                Dim form As New F_G_Tiratori_Fitasc()
                form.Show()
                Application.DoEvents()
                Iscrivo(form, "ROSSI", "Mario", "JUN", "40")
                form.Close()
                Dim tiratore As DataTable = U_OpenDB.GetTable("SELECT * FROM tab_tiratori WHERE gara=" & gara)
                Assert.Equal(1, tiratore.Rows.Count)
                ' The name is stored as "SURNAME, Name" in the competition's shooters and in the
                ' archive.
                Assert.Equal("ROSSI, Mario", tiratore.Rows(0)("nome"))
                Assert.Equal(1, CInt(tiratore.Rows(0)("pettorale")))
                ' Val reads the stored fee as a number, so 40 matches however the column holds it.
                Assert.Equal(40.0, Val(tiratore.Rows(0)("pagato_iscriz")))
                Assert.Equal("JUN", tiratore.Rows(0)("cat"))
                Assert.Equal(1, Conta("SELECT * FROM tab_tiratori_db WHERE nome='ROSSI, Mario' AND tessera='ROS1'"))
            End Sub)
    End Sub

    ''' <summary>Clicks on the empty lists of the entry screen of a new competition pick nothing and raise nothing.</summary>
    <Fact>
    Public Sub Clicks_on_the_empty_lists_of_the_entry_screen_pick_nothing()
        ConProgramma(
            Sub()
                NuovaGara("VUOTA", 0, 50)
                Dim form As New F_G_Tiratori_Fitasc()
                form.Show()
                Application.DoEvents()
                ' Surname text is typed while every list is still empty, then each empty grid is
                ' double-clicked.
                form.TextBox1.Text = "ROSSI"
                For Each griglia As DataGridView In {form.DataGridView1, form.DataGridView3, form.DataGridView4, form.DataGridView5, form.DataGridView6, form.DataGridView7}
                    Assert.Equal(0, griglia.Rows.Count)
                    DoppioClic(griglia)
                Next
                ' The grid's own mouse and key events are raised on an empty grid; neither may
                ' throw.
                Evento(form.DataGridView1, "OnMouseClick", New MouseEventArgs(MouseButtons.Left, 1, 5, 5, 0))
                Evento(form.DataGridView1, "OnKeyUp", New KeyEventArgs(Keys.Delete))
                form.Close()
            End Sub)
    End Sub

    ''' <summary>In rolling competitions, each new entry takes the next station of the open squad.</summary>
    <Fact>
    Public Sub Rolling_entries_fill_the_open_squad_station_by_station()
        ConProgramma(
            Sub()
                ' Type 2 is the rolling competition.
                Dim gara As Integer = NuovaGara("SCORRERE", 2, 50)
                ' The station list rolling entries follow; the asserts expect the first two
                ' entries at stations 1 and 4 of squad 1.
                vg_posizioni_scorrere = "1;1;4;1;3;5;1;3;5;6;1;2;3;4;5;1;2;3;4;5;6"
                Dim form As New F_G_Tiratori_Fitasc()
                form.Show()
                Application.DoEvents()
                Iscrivo(form, "BIANCHI", "Luca", "", "")
                Iscrivo(form, "VERDI", "Anna", "", "")
                form.Close()
                Dim squadra As DataTable = U_OpenDB.GetTable("SELECT pettorale, squadra, pedana FROM tab_squadre WHERE gara=" & gara & " AND serie='1' ORDER BY pettorale")
                Assert.Equal(2, squadra.Rows.Count)
                Assert.Equal(1, CInt(squadra.Rows(0)("squadra")))
                Assert.Equal(1, CInt(squadra.Rows(1)("squadra")))
                Assert.Equal(1, CInt(squadra.Rows(0)("pedana")))
                Assert.Equal(4, CInt(squadra.Rows(1)("pedana")))
            End Sub)
    End Sub

    ''' <summary>
    ''' Squads drawn for the registered shooters, the shooting order built for the
    ''' day, and the day's squads sent to the field panels (tab_ep_nomi).
    ''' </summary>
    <Fact>
    Public Sub Squads_drawn_then_shooting_order_built_then_the_day_sent_to_the_fields()
        ConProgramma(
            Sub()
                Dim gara As Integer = NuovaGara("GIORNATA", 0, 50)
                Esegui("INSERT INTO tab_gare_criteri (tipo_criterio, criterio, descrizione) VALUES ('CAT', 'VET', 'Veteran')")
                Dim iscrizioni As New F_G_Tiratori_Fitasc()
                iscrizioni.Show()
                Application.DoEvents()
                ' Eight shooters in category VET.
                For Each cognome As String In {"ALFA", "BETA", "GAMMA", "DELTA", "EPSILON", "ZETA", "ETA", "TETA"}
                    Iscrivo(iscrizioni, cognome, "Test", "VET", "")
                Next
                iscrizioni.Close()

                Dim squadre As F_G_FormaSquadre_Fitasc = Multi_Pull.My.MyProject.Forms.F_G_FormaSquadre_Fitasc
                squadre.Show()
                Application.DoEvents()
                Chiamo(squadre, "Button2_Click", squadre.Button2, EventArgs.Empty)
                squadre.Close()
                ' Every one of the eight bibs is drawn in series 1, and series 2 has eight rows,
                ' one per shooter, from the 50 targets.
                Assert.Equal(8, Conta("SELECT DISTINCT pettorale FROM tab_squadre WHERE gara=" & gara & " AND serie='1'"))
                Assert.Equal(8, Conta("SELECT * FROM tab_squadre WHERE gara=" & gara & " AND serie='2'"))

                Dim odt As F_G_ODT_Fitasc = Multi_Pull.My.MyProject.Forms.F_G_ODT_Fitasc
                odt.Show()
                Application.DoEvents()
                ' The day starts at hour 9, minute 0; the first order row at 32400 s (9 × 3600)
                ' checks this.
                odt.C_Mask2.MaskedTextBox1.Text = "9"
                odt.C_Mask3.MaskedTextBox1.Text = "0"
                odt.C_Mask4.MaskedTextBox1.Text = "20"
                Chiamo(odt, "Button1_Click", odt.Button1, EventArgs.Empty)
                odt.Close()

                Dim n_squadre As Integer = Conta("SELECT DISTINCT squadra FROM tab_squadre WHERE gara=" & gara)
                Dim ordine As DataTable = U_OpenDB.GetTable("SELECT * FROM tab_odt WHERE gara=" & gara & " AND giorno=1 ORDER BY time")
                ' One order row per squad per series, and 50 targets give two series.
                Assert.Equal(n_squadre * 2, ordine.Rows.Count)
                Assert.Equal(9 * 3600, CInt(ordine.Rows(0)("time")))
                Dim squadra1 As DataRow() = ordine.Select("squadra=1", "serie")
                ' Squad 1 shoots its two series on different fields.
                Assert.NotEqual(squadra1(0)("campo"), squadra1(1)("campo"))

                Dim giorno As F_G_ProgramDate = Multi_Pull.My.MyProject.Forms.F_G_ProgramDate
                giorno.Show()
                flag_barra_estrai = 1
                U_OpenDB.estrai_tutto()
                giorno.Close()
                ' The day is sent with one panel row per squad per series.
                Assert.Equal(n_squadre * 2, Conta("SELECT * FROM tab_ep_nomi WHERE gara=" & gara))
                ' Rebuilding squad 1's day after an edit keeps its final.
                Esegui("INSERT INTO tab_ep_nomi (n_campo, batteria, gara, giorno, squadra, serie) VALUES (9, 99, @p0, 1, 1, 'F')", gara)
                ' Rebuilding squad 1 leaves its final row in place; the total is the rows sent
                ' before plus that final.
                U_OpenDB.estrai_solo_una_squadra(1, 0, 25)
                Assert.Equal(1, Conta("SELECT * FROM tab_ep_nomi WHERE gara=" & gara & " AND squadra=1 AND serie='F'"))
                Assert.Equal(n_squadre * 2 + 1, Conta("SELECT * FROM tab_ep_nomi WHERE gara=" & gara))
            End Sub)
    End Sub

    ''' <summary>A team competition's series 12 takes layout 9 on a single field, as an individual one does.</summary>
    <Fact>
    Public Sub Team_series_twelve_takes_the_last_single_digit_layout()
        ' vg_config_campi is shared, so it is saved here and restored in Finally whatever the
        ' test's outcome.
        Dim campi As Integer = vg_config_campi
        Try
            ConProgramma(
                Sub()
                    Dim gara As Integer = NuovaGara("Team", 0, 25)
                    ' tipo_team 2 makes it a team competition.
                    Esegui("UPDATE tab_gare SET tipo_team=2 WHERE ID=@p0", gara)
                    vg_config_campi = 1
                    ' On one field, series "12" takes layout 9.
                    Assert.Equal(9, CInt(U_OpenDB.calcolo_codice_layout(gara, "12", 0)))
                End Sub)
        Finally
            vg_config_campi = campi
        End Try
    End Sub

    ''' <summary>
    ''' A later draw ends when an earlier squad holds more shooters than the squad size set since, and
    ''' adds no empty stations to it.
    ''' </summary>
    <Fact>
    Public Sub Later_draw_ends_when_the_first_squad_is_larger_than_the_squad_size()
        ConProgramma(
            Sub()
                ' Squad size 7, so the first draw puts all seven shooters in squad 1.
                vg_tir_squadra_2013_mattino = 7
                Dim gara As Integer = NuovaGara("JS", 0, 50)
                ' The discipline is changed from the one NuovaGara set, and setto_gara reloads it.
                Esegui("UPDATE tab_gare SET discipline_atene=@p0 WHERE ID=@p1", nome_disciplina(15), gara)
                ConfigHelper.setto_gara()
                Dim iscrizioni As New F_G_Tiratori_Fitasc()
                iscrizioni.Show()
                Application.DoEvents()
                For Each cognome As String In {"ALFA", "BETA", "GAMMA", "DELTA", "EPSILON", "ZETA", "ETA"}
                    Iscrivo(iscrizioni, cognome, "Test", "", "")
                Next
                Sorteggio()
                Assert.Equal(7, Conta("SELECT * FROM tab_squadre WHERE gara=" & gara & " AND serie='1' AND squadra=1"))
                ' The squad size drops to 6 while squad 1 already holds 7.
                Esegui("UPDATE tab_gare SET tir_squadra_2013=6 WHERE ID=" & gara)
                ConfigHelper.setto_gara()
                For Each cognome As String In {"TETA", "IOTA"}
                    Iscrivo(iscrizioni, cognome, "Test", "", "")
                Next
                iscrizioni.Close()
                ' The second draw must end inside Sorteggio's 30 s limit; squad 1 keeps its 7 and
                ' all nine bibs are drawn.
                Sorteggio()
                Assert.Equal(7, Conta("SELECT * FROM tab_squadre WHERE gara=" & gara & " AND serie='1' AND squadra=1"))
                Assert.Equal(9, Conta("SELECT DISTINCT pettorale FROM tab_squadre WHERE gara=" & gara & " AND serie='1' AND pettorale>0"))
            End Sub)
    End Sub

    ''' <summary>
    ''' The series-per-day screens and the squad screen open on a day whose series count is not
    ''' set, and the Compak day cut left unset is saved as the default squad size, not 0.
    ''' </summary>
    <Fact>
    Public Sub Series_per_day_screens_open_on_a_day_without_a_series_count()
        ConProgramma(
            Sub()
                Dim gara As Integer = NuovaGara("GIORNI", 0, 50)
                ' The day is left with no series count and zeros in rot1 and rot2; the squad sizes
                ' below are zeroed too.
                Esegui("UPDATE tab_gare_giorni SET serie=NULL, rot1=0, rot2=0 WHERE gara=" & gara)
                vg_tir_squadra_2013_mattino = 0
                vg_tir_squadra_2013_pomeriggio = 0
                ' Each screen is opened and closed in turn; none may fail on the day without a
                ' series count.
                For Each schermo As Form In {Multi_Pull.My.MyProject.Forms.F_G_FormaSquadre_Fitasc_Rot, Multi_Pull.My.MyProject.Forms.F_G_FormaSquadre_Fitasc, Multi_Pull.My.MyProject.Forms.F_G_FormaSquadre_Fitasc_Compak13}
                    schermo.Show()
                    Application.DoEvents()
                    schermo.Close()
                Next
                ' The unset cut is saved as 6, not 0.
                Assert.Equal(6, CInt(U_OpenDB.GetTable("SELECT rot1 FROM tab_gare_giorni WHERE gara=" & gara).Rows(0)(0)))
            End Sub)
    End Sub

    ''' <summary>The day's series count edited on the rotation screen is kept when the screen is closed.</summary>
    <Fact>
    Public Sub Series_count_edited_then_rotation_screen_closed_is_saved()
        ConProgramma(
            Sub()
                Dim gara As Integer = NuovaGara("SERIE", 0, 50)
                Dim rotazione As F_G_FormaSquadre_Fitasc_Rot = Multi_Pull.My.MyProject.Forms.F_G_FormaSquadre_Fitasc_Rot
                rotazione.Show()
                Application.DoEvents()
                ' Focus goes into the box first, as a user typing would; the value reaches the
                ' table only when the screen closes.
                rotazione.C_Mask1.MaskedTextBox1.Focus()
                rotazione.C_Mask1.MaskedTextBox1.Text = "3"
                rotazione.Close()
                Assert.Equal(3, CInt(U_OpenDB.GetTable("SELECT serie FROM tab_gare_giorni WHERE gara=" & gara).Rows(0)(0)))
            End Sub)
    End Sub

    ''' <summary>
    ''' The rolling-squad fields dialog, opened and closed on a squad with its own saved fields,
    ''' keeps them rather than the lowest squad's.
    ''' </summary>
    <Fact>
    Public Sub Rolling_squad_fields_opened_and_closed_stay_as_saved()
        ConProgramma(
            Sub()
                Dim gara As Integer = NuovaGara("CAMPI", 2, 50)
                ' Squad 1 has fields 1 and 2 for its series; squad 2 has 3 and 1.
                Esegui("INSERT INTO tab_odt_scorrere (gara, squadra, serie, campo, giorno) VALUES (" & gara & ", 1, 1, 1, 1), (" & gara & ", 1, 2, 2, 1), (" & gara & ", 2, 1, 3, 1), (" & gara & ", 2, 2, 1, 1)")
                Dim dialogo As New F_G_FormaSquadre_scorrere_rot(2, 1)
                dialogo.Show()
                Application.DoEvents()
                dialogo.Close()
                Dim campi As DataTable = U_OpenDB.GetTable("SELECT campo FROM tab_odt_scorrere WHERE gara=" & gara & " AND squadra=2 ORDER BY serie")
                ' After the dialog closes, squad 2 still has fields 3 then 1, not squad 1's 1 and
                ' 2.
                Assert.Equal({3, 1}, campi.Rows.Cast(Of DataRow)().Select(Function(r) CInt(r("campo"))).ToArray())
            End Sub)
    End Sub

    ''' <summary>
    ''' A mixed-team draw where the last team member has no partner ends with a message and leaves
    ''' no one drawn, rather than drawing the pairs and leaving that member out.
    ''' </summary>
    <Fact>
    Public Sub Mixed_team_draw_ends_when_a_member_has_no_partner()
        ConProgramma(
            Sub()
                Dim gara As Integer = NuovaGara("MISTA", 0, 50)
                ' tipo_team 1 is the mixed-team competition.
                Esegui("UPDATE tab_gare SET tipo_team=1 WHERE ID=" & gara)
                ConfigHelper.setto_gara()
                Esegui("INSERT INTO tab_gare_criteri (tipo_criterio, criterio, descrizione) VALUES ('CAT', 'VET', 'Veteran')")
                ' Shooters 1 and 2 share n_team 1; shooter 3 is alone in n_team 2, with no
                ' partner.
                For Each t As String() In {({"1", "M", "1"}), ({"2", "W", "1"}), ({"3", "W", "2"})}
                    Esegui("INSERT INTO tab_tiratori (gara, nome, cat, qua, naz, team, n_team, pettorale, bib, squadra, orario, team_speciale) VALUES (@p0, @p1, 'VET', '', 'ITA', @p2, @p3, @p4, @p4, @p5, 0, '')",
                           gara, "TIRATORE " & t(0), t(1), CInt(t(2)), CInt(t(0)), squadra_zero_base)
                Next
                ConfigHelper.setto_giorno()
                Sorteggio()
                ' The draw stops with an OK message, and none of the three shooters is drawn into
                ' series 1.
                Assert.Equal("U_MsgBox_ok", Risposte.Last())
                Assert.Equal(0, Conta("SELECT * FROM tab_squadre WHERE gara=" & gara & " AND serie='1' AND pettorale IN (1, 2, 3)"))
            End Sub)
    End Sub

    ''' <summary>
    ''' The group-draw dialog opens on shooters whose club has an apostrophe, and offers that club.
    ''' </summary>
    <Fact>
    Public Sub Group_draw_dialog_offers_a_club_with_an_apostrophe()
        ConProgramma(
            Sub()
                Dim gara As Integer = NuovaGara("GRUPPI", 0, 50)
                ' The club code with an apostrophe is passed as a parameter, in the criteria and
                ' on the shooter.
                Esegui("INSERT INTO tab_gare_criteri (tipo_criterio, criterio, descrizione) VALUES ('CLU', @p0, @p1)", "L'AQUILA", "Tiro a volo L'Aquila")
                Esegui("INSERT INTO tab_tiratori (gara, nome, cat, qua, naz, clu, pettorale, bib, squadra) VALUES (@p0, 'ROSSI, Mario', '', '', 'ITA', @p1, 1, 1, @p2)", gara, "L'AQUILA", squadra_zero_base)
                Dim dialogo As New F_G_FormaSquadre_Gruppi(U_OpenDB.GetTable("SELECT * FROM tab_tiratori WHERE gara=" & gara))
                dialogo.Show()
                Application.DoEvents()
                ' The club grid's first row shows the apostrophe code unchanged.
                Assert.Equal("L'AQUILA", CStr(Controllo(Of DataGridView)(dialogo, "DataGridView7").Rows(0).Cells(0).Value))
                dialogo.Close()
            End Sub)
    End Sub

End Class
