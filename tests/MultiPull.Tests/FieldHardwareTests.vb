Imports System.Data
Imports System.IO
Imports System.Net
Imports System.Net.Sockets
Imports System.Windows.Forms
Imports System.Xml.Linq
Imports Xunit
Imports MultiPull.Tests.ProgramHost
Imports M = Multi_Pull.Module1

''' <summary>
''' Ceremony, e-mail, data concentrator, field displays, full-graphic scoreboards, SIUS
''' and live results, each on the program started on a fresh local database and against its
''' stand-in: the field devices (stubs/FieldDevice) behind the USB mesh adapter stand-in, the display
''' PCs (stubs/RemoteMonitor) on 127.0.0.1:2345, the live gateway (stubs/LiveGateway) on
''' 127.0.0.1:8731.
''' </summary>
Public Class FieldHardwareTests

    Private Shared Sub Squadra(campo As Integer, batteria As Integer, gara As Integer, bib As Integer, nome As String)
        Esegui("INSERT INTO tab_ep_nomi (n_campo, batteria, gara, squadra, serie, n_piattelli, nome1, bib1, pettorale1, naz1, qua1) VALUES (@p0, @p1, @p2, @p3, @p4, @p5, @p6, @p7, @p8, @p9, @p10)",
               campo, batteria, gara, batteria, "1", 25, nome, bib, bib, "ITA", "0")
    End Sub

    ''' <summary>The sincro screen, opened and sent for the range and relay given.</summary>
    Private Shared Function Sincro(campo As String, batteria As String) As Multi_Pull.F_DC_Sincro
        Dim f As New Multi_Pull.F_DC_Sincro(Nothing, Nothing)
        f.Show()
        Application.DoEvents()
        Scrivi(f, "C_Mask1", campo)
        Scrivi(f, "C_Mask2", batteria)
        Controllo(Of Button)(f, "Button1").PerformClick()
        Return f
    End Function

    ''' <summary>A SIUS message: what comes before its CR (CR LF counts as one end).</summary>
    Private Shared Function Messaggio(client As TcpClient) As String
        Dim testo As New Text.StringBuilder
        Do
            Dim b As Integer = client.GetStream().ReadByte()
            If b = 13 Or b = -1 Then Exit Do
            If b <> 10 Then testo.Append(ChrW(b))
        Loop
        Return testo.ToString()
    End Function

    ''' <summary>The anthem of a nation of the competition plays through the audio player.</summary>
    <Fact>
    Public Sub Ceremony_plays_the_anthem_of_the_nation_picked()
        AvvioCampi(Sub(principale, dispositivo)
                         M.vg_gara_sel = 1
                         Dim gare As DataTable = M.dt_gare_ddg
                         Dim gara As DataRow = gare.NewRow()
                         gara("gara") = 1
                         gara("desgara") = "Prova"
                         gare.Rows.Add(gara)
                         Dim tiratori As DataTable = M.ds_tiratori
                         Dim tiratore As DataRow = tiratori.NewRow()
                         tiratore("gara") = 1
                         tiratore("pettorale") = 1
                         tiratore("naz") = "ITA"
                         tiratori.Rows.Add(tiratore)
                         ' One second of silence, 8 kHz 8-bit mono, as Anthem\ITA.wav.
                         Directory.CreateDirectory(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "Anthem"))
                         Using w As New BinaryWriter(File.Create(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "Anthem", "ITA.wav")))
                             w.Write(Text.Encoding.ASCII.GetBytes("RIFF")) : w.Write(36 + 8000) : w.Write(Text.Encoding.ASCII.GetBytes("WAVEfmt "))
                             w.Write(16) : w.Write(CShort(1)) : w.Write(CShort(1)) : w.Write(8000) : w.Write(8000) : w.Write(CShort(1)) : w.Write(CShort(8))
                             w.Write(Text.Encoding.ASCII.GetBytes("data")) : w.Write(8000) : w.Write(Enumerable.Repeat(CByte(128), 8000).ToArray())
                         End Using

                         Dim f As New Multi_Pull.F_G_Parata(0)
                         f.Show()
                         Application.DoEvents()
                         Dim griglia As DataGridView = Controllo(Of DataGridView)(f, "DataGridView1")
                         griglia.CurrentCell = griglia.Rows.Cast(Of DataGridViewRow)().First(Function(r) CStr(r.Cells(0).Value) = "ITA").Cells(0)
                         DoppioClic(griglia)
                         Controllo(Of Button)(f, "ButtonPlay").PerformClick()

                         Assert.Equal("00:00:01", Controllo(Of Label)(f, "Label4").Text)
                         Assert.True(Controllo(Of Button)(f, "ButtonStop").Enabled)
                         f.Close()
                     End Sub)
    End Sub

    ''' <summary>
    ''' The mail goes to the notification service under the licence key; with no key
    ''' installed (the licence stand-in has none) the service refuses it.
    ''' </summary>
    <Fact>
    Public Sub Email_reaches_the_notification_service_and_is_refused_without_a_licence()
        Using gateway As New LiveGateway.Gateway("http://127.0.0.1:8731/LiveGateway/")
            AvvioCampi(Sub(principale, dispositivo)
                             Gara("Prova", M.nome_disciplina(0), 25, 1)
                             Dim esito As String = Nothing
                             Risposta = Function(dialogo)
                                            esito = dialogo.Text & ": " & Testo(dialogo)
                                            Return True
                                        End Function
                             Dim f As New Multi_Pull.F_G_Email()
                             f.Show()
                             Application.DoEvents()
                             Controllo(Of TextBox)(f, "TextBox5").Text = "tiratore@example.org"
                             Controllo(Of TextBox)(f, "TextBox3").Text = "Orari"
                             Controllo(Of Button)(f, "Button6").PerformClick()

                             Assert.True(Attendi(Function() esito IsNot Nothing))
                             Assert.Contains("Notification service", esito)
                             Assert.Contains("refused", esito)
                             Dim mail As XElement = gateway.Richieste.Last(Function(r) r.Name.LocalName = "SendMailNotification")
                             Assert.Equal("tiratore@example.org", mail.Descendants().First(Function(e) e.Name.LocalName = "mailRecipients").Value)
                             Assert.Empty(gateway.Posta)
                             f.Close()
                         End Sub)
        End Using
    End Sub

    ''' <summary>A squad sent to its range reaches the concentrator and is marked as sent.</summary>
    <Fact>
    Public Sub Squad_sent_to_the_concentrator_is_acknowledged_and_marked_sent()
        AvvioCampi(Sub(principale, dispositivo)
                         Squadra(11, 7, 0, 12, "ROSSI MARIO")
                         Dim f As New Multi_Pull.F_DC_Squadre(Nothing, Nothing)
                         f.Show()
                         Application.DoEvents()
                         Controllo(Of CheckBox)(f, "CheckBox1").Checked = False
                         Scrivi(f, "C_Mask1", "11")
                         Scrivi(f, "C_Mask2", "7")
                         Controllo(Of Button)(f, "Button1").PerformClick()

                         Assert.Contains("ROSSI MARIO", Text.Encoding.ASCII.GetString(dispositivo.Squadre("11-7")))
                         Assert.Equal(1, CInt(Leggi("SELECT inviato FROM tab_squadre_inviate WHERE campo=@p0 AND batteria=@p1", 11, 7).Rows(0)(0)))
                         f.Close()
                     End Sub)
    End Sub

    ''' <summary>A sincro of range 11 whose STX goes unanswered records no relay, also after an earlier one was confirmed.</summary>
    <Fact>
    Public Sub Sincro_not_answered_keeps_the_current_relay()
        AvvioCampi(Sub(principale, dispositivo)
                         Risposta = AddressOf Si
                         Dim f As Multi_Pull.F_DC_Sincro = Sincro("11", "7")
                         Assert.Equal(7, M.vg_batteria_corrente11)
                         ' The concentrator's answers are no longer read.
                         principale.USB_timer.Stop()
                         Scrivi(f, "C_Mask2", "8")
                         Controllo(Of Button)(f, "Button1").PerformClick()

                         Assert.Equal(7, M.vg_batteria_corrente11)
                         f.Close()
                     End Sub)
    End Sub

    ''' <summary>Range 11 synced again to the relay it shows, moving results: the relay keeps its stored results.</summary>
    <Fact>
    Public Sub Sincro_to_the_same_relay_keeps_its_results()
        AvvioCampi(Sub(principale, dispositivo)
                         Risposta = AddressOf Si
                         Squadra(11, 7, 0, 12, "ROSSI MARIO")
                         Esegui("INSERT INTO tab_ep_risultati (n_campo, batteria, pettorale, posizione, piattelli, disciplina, flag) VALUES (@p0, @p1, @p2, @p3, @p4, @p5, @p6)",
                                11, 7, 12, 1, "11011111111111111111111112222222222222222222222222", 0, 0)
                         M.vg_batteria_corrente11 = 7
                         Dim f As Multi_Pull.F_DC_Sincro = Sincro("11", "7")

                         Assert.Equal(1, Leggi("SELECT * FROM tab_ep_risultati WHERE n_campo=@p0 AND batteria=@p1 AND posizione=@p2", 11, 7, 1).Rows.Count)
                         f.Close()
                     End Sub)
    End Sub

    ''' <summary>
    ''' The results of a squad on range 11 are asked for (range and relay as two digits each)
    ''' and stored, one tab_ep_risultati row a stand.
    ''' </summary>
    <Fact>
    Public Sub Results_fetched_from_the_concentrator_are_stored_by_stand()
        AvvioCampi(Sub(principale, dispositivo)
                         Squadra(11, 7, 0, 12, "ROSSI MARIO")
                         dispositivo.Spara(11, 7, 1, "1101111111111111111111111")
                         Dim f As New Multi_Pull.F_DC_Risultati(Nothing, Nothing)
                         f.Show()
                         Application.DoEvents()
                         Scrivi(f, "C_Mask1", "11")
                         Scrivi(f, "C_Mask2", "7")
                         Controllo(Of Button)(f, "Button1").PerformClick()

                         Dim risultati As DataTable = Leggi("SELECT piattelli, pettorale FROM tab_ep_risultati WHERE n_campo=@p0 AND batteria=@p1 AND posizione=@p2", 11, 7, 1)
                         Assert.Equal(1, risultati.Rows.Count)
                         Assert.StartsWith("1101111111111111111111111", CStr(risultati.Rows(0)("piattelli")))
                         Assert.Equal(12, CInt(risultati.Rows(0)("pettorale")))
                         f.Close()
                     End Sub)
    End Sub

    ''' <summary>
    ''' The PC monitor of range 11 is switched to match view with its frame; closed without a
    ''' command, its screen leaves the main window's poll running.
    ''' </summary>
    <Fact>
    Public Sub Monitor_display_mode_frame_is_built_for_its_range()
        AvvioCampi(Sub(principale, dispositivo)
                         Dim f As New Multi_Pull.F_T_MonPc(11, Nothing, Nothing, 1)
                         f.Show()
                         Application.DoEvents()
                         f.Close()
                         Assert.True(principale.Timer1.Enabled)
                         f = New Multi_Pull.F_T_MonPc(11, Nothing, Nothing, 1)
                         f.Show()
                         Application.DoEvents()
                         Controllo(Of RadioButton)(f, "RadioButton8").Checked = True
                         Controllo(Of CheckBox)(f, "CheckBox2").Checked = False
                         Controllo(Of CheckBox)(f, "CheckBox1").Checked = True
                         Controllo(Of Button)(f, "Button1").PerformClick()

                         Assert.True(Attendi(Function() Ricevuto(dispositivo, Function(frame) frame.Take(5).SequenceEqual(New Byte() {&H11, 1, 1, &H28, 4})) IsNot Nothing))
                         f.Close()
                     End Sub)
    End Sub

    ''' <summary>The hall monitor screen, sent with its field number left empty, asks for one.</summary>
    <Fact>
    Public Sub Hall_monitor_sent_without_a_field_asks_for_one()
        AvvioCampi(Sub(principale, dispositivo)
                         Risposta = Function(dialogo) True
                         Dim f As New Multi_Pull.F_M_MonSala(Nothing, Nothing)
                         f.Show()
                         Application.DoEvents()
                         Controllo(Of Button)(f, "Button1").PerformClick()

                         Assert.Single(Risposte)
                         f.Close()
                     End Sub)
    End Sub

    ''' <summary>A unit's storyboard is sent to its full-graphic scoreboard.</summary>
    <Fact>
    Public Sub Storyboard_is_sent_to_the_scoreboard()
        Using monitor As New RemoteMonitor.Monitor(IPAddress.Loopback, 2345)
            AvvioCampi(Sub(principale, dispositivo)
                             Esegui("INSERT INTO tab_FGS1 (IP, nome_tab, nome_story, tipo, gara, durata, posizione, nome_image, tcpusb, presentazione) VALUES (@p0, @p1, @p2, @p3, @p4, @p5, @p6, @p7, @p8, @p9)",
                                    "127.0.0.1", "Tab1", "Serata", "time", 0, 10, 1, "Time", 0, 0)
                             Dim f As New Multi_Pull.FullGraphicScoreboard()
                             f.Show()
                             Dim invio As Button = Controllo(Of Button)(f, "Button4")
                             ' A unit the program already knew from before this monitor listened is connected by hand (Connect).
                             Dim connetti As Button = Controllo(Of Button)(f, "Button13")
                             Assert.True(Attendi(Function() invio.Enabled, Sub() If connetti.Enabled Then connetti.PerformClick()))
                             invio.PerformClick()

                             Assert.True(Attendi(Function() monitor.Storyboard.ContainsKey("Serata")))
                             Assert.Single(monitor.Storyboard("Serata").rgathering)
                             f.Close()
                         End Sub)
        End Using
    End Sub

    ''' <summary>
    ''' With SIUS on in the settings, the program listens at the address they name, greets the
    ''' SIUS client and sends it a shooter's series result; stopping the server closes the connection.
    ''' </summary>
    <Fact>
    Public Sub Sius_client_is_greeted_and_gets_a_series_result()
        Dim cartella As String = NuovaCartella("mp_sius_")
        Dim ip As IPAddress = Dns.GetHostEntry(Dns.GetHostName()).AddressList.First(Function(a) a.AddressFamily = AddressFamily.InterNetwork)
        Dim porta As Integer = PortaLibera()
        AvvioCampi(Sub(principale, dispositivo)
                         Esegui("UPDATE tab_cfg SET sius_connect=@p0, sius_ip=@p1, sius_port=@p2 WHERE riga_buona=@p3", 1, " IP: " & ip.ToString(), porta, 1)
                     End Sub, cartella)
        AvvioCampi(Sub(principale, dispositivo)
                         M.vg_gara_sel = 1
                         Dim tiratori As DataTable = M.ds_tiratori
                         Dim tiratore As DataRow = tiratori.NewRow()
                         tiratore("gara") = 1
                         tiratore("bib") = 21
                         tiratore("pettorale") = 5
                         tiratori.Rows.Add(tiratore)
                         Dim risultati As DataTable = M.ds_risultati
                         Dim risultato As DataRow = risultati.NewRow()
                         risultato("gara") = 1
                         risultato("pettorale") = 5
                         risultato("serie") = "1"
                         risultato("totale") = "24"
                         risultato("piattelli") = "1101111111111111111111111"
                         risultati.Rows.Add(risultato)

                         Using client As New TcpClient(ip.ToString(), porta) With {.ReceiveTimeout = 10000}
                             Assert.Equal("MultiPull Connected...", Messaggio(client))
                             principale.Sius_risultato(21, "1")
                             Assert.Equal("21;1;24;1101111111111111111111111", Messaggio(client))
                             ' Stopping the server ends the device's connection.
                             M.Sserver.StopListening()
                             Assert.Equal(-1, client.GetStream().ReadByte())
                         End Using
                     End Sub, cartella)
    End Sub

    ''' <summary>
    ''' With live results on, renaming a shooter posts the squads where the bib shoots to the
    ''' live service.
    ''' </summary>
    <Fact>
    Public Sub Renamed_shooter_squad_is_posted_to_the_live_service()
        Using gateway As New LiveGateway.Gateway("http://127.0.0.1:8731/LiveGateway/")
            AvvioCampi(Sub(principale, dispositivo)
                             M.vg_gara_sel = 4
                             M.vg_live_on_off = 1
                             Squadra(2, 3, 4, 12, "ROSSI")
                             Multi_Pull.U_OpenDB.aggiorna_solo_una_squadra("ROSSI MARIO", 12, "", "", "ITA", 12)

                             Dim posta As XElement = gateway.Richieste.Single(Function(r) r.Name.LocalName = "setupEpNomi")
                             Assert.Equal("ROSSI MARIO", posta.Descendants().First(Function(e) e.Name.LocalName = "nome1").Value)
                             Assert.Equal("12", posta.Descendants().First(Function(e) e.Name.LocalName = "bib1").Value)
                             M.vg_live_on_off = 0
                         End Sub)
        End Using
    End Sub

    ''' <summary>
    ''' The transmitter screens (EP096TM-C and AG2W) on the mesh show OK once the field
    ''' acknowledges the clock they set; closed without a command, they leave the main window's
    ''' poll running.
    ''' </summary>
    <Fact>
    Public Sub Transmitter_clock_set_is_confirmed_by_the_field()
        AvvioCampi(Sub(principale, dispositivo)
                         M.vg_config_campi = 11
                         For Each f As Form In {New Multi_Pull.F_T_wifi(3, 1), New Multi_Pull.F_T_wifi_AG2W(3, 1)}
                             f.Show()
                             Application.DoEvents()
                             f.Close()
                             Assert.True(principale.Timer1.Enabled)
                         Next
                         For Each f As Form In {New Multi_Pull.F_T_wifi(3, 1), New Multi_Pull.F_T_wifi_AG2W(3, 1)}
                             f.Show()
                             Application.DoEvents()
                             Controllo(Of Button)(f, "Button2").PerformClick()
                             Assert.StartsWith("WiFi-OK", Controllo(Of Label)(f, "Label5").Text)
                             f.Close()
                         Next
                         Assert.Equal(2, dispositivo.Ricevuti.Where(Function(frame) frame(0) = &H13).Count())
                     End Sub)
    End Sub

End Class
