Imports System.Windows.Forms
Imports Xunit
Imports MultiPull.Tests.ProgramHost
Imports M = Multi_Pull.Module1

''' <summary>
''' The performances chart, a competition's ranges and bib numbering, the rankings list and its
''' finals, and the full-graphic scoreboard units, each through the screen a user works in.
''' </summary>
Public Class CompetitionRankingsScoreboardTests

    ''' <summary>ROSSI MARIO, bib 1, entered in the competition, in squad 1 on field 1 for each series named.</summary>
    Private Shared Sub Rossi(gara As Integer, ParamArray serie() As String)
        ' Adds ROSSI MARIO once as a shooter of the competition, with bib 1 in both the pettorale
        ' and bib columns. Each series then adds one squad row and one schedule row, both on field
        ' 1, relay 1, squad 1. With no series named, only the shooter row is written; the
        ' competition-change test relies on that.
        Esegui("INSERT INTO tab_tiratori (gara, nome, cat, qua, naz, pettorale, bib, issf_id, attributo, team) VALUES (@p0, 'ROSSI MARIO', 'SEN', '1', 'ITA', 1, 1, '', 'Entry', '')", gara)
        For Each s As String In serie
            ' The @p0 and @p1 placeholders follow the order of the arguments after the SQL, so the
            ' competition binds to @p0 and the series to @p1.
            Esegui("INSERT INTO tab_squadre (gara, serie, squadra, pedana, pettorale, criterio, naz, team, orario, squadra_F) VALUES (@p0, @p1, 1, 1, 1, '', 'ITA', '', 0, 9999)", gara, s)
            Esegui("INSERT INTO tab_odt (gara, campo, batteria, giorno, squadra, serie, time, durata) VALUES (@p0, 1, 1, 1, 1, @p1, 32400, 1800)", gara, s)
        Next
    End Sub

    ''' <summary>The chart of a series shows all 25 reaction times, the 25th shot's too.</summary>
    <Fact>
    Public Sub Performances_chart_shows_the_25th_reaction_time()
        Avvio(Sub(principale)
                  Dim gara As Integer = ProgramHost.Gara("Prova", M.nome_disciplina(3), 25, 1)
                  Rossi(gara, "1")
                  Multi_Pull.ConfigHelper.setto_giorno()
                  ' There are 50 four-character times: 24 copies of 0.41, then 0.99 as the 25th,
                  ' then 25 zeros. The 25th value is the one the chart must not drop. Both the
                  ' times and the expected value are formatted with the current culture, so the
                  ' assertion holds whatever the decimal separator is.
                  Dim rt As String = String.Concat(Enumerable.Repeat((0.41).ToString("0.00"), 24)) & (0.99).ToString("0.00") & String.Concat(Enumerable.Repeat("0.00", 25))
                  ' The result string is two blocks of 25 characters, matching the 50 times. The
                  ' same time string is passed for both time arguments.
                  Multi_Pull.GenericRisultati.getF_G_Risultati_Fitasc().inserisci_risultati(gara, 1, "1", New String("1"c, 25) & New String("2"c, 25), M.macchine_vuota, M.delay_vuota, rt, rt, 82, 0, 0, "normale", 0, 1, "", 9999)

                  Dim f As New Multi_Pull.F_R_Performances()
                  f.Show()
                  ' DoEvents lets the form's load and first paint run before the grid is used.
                  Application.DoEvents()
                  ' A double click on row 0 picks the only shooter, which fills the chart for his
                  ' series.
                  DoppioClic(Controllo(Of DataGridView)(f, "DataGridView1"), 0)
                  Dim grafico As Object = Controllo(Of Control)(f, "Chart1")
                  ' grafico is typed Object, so Series, Points and YValues are resolved by late
                  ' binding at run time. A renamed series therefore fails only when the test runs.
                  Dim punti As Object = grafico.Series("Reaction Time 1").Points
                  Assert.Equal(25, CInt(punti.Count))
                  ' Point index 24 is the 25th shot, so a chart that stopped at 24 points fails
                  ' either here or on the count above.
                  Assert.Equal(0.99, CDbl(punti(24).YValues(0)))
                  f.Close()
              End Sub)
    End Sub

    ''' <summary>After the report is printed, the next shot shown is still of the round on screen.</summary>
    <Fact>
    Public Sub Performances_print_keeps_the_shown_round()
        Avvio(Sub(principale)
                  Dim gara As Integer = ProgramHost.Gara("Prova", M.nome_disciplina(3), 50, 2)
                  Rossi(gara, "1", "2")
                  Multi_Pull.ConfigHelper.setto_giorno()
                  For Each serie As String In {"1", "2"}
                      ' Series "1" gives 25 times of 0.40 and series "2" gives 25 times of 0.80,
                      ' each followed by 25 zeros. After printing, the label therefore tells which
                      ' round's data is in use.
                      Dim rt As String = String.Concat(Enumerable.Repeat((CInt(serie) * 0.4).ToString("0.00"), 25)) & String.Concat(Enumerable.Repeat("0.00", 25))
                      Multi_Pull.GenericRisultati.getF_G_Risultati_Fitasc().inserisci_risultati(gara, 1, serie, New String("1"c, 25) & New String("2"c, 25), M.macchine_vuota, M.delay_vuota, rt, rt, 82, 0, 0, "normale", 0, 1, "", 9999)
                  Next

                  Dim f As New Multi_Pull.F_R_Performances()
                  f.Show()
                  Application.DoEvents()
                  DoppioClic(Controllo(Of DataGridView)(f, "DataGridView1"), 0)
                  ' This handler answers True only for the report viewer, so the print step can
                  ' get past the report that Button2 opens.
                  Risposta = Function(dialogo) TypeOf dialogo Is Multi_Pull.ReportViewer
                  Controllo(Of Button)(f, "Button2").PerformClick()
                  ' Button8 steps to the next shot after the print. Its label must still read from
                  ' round 1, 0.40, and not from round 2, 0.80.
                  Controllo(Of Button)(f, "Button8").PerformClick()
                  Assert.Equal("Reaction Time1: " & (0.4).ToString("0.00") & " sec", Controllo(Of Control)(f, "Label20").Text)
                  f.Close()
              End Sub)
    End Sub

    ''' <summary>A double click on the list of a competition with no shooters does nothing.</summary>
    <Fact>
    Public Sub Performances_double_click_with_no_shooters_does_nothing()
        Avvio(Sub(principale)
                  ' The competition is created with no shooters at all, so the list has no row to
                  ' click.
                  ProgramHost.Gara("Vuota", M.nome_disciplina(3), 25, 1)
                  Dim f As New Multi_Pull.F_R_Performances()
                  f.Show()
                  Application.DoEvents()
                  ' No row index is given here, unlike the other double clicks, so no shooter is
                  ' picked; Label2 must stay empty.
                  DoppioClic(Controllo(Of DataGridView)(f, "DataGridView1"))
                  Assert.Equal("", Controllo(Of Control)(f, "Label2").Text)
                  f.Close()
              End Sub)
    End Sub

    ''' <summary>
    ''' A shooter chosen, then another competition: the round buttons show nobody, not who holds
    ''' the same bib there.
    ''' </summary>
    <Fact>
    Public Sub Performances_forget_the_shooter_when_the_competition_changes()
        Avvio(Sub(principale)
                  ' The competition named Altra is created first, so the two IDs do not follow the
                  ' order of their names.
                  Dim seconda As Integer = ProgramHost.Gara("Altra", M.nome_disciplina(3), 50, 2)
                  Dim prima As Integer = ProgramHost.Gara("Prova", M.nome_disciplina(3), 50, 2)
                  ' Both competitions hold ROSSI MARIO with bib 1, so a lookup by bib alone in the
                  ' newly chosen competition would still find him. Only the second competition has
                  ' squad rows, for series "2".
                  Rossi(prima)
                  Rossi(seconda, "2")
                  Multi_Pull.ConfigHelper.setto_giorno()

                  Dim f As New Multi_Pull.F_R_Performances()
                  f.Show()
                  Application.DoEvents()
                  DoppioClic(Controllo(Of DataGridView)(f, "DataGridView1"), 0)
                  Dim gare As ComboBox = Controllo(Of ComboBox)(f, "ComboBox1")
                  ' Combo items start with the competition ID followed by " - ", so a prefix
                  ' search picks the second competition.
                  gare.SelectedIndex = gare.FindString(seconda & " - ")
                  ' Setting SelectedIndex in code does not raise SelectionChangeCommitted in
                  ' WinForms, so the handler is invoked directly to act as a user's choice.
                  Evento(gare, "OnSelectionChangeCommitted", EventArgs.Empty)
                  Controllo(Of Button)(f, "Button4").PerformClick()
                  ' If Label17 is empty, the shooter chosen in the first competition was dropped
                  ' and not looked up again by bib in the second.
                  Assert.Equal("", Controllo(Of Control)(f, "Label17").Text)
                  f.Close()
              End Sub)
    End Sub

    ''' <summary>A range entered twice and a gap in the ranges each get their own message.</summary>
    <Fact>
    Public Sub Ranges_duplicate_and_gap_show_their_own_messages()
        Avvio(Sub(principale)
                  Gara("Prova", M.nome_disciplina(0), 25, 1)
                  Dim messaggi As New List(Of String)
                  ' Every dialog's text is recorded in order and answered True, so the assertion
                  ' checks both which messages appear and their order.
                  Risposta = Function(dialogo)
                                 messaggi.Add(Testo(dialogo))
                                 Return True
                             End Function
                  ' The default form instance is used, the one that My.Forms returns each time it
                  ' is accessed.
                  Dim f As Multi_Pull.F_G_Gare_ranges = Multi_Pull.My.MyProject.Forms.F_G_Gare_ranges
                  f.Show()
                  Application.DoEvents()
                  ' TextBox1 is searched through all child controls of each C_Schema25 control.
                  ' Indexing the result with (0) throws if the text box is missing.
                  Dim campo = Function(n As Integer) Controllo(Of Control)(f, "C_Schema25" & n).Controls.Find("TextBox1", True)(0)
                  ' All twelve fields are cleared first, so only the values typed below count.
                  For n As Integer = 1 To 12
                      campo(n).Text = ""
                  Next
                  campo(1).Text = "1"
                  ' Field 2 repeats field 1's value, so leaving it must give the duplicate
                  ' message.
                  campo(2).Text = "1"
                  Evento(campo(2), "OnLeave", EventArgs.Empty)
                  campo(3).Text = "2"
                  ' Field 3 holds 2, and leaving it must give the second message listed in the
                  ' assertion below.
                  Evento(campo(3), "OnLeave", EventArgs.Empty)
                  Assert.Equal({"Range already selected.", "Select at least one range."}, messaggi.ToArray())
                  f.Close()
              End Sub)
    End Sub

    ''' <summary>The bib numbering chosen is kept when "New Competition" follows it.</summary>
    <Fact>
    Public Sub Bib_numbering_is_saved_before_a_new_competition()
        Avvio(Sub(principale)
                  Dim gara As Integer = SetupRegistrationTests.NuovaGara("BIB", 0, 25)
                  Dim f As New Multi_Pull.F_G_Gare_Fitasc()
                  f.Show()
                  Application.DoEvents()
                  ' The menu item picks the numbering from 100, and Button2 is clicked right
                  ' after. The stored bib_start is read only once the form is closed.
                  f.Da100ToolStripMenuItem.PerformClick()
                  f.Button2.PerformClick()
                  f.Close()
                  Assert.Equal(100, CInt(Leggi("SELECT bib_start FROM tab_gare WHERE ID=@p0", gara).Rows(0)("bib_start")))
              End Sub)
    End Sub

    ''' <summary>Setting a ranking's web flag leaves the rankings list with its six columns.</summary>
    <Fact>
    Public Sub Rankings_list_keeps_its_columns_after_a_web_flag()
        Avvio(Sub(principale)
                  Gara("Prova", M.nome_disciplina(0), 25, 1)
                  Dim f As Multi_Pull.F_G_Classifiche_Fitasc = Multi_Pull.My.MyProject.Forms.F_G_Classifiche_Fitasc
                  f.Show()
                  Application.DoEvents()
                  Dim elenco As DataGridView = Controllo(Of DataGridView)(f, "DataGridView2")
                  ' A double click on row 0 opens the first ranking, which the web check box then
                  ' acts on.
                  DoppioClic(elenco, 0)
                  Dim web As CheckBox = Controllo(Of CheckBox)(f, "CheckBox2")
                  ' Negating the current state always changes the value, so CheckedChanged fires
                  ' whichever state the ranking started in.
                  web.Checked = Not web.Checked
                  ' The list must still have six columns after the handler reloads or refreshes
                  ' it.
                  Assert.Equal(6, elenco.Columns.Count)
                  f.Close()
              End Sub)
    End Sub

    ''' <summary>Finals built from a ranking with nobody in it change nothing and give the cursor back.</summary>
    <Fact>
    Public Sub Finals_built_from_an_empty_ranking_give_the_cursor_back()
        Avvio(Sub(principale)
                  Gara("Vuota", M.nome_disciplina(0), 25, 1)
                  Dim f As Multi_Pull.F_G_Classifiche_Fitasc = Multi_Pull.My.MyProject.Forms.F_G_Classifiche_Fitasc
                  f.Show()
                  Application.DoEvents()
                  DoppioClic(Controllo(Of DataGridView)(f, "DataGridView2"), 0)
                  ' The click handler is invoked directly by name on the form, with Button6 as the
                  ' sender.
                  Chiamo(f, "Button6_Click", f.Button6, EventArgs.Empty)
                  ' The cursor is read before Close, so the value checked is the one the handler
                  ' left behind.
                  Dim cursore As Cursor = f.Cursor
                  f.Close()
                  Assert.Equal(Cursors.Arrow, cursore)
              End Sub)
    End Sub

    ''' <summary>A final squad deleted takes no results of another competition on the same field and round.</summary>
    <Fact>
    Public Sub Deleting_a_final_squad_keeps_another_competitions_results()
        Avvio(Sub(principale)
                  Dim altra As Integer = ProgramHost.Gara("Altra", M.nome_disciplina(0), 25, 1)
                  Dim gara As Integer = ProgramHost.Gara("Finale", M.nome_disciplina(0), 25, 1)
                  ' The final's squad is on field 1, relay 1, with squad_F 5.
                  Esegui("INSERT INTO tab_ep_nomi (n_campo, batteria, gara, serie, squadra_F) VALUES (1, 1, @p0, 'F', 5)", gara)
                  Esegui("INSERT INTO tab_ep_risultati (n_campo, batteria, pettorale, posizione, gara, squadra_F) VALUES (1, 1, 1, 1, @p0, 5)", gara)
                  ' The other competition has a result on the same field and relay but a different
                  ' competition and squad_F. The delete must not match it on field and relay
                  ' alone.
                  Esegui("INSERT INTO tab_ep_risultati (n_campo, batteria, pettorale, posizione, gara, squadra_F) VALUES (1, 1, 2, 1, @p0, 9999)", altra)
                  M.cancello_squadra_fin_ed_annessi(gara, "F", 5)
                  ' Exactly one row must remain, the other competition's, so the final's own
                  ' result row must be deleted as well.
                  Assert.Equal({altra}, Leggi("SELECT gara FROM tab_ep_risultati").Rows.Cast(Of DataRow)().Select(Function(r) CInt(r("gara"))).ToArray())
              End Sub)
    End Sub

    ''' <summary>
    ''' A new unit cancelled leaves the current unit, under which the slides are saved (also when
    ''' the story's name holds an apostrophe).
    ''' </summary>
    <Theory>
    <InlineData("Serata")>
    <InlineData("Sera d'oro")>
    Public Sub Cancelled_new_unit_keeps_the_current_scoreboard_unit(storia As String)
        Avvio(Sub(principale)
                  ' The story name is passed as a parameter, so the apostrophe case reaches the
                  ' form as stored text.
                  Esegui("INSERT INTO tab_FGS1 (IP, nome_tab, nome_story, tipo, gara, durata, posizione, nome_image, tcpusb, presentazione) VALUES ('127.0.0.1', 'Tab1', @p0, 'time', 0, 10, 1, 'Time', 0, 0)", storia)
                  ' The unit is the current one, as the settings name it after it was last chosen.
                  M.vg_FGS_IP = "127.0.0.1" : M.vg_FGS_nome = "Tab1" : M.vg_FGS_story = storia
                  Dim f As New Multi_Pull.FullGraphicScoreboard()
                  f.Show()
                  Application.DoEvents()
                  ' Only the new-unit dialog gets Button2 clicked and True returned; any other
                  ' dialog gets False.
                  Risposta = Function(dialogo)
                                 If Not TypeOf dialogo Is Multi_Pull.FullGraphicAddNew Then Return False
                                 Controllo(Of Button)(dialogo, "Button2").PerformClick()
                                 Return True
                             End Function
                  Controllo(Of Button)(f, "Button1").PerformClick()
                  Dim durata As Control = Controllo(Of Control)(f, "MaskedTextBox1")
                  ' Changing the duration and then leaving the box is what saves the slide.
                  durata.Text = "20"
                  Evento(durata, "OnLeave", EventArgs.Empty)
                  Dim righe As DataTable = Leggi("SELECT IP, nome_tab, nome_story, durata FROM tab_FGS1")
                  ' A single row with the original IP, table and story, but duration 20, shows the
                  ' save went to the current unit and not to a new one.
                  Assert.Equal(1, righe.Rows.Count)
                  Assert.Equal({"127.0.0.1", "Tab1", storia, "20"}, righe.Rows(0).ItemArray.Select(Function(v) v.ToString()).ToArray())
                  f.Close()
              End Sub)
    End Sub

    ''' <summary>Opened with no current unit, the screen shows the first unit's slides.</summary>
    <Fact>
    Public Sub First_start_shows_the_first_units_slides()
        Avvio(Sub(principale)
                  Esegui("INSERT INTO tab_FGS1 (IP, nome_tab, nome_story, tipo, gara, durata, posizione, nome_image, tcpusb, presentazione) VALUES ('127.0.0.1', 'Tab1', 'Serata', 'time', 0, 10, 1, 'Time', 0, 0)")
                  ' All three current-unit settings are empty, so the screen must pick a unit by
                  ' itself.
                  M.vg_FGS_IP = "" : M.vg_FGS_nome = "" : M.vg_FGS_story = ""
                  Dim f As New Multi_Pull.FullGraphicScoreboard()
                  f.Show()
                  Application.DoEvents()
                  ' The only unit stored has duration 10, and that value appears once its slides
                  ' are loaded.
                  Assert.Equal("10", Controllo(Of Control)(f, "MaskedTextBox1").Text)
                  f.Close()
              End Sub)
    End Sub

    ''' <summary>A unit whose name holds a dash, deleted from the list, takes no other unit's slides with it.</summary>
    <Fact>
    Public Sub Deleting_a_unit_named_with_a_dash_keeps_the_other_units()
        Avvio(Sub(principale)
                  Esegui("INSERT INTO tab_FGS1 (IP, nome_tab, nome_story, tipo, gara, durata, posizione, nome_image, tcpusb, presentazione) VALUES ('127.0.0.1', 'Tab1', 'Serata', 'time', 0, 10, 1, 'Time', 0, 0)")
                  Esegui("INSERT INTO tab_FGS1 (IP, nome_tab, nome_story, tipo, gara, durata, posizione, nome_image, tcpusb, presentazione) VALUES ('127.0.0.1', 'Tab-2', 'Notte', 'time', 0, 10, 1, 'Time', 0, 0)")
                  M.vg_FGS_IP = "127.0.0.1" : M.vg_FGS_nome = "Tab1" : M.vg_FGS_story = "Serata"
                  Dim f As New Multi_Pull.FullGraphicScoreboard()
                  f.Show()
                  Application.DoEvents()
                  Dim unita As ComboBox = Controllo(Of ComboBox)(f, "ComboBox1")
                  ' An exact match selects the dashed unit's own entry, not a prefix of it.
                  unita.SelectedIndex = unita.FindStringExact("127.0.0.1-Tab-2-Notte")
                  ' Si answers yes to the delete confirmation.
                  Risposta = AddressOf Si
                  Evento(unita, "OnKeyUp", New KeyEventArgs(Keys.Delete))
                  ' The literal query checks only that the Serata unit survived the Delete key on
                  ' the other unit.
                  Assert.Equal(1, Leggi("SELECT * FROM tab_FGS1 WHERE nome_story = 'Serata'").Rows.Count)
                  f.Close()
              End Sub)
    End Sub

    ''' <summary>A winners item keeps its category when the storyboard is saved again.</summary>
    <Fact>
    Public Sub Winners_item_keeps_its_category_when_saved()
        Avvio(Sub(principale)
                  ' The winners row stores 201 in info1, A in info4 and Team - A as its image
                  ' name.
                  Esegui("INSERT INTO tab_FGS1 (IP, nome_tab, nome_story, tipo, gara, durata, posizione, nome_image, info1, info4, tcpusb, presentazione) VALUES ('127.0.0.1', 'Tab1', 'Serata', 'winners', 0, 10, 1, 'Team - A', 201, 'A', 0, 0)")
                  M.vg_FGS_IP = "127.0.0.1" : M.vg_FGS_nome = "Tab1" : M.vg_FGS_story = "Serata"
                  Dim f As New Multi_Pull.FullGraphicScoreboard()
                  f.Show()
                  Application.DoEvents()
                  Dim durata As Control = Controllo(Of Control)(f, "MaskedTextBox1")
                  durata.Text = "20"
                  Evento(durata, "OnLeave", EventArgs.Empty)
                  ' Saving again rewrites the row, and info4 must still read A afterwards.
                  Assert.Equal("A", Leggi("SELECT info4 FROM tab_FGS1 WHERE tipo = 'winners'").Rows(0)(0).ToString())
                  f.Close()
              End Sub)
    End Sub

    ''' <summary>A names item shows the shooters of the field and relay it is set to.</summary>
    <Fact>
    Public Sub Names_item_shows_its_own_fields_shooters()
        ResultsRankingTests.ConGara(Sub(gara)
                    ' Two final squads differ only in field and first bib: field 1 holds bib 2 and
                    ' field 2 holds bib 1.
                    Esegui("INSERT INTO tab_ep_nomi (n_campo, batteria, gara, serie, squadra_F, pettorale1, pettorale2, pettorale3, pettorale4, pettorale5, pettorale6) VALUES (1, 1, @p0, 'F', 5, 2, 0, 0, 0, 0, 0)", gara)
                    Esegui("INSERT INTO tab_ep_nomi (n_campo, batteria, gara, serie, squadra_F, pettorale1, pettorale2, pettorale3, pettorale4, pettorale5, pettorale6) VALUES (2, 1, @p0, 'F', 6, 1, 0, 0, 0, 0, 0)", gara)
                    ' The names item stores 2 in info1 and 1 in info3. The name it yields
                    ' therefore shows which field's squad was read.
                    Esegui("INSERT INTO tab_FGS1 (IP, nome_tab, nome_story, tipo, gara, durata, posizione, nome_image, info1, info3, tcpusb, presentazione) VALUES ('127.0.0.1', 'Tab1', 'Serata', 'names', @p0, 10, 1, 'Nomi', 2, '1', 0, 0)", gara)
                    Dim storia = Multi_Pull.GestioneFgs.GenerateSimpleStoryboard(Leggi("SELECT * FROM tab_FGS1"), "Serata")
                    ' The second message of the only gathering holds the serialized names content,
                    ' which is turned back into an object here.
                    Dim nomi = MultiPullObjectModelSpotLight.console.RemoteMessageContentType.deserializedGenObject(storia.rgathering.Single().rmessage(1).content)
                    Assert.Equal("ROSSI MARIO", nomi._rows(0)._nome)
                End Sub)
    End Sub

    ''' <summary>The winners of a team category are that category's, after another category was ranked.</summary>
    <Fact>
    Public Sub Winners_of_a_category_leave_out_the_other_categories()
        ResultsRankingTests.ConGara(Sub(gara)
                    ResultsRankingTests.Risultati(gara)
                    ' Bib 1 is put in team A and every other bib in team B, so each team category
                    ' covers different shooters.
                    Esegui("UPDATE tab_tiratori SET team='A' WHERE gara=@p0 AND pettorale=1", gara)
                    Esegui("UPDATE tab_tiratori SET team='B' WHERE gara=@p0 AND pettorale>1", gara)
                    Esegui("INSERT INTO tab_gare_criterio_speciale (gara, criterio, descrizione, n_team) VALUES (@p0, 'ITA', 'Italia', 1)", gara)
                    Esegui("INSERT INTO tab_gare_criterio_speciale (gara, criterio, descrizione, n_team) VALUES (@p0, 'FRA', 'Francia', 1)", gara)
                    Multi_Pull.ConfigHelper.setto_giorno()
                    ' Category B is ranked first, so anything it leaves behind could leak into the
                    ' winners of A extracted next.
                    Multi_Pull.GestioneClassifiche.estrai_classifica(201, gara, 1000, "B", "Team - B")
                    Dim vincitori = Multi_Pull.GestioneFgs.estrai_vincitori(gara, 201, "Team - A", "A")
                    ' FRANCIA must not be among the three winner names of category A.
                    Assert.DoesNotContain("FRANCIA", {vincitori._nome1, vincitori._nome2, vincitori._nome3})
                End Sub)
    End Sub

    ''' <summary>
    ''' A storyboard whose slides follow another's in the presentation names each item by its
    ''' position, as the live final's replacement looks it up.
    ''' </summary>
    <Fact>
    Public Sub Storyboard_items_are_named_by_their_position()
        Avvio(Sub(principale)
                  ' Both storyboards are part of the presentation and each has an item at position
                  ' 1.
                  Esegui("INSERT INTO tab_FGS1 (IP, nome_tab, nome_story, tipo, gara, durata, posizione, nome_image, tcpusb, presentazione) VALUES ('127.0.0.1', 'Tab1', 'Serata', 'time', 0, 10, 1, 'Time', 0, 1)")
                  Esegui("INSERT INTO tab_FGS1 (IP, nome_tab, nome_story, tipo, gara, durata, posizione, nome_image, tcpusb, presentazione) VALUES ('127.0.0.2', 'Tab2', 'Notte', 'time', 0, 10, 1, 'Time', 0, 1)")
                  ' The generator is fed both rows but asked only for Notte.
                  Dim storia = Multi_Pull.GestioneFgs.GenerateSimpleStoryboard(Leggi("SELECT * FROM tab_FGS1 WHERE presentazione=1"), "Notte")
                  ' The single gathering is named after the story and the item's position, so
                  ' position 1 gives Notte_1.
                  Assert.Equal("Notte_1", storia.rgathering.Single().name)
              End Sub)
    End Sub

End Class
