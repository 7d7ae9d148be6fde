Imports System.Data
Imports System.Windows.Forms
Imports Xunit
Imports MultiPull.Tests.ProgramHost
Imports MultiPull.Tests.ResultsRankingTests
Imports M = Multi_Pull.Module1

''' <summary>
''' The single-shooter results, the score sheets of the print menu, the
''' labels of the menu reports and the final parade, from the main window on the competition of
''' ResultsRankingTests (ROSSI ITA, BIANCHI FRA, VERDI ITA in squad 1 on field 1).
''' </summary>
Public Class ResultsPrintParadeTests

    Private Shared ReadOnly Property Principale As Multi_Pull.epmenu
        Get
            Return Multi_Pull.My.MyProject.Forms.epmenu
        End Get
    End Property

    ''' <summary>The nations that the parade screen opened from the menu item lists, in order.</summary>
    Private Shared Function NazioniDellaParata(voce As ToolStripMenuItem) As String()
        Dim nazioni As String() = Nothing
        Risposta = Function(f)
                       If TypeOf f IsNot Multi_Pull.F_G_Parata Then Return False
                       nazioni = DirectCast(Controllo(Of DataGridView)(f, "DataGridView1").DataSource, DataTable).Rows.Cast(Of DataRow).Select(Function(r) r("naz").ToString).ToArray()
                       Return True
                   End Function
        voce.PerformClick()
        Return nazioni
    End Function

    ''' <summary>
    ''' Results → Shooter opens on bib 1, series 1 (20 hits, target 3 hit); a click on target
    ''' 3 makes it a miss: the strip gets the new targets, the total shows 19 and tab_risultati keeps it.
    ''' </summary>
    <Fact>
    Public Sub Single_shooter_target_click_updates_the_total_and_the_saved_series()
        ConGara(Sub(gara)
                    Serie(gara, 1, "1", 20)
                    Dim totale As String = Nothing, striscia As String = Nothing
                    Risposta = Function(f)
                                   If TypeOf f IsNot Multi_Pull.F_G_Risultati_Singolo_Fitasc Then Return False
                                   Evento(Controllo(Of Control)(Controllo(Of Control)(f, "C_Target13"), "PictureBox1"), "OnClick", EventArgs.Empty)
                                   totale = Controllo(Of Control)(Controllo(Of Control)(f, "C_Mask3"), "MaskedTextBox1").Text
                                   striscia = Controllo(Of Multi_Pull.C_Targets25)(f, "C_Targets251").stringa_piattelli
                                   Return True
                               End Function
                    Principale.RisultatiSingoloToolStripMenuItem.PerformClick()
                    Assert.Equal("19", totale)
                    Assert.StartsWith("110" & New String("1"c, 17) & "00000", striscia)
                    Assert.Equal("19", Leggi("SELECT totale FROM tab_risultati WHERE gara=@p0 AND pettorale=1 AND serie='1'", gara).Rows(0)("totale").ToString)
                End Sub)
    End Sub

    ''' <summary>
    ''' A search by surname that finds one shooter with no squad in the series asked ends with the
    ''' panel left empty, under a watch that stops a search that never ends.
    ''' </summary>
    <Fact>
    Public Sub Single_shooter_surname_search_without_a_squad_in_the_series_ends()
        ConGara(Sub(gara)
                    Dim finito As Boolean = False
                    Risposta = Function(f)
                                   If TypeOf f IsNot Multi_Pull.F_G_Risultati_Singolo_Fitasc Then Return False
                                   Controllo(Of TextBox)(f, "TextBox1").Text = "3"
                                   Controllo(Of TextBox)(f, "TextBox2").Text = "ROSSI MARIO"
                                   Dim prova As Threading.Thread = Threading.Thread.CurrentThread
                                   Using guardia As New Threading.Timer(Sub() If Not finito Then prova.Abort(), Nothing, 10000, Threading.Timeout.Infinite)
                                       Try
                                           Controllo(Of Button)(f, "Button1").PerformClick()
                                           finito = True
                                       Catch ex As Threading.ThreadAbortException
                                           Threading.Thread.ResetAbort()
                                       End Try
                                   End Using
                                   Return True
                               End Function
                    Principale.RisultatiSingoloToolStripMenuItem.PerformClick()
                    Assert.True(finito, "the search never ended")
                End Sub)
    End Sub

    ''' <summary>
    ''' Results → Shoot-off, ROSSI (bib 1): shoot-offs 1 and 3 of the SEN ranking saved with 3 and 5, the
    ''' second left blank; searched again, the screen shows 5 in the third box.
    ''' </summary>
    <Fact>
    Public Sub Shoot_off_saved_with_a_blank_box_between_keeps_the_later_score()
        ConGara(Sub(gara)
                    Esegui("INSERT INTO tab_gare_classifiche_tipo (cod_class, gruppo, tipo_criterio, cod_criterio, n_tiratori, min, max, tipo_team, cb, finale) VALUES (1, 'SEN', 'CAT', 'SEN', 1, 1, 1, 0, 0, 0)")
                    Esegui("INSERT INTO tab_gare_classifica (gara, cod_class, it) VALUES (@p0, 1, 0)", gara)
                    Dim terzo As String = Nothing
                    Risposta = Function(f)
                                   If TypeOf f IsNot Multi_Pull.F_G_Risultati_SH_Fitasc Then Return False
                                   Scrivi(f, "C_Mask1", "1")
                                   Controllo(Of Button)(f, "Button1").PerformClick()
                                   Dim griglia As DataGridView = Controllo(Of DataGridView)(f, "DataGridView1")
                                   For Each casella In {({"C_Mask2", "3"}), ({"C_Mask4", "5"})}
                                       Evento(Controllo(Of Control)(f, casella(0)), "OnEnter", EventArgs.Empty)
                                       griglia.CurrentCell = griglia.Rows(0).Cells(2)
                                       Chiamo(f, "DataGridView1_CellClick", griglia, New DataGridViewCellEventArgs(2, 0))
                                       Scrivi(f, casella(0), casella(1))
                                   Next
                                   Controllo(Of Button)(f, "Button3").PerformClick()
                                   Controllo(Of Button)(f, "Button1").PerformClick()
                                   terzo = Controllo(Of Control)(Controllo(Of Control)(f, "C_Mask4"), "MaskedTextBox1").Text
                                   Return True
                               End Function
                    Principale.ShootOffToolStripMenuItem.PerformClick()
                    Assert.Equal("5", terzo)
                End Sub)
    End Sub

    ''' <summary>
    ''' Rankings of a competition shown by nation, with no team rankings set: a double click on the
    ''' empty rankings list does nothing.
    ''' </summary>
    <Fact>
    Public Sub Double_click_on_the_empty_rankings_list_does_nothing()
        ConGara(Sub(gara)
                    Esegui("UPDATE tab_gare SET tipo_vis=3 WHERE ID=@p0", gara)
                    Multi_Pull.ConfigHelper.setto_gara()
                    Dim f As Multi_Pull.F_G_Classifiche_Fitasc = Multi_Pull.My.MyProject.Forms.F_G_Classifiche_Fitasc
                    f.Show()
                    Application.DoEvents()
                    Dim elenco As DataGridView = Controllo(Of DataGridView)(f, "DataGridView2")
                    Assert.Equal(0, elenco.Rows.Count)
                    DoppioClic(elenco)
                    f.Close()
                End Sub)
    End Sub

    ''' <summary>
    ''' The final of the SEN ranking (trap, with a final) put on field 1, heat 3, while heat 4 of
    ''' field 1 holds another squad: the final, whose second heat goes on heat 4, is not booked.
    ''' </summary>
    <Fact>
    Public Sub Final_on_a_field_takes_no_heat_already_held()
        ConGara(Sub(gara)
                    Risultati(gara)
                    Esegui("INSERT INTO tab_gare_classifiche_tipo (cod_class, gruppo, tipo_criterio, cod_criterio, n_tiratori, min, max, tipo_team, cb, finale) VALUES (1, 'SEN', 'CAT', 'SEN', 1, 1, 1, 0, 0, 1)")
                    Esegui("INSERT INTO tab_gare_classifica (gara, cod_class, it) VALUES (@p0, 1, 0)", gara)
                    Esegui("INSERT INTO tab_ep_nomi (n_campo, batteria, gara, serie, squadra, squadra_F) VALUES (1, 4, @p0, '1', 7, 9999)", gara)
                    Dim f As Multi_Pull.F_G_Classifiche_Fitasc = Multi_Pull.My.MyProject.Forms.F_G_Classifiche_Fitasc
                    f.Show()
                    Application.DoEvents()
                    DoppioClic(Controllo(Of DataGridView)(f, "DataGridView2"), 0)
                    Controllo(Of CheckBox)(f, "CheckBox1").Checked = True
                    Risposta = AddressOf Si
                    Chiamo(f, "Button6_Click", f.Button6, EventArgs.Empty)
                    Scrivi(f, "C_Mask1", "1")
                    Scrivi(f, "C_Mask2", "3")
                    Dim avviso As String = Nothing
                    Risposta = Function(d)
                                   avviso = Testo(d)
                                   Return True
                               End Function
                    Chiamo(f, "Button2_Click", f.Button2, EventArgs.Empty)
                    Assert.Equal(Resources.Master.Resources.stringhe.F_G_FormaSquadre_msg9, avviso)
                    Dim finale = Function() Leggi("SELECT serie FROM tab_odt WHERE gara=@p0 AND campo=1 AND batteria>=3 ORDER BY batteria", gara).Rows.Cast(Of DataRow).Select(Function(r) r("serie").ToString).ToArray()
                    Assert.Empty(finale())
                    ' Once heat 4 is free, the final takes heats 3 and 4.
                    Esegui("DELETE FROM tab_ep_nomi WHERE squadra=7")
                    Chiamo(f, "Button2_Click", f.Button2, EventArgs.Empty)
                    f.Close()
                    Assert.Equal({"F", "F1"}, finale())
                End Sub)
    End Sub

    ''' <summary>
    ''' Prints → score sheets → field 1, qualification, on the competition's day: the sheets
    ''' name the shooters of the field's squads, also on a Sporting field whose scheme parts its
    ''' targets into more than eight groups.
    ''' </summary>
    <Fact>
    Public Sub Score_sheets_of_a_field_print_the_names_of_its_squads()
        ConGara(Sub(gara)
                    Esegui("UPDATE tab_squadre SET tipo_finale=0, sottosquadra=0, sottopedana=0 WHERE gara=@p0", gara)
                    Dim testo As String = Nothing
                    ' The day dialog opens inside the viewer's answer, where the watch does not tick: its
                    ' first day (the competition's) is confirmed each time it is shown.
                    Dim giorno As Form = Multi_Pull.My.MyProject.Forms.F_G_DataStatini
                    Dim confermo As EventHandler = Sub(d, e) If giorno.Visible Then Controllo(Of Button)(giorno, "Button1").PerformClick()
                    AddHandler giorno.VisibleChanged, confermo
                    Risposta = Function(f)
                                   If Si(f) Then Return True
                                   If TypeOf f IsNot Multi_Pull.ReportViewer_sep Then Return False
                                   Controllo(Of Button)(f, "Button3").PerformClick()
                                   testo = Testi(Controllo(Of GrapeCity.ActiveReports.Viewer.Win.Viewer)(f, "Viewer1").Document)
                                   Return True
                               End Function
                    Principale.StatiniToolStripMenuItem.DropDownItems(0).PerformClick()
                    Assert.Equal({"U_MsgBox_sino", "ReportViewer_sep"}, Risposte)
                    Assert.Contains("ROSSI MARIO", testo)
                    Assert.Contains("BIANCHI LUCA", testo)

                    ' Sporting, field 1's scheme five stands of A, -, B, -, C: its targets fall in eleven groups.
                    Esegui("UPDATE tab_gare SET discipline_atene=@p1 WHERE ID=@p0", gara, M.nome_disciplina(1))
                    Multi_Pull.ConfigHelper.setto_gara()
                    Esegui("INSERT INTO tab_gare_schemi (gara, giorno, campo1) VALUES (@p0, 1, 1)", gara)
                    Esegui("INSERT INTO tab_schemi_sporting (codice, descrizione, " & String.Join(", ", Enumerable.Range(1, 25).Select(Function(i) "piattello" & i)) & ") VALUES (1, 'STANDS', " &
                           String.Join(", ", Enumerable.Range(0, 25).Select(Function(i) "@p" & i)) & ")", Enumerable.Range(0, 25).Select(Function(i) CObj("A-B-C"(i Mod 5).ToString())).ToArray())
                    testo = Nothing
                    Principale.StatiniToolStripMenuItem.DropDownItems(0).PerformClick()
                    RemoveHandler giorno.VisibleChanged, confermo
                    Assert.Contains("ROSSI MARIO", testo)
                End Sub)
    End Sub

    ''' <summary>
    ''' Score sheets of a Sporting field 9 to 12 whose scheme (field 7 has none) holds ten targets "A":
    ''' each shooter's row shows those ten targets.
    ''' </summary>
    <Theory>
    <InlineData(9)>
    <InlineData(10)>
    <InlineData(11)>
    <InlineData(12)>
    Public Sub Score_sheets_of_fields_9_to_12_follow_their_scheme(campo As Integer)
        ConGara(Sub(gara)
                    Esegui("UPDATE tab_squadre SET tipo_finale=0, sottosquadra=0, sottopedana=0 WHERE gara=@p0", gara)
                    Esegui("UPDATE tab_odt SET campo=@p1 WHERE gara=@p0", gara, campo)
                    Esegui("UPDATE tab_gare SET discipline_atene=@p1 WHERE ID=@p0", gara, M.nome_disciplina(1))
                    Multi_Pull.ConfigHelper.setto_gara()
                    Esegui("INSERT INTO tab_gare_schemi (gara, giorno, campo" & campo & ") VALUES (@p0, 1, 1)", gara)
                    Esegui("INSERT INTO tab_schemi_sporting (codice, descrizione, " & String.Join(", ", Enumerable.Range(1, 10).Select(Function(i) "piattello" & i)) & ") VALUES (1, 'TEN', 'A', 'A', 'A', 'A', 'A', 'A', 'A', 'A', 'A', 'A')")
                    Risposta = Function(d)
                                   If TypeOf d IsNot Multi_Pull.F_G_DataStatini Then Return False
                                   Controllo(Of Button)(d, "Button1").PerformClick()
                                   Return True
                               End Function
                    Dim fogli As New Multi_Pull.ReportViewer_sep("Statini", campo, "qua")
                    fogli.Show()
                    Application.DoEvents()
                    Controllo(Of Button)(fogli, "Button3").PerformClick()
                    Dim righe As String() = ResultsRankingTests.Righe(Controllo(Of GrapeCity.ActiveReports.Viewer.Win.Viewer)(fogli, "Viewer1").Document)
                    Assert.Equal(10, righe.Skip(Array.IndexOf(righe, "ROSSI MARIO") + 1).TakeWhile(Function(t) t = "A").Count())
                    fogli.Close()
                End Sub)
    End Sub

    ''' <summary>
    ''' Squad sheets of series 2 (horizontal), VERDI moved to squad 2 in series 1 only: squad 1
    ''' prints once and squad 2, empty in series 2, not at all. With no squads the vertical sheets run.
    ''' </summary>
    <Fact>
    Public Sub Squad_sheets_print_each_squad_once()
        ConGara(Sub(gara)
                    Esegui("UPDATE tab_squadre SET squadra=2 WHERE gara=@p0 AND pettorale=3 AND serie='1'", gara)
                    Multi_Pull.ConfigHelper.setto_giorno()
                    M.appo_num = 1
                    M.appo_num1 = 2
                    Dim righe As String() = ResultsRankingTests.Righe(Multi_Pull.epmenu.report_squadre(False).Document)
                    Assert.Single(righe, Function(t) t.Contains("ROSSI MARIO"))
                    Esegui("DELETE FROM tab_squadre WHERE gara=@p0", gara)
                    Multi_Pull.ConfigHelper.setto_giorno()
                    Multi_Pull.epmenu.report_squadre(True)
                End Sub)
    End Sub

    ''' <summary>
    ''' Prints → by field: field 1, day 1, whose first squad (batteria 1) has no shooters: the
    ''' next one still prints its own shooters.
    ''' </summary>
    <Fact>
    Public Sub Field_summary_prints_the_squads_after_an_empty_one()
        ConGara(Sub(gara)
                    Esegui("UPDATE tab_odt SET squadra=2 WHERE gara=@p0 AND batteria=1", gara)
                    Multi_Pull.ConfigHelper.setto_giorno()
                    Dim centro As New Multi_Pull.ReportViewer_sep("riassunto_per_campi", 0, "")
                    centro.Show()
                    Application.DoEvents()
                    Controllo(Of Control)(Controllo(Of Control)(centro, "C_Mask1"), "MaskedTextBox1").Text = "1"
                    Controllo(Of Control)(centro, "TextBox2").Text = "1"
                    Controllo(Of Button)(centro, "Button1").PerformClick()
                    Assert.Contains("ROSSI MARIO", Testi(Controllo(Of GrapeCity.ActiveReports.Viewer.Win.Viewer)(centro, "Viewer1").Document))
                    centro.Close()
                End Sub)
    End Sub

    ''' <summary>
    ''' Prints → timetable, day 1, notes yes: the title names the day's competition alone, also
    ''' when the day's first row belongs to a competition no longer on the list.
    ''' </summary>
    <Fact>
    Public Sub Timetable_title_names_the_competitions_of_the_day()
        ConGara(Sub(gara)
                    Esegui("DELETE FROM tab_gare_giorni WHERE gara=@p0", gara)
                    For Each g As Integer In {gara + 1, gara}
                        Esegui("INSERT INTO tab_gare_giorni (gara, giorno, data_num, serie, rot1, rot2, rot3, rot4, rot5, rot6, serie_giorno_diversi) VALUES (@p0, 1, @p1, 2, 1, 2, 3, 4, 5, 6, 0)", g, M.vg_ddg)
                    Next
                    Risposta = Function(f) Si(f) OrElse TypeOf f Is Multi_Pull.SquadraSuTimeTable
                    Dim centro As New Multi_Pull.ReportViewer_sep("time_table", 0, "")
                    centro.Show()
                    Application.DoEvents()
                    Controllo(Of Button)(centro, "Button1").PerformClick()
                    Dim titolo As String() = Righe(Controllo(Of GrapeCity.ActiveReports.Viewer.Win.Viewer)(centro, "Viewer1").Document)
                    Assert.Contains("Coppa Prova", titolo)
                    centro.Close()
                End Sub)
    End Sub

    ''' <summary>
    ''' The economic summary puts each figure beside its caption (teams that
    ''' paid; fees due from the price list: entry, field service, finals; collected, to collect;
    ''' prizes of the rankings and re-entries; balance) and prints no design text; the target
    ''' statistics head their columns.
    ''' </summary>
    <Fact>
    Public Sub Menu_reports_fill_their_labels()
        ConGara(Sub(gara)
                    Esegui("INSERT INTO tab_iscriz_team (gara, team, cat, pagato_iscrizione) VALUES (@p0, 'ITALIA', 'SEN', '90')", gara)
                    Esegui("INSERT INTO tab_gare_classifica (gara, cod_class, it) VALUES (@p0, 0, 0)", gara)
                    Esegui("INSERT INTO tab_gare_classifiche_premi (cod_class, posizione, premio) VALUES (0, 1, '100')")
                    Esegui("INSERT INTO tab_gare_classifiche_premi (cod_class, posizione, premio) VALUES (0, 2, '40')")
                    Dim economico As String() = Righe(Multi_Pull.epmenu.report_resoconto_economico().Document)
                    Dim cifra = Function(didascalia As String) economico(Array.IndexOf(economico, didascalia) + 1)
                    Assert.Equal("1", cifra("Teams (Entry fee paid)"))
                    ' No price list and no re-entry: their boxes print nothing, the next caption follows.
                    Assert.Equal("Entry", cifra("Amount"))
                    Assert.Equal(String.Format("{0:n2}", 140), cifra("Total competition prizes"))
                    Assert.Equal("Balance", cifra("Reinstatement"))
                    Assert.Equal(String.Format("{0:n2}", 10), cifra("Balance"))
                    Esegui("INSERT INTO tab_gare_iscrizioni (cod_iscriz, attributo, iscrizione, serviziocampo, finali) VALUES (@p0, 'Entry', '60,00', '5,50', '2')", M.vg_eco_iscrizione)
                    Esegui("UPDATE tab_tiratori SET pagato_serviziocampo='5,50', pagato_reintegro='10' WHERE gara=@p0 AND pettorale=1", gara)
                    Esegui("UPDATE tab_tiratori SET pagato_reintegro='---' WHERE gara=@p0 AND pettorale<>1", gara)
                    Multi_Pull.ConfigHelper.setto_giorno()
                    economico = Righe(Multi_Pull.epmenu.report_resoconto_economico().Document)
                    Assert.Equal({"202,50", "180,00", "16,50", "6,00", "155,50", "47,00", "150,00", "140,00", "10,00", "5,50"},
                                 {"Amount", "Entry", "Range service", "Final", "Total collected", "Difference", "Total competition prizes", "Prizes", "Reinstatement", "Balance"}.Select(cifra).ToArray())
                    Dim statistica As String = Testi(Multi_Pull.epmenu.report_statistica_piattelli().Document)
                    Assert.Contains("25/25", statistica)
                    Assert.DoesNotContain(economico, Function(t) t Like "*Label*" OrElse t Like "lab##" OrElse t Like "10.0##" OrElse t Like "*.##")
                    Assert.DoesNotContain("Label", statistica)
                End Sub)
    End Sub

    ''' <summary>
    ''' Two rankings approved (open: BIANCHI FRA; nation ITA: ROSSI ITA), the first one twice:
    ''' the final parade lists both winners' nations, the last approved first.
    ''' </summary>
    <Fact>
    Public Sub Final_parade_lists_the_winners_of_the_approved_rankings()
        ConGara(Sub(gara)
                    Esegui("UPDATE tab_gare SET tipo_vis=3 WHERE ID=@p0", gara)
                    Esegui("UPDATE tab_tiratori SET clu='', yer='', sp1='', sp2='', sp3='' WHERE gara=@p0", gara)
                    Multi_Pull.ConfigHelper.setto_giorno()
                    Esegui("INSERT INTO tab_gare_classifiche_tipo (cod_class, gruppo, tipo_criterio, cod_criterio, n_tiratori, min, max, tipo_team, cb, finale, serie, and_or) VALUES (1, 'Italia', 'NOC', 'ITA', 1, 0, 0, 0, 1, 0, '1000', 1)")
                    Risultati(gara)
                    Multi_Pull.GestioneClassifiche.salvo_classifica_approvata(Classifica(gara, 1000), gara, 0)
                    Multi_Pull.GestioneClassifiche.salvo_classifica_approvata(Multi_Pull.GestioneClassifiche.estrai_classifica(1, gara, 1000, "", "Italia"), gara, 1)
                    Multi_Pull.GestioneClassifiche.salvo_classifica_approvata(Classifica(gara, 1000), gara, 0)
                    Dim nazioni As String() = NazioniDellaParata(Principale.ParataFinaleToolStripMenuItem)
                    Assert.Equal({"ITA", "FRA"}, nazioni)
                End Sub)
    End Sub

    ''' <summary>The opening ceremony lists the club's own nation first, then the others by name.</summary>
    <Fact>
    Public Sub Opening_ceremony_lists_the_club_nation_first()
        ConGara(Sub(gara)
                    Dim club As String = M.vg_club_nazione
                    M.vg_club_nazione = "ITA"
                    Dim nazioni As String() = NazioniDellaParata(Principale.AperturaToolStripMenuItem)
                    M.vg_club_nazione = club
                    Assert.Equal({"ITA", "FRA"}, nazioni)
                End Sub)
    End Sub

End Class
