Imports System.Data
Imports System.IO
Imports System.Windows.Forms
Imports Xunit
Imports MultiPull.Tests.ProgramHost
Imports M = Multi_Pull.Module1

''' <summary>
''' Results, rankings, the report viewers and the menu reports, after the program's
''' start on a fresh local database holding one competition (three shooters in squad 1, series 1 and
''' 2 on field 1).
''' </summary>
Public Class ResultsRankingTests

    ''' <summary>The texts of a run report, as the viewer's export writes them.</summary>
    Friend Shared Function Testi(documento As GrapeCity.ActiveReports.Document.SectionDocument) As String
        Dim file As String = Path.Combine(Path.GetTempPath(), "mp_rpt_" & Guid.NewGuid().ToString("N") & ".pdf")
        Dim export As New GrapeCity.ActiveReports.Export.Pdf.Section.PdfExport
        export.Export(documento, file)
        Return System.IO.File.ReadAllText(file)
    End Function

    ''' <summary>The lines of a report document's text (Testi), one per printed text.</summary>
    Friend Shared Function Righe(documento As GrapeCity.ActiveReports.Document.SectionDocument) As String()
        Return Testi(documento).Split({vbCrLf, vbLf}, StringSplitOptions.RemoveEmptyEntries)
    End Function

    ''' <summary>
    ''' The program started on a fresh database with competition "Coppa Prova" (trap, two series of
    ''' 25): ROSSI (bib 1, ITA), BIANCHI (bib 2, FRA) and VERDI (bib 3, ITA) in squad 1 on field 1,
    ''' selected as the day's competition.
    ''' </summary>
    Friend Shared Sub ConGara(prova As Action(Of Integer))
        Avvio(Sub(principale)
                  Dim gara As Integer = ProgramHost.Gara("Coppa Prova", M.nome_disciplina(3), 50, 2)
                  Dim tiratori = {({"ROSSI MARIO", "ITA"}), ({"BIANCHI LUCA", "FRA"}), ({"VERDI ANNA", "ITA"})}
                  For i As Integer = 1 To 3
                      Esegui("INSERT INTO tab_tiratori (gara, nome, cat, qua, naz, pettorale, bib, attributo, pagato_iscriz, pagato_cauzione, team) VALUES (@p0, @p1, 'SEN', '1', @p2, @p3, @p3, 'Entry', '50', '10', '')", gara, tiratori(i - 1)(0), tiratori(i - 1)(1), i)
                      For serie As Integer = 1 To 2
                          Esegui("INSERT INTO tab_squadre (gara, serie, squadra, pedana, pettorale, criterio, naz, team, orario, squadra_F) VALUES (@p0, @p1, 1, @p2, @p2, '', @p3, '', 0, 9999)", gara, CStr(serie), i, tiratori(i - 1)(1))
                      Next
                  Next
                  For serie As Integer = 1 To 2
                      Esegui("INSERT INTO tab_odt (gara, campo, batteria, giorno, squadra, serie, time, durata) VALUES (@p0, 1, @p1, 1, 1, @p2, 32400, 1800)", gara, serie, CStr(serie))
                  Next
                  Multi_Pull.ConfigHelper.setto_giorno()
                  Multi_Pull.ConfigHelper.setto_gara()
                  prova(gara)
              End Sub)
    End Sub

    ''' <summary>A series of a shooter saved as the program saves it (the squad result screen's writer).</summary>
    Friend Shared Sub Serie(gara As Integer, pettorale As Integer, serie As String, colpiti As Integer)
        Dim piattelli As String = New String("1"c, colpiti) & New String("0"c, 25 - colpiti) & New String("2"c, 25)
        Multi_Pull.GenericRisultati.getF_G_Risultati_Fitasc().inserisci_risultati(gara, pettorale, serie, piattelli, M.macchine_vuota, M.delay_vuota,
                                                                                 M.rt_vuota, M.rt_vuota, 82, 0, 0, "normale", 0, 1, "", 9999)
    End Sub

    ''' <summary>The open ranking (code 0) of the competition up to serie_finale (1000 = all series).</summary>
    Friend Shared Function Classifica(gara As Integer, serie_finale As Integer) As DataTable
        Return Multi_Pull.GestioneClassifiche.estrai_classifica(0, gara, serie_finale, "", "Open")
    End Function

    ''' <summary>
    ''' A squad's results typed on the squad result screen (series hits of stand 1) are saved
    ''' for that shooter and series, and show again when the squad is read back. The screen's squad
    ''' search is called as its Load calls it.
    ''' </summary>
    <Fact>
    Public Sub Squad_results_typed_on_the_screen_are_saved_and_read_back()
        ConGara(Sub(gara)
                    M.squadra_setting = 1
                    M.serie_setting = "2"
                    Serie(gara, 1, "1", 20)
                    Dim schermo As Multi_Pull.F_G_Risultati_Fitasc = Multi_Pull.GenericRisultati.getF_G_Risultati_Fitasc()
                    schermo.ricerca_squadra()
                    Assert.Equal("ROSSI MARIO", Controllo(Of Control)(schermo, "LabelNome1").Text)
                    Assert.Equal("20", Controllo(Of Control)(schermo, "Label15").Text)

                    Dim casella As Control = Controllo(Of Control)(Controllo(Of Control)(schermo, "C_Mask3"), "MaskedTextBox1")
                    casella.Text = "23"
                    Evento(casella, "OnLeave", EventArgs.Empty)
                    Assert.Equal("43", Controllo(Of Control)(schermo, "Label25").Text)

                    Dim salvato As DataTable = Leggi("SELECT totale, flag FROM tab_risultati WHERE gara=@p0 AND pettorale=1 AND serie='2'", gara)
                    Assert.Equal(1, salvato.Rows.Count)
                    Assert.Equal("23", salvato.Rows(0)("totale").ToString)
                    Assert.Equal(1, CInt(salvato.Rows(0)("flag")))

                    schermo.disabilito_risultati_squadra()
                    schermo.ricerca_squadra()
                    Assert.Equal("23", Controllo(Of Control)(Controllo(Of Control)(schermo, "C_Mask3"), "MaskedTextBox1").Text)
                End Sub)
    End Sub

    ''' <summary>
    ''' The open ranking puts the best total first; up to series 1 only, the order follows the
    ''' first series.
    ''' </summary>
    <Fact>
    Public Sub Ranking_orders_by_total_and_up_to_a_series()
        ConGara(Sub(gara)
                    Risultati(gara)
                    Dim tutte As DataTable = Classifica(gara, 1000)
                    Dim ordine = tutte.Rows.Cast(Of DataRow).OrderBy(Function(r) CInt(r("posizione"))).Select(Function(r) r("nome").ToString).ToList()
                    Assert.Equal({"BIANCHI LUCA", "ROSSI MARIO", "VERDI ANNA"}, ordine)
                    Assert.Equal(48, CInt(tutte.Select("nome='BIANCHI LUCA'")(0)("totale")))

                    Dim prima As DataTable = Classifica(gara, 1)
                    Assert.Equal("VERDI ANNA", prima.Rows.Cast(Of DataRow).OrderBy(Function(r) CInt(r("posizione"))).First()("nome").ToString)
                    ' A team of three with at least two and at most three seniors counts all three.
                    Esegui("UPDATE tab_tiratori SET team_speciale='SQUADRA' WHERE gara=@p0", gara)
                    Esegui("INSERT INTO tab_gare_team_speciali (gara, cod_class, descrizione) VALUES (@p0, 301, 'SQUADRA')", gara)
                    Esegui("INSERT INTO tab_gare_classifica (gara, cod_class, it) VALUES (@p0, 301, 0)", gara)
                    Esegui("INSERT INTO tab_gare_classifiche_tipo (cod_class, gruppo, tipo_criterio, cod_criterio, n_tiratori, min, max, tipo_team, cb, finale) VALUES (301, 'Team', 'CAT', 'SEN', 3, 2, 3, 1, 0, 0)")
                    Multi_Pull.ConfigHelper.setto_giorno()
                    Dim team As DataTable = Multi_Pull.GestioneClassifiche.estrai_classifica(301, gara, 1000, "", "Team")
                    Assert.Equal(3, team.Select("pettorale > 0").Length)
                    ' A drawn team ranking of a race other than the selected one names that race's teams.
                    Esegui("INSERT INTO tab_gare_criterio_speciale (gara, criterio, descrizione, n_team) VALUES (@p0, 'ITA', 'Italia', 1)", gara)
                    M.vg_gara_sel = gara + 1
                    Assert.Equal("ITALIA", Multi_Pull.GestioneClassifiche.estrai_classifica(201, gara, 1000, "", "Team").Select("pettorale = 0")(0)("nome"))
                End Sub)
    End Sub

    ''' <summary>
    ''' The gold match of a team final: FRANCIA's three shooters hit every target and ITALIA's none,
    ''' so FRANCIA takes 2 points in each of the five rounds, though a shooter's row comes between
    ''' the two team rows.
    ''' </summary>
    <Fact>
    Public Sub Team_final_gold_match_gives_the_second_team_its_points()
        ConGara(Sub(gara)
                    Dim finale As New Multi_Pull.DataSet_mp.tab_classificheDataTable
                    For Each riga In {({"ITALIA", 0}), ({"ROSSI MARIO", 1}), ({"FRANCIA", 0})}
                        Dim r As DataRow = finale.NewRow()
                        r("nome") = riga(0) : r("pettorale") = riga(1)
                        finale.Rows.Add(r)
                    Next
                    Esegui("INSERT INTO tab_tiratori_mix (gara, pettorale, nome) VALUES (@p0, 9001, 'ITALIA'), (@p0, 9002, 'FRANCIA')", gara)
                    For Each pettorale In {9001, 9501, 10001}
                        Serie(gara, pettorale, "MG", 0) : Serie(gara, pettorale + 1, "MG", 25)
                    Next
                    Multi_Pull.GestioneClassifiche.serv_team_risfinali_FINALITEAM(finale, gara, 201, "")
                    Assert.Equal(10, CInt(finale.Rows(2)("tot_MG")))
                End Sub)
    End Sub

    ''' <summary>
    ''' Count-back notes: the fully tied pair ROSSI and BIANCHI (24+24) is marked "AT", and VERDI
    ''' next, on the same total with other series (25+23), is not.
    ''' </summary>
    <Fact>
    Public Sub Countback_notes_mark_only_the_fully_tied_pair()
        ConGara(Sub(gara)
                    Serie(gara, 1, "1", 24) : Serie(gara, 1, "2", 24)
                    Serie(gara, 2, "1", 24) : Serie(gara, 2, "2", 24)
                    Serie(gara, 3, "1", 25) : Serie(gara, 3, "2", 23)
                    Esegui("INSERT INTO tab_gare_classifiche_tipo (cod_class, gruppo, n_tiratori, cb, finale) VALUES (0, 'Open', 1, 1, 0)")
                    Dim note = Classifica(gara, 1000).Rows.Cast(Of DataRow).ToDictionary(Function(r) r("nome").ToString, Function(r) r("note").ToString)
                    Assert.Equal("AT", note("ROSSI MARIO"))
                    Assert.NotEqual("AT", note("VERDI ANNA"))
                End Sub)
    End Sub

    ''' <summary>The notes go into the record column: a row with a record and no note keeps its record.</summary>
    <Fact>
    Public Sub Records_keep_a_record_that_has_no_note()
        Dim righe As New DataTable
        righe.Columns.Add("note") : righe.Columns.Add("record")
        righe.Rows.Add(DBNull.Value, "WR")
        righe.Rows.Add("AT", DBNull.Value)
        Multi_Pull.GestioneClassifiche.serv_aggiorno_records(righe)
        Assert.Equal({"WR", "AT"}, righe.Rows.Cast(Of DataRow).Select(Function(r) r("record").ToString).ToArray())
    End Sub

    ''' <summary>The three shooters' series 1 and 2: ROSSI 20+25, BIANCHI 24+24, VERDI 25+19.</summary>
    Friend Shared Sub Risultati(gara As Integer)
        Serie(gara, 1, "1", 20) : Serie(gara, 1, "2", 25)
        Serie(gara, 2, "1", 24) : Serie(gara, 2, "2", 24)
        Serie(gara, 3, "1", 25) : Serie(gara, 3, "2", 19)
    End Sub

    ''' <summary>
    ''' A best-of ranking over an approved ranking (rule 0: sum of totals) ranks the shooters
    ''' by their totals.
    ''' </summary>
    <Fact>
    Public Sub Best_of_ranking_sums_the_approved_rankings()
        ConGara(Sub(gara)
                    Risultati(gara)
                    Multi_Pull.GestioneClassifiche.salvo_classifica_approvata(Classifica(gara, 1000), gara, 0)
                    Esegui("INSERT INTO tab_best_classifiche (codice_best, codice_class, gara_class, regola) VALUES (7, 0, @p0, 0)", gara)
                    Dim best As New Multi_Pull.F_R_Best()
                    best.GetType().GetField("valore_codice", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).SetValue(best, 7)
                    Controllo(Of Control)(best, "Label1").Text = "Best"
                    Chiamo(best, "calcolo_class_speciale")
                    Dim righe As DataTable = Leggi("SELECT nome, totale, rank FROM tab_best WHERE codice=7 ORDER BY posizione")
                    Assert.Equal({"BIANCHI LUCA", "ROSSI MARIO", "VERDI ANNA"}, righe.Rows.Cast(Of DataRow).Select(Function(r) r("nome").ToString).ToArray())
                    Assert.Equal(1, CInt(righe.Rows(0)("rank")))
                    ' A first linked ranking with no rows leaves the later ones counted.
                    Esegui("INSERT INTO tab_best_classifiche (codice_best, codice_class, gara_class, regola) VALUES (8, 99, @p0, 0)", gara)
                    Esegui("INSERT INTO tab_best_classifiche (codice_best, codice_class, gara_class, regola) VALUES (8, 0, @p0, 0)", gara)
                    best.GetType().GetField("valore_codice", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).SetValue(best, 8)
                    Chiamo(best, "calcolo_class_speciale")
                    Assert.Equal(3, Leggi("SELECT nome FROM tab_best WHERE codice=8").Rows.Count)
                    best.Dispose()
                End Sub)
    End Sub

    ''' <summary>A shooter's performance of a series is the targets saved for it, on its field.</summary>
    <Fact>
    Public Sub Performance_of_a_series_reads_the_saved_targets()
        ConGara(Sub(gara)
                    Risultati(gara)
                    ' The extraction reads only the competition tables, so the screen is not laid out.
                    Dim perfo As Object = Runtime.Serialization.FormatterServices.GetUninitializedObject(GetType(Multi_Pull.F_R_Performances))
                    Dim argomenti() As Object = {3, "2", "", "", 0, "", "", "", "", "", "", "", ""}
                    Chiamo(perfo, "estraggo_perfo_serie", argomenti)
                    Assert.StartsWith(New String("1"c, 19) & "000000", CStr(argomenti(7)))
                    Assert.Contains(": 1 /", CStr(argomenti(2)))
                End Sub)
    End Sub

    ''' <summary>A series not shot yet gives no machines, whatever the series read before it gave.</summary>
    <Fact>
    Public Sub Performance_of_a_series_not_shot_has_no_machines()
        ConGara(Sub(gara)
                    Dim perfo As Object = Runtime.Serialization.FormatterServices.GetUninitializedObject(GetType(Multi_Pull.F_R_Performances))
                    Dim argomenti() As Object = {3, "2", "", "", 0, "", "", "", "0301", "", "", "", ""}
                    Chiamo(perfo, "estraggo_perfo_serie", argomenti)
                    Assert.Equal(M.macchine_vuota, CStr(argomenti(8)))
                End Sub)
    End Sub

    ''' <summary>
    ''' The print centre's entry list (one group) lists the competition's shooters and exports by
    ''' the name typed; the last of five groups keeps the remainder.
    ''' </summary>
    <Fact>
    Public Sub Print_centre_entry_list_lists_the_shooters()
        ConGara(Sub(gara)
                    Dim centro As New Multi_Pull.ReportViewer_sep("Tavoli", 0, "")
                    centro.Show()
                    Application.DoEvents()
                    Controllo(Of Control)(Controllo(Of Control)(centro, "C_Mask2"), "MaskedTextBox1").Text = "1"
                    Controllo(Of Control)(Controllo(Of Control)(centro, "C_Mask3"), "MaskedTextBox1").Text = "1"
                    Controllo(Of Button)(centro, "Button4").PerformClick()
                    Dim testo As String = Testi(Controllo(Of GrapeCity.ActiveReports.Viewer.Win.Viewer)(centro, "Viewer1").Document)
                    Assert.Contains("ROSSI MARIO", testo)
                    Assert.Contains("VERDI ANNA", testo)
                    ' A name typed with its ending in capitals is exported too.
                    Dim file As String = Path.Combine(Path.GetTempPath(), "mp_tav_" & Guid.NewGuid().ToString("N") & ".PDF")
                    centro.SaveFileDialog1.FileName = file
                    Chiamo(centro, "SaveFileDialog1_FileOk", Nothing, New System.ComponentModel.CancelEventArgs())
                    Assert.Contains("ROSSI MARIO", System.IO.File.ReadAllText(file))
                    ' The last of five groups of three shooters keeps the remainder.
                    Controllo(Of Control)(Controllo(Of Control)(centro, "C_Mask2"), "MaskedTextBox1").Text = "5"
                    Controllo(Of Control)(Controllo(Of Control)(centro, "C_Mask3"), "MaskedTextBox1").Text = "5"
                    Controllo(Of Button)(centro, "Button4").PerformClick()
                    Assert.Contains("VERDI ANNA", Testi(Controllo(Of GrapeCity.ActiveReports.Viewer.Win.Viewer)(centro, "Viewer1").Document))
                    centro.Close()
                End Sub)
    End Sub

    ''' <summary>
    ''' The shooting order of a sporting field prints station 1's targets up to the last one,
    ''' past a "-" slot: targets A, B, C, - and DE print DE too.
    ''' </summary>
    <Fact>
    Public Sub Shooting_order_of_a_sporting_field_prints_a_station_up_to_its_last_target()
        ConGara(Sub(gara)
                    M.vg_discipline_atene = M.nome_disciplina(1)
                    Dim piattelli = Enumerable.Range(1, 80).Select(Function(k) If(k <= 5, {"A", "B", "C", "-", "DE"}(k - 1), "-")).ToArray()
                    Esegui("INSERT INTO tab_schemi_sporting (codice, descrizione, " & String.Join(", ", Enumerable.Range(1, 80).Select(Function(k) "piattello" & k & ", tipo_lancio" & k)) & ") VALUES (7, 'Percorso', " & String.Join(", ", Enumerable.Range(0, 80).Select(Function(k) "@p" & k & ", 0")) & ")", piattelli)
                    Esegui("INSERT INTO tab_gare_schemi (gara, giorno, campo1) VALUES (@p0, 1, 7)", gara)
                    Dim centro As New Multi_Pull.ReportViewer_sep("Tavoli", 0, "")
                    Chiamo(centro, "stampa_campo", 1, 1)
                    Assert.Contains("D-E", Testi(Controllo(Of GrapeCity.ActiveReports.Viewer.Win.Viewer)(centro, "Viewer1").Document))
                    centro.Dispose()
                End Sub)
    End Sub

    ''' <summary>
    ''' The report viewer runs a ranking through its layout and exports it by the file name
    ''' typed: names in ranking order with their totals.
    ''' </summary>
    <Fact>
    Public Sub Report_viewer_prints_and_exports_a_ranking()
        ConGara(Sub(gara)
                    Risultati(gara)
                    Dim dt As DataTable = Classifica(gara, 1000)
                    Dim modello = Multi_Pull.RankingModelFactory.generateModel("Open", dt, 1)
                    Dim viewer As New Multi_Pull.ReportViewer("classifica", 1, "Open", "1", "0", "", "", "", "", "", dt, modello, 0, False)
                    viewer.Show()
                    Application.DoEvents()
                    Dim file As String = Path.Combine(Path.GetTempPath(), "mp_class_" & Guid.NewGuid().ToString("N") & ".pdf")
                    viewer.SaveFileDialog1.FileName = file
                    Chiamo(viewer, "SaveFileDialog1_FileOk", Nothing, New System.ComponentModel.CancelEventArgs())
                    Dim testo As String = System.IO.File.ReadAllText(file)
                    Assert.True(testo.IndexOf("BIANCHI LUCA") < testo.IndexOf("ROSSI MARIO") AndAlso testo.IndexOf("ROSSI MARIO") < testo.IndexOf("VERDI ANNA"))
                    Assert.Contains("48", testo)
                    ' A name typed with its ending in capitals is exported too.
                    Dim maiuscolo As String = Path.Combine(Path.GetTempPath(), "mp_class_" & Guid.NewGuid().ToString("N") & ".PDF")
                    viewer.SaveFileDialog1.FileName = maiuscolo
                    Chiamo(viewer, "SaveFileDialog1_FileOk", Nothing, New System.ComponentModel.CancelEventArgs())
                    Assert.Contains("BIANCHI LUCA", System.IO.File.ReadAllText(maiuscolo))
                    viewer.Close()
                End Sub)
    End Sub

    ''' <summary>A ranking sent to a display PC by the older protocol ends at its end command, with no bytes after it.</summary>
    <Fact>
    Public Sub Ranking_sent_by_the_older_protocol_ends_at_its_end_command()
        Dim ascolto As New Net.Sockets.TcpListener(Net.IPAddress.Loopback, 0)
        ascolto.Start()
        Dim ricevuto = Threading.Tasks.Task.Run(Function()
                                                     Using client = ascolto.AcceptTcpClient(), letto As New MemoryStream
                                                         client.GetStream().CopyTo(letto)
                                                         Return letto.ToArray()
                                                     End Using
                                                 End Function)
        Dim porta As Integer = DirectCast(ascolto.LocalEndpoint, Net.IPEndPoint).Port
        Assert.Equal("00", Multi_Pull.GestioneClassifiche.ConnectAndSendVB6("127.0.0.1", porta, 2000, "ROSSI MARIO;45", "<>END<>"))
        Assert.Equal("ROSSI MARIO;45<>END<>", Text.Encoding.ASCII.GetString(ricevuto.Result))
        ascolto.Stop()
    End Sub

    ''' <summary>
    ''' The target statistics of the main menu put each counted series on its field: field 1,
    ''' category SEN, 137 targets of 150 in 6 series.
    ''' </summary>
    <Fact>
    Public Sub Menu_target_statistics_count_the_fields_targets()
        ConGara(Sub(gara)
                    Risultati(gara)
                    Dim testo As String = Testi(Multi_Pull.epmenu.report_statistica_piattelli().Document)
                    Assert.Contains("91", testo)
                    Assert.Contains("SEN", testo)
                    Dim righe As DataTable = M.dt_appoggio_report
                    Assert.Equal(137, CInt(righe.Rows(0)("risultati_fatti")))
                    Assert.Equal(6, CInt(righe.Rows(0)("numero_risultati")))
                End Sub)
    End Sub

End Class
