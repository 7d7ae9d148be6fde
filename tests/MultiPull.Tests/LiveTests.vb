' Runs the live-results flow inside one hosted program run. A competition with one shooter, squad,
' timetable row and ranking type is seeded, and then the main window's Live item is switched on
' and off. Requests recorded by the gateway are picked out by operation name with Inviati and read
' field by field with Testi. Inviati copies the matching requests while holding the gateway's
' lock, so each assertion works on a fixed list even if more requests arrive later.
Imports System.Data
Imports System.Windows.Forms
Imports System.Xml.Linq
Imports Xunit
Imports MultiPull.Tests.ProgramHost
Imports M = Multi_Pull.Module1

''' <summary>
''' Live results on the web: the main window's Live item against the live gateway
''' stand-in (stubs/LiveGateway) on 127.0.0.1:8731.
''' </summary>
Public Class LiveTests

    ''' <summary>
    ''' Matches on the XML local name, so namespace prefixes do not matter; ToList takes the
    ''' snapshot inside the lock.
    ''' </summary>
    Private Shared Function Inviati(gateway As LiveGateway.Gateway, operazione As String) As List(Of XElement)
        SyncLock gateway
            Return gateway.Richieste.Where(Function(r) r.Name.LocalName = operazione).ToList()
        End SyncLock
    End Function

    ''' <summary>
    ''' Collects the text of every descendant with that local name, at any depth and in document
    ''' order. A missing field gives an empty list, so Assert.Contains fails instead of throwing.
    ''' </summary>
    Private Shared Function Testi(richiesta As XElement, campo As String) As List(Of String)
        Return richiesta.Descendants().Where(Function(e) e.Name.LocalName = campo).Select(Function(e) e.Value).ToList()
    End Function

    ''' <summary>
    ''' Live on opens a session (kept as csid) and sends the day's squads; a renamed shooter's squad
    ''' follows; a ranking computed on the rankings screen goes once it is flagged Web; live off ends
    ''' the session and nothing more is sent.
    ''' </summary>
    <Fact>
    Public Sub Live_on_sends_squads_renames_and_web_rankings_until_live_off()
        Using gateway As New LiveGateway.Gateway("http://127.0.0.1:8731/LiveGateway/")
            Avvio(Sub(principale)
                      ' The competition number returned here is passed as @p0 to every seeded row,
                      ' linking shooter, squad, timetable and ranking type to it.
                      Dim gara As Integer = ProgramHost.Gara("Coppa Live", M.nome_disciplina(3), 25, 1)
                      Esegui("INSERT INTO tab_tiratori (gara, nome, cat, qua, naz, pettorale, bib, attributo, pagato_iscriz, pagato_cauzione, team) VALUES (@p0, 'ROSSI MARIO', 'SEN', '1', 'ITA', 1, 1, 'Entry', '50', '10', '')", gara)
                      Esegui("INSERT INTO tab_squadre (gara, serie, squadra, pedana, pettorale, criterio, naz, team, orario, squadra_F) VALUES (@p0, '1', 1, 1, 1, '', 'ITA', '', 0, 9999)", gara)
                      Esegui("INSERT INTO tab_odt (gara, campo, batteria, giorno, squadra, serie, time, durata) VALUES (@p0, 1, 1, 1, 1, '1', 32400, 1800)", gara)
                      Esegui("INSERT INTO tab_gare_classifica (gara, cod_class, it) VALUES (@p0, 0, 0)", gara)
                      Esegui("INSERT INTO tab_gare_classifiche_tipo (cod_class, gruppo, tipo_criterio, cod_criterio, n_tiratori, finale, cb, and_or) VALUES (0, 'Open', '', '', 1, 0, 1, 0)")
                      ' Day and competition are selected and the data is extracted before Live is
                      ' switched on, so live-on finds the rows just inserted.
                      Multi_Pull.ConfigHelper.setto_giorno()
                      Multi_Pull.ConfigHelper.setto_gara()
                      M.flag_barra_estrai = 4
                      Multi_Pull.U_OpenDB.estrai_tutto()

                      principale.LiveToolStripMenuItem.PerformClick()
                      Assert.Equal(1, M.vg_live_on_off)
                      Assert.Equal("S1", Leggi("SELECT csid FROM tab_cfg WHERE riga_buona=1").Rows(0)("csid"))
                      Assert.Contains("ROSSI MARIO", Testi(Inviati(gateway, "setupEpNomi").Single(), "nome1"))

                      ' Renaming bib 1 with live on sends a further setupEpNomi, so Last is read
                      ' here instead of Single.
                      Multi_Pull.U_OpenDB.aggiorna_solo_una_squadra("ROSSI PAOLO", 1, "SEN", "1", "ITA", 1)
                      Assert.Contains("ROSSI PAOLO", Testi(Inviati(gateway, "setupEpNomi").Last(), "nome1"))

                      Dim classifiche As New Multi_Pull.F_G_Classifiche_Fitasc()
                      classifiche.Show()
                      Application.DoEvents()
                      Dim elenco As DataGridView = Controllo(Of DataGridView)(classifiche, "DataGridView2")
                      ' The first double-click computes the ranking with CheckBox2 still clear and
                      ' must send nothing. The second, after it is ticked, must send exactly one
                      ' ranking.
                      DoppioClic(elenco, 0)
                      Assert.Empty(Inviati(gateway, "setUpGenericRanking"))
                      Controllo(Of CheckBox)(classifiche, "CheckBox2").Checked = True
                      DoppioClic(elenco, 0)
                      Assert.Contains("ROSSI MARIO", Testi(Inviati(gateway, "setUpGenericRanking").Single(), "text"))

                      ' This second click switches live off. The request count taken right after
                      ' it is the baseline that the later ranking and rename must not raise, and
                      ' LiveOFF must stay the last request.
                      principale.LiveToolStripMenuItem.PerformClick()
                      Dim inviate As Integer = gateway.Richieste.Count
                      DoppioClic(elenco, 0)
                      Multi_Pull.U_OpenDB.aggiorna_solo_una_squadra("ROSSI LUCA", 1, "SEN", "1", "ITA", 1)
                      classifiche.Close()
                      Assert.Equal(0, M.vg_live_on_off)
                      Assert.Equal("LiveOFF", gateway.Richieste.Last().Name.LocalName)
                      Assert.Equal(inviate, gateway.Richieste.Count)
                  End Sub)
        End Using
    End Sub

End Class
