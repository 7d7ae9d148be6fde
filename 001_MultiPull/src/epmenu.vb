Imports System.Data.SqlServerCe
Imports Resources.Master.Resources

''' <summary>
''' Main window: menu bar, the twelve field panels, status line, log and the main poll. At start it
''' opens the local database (making it from DBMulti.sql when the file is missing), loads the
''' settings row of tab_cfg into the globals, selects the day and starts what the settings ask for:
''' the concentrator lines DC1/DC2, the chip-card reader and database, the USB mesh, the SIUS server
''' and the chip proxy. Other screens reach it through its default instance (epmenu.SetText, ...).
''' </summary>
Public Class epmenu

    ''' <summary>
    ''' Message carried by the aggiorno_risultato events of the result screens, e.g.
    ''' "for_ris_squad;row;targets;machines;type;count;code;0".
    ''' </summary>
    Public Class AggiornaRisultatiEvArgs
        Inherits EventArgs
        Public ReadOnly messaggio As String
        Public Sub New(ByVal messaggio As String)
            Me.messaggio = messaggio
        End Sub
    End Class

#Region "Avvio"

    Private Sub epmenu_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' Amounts are written and read in the Italian format ("12,50", CsvUtil) on every thread,
        ' whatever the machine's regional format; the interface language follows vg_lingua.
        Globalization.CultureInfo.DefaultThreadCurrentCulture = New Globalization.CultureInfo("it-IT")
        Threading.Thread.CurrentThread.CurrentCulture = Globalization.CultureInfo.DefaultThreadCurrentCulture
        Me.Icon = My.Resources.cerchi_new
        Splash.Show()
        Splash.ShowBar("Data Base")
        apro_database()
        Splash.ShowBar("Setup")
        carico_configurazione()
        imposto_lingua()
        Me.Text = "Multi-Pull - " & vg_club_name
        SetText("Data Base: " & percorso_database())
        Setlog("Data Base: " & percorso_database())
        ConfigHelper.setto_giorno()
        imposto_campi()
        avvio_periferiche()
        Timer1.Enabled = True
    End Sub

    Private Sub epmenu_Shown(sender As Object, e As EventArgs) Handles MyBase.Shown
        ' The field panels load when they are first shown; after that the splash is closed and
        ' the panels stop reporting to it.
        U_OpenDB.aggiorno_griglie(1)
        flag_splash = 1
        Splash.Close()
    End Sub

    ''' <summary>
    ''' The database file named by the DBMultiConnectionString setting (|DataDirectory| is the
    ''' program folder unless the AppDomain sets DataDirectory).
    ''' </summary>
    Public Shared Function percorso_database() As String
        Return connessione_db.DataSource
    End Function

    ''' <summary>
    ''' Opens connessione_db. A missing database file is created and given every table of
    ''' DBMulti.sql (statements end with ";" at the end of a line, "--" lines are comments), then the
    ''' Compak and Trap schemes of Compak.csv and Trap.csv.
    ''' </summary>
    Public Sub apro_database()
        If IO.File.Exists(percorso_database()) Then
            connessione_db.Open()
            Exit Sub
        End If
        Dim motore As New SqlCeEngine(connessione_db.ConnectionString)
        motore.CreateDatabase()
        connessione_db.Open()
        Dim schema As String = IO.File.ReadAllText(IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "DBMulti.sql"))
        schema = System.Text.RegularExpressions.Regex.Replace(schema, "^\s*--.*$", "", System.Text.RegularExpressions.RegexOptions.Multiline)
        For Each istruzione As String In System.Text.RegularExpressions.Regex.Split(schema, ";\s*\r?\n")
            If istruzione.Trim().TrimEnd(";"c) <> "" Then
                Using cmd As New SqlCeCommand(istruzione.Trim().TrimEnd(";"c), connessione_db)
                    cmd.ExecuteNonQuery()
                End Using
            End If
        Next
        ConfigHelper.setto_schemi_compak()
        ConfigHelper.setto_schemi_trap()
    End Sub

    ''' <summary>
    ''' Loads the tab_cfg row flagged riga_buona = 1 into the globals, inserting the default row
    ''' first when there is none. A column goes to the global of the same name with the vg_
    ''' prefix (campo1 to vg_campo1, n_campi to vg_n_campi, ...); the few stored under another
    ''' name follow. NULL columns leave the global as it was.
    ''' </summary>
    Public Sub carico_configurazione()
        Dim dt As DataTable = leggo("SELECT * FROM tab_cfg WHERE riga_buona=@p0", 1)
        If dt.Rows.Count = 0 Then
            ConfigHelper.creo_tab_cfg_default()
            dt = leggo("SELECT * FROM tab_cfg WHERE riga_buona=@p0", 1)
        End If
        If dt.Rows.Count = 0 Then Exit Sub
        Dim riga As DataRow = dt.Rows(0)

        For Each colonna As DataColumn In dt.Columns
            Dim globale As Reflection.FieldInfo = GetType(Module1).GetField("vg_" & colonna.ColumnName, Reflection.BindingFlags.Public Or Reflection.BindingFlags.Static Or Reflection.BindingFlags.IgnoreCase)
            If globale IsNot Nothing AndAlso Not IsDBNull(riga(colonna)) Then
                globale.SetValue(Nothing, Convert.ChangeType(riga(colonna), globale.FieldType))
            End If
        Next

        vg_porta1 = valore(riga, "porta", vg_porta1)
        vg_baud1 = valore(riga, "baud", vg_baud1)
        vg_sep = valore(riga, "separatore", vg_sep)
        vg_club_logo_fed_intern = valore(riga, "club_logo_fed_inter", vg_club_logo_fed_intern)
        vg_durata_batteria_m = valore(riga, "durata_batteria", vg_durata_batteria_m)
        vg_sessione = valore(riga, "csid", vg_sessione)
        vg_chip_n_porta = valore(riga, "porta_chip", vg_chip_n_porta)
        ' chip_socket is "ip/port/connect", as HT_cfg_salvo_chip_socket writes it.
        Dim chip_socket() As String = Split(valore(riga, "chip_socket", ""), "/")
        If chip_socket.Length = 3 Then
            vg_chipserverclient_ip = chip_socket(0)
            vg_chipserverclient_port = Val(chip_socket(1))
            vg_chipserverclient_connect = Val(chip_socket(2))
        End If
    End Sub

    ''' <summary>
    ''' The interface language and the discipline names follow vg_lingua.
    ''' </summary>
    Private Sub imposto_lingua()
        Threading.Thread.CurrentThread.CurrentUICulture = New Globalization.CultureInfo(ConfigHelper.getSelectedLinguaString(vg_lingua))
        Select Case vg_lingua
            Case Lingue.ITA
                nome_disciplina = Split(nomi_discipline_ITA, ";")
            Case 3
                nome_disciplina = Split(nomi_discipline_FRA, ";")
            Case 4
                nome_disciplina = Split(nomi_discipline_ESP, ";")
            Case Else
                nome_disciplina = Split(nomi_discipline_ENG, ";")
        End Select
        imposto_testi()
    End Sub

    ''' <summary>
    ''' Opens the serial lines named by the settings and the chip database (whose chip_tab_setup gives
    ''' the top-up limit and the deposit), and creates the USB mesh console. The charging units'
    ''' multicast receiver starts when tab_cfg.chip_mc_enabled is set, the SIUS server when
    ''' vg_sius_connect is 1, the chip proxy server or client when vg_chipserverclient_connect is 11 or 21.
    ''' </summary>
    Private Sub avvio_periferiche()
        apro_porta(SerialportDC1, vg_porta1, vg_baud1)
        apro_porta(SerialportDC21, vg_porta2, vg_baud1)
        apro_porta(Serialportchip, vg_chip_n_porta, 4800)

        ' The mesh console is made whatever the hub type: F_Setup_system sends through it as soon
        ' as the USB hub is chosen, and the full-graphic scoreboards use it too.
        RMCmesh = New MultiPullObjectModelSpotLight.console.RemoteMonitorConsoleUSB()
        AddHandler RMCmesh.onReadComplete2, AddressOf ricevo_messaggio_mesh
        If vg_config_campi = 1 Or vg_config_campi = 11 Then USB_timer.Start()

        Dim dt As DataTable = leggo("SELECT * FROM tab_cfg WHERE riga_buona=@p0", 1)
        GenericChip.apro_db_chip(If(dt.Rows.Count > 0, valore(dt.Rows(0), "dir_dbchip", "localhost"), "localhost"))
        ChipToolStripMenuItem.ForeColor = If(chip_DB_ok = 0, Color.Red, Color.Black)
        If chip_DB_ok > 0 Then
            Dim chip_setup As DataTable = GenericChip.apri_tab_chip("SELECT * FROM chip_tab_setup")
            If chip_setup.Rows.Count > 0 Then
                vg_chip_massimo = valore(chip_setup.Rows(0), "max_chip", "")
                vg_chip_cauzione = valore(chip_setup.Rows(0), "cauzione", "")
            End If
        End If
        proxy.MulticastReceiver.Instance.Start()

        If vg_sius_connect = 1 Then
            Sserver = New SiusServer()
            Sserver.StartListening()
        End If

        Select Case vg_chipserverclient_connect
            Case 11
                ProxyServer.Start(vg_chipserverclient_port)
            Case 21
                AddHandler ProxyClient.ProxyMessageReceive, AddressOf OnReceiveProxyMessage
                ProxyClient.Start(vg_chipserverclient_ip, vg_chipserverclient_port)
                USB_timer.Start()
        End Select
    End Sub

    Private Sub apro_porta(ByVal porta As IO.Ports.SerialPort, ByVal numero As Integer, ByVal baud As Integer)
        If numero <= 0 Then Exit Sub
        Try
            porta.PortName = "COM" & numero
            porta.BaudRate = baud
            porta.Open()
        Catch ex As Exception
            Setlog("COM" & numero & ": " & ex.Message)
        End Try
    End Sub

    Private Sub epmenu_FormClosing(sender As Object, e As FormClosingEventArgs) Handles MyBase.FormClosing
        Timer1.Stop()
        USB_timer.Stop()
        For Each porta As IO.Ports.SerialPort In {SerialportDC1, SerialportDC21, Serialportchip}
            If porta.IsOpen Then porta.Close()
        Next
        If Sserver IsNot Nothing Then Sserver.StopListening()
        If RMCmesh IsNot Nothing Then RMCmesh.Dispose()
        ProxyClient.Stop()
        If vg_chipserverclient_connect = 11 Then ProxyServer.Stop()
        GenericChip.chiudo_db_chip()
        connessione_db.Close()
    End Sub

#End Region

#Region "Maschera"

    Private Sub imposto_testi()
        ImpostazioniToolStripMenuItem.Text = stringhe.epmenu_Impostazioni
        SoftwareToolStripMenuItem.Text = stringhe.epmenu_ImpostazioniSoftware
        SistemaToolStripMenuItem.Text = stringhe.epmenu_ImpostazionidiSistema
        MonitorClassificaToolStripMenuItem.Text = stringhe.epmenu_MonitorsdiClassifica
        LicenzaToolStripMenuItem.Text = stringhe.Generic_Licenza
        ResetToolStripMenuItem.Text = stringhe.epmenu_msgreset
        ResetGareToolStripMenuItem.Text = stringhe.Generic_Gare
        ResetTuttoToolStripMenuItem.Text = stringhe.Generic_Generale
        GareToolStripMenuItem.Text = stringhe.Generic_Gare
        ImpostazioneGaraToolStripMenuItem.Text = stringhe.epmenu_ImpostazioneGara
        CompakToolStripMenuItem.Text = "Compak Sporting Design"
        IscrizioniToolStripMenuItem.Text = stringhe.Generic_Iscrizioni
        TiratoriToolStripMenuItem.Text = stringhe.epmenu_ListaIscritti
        ArchivioToolStripMenuItem.Text = stringhe.Generic_Archivio
        FormazioneSquadreToolStripMenuItem.Text = stringhe.epmenu_FormazioneSquadre
        OrdineTiroToolStripMenuItem.Text = stringhe.Generic_Ordineditiro
        GiornoGaraToolStripMenuItem.Text = stringhe.epmenu_GiornodiGara
        RisultatiToolStripMenuItem.Text = stringhe.Generic_Risultati
        RisultatiSquadraToolStripMenuItem.Text = stringhe.Generic_Squadra
        RisultatiSingoloToolStripMenuItem.Text = stringhe.Generic_Tiratore
        ShootOffToolStripMenuItem.Text = "Shoot-Off"
        ClassificheToolStripMenuItem.Text = stringhe.Generic_Classifiche
        AggiornaClassificheToolStripMenuItem.Text = stringhe.epmenu_AggiornaClassifiche
        ClassificheSpecialiToolStripMenuItem.Text = stringhe.epmenu_ClassificheSpeciali
        PerformancesToolStripMenuItem.Text = stringhe.epmenu_Performances
        StampeToolStripMenuItem.Text = stringhe.Generic_Stampe
        DorsaliToolStripMenuItem.Text = stringhe.epmenu_PerDorsale
        TavoliToolStripMenuItem.Text = stringhe.epmenu_TavoliperDorsali
        MenuCampiToolStripMenuItem.Text = stringhe.epmenu_MenùCampi
        StatiniToolStripMenuItem.Text = stringhe.epmenu_StatiniTuttiiCampi
        DiplomaGiudiceToolStripMenuItem.Text = stringhe.Generic_Diploma & " - " & stringhe.Generic_Giudice
        DiplomaTiratoreToolStripMenuItem.Text = stringhe.Generic_Diploma & " - " & stringhe.Generic_Tiratore
        DiplomaSponsorToolStripMenuItem.Text = stringhe.Generic_Diploma & " - Sponsor"
        StatinoBiancoToolStripMenuItem.Text = stringhe.epmenu_StatinoBianco
        StatinoMedalsToolStripMenuItem.Text = stringhe.epmenu_StatinoBianco & " - Medals"
        OrariToolStripMenuItem.Text = stringhe.epmenu_OrariGara
        RiassuntoCampiToolStripMenuItem.Text = stringhe.epmenu_SquadreperCampo
        ReportNazioniToolStripMenuItem.Text = stringhe.epmenu_ReportperNazioni
        ReportPresidenteToolStripMenuItem.Text = stringhe.epmenu_ReportperPresidente
        ReportJuryToolStripMenuItem.Text = stringhe.epmenu_ReportperJury
        ReportsToolStripMenuItem.Text = stringhe.epmenu_Reports
        ReportsToolStripMenuItem.DropDownItems.Clear()
        ReportsToolStripMenuItem.DropDownItems.Add(stringhe.Generic_Squadre, Nothing, AddressOf stampa_squadre)
        ReportsToolStripMenuItem.DropDownItems.Add(stringhe.epmenu_StatisticaPiattelli, Nothing, AddressOf stampa_statistica_piattelli)
        ReportsToolStripMenuItem.DropDownItems.Add(stringhe.epmenu_ResocontoGara, Nothing, AddressOf stampa_resoconto_economico)
        ReportsToolStripMenuItem.DropDownItems.Add(stringhe.epmenu_ListadelleNazioni, Nothing, AddressOf stampa_iscritti_nazioni)
        ReportsToolStripMenuItem.DropDownItems.Add(stringhe.Generic_Bandiera & " - " & stringhe.Generic_Finale, Nothing, AddressOf stampa_bandiere_finali)
        ReportsToolStripMenuItem.DropDownItems.Add(stringhe.Generic_Cauzione, Nothing, AddressOf stampa_cauzioni)
        ReportsToolStripMenuItem.DropDownItems.Add(stringhe.Generic_Premi, Nothing, AddressOf stampa_premi)
        ReportsToolStripMenuItem.DropDownItems.Add("QR Code", Nothing, AddressOf stampa_qrcode)
        ReportsToolStripMenuItem.DropDownItems.Add("Privacy", Nothing, AddressOf stampa_privacy)
        ParataToolStripMenuItem.Text = stringhe.Generic_Parata
        AperturaToolStripMenuItem.Text = stringhe.epmenu_Apertura
        ParataFinaleToolStripMenuItem.Text = stringhe.epmenu_ParataFinale
        EmailToolStripMenuItem.Text = stringhe.epmenu_email
        LiveToolStripMenuItem.Text = "Live"
        ConcentratoreToolStripMenuItem.Text = stringhe.epmenu_Concentratore
        DCRisultatiToolStripMenuItem.Text = stringhe.Generic_Risultati
        DCSquadreToolStripMenuItem.Text = stringhe.epmenu_AggiornaSquadre
        DCSincroToolStripMenuItem.Text = stringhe.epmenu_Sincro
        MonitorsToolStripMenuItem.Text = stringhe.Generic_Monitors
        MonitorSalaToolStripMenuItem.Text = stringhe.epmenu_MonitorsdiRisultati
        TabelloniToolStripMenuItem.Text = stringhe.Generic_Tabelloni
        TrasmettitoriToolStripMenuItem.Text = "EP096TM-C / EP096AG2W"
        FGSToolStripMenuItem.Text = "Full Graphic Scoreboard"
        ChipToolStripMenuItem.Text = "Chip Card"
        ChipSetupToolStripMenuItem.Text = "Setup"
        ChipArchivioToolStripMenuItem.Text = stringhe.Generic_Archivio
        ChipBanditiToolStripMenuItem.Text = stringhe.Generic_tiratoribanditi
        ChipReportsToolStripMenuItem.Text = stringhe.epmenu_Reports
        ChipPrezziToolStripMenuItem.Text = stringhe.Generic_Prezzi
        ChipChargingToolStripMenuItem.Text = "Charging Unit"
        ChipImpostazioniToolStripMenuItem.Text = stringhe.epmenu_Impostazioni
        ChipCauzioneToolStripMenuItem.Text = stringhe.Generic_Cauzione
    End Sub

    ''' <summary>
    ''' vg_n_campi is the index of the field-count choice in the software settings: 2, 4, 6, 6
    ''' wide, 8 or 12 fields.
    ''' </summary>
    Private Function campi_visibili() As Integer
        Select Case vg_n_campi
            Case 0 : Return 2
            Case 1 : Return 4
            Case 2, 3 : Return 6
            Case 4 : Return 8
            Case Else : Return 12
        End Select
    End Function

    ''' <summary>
    ''' Shows the field panels for vg_n_campi and lists, per shown field, the scoreboard (digit 1 of
    ''' vg_campoN) and the transmitter (digit 10) that the system settings give it, and its score sheets.
    ''' </summary>
    Private Sub imposto_campi()
        Dim maschere() As C_Maschera_Campo = {C_Maschera_Campo1, C_Maschera_Campo2, C_Maschera_Campo3, C_Maschera_Campo4, C_Maschera_Campo5, C_Maschera_Campo6,
                                              C_Maschera_Campo7, C_Maschera_Campo8, C_Maschera_Campo9, C_Maschera_Campo10, C_Maschera_Campo11, C_Maschera_Campo12}
        For n As Integer = 1 To 12
            maschere(n - 1).Visible = (n <= campi_visibili())
        Next

        TabelloniToolStripMenuItem.DropDownItems.Clear()
        TrasmettitoriToolStripMenuItem.DropDownItems.Clear()
        StatiniToolStripMenuItem.DropDownItems.Clear()
        For n As Integer = 1 To campi_visibili()
            StatiniToolStripMenuItem.DropDownItems.Add(New ToolStripMenuItem(stringhe.Generic_Campo & " " & n, Nothing, AddressOf apro_statini) With {.Tag = n})
            Dim codice As String = codice_campo(n)
            Dim tabellone As String = ""
            Select Case Mid(codice, 1, 1)
                Case "2" : tabellone = "PC Monitor"
                Case "9" : tabellone = "PC Monitor RAS"
                Case "3" : tabellone = "EP 7-6-36"
                Case "7" : tabellone = "EP 7-6-54"
                Case "8" : tabellone = "FGS"
            End Select
            If tabellone <> "" Then
                TabelloniToolStripMenuItem.DropDownItems.Add(New ToolStripMenuItem(stringhe.Generic_Campo & " " & n & " - " & tabellone, Nothing, AddressOf apro_tabellone) With {.Tag = n})
            End If
            Dim trasmettitore As String = ""
            Select Case Mid(codice, 10, 1)
                Case "1" : trasmettitore = "EP096TM-C"
                Case "2" : trasmettitore = "EP096TM-C WiFi"
                Case "3" : trasmettitore = "EP096AG2W"
                Case "4" : trasmettitore = "EP096AG2W WiFi"
            End Select
            If trasmettitore <> "" Then
                TrasmettitoriToolStripMenuItem.DropDownItems.Add(New ToolStripMenuItem(stringhe.Generic_Campo & " " & n & " - " & trasmettitore, Nothing, AddressOf apro_trasmettitore) With {.Tag = n})
            End If
        Next
        TabelloniToolStripMenuItem.Enabled = TabelloniToolStripMenuItem.DropDownItems.Count > 0
        TrasmettitoriToolStripMenuItem.Enabled = TrasmettitoriToolStripMenuItem.DropDownItems.Count > 0
    End Sub

    Private Function codice_campo(ByVal n As Integer) As String
        Return CStr(Choose(n, vg_campo1, vg_campo2, vg_campo3, vg_campo4, vg_campo5, vg_campo6, vg_campo7, vg_campo8, vg_campo9, vg_campo10, vg_campo11, vg_campo12)) & Space(10)
    End Function

    Public Sub SetText(ByVal testo As String)
        Label1.Text = testo
        Label1.Refresh()
    End Sub

    Public Sub Setlog(ByVal testo As String)
        dt_log.Addtab_logRow(testo, dt_log.Rows.Count + 1, Now.ToString("HH:mm:ss"))
        ListBox1.Items.Insert(0, Now.ToString("HH:mm:ss") & "  " & testo)
    End Sub

    ''' <summary>
    ''' The main poll. Screens that talk to the concentrator stop it while they are open. After a
    ''' settings change (flag_para) it applies language and field layout again; otherwise it takes
    ''' what the concentrator lines sent on their own and stores the results.
    ''' </summary>
    Private Sub Timer1_Tick(sender As Object, e As EventArgs) Handles Timer1.Tick
        If flag_para = 1 Then
            flag_para = 0
            imposto_lingua()
            imposto_campi()
            U_OpenDB.aggiorno_griglie(1)
        End If
        If flag_oncomm = 0 And flag_analizza_atr = 0 Then
            leggo_concentratore(SerialportDC1, 1)
            leggo_concentratore(SerialportDC21, 2)
        End If
    End Sub

    Private Sub leggo_concentratore(ByVal porta As IO.Ports.SerialPort, ByVal linea As Integer)
        If Not porta.IsOpen OrElse porta.BytesToRead = 0 Then Exit Sub
        Dim dati(porta.BytesToRead - 1) As Byte
        porta.Read(dati, 0, dati.Length)
        Dim esadecimale As String = String.Concat(dati.Select(Function(b) b.ToString("X2")))
        ' The queue is analysed once it ends with EOT; a frame still arriving waits for the next tick.
        If linea = 1 Then
            coda_atr &= esadecimale
            indice_coda_atr = 1
            If Strings.Right(coda_atr, 2) = "04" Then
                analizza_atr(coda_atr, 1)
                coda_atr = ""
                indice_coda_atr = 0
            End If
        Else
            coda_atr1 &= esadecimale
            indice_coda_atr1 = 1
            If Strings.Right(coda_atr1, 2) = "04" Then
                analizza_atr(coda_atr1, 2)
                coda_atr1 = ""
                indice_coda_atr1 = 0
            End If
        End If
    End Sub

    Private Sub apro_risultati_squadra(sender As Object, e As EventArgs) Handles C_Maschera_Campo1.apri_F_G_Risultati_FITASC, C_Maschera_Campo2.apri_F_G_Risultati_FITASC, C_Maschera_Campo3.apri_F_G_Risultati_FITASC, C_Maschera_Campo4.apri_F_G_Risultati_FITASC,
        C_Maschera_Campo5.apri_F_G_Risultati_FITASC, C_Maschera_Campo6.apri_F_G_Risultati_FITASC, C_Maschera_Campo7.apri_F_G_Risultati_FITASC, C_Maschera_Campo8.apri_F_G_Risultati_FITASC,
        C_Maschera_Campo9.apri_F_G_Risultati_FITASC, C_Maschera_Campo10.apri_F_G_Risultati_FITASC, C_Maschera_Campo11.apri_F_G_Risultati_FITASC, C_Maschera_Campo12.apri_F_G_Risultati_FITASC,
        RisultatiSquadraToolStripMenuItem.Click
        GenericRisultati.getF_G_Risultati_Fitasc().ShowDialog()
    End Sub

    ''' <summary>
    ''' aggiorno_risultato of the single-shooter and performance screens: a "for_ris_squad" message
    ''' updates the single-shooter screen's strip when that screen sends it, and that row of the
    ''' squad result screen when it is open.
    ''' </summary>
    Private Sub ricevo_risultato(sender As Object, e As AggiornaRisultatiEvArgs)
        Dim parti() As String = Split(e.messaggio, ";")
        If parti(0) <> "for_ris_squad" OrElse parti.Length < 7 Then Exit Sub
        If TypeOf sender Is F_G_Risultati_Singolo_Fitasc Then
            With CType(sender, F_G_Risultati_Singolo_Fitasc).C_Targets251
                .riga = CInt(parti(1)) : .n_piattelli = CInt(parti(5)) : .tipo_disciplina = CInt(parti(4))
                .stringa_piattelli = parti(2) : .stringa_macchine = parti(3)
            End With
        End If
        Dim risultati As F_G_Risultati_Fitasc = Application.OpenForms.OfType(Of F_G_Risultati_Fitasc)().FirstOrDefault()
        If risultati IsNot Nothing Then
            risultati.aggiorno_risultati(CInt(parti(1)), CInt(parti(5)), CInt(parti(4)), parti(2), parti(3), parti(6))
        End If
    End Sub

#End Region

#Region "Menu"

    Private Sub SoftwareToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles SoftwareToolStripMenuItem.Click
        F_Setup_software.ShowDialog()
    End Sub

    Private Sub SistemaToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles SistemaToolStripMenuItem.Click
        Dim f As New F_Setup_system(SerialportDC1, SerialportDC21)
        f.ShowDialog()
    End Sub

    Private Sub MonitorClassificaToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles MonitorClassificaToolStripMenuItem.Click
        Dim f As New F_Setup_monitor()
        f.ShowDialog()
    End Sub

    Private Sub LicenzaToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles LicenzaToolStripMenuItem.Click
        Secure_Key.ShowDialog()
    End Sub

    Private Sub ResetGareToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ResetGareToolStripMenuItem.Click
        ConfigHelper.restore("gare")
    End Sub

    Private Sub ResetTuttoToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ResetTuttoToolStripMenuItem.Click
        ConfigHelper.restore("tutto")
    End Sub

    Private Sub ImpostazioneGaraToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ImpostazioneGaraToolStripMenuItem.Click
        F_G_Gare_Fitasc.ShowDialog()
    End Sub

    Private Sub CompakToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles CompakToolStripMenuItem.Click
        Chip_Compak.ShowDialog()
    End Sub

    Private Sub TiratoriToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles TiratoriToolStripMenuItem.Click
        F_G_Tiratori_Fitasc.ShowDialog()
    End Sub

    Private Sub ArchivioToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ArchivioToolStripMenuItem.Click
        Dim f As New F_G_Tiratori_db(0)
        f.ShowDialog()
    End Sub

    Private Sub FormazioneSquadreToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles FormazioneSquadreToolStripMenuItem.Click
        F_G_FormaSquadre_Fitasc.ShowDialog()
    End Sub

    Private Sub OrdineTiroToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles OrdineTiroToolStripMenuItem.Click
        F_G_ODT_Fitasc.ShowDialog()
    End Sub

    Private Sub GiornoGaraToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles GiornoGaraToolStripMenuItem.Click
        F_G_ProgramDate.ShowDialog()
    End Sub

    Private Sub RisultatiSingoloToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles RisultatiSingoloToolStripMenuItem.Click
        AddHandler F_G_Risultati_Singolo_Fitasc.aggiorno_risultato, AddressOf ricevo_risultato
        ' C_Target1 saves this screen's shooter while the flag is 1.
        flag_aggiorna_risultati_squadra_singolo = 1
        F_G_Risultati_Singolo_Fitasc.ShowDialog()
    End Sub

    Private Sub ShootOffToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ShootOffToolStripMenuItem.Click
        F_G_Risultati_SH_Fitasc.ShowDialog()
    End Sub

    Private Sub AggiornaClassificheToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles AggiornaClassificheToolStripMenuItem.Click
        F_G_Classifiche_Fitasc.ShowDialog()
    End Sub

    Private Sub ClassificheSpecialiToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ClassificheSpecialiToolStripMenuItem.Click
        Dim f As New F_R_Best()
        f.ShowDialog()
    End Sub

    Private Sub PerformancesToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles PerformancesToolStripMenuItem.Click
        Dim f As New F_R_Performances()
        AddHandler f.aggiorno_risultato, AddressOf ricevo_risultato
        f.ShowDialog()
    End Sub

    ''' <summary>
    ''' Every print-centre item carries in its Tag the report name ReportViewer_sep lays out.
    ''' </summary>
    Private Sub Stampa_Click(sender As Object, e As EventArgs) Handles DorsaliToolStripMenuItem.Click, TavoliToolStripMenuItem.Click, MenuCampiToolStripMenuItem.Click,
        DiplomaGiudiceToolStripMenuItem.Click, DiplomaTiratoreToolStripMenuItem.Click, DiplomaSponsorToolStripMenuItem.Click, StatinoBiancoToolStripMenuItem.Click, StatinoMedalsToolStripMenuItem.Click,
        OrariToolStripMenuItem.Click, RiassuntoCampiToolStripMenuItem.Click, ReportNazioniToolStripMenuItem.Click, ReportPresidenteToolStripMenuItem.Click, ReportJuryToolStripMenuItem.Click
        Dim f As New ReportViewer_sep(CStr(CType(sender, ToolStripMenuItem).Tag), 0, "")
        f.ShowDialog()
    End Sub

    ''' <summary>
    ''' Score sheets of the item's field (its Tag), of the qualification series ("qua") or of the
    ''' finals, as the user answers.
    ''' </summary>
    Private Sub apro_statini(sender As Object, e As EventArgs)
        Dim fase As New U_MsgBox_sino(stringhe.epmenu_msgrichiesta, 1, stringhe.Generic_Statini & " - " & CType(sender, ToolStripMenuItem).Text, "", stringhe.Generic_Qualifica, stringhe.Generic_Finale)
        fase.ShowDialog()
        Dim f As New ReportViewer_sep("Statini", CType(sender, ToolStripMenuItem).Tag, If(appo_num = 0, "qua", ""))
        f.ShowDialog()
    End Sub

    Private Sub AperturaToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles AperturaToolStripMenuItem.Click
        Dim f As New F_G_Parata(0)
        f.ShowDialog()
    End Sub

    Private Sub ParataFinaleToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ParataFinaleToolStripMenuItem.Click
        Dim f As New F_G_Parata(1)
        f.ShowDialog()
    End Sub

    Private Sub EmailToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles EmailToolStripMenuItem.Click
        Dim f As New F_G_Email()
        f.ShowDialog()
    End Sub

    Private Sub LiveToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles LiveToolStripMenuItem.Click
        If vg_live_on_off > 0 Then live_off() Else live_on()
    End Sub

    Private Sub DCRisultatiToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles DCRisultatiToolStripMenuItem.Click
        Dim f As New F_DC_Risultati(SerialportDC1, SerialportDC21)
        f.ShowDialog()
    End Sub

    Private Sub DCSquadreToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles DCSquadreToolStripMenuItem.Click
        Dim f As New F_DC_Squadre(SerialportDC1, SerialportDC21)
        f.ShowDialog()
    End Sub

    Private Sub DCSincroToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles DCSincroToolStripMenuItem.Click
        Dim f As New F_DC_Sincro(SerialportDC1, SerialportDC21)
        f.ShowDialog()
    End Sub

    Private Sub MonitorSalaToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles MonitorSalaToolStripMenuItem.Click
        Dim f As New F_M_MonSala(SerialportDC1, SerialportDC21)
        f.ShowDialog()
    End Sub

    Private Sub apro_tabellone(sender As Object, e As EventArgs)
        Dim n As Integer = CType(sender, ToolStripMenuItem).Tag
        Select Case Mid(codice_campo(n), 1, 1)
            Case "2", "9"
                Dim f As New F_T_MonPc(n, SerialportDC1, SerialportDC21, 1)
                f.ShowDialog()
            Case "8"
                Dim f As New F_T_MonPc(n, SerialportDC1, SerialportDC21, 0)
                f.ShowDialog()
            Case "3", "7"
                Dim f As New F_T_98T_7_6_36(n, SerialportDC1, SerialportDC21)
                f.ShowDialog()
        End Select
    End Sub

    Private Sub apro_trasmettitore(sender As Object, e As EventArgs)
        Dim n As Integer = CType(sender, ToolStripMenuItem).Tag
        Select Case Mid(codice_campo(n), 10, 1)
            Case "1", "2"
                Dim f As New F_T_wifi(n, If(Mid(codice_campo(n), 10, 1) = "2", 1, 0))
                f.ShowDialog()
            Case "3", "4"
                Dim f As New F_T_wifi_AG2W(n, If(Mid(codice_campo(n), 10, 1) = "4", 1, 0))
                f.ShowDialog()
        End Select
    End Sub

    Private Sub FGSToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles FGSToolStripMenuItem.Click
        Dim f As New FullGraphicScoreboard()
        f.ShowDialog()
    End Sub

    Private Sub ChipSetupToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ChipSetupToolStripMenuItem.Click
        Dim f As New Chip_Setup(Serialportchip)
        f.ShowDialog()
    End Sub

    Private Sub ChipArchivioToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ChipArchivioToolStripMenuItem.Click
        Dim f As New Chip_Archivio()
        f.ShowDialog()
    End Sub

    Private Sub ChipBanditiToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ChipBanditiToolStripMenuItem.Click
        Dim f As New Chip_Banditi()
        f.ShowDialog()
    End Sub

    Private Sub ChipReportsToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ChipReportsToolStripMenuItem.Click
        Dim f As New Chip_Reports()
        f.ShowDialog()
    End Sub

    Private Sub ChipPrezziToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ChipPrezziToolStripMenuItem.Click
        Dim f As New Chip_Prices_wifi()
        f.ShowDialog()
    End Sub

    Private Sub ChipChargingToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ChipChargingToolStripMenuItem.Click
        Dim f As New Chip_charging_unit()
        f.ShowDialog()
    End Sub

    Private Sub ChipImpostazioniToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ChipImpostazioniToolStripMenuItem.Click
        Dim f As New Chip_chip_impostazioni()
        f.ShowDialog()
    End Sub

    Private Sub ChipCauzioneToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ChipCauzioneToolStripMenuItem.Click
        Dim f As New Chip_cauzione()
        f.ShowDialog()
        ' The deposit typed comes back in appo and is kept as Chip_Setup keeps its deposit box.
        If appo <> "" Then vg_chip_cauzione = appo
        If GenericChip.apri_tab_chip("SELECT * FROM chip_tab_setup").Rows.Count = 0 Then GenericChip.update_delete_insert_db_chip("INSERT INTO chip_tab_setup () VALUES ()")
        Using cmd As New MySql.Data.MySqlClient.MySqlCommand("UPDATE chip_tab_setup SET cauzione=@p0", MySQL_conn_chipdb)
            cmd.Parameters.AddWithValue("@p0", vg_chip_cauzione)
            cmd.ExecuteNonQuery()
        End Using
    End Sub

#End Region

#Region "Concentratore"

    ''' <summary>
    ''' Queues the squad on field campo, round batteria (its tab_ep_nomi row) in dt_nomi_da_inviare
    ''' the way C_Maschera_nomi does: bibs as pett, pettorale as pett_vero, club from ds_tiratori.
    ''' </summary>
    Public Sub preparo_invio_nomi(ByVal campo As Integer, ByVal batteria As Integer, ByVal modo As String)
        Dim nomi As DataTable = leggo("SELECT * FROM tab_ep_nomi WHERE n_campo=@p0 AND batteria=@p1", campo, batteria)
        If nomi.Rows.Count = 0 Then
            Setlog(stringhe.Generic_Squadra & " " & campo & "-" & batteria & " (" & modo & "): " & stringhe.Generic_Noiscritti)
            Exit Sub
        End If
        Dim nome As DataRow = nomi.Rows(0)
        Dim gara As Integer = valore(nome, "gara", 0)
        Dim R As DataRow = dt_nomi_da_inviare.NewRow()
        R("n_campo") = campo
        R("batteria") = batteria
        R("n_piattelli") = valore(nome, "n_piattelli", 25)
        R("squadra") = valore(nome, "squadra", 0)
        R("serie") = valore(nome, "serie", "")
        R("codice") = valore(nome, "allegara", 0)
        For k As Integer = 1 To 6
            R("nome" & k) = Replace(valore(nome, "nome" & k, ""), "?", "'")
            R("pett" & k) = valore(nome, "bib" & k, 0)
            R("pett_vero" & k) = valore(nome, "pettorale" & k, 0)
            R("naz" & k) = valore(nome, "naz" & k, "")
            R("qua" & k) = Val(valore(nome, "qua" & k, 0))
            Dim tiratore() As DataRow = ds_tiratori.Select("gara=" & gara & " AND pettorale=" & R("pett_vero" & k))
            R("club" & k) = If(tiratore.Length > 0 AndAlso Not IsDBNull(tiratore(0)("clu")), tiratore(0)("clu"), "")
        Next
        dt_nomi_da_inviare.Rows.Add(R)
        dt_nomi_da_inviare.AcceptChanges()
    End Sub

    ''' <summary>
    ''' Sends every squad queued in dt_nomi_da_inviare to its field: STX, then the names frame, on
    ''' the mesh (hub 1/11) or on the serial line of the field (hub 2: fields 5-8 on line 2, hub 3:
    ''' fields 7-12). flag_scambio_concentratore ends at 1 when the hub acknowledged, and the round
    ''' is then marked as sent in tab_squadre_inviate. The queue is emptied.
    ''' </summary>
    Public Sub invia_nomi()
        For Each riga As DataRow In dt_nomi_da_inviare.Rows
            Dim campo As Integer = riga("n_campo")
            Dim batteria As Integer = riga("batteria")
            Dim linea As Integer = 1
            Dim campo_linea As Integer = campo
            If vg_config_campi = 2 And campo > 4 Then linea = 2 : campo_linea = campo - 4
            If vg_config_campi = 3 And campo > 6 Then linea = 2 : campo_linea = campo - 6
            Dim frame As String = frame_nomi(riga, campo_linea)

            flag_scambio_concentratore = 0
            If vg_config_campi = 1 Or vg_config_campi = 11 Then
                RMCmesh.sendMesh(New Byte() {2})
                If attendo_concentratore() = 1 Then
                    flag_scambio_concentratore = 0
                    RMCmesh.sendMesh(System.Text.Encoding.ASCII.GetBytes(frame))
                    attendo_concentratore()
                End If
            Else
                Dim scambio As New U_Scambio_Conc_new.parametri_scambio_conc_new With {.msg_da_spedire = Chr(2), .n_seriale_1_o_2 = linea}
                U_Scambio_Conc_new.scambio_conc_new(scambio, New U_Scambio_Conc_new.seriali With {.seriale1 = SerialportDC1, .seriale2 = SerialportDC21})
                If flag_scambio_concentratore = 1 Then
                    If linea = 1 Then SerialportDC1.Write(frame) Else SerialportDC21.Write(frame)
                    Dim esito As New U_analizza_ack_nack.Parametri_ACK_NACK With {
                        .messaggio_positivo = stringhe.Generic_Squadra & " " & campo & "-" & batteria & " OK",
                        .messaggio_negativo = stringhe.Generic_Squadra & " " & campo & "-" & batteria & " NO OK",
                        .m_delay = 0, .barra_delay = ProgressBar1, .n_seriale_1_o_2 = linea}
                    U_analizza_ack_nack.analizza_ack_nack(esito, New U_analizza_ack_nack.seriali_analizza With {.seriale1 = SerialportDC1, .seriale2 = SerialportDC21})
                    flag_scambio_concentratore = If(appo_num = 0, 1, 2)
                End If
            End If

            If flag_scambio_concentratore = 1 Then
                eseguo("DELETE FROM tab_squadre_inviate WHERE campo=@p0 AND batteria=@p1", campo, batteria)
                eseguo("INSERT INTO tab_squadre_inviate (campo, batteria, inviato) VALUES (@p0, @p1, @p2)", campo, batteria, 1)
            End If
        Next
        dt_nomi_da_inviare.Clear()
    End Sub

    ''' <summary>
    ''' Names frame: FF (0x0C), field and round as two digits each, targets as two digits, layout
    ''' code as three, then for each of the six positions the name (20 characters), bib (4 digits),
    ''' nation (3 characters) and qualification (1 digit), then EOT (0x04). 226 bytes in all.
    ''' </summary>
    Private Function frame_nomi(ByVal riga As DataRow, ByVal campo_linea As Integer) As String
        Dim frame As String = Chr(12) & Format(campo_linea, "00") & Format(riga("batteria"), "00") & Format(Val(valore(riga, "n_piattelli", 25)), "00") & Format(Val(valore(riga, "codice", 0)), "000")
        For k As Integer = 1 To 6
            frame &= Strings.Left(valore(riga, "nome" & k, "") & Space(20), 20) & Format(Val(valore(riga, "pett" & k, 0)), "0000") &
                     Strings.Left(valore(riga, "naz" & k, "") & Space(3), 3) & Format(Val(valore(riga, "qua" & k, 0)) Mod 10, "0")
        Next
        Return frame & Chr(4)
    End Function

    ''' <summary>
    ''' Hub reset after a new configuration, on the serial line of parametri: 0x10, field "00" as two
    ''' bytes, zone code 62 (names and results), EOT, the same layout F_T_98T_7_6_36 sends to reset a
    ''' board. The answer is read by the caller (U_analizza_ack_nack).
    ''' </summary>
    Public Sub invia_reset(ByVal tipo As Integer, ByVal parametri As U_Scambio_Conc_new.parametri_scambio_conc_new)
        Dim comando() As Byte = frame_reset(tipo)
        If parametri.n_seriale_1_o_2 = 1 Then
            SerialportDC1.Write(comando, 0, comando.Length)
        Else
            SerialportDC21.Write(comando, 0, comando.Length)
        End If
    End Sub

    ''' <summary>
    ''' The same reset through the USB mesh; the answer sets flag_scambio_concentratore (1/2).
    ''' </summary>
    Public Sub invia_reset_usb(ByVal tipo As Integer)
        RMCmesh.sendMesh(frame_reset(tipo))
    End Sub

    Private Function frame_reset(ByVal tipo As Integer) As Byte()
        Return New Byte() {16, 0, CByte(tipo), 62, 4}
    End Function

    ''' <summary>
    ''' Waits up to about 4 s for a mesh answer, letting USB_timer hand it over; 99 is a timeout.
    ''' </summary>
    Private Function attendo_concentratore() As Integer
        Dim giri As Integer = 0
        Do While flag_scambio_concentratore <= 0
            Threading.Thread.Sleep(10)
            Application.DoEvents()
            giri += 1
            If giri > 400 Then flag_scambio_concentratore = 99
        Loop
        Return flag_scambio_concentratore
    End Function

    ''' <summary>
    ''' Result frames in coda (hex text, two characters a byte) sent by the hub on line linea: 0x11,
    ''' field and round as two ASCII digits each, 50 hits ("0", "1", "2") for each of the six
    ''' positions at 102 characters a position, the discipline byte, then EOT. Frames are 624, 924
    ''' or 2426 characters long, as F_DC_Risultati reads them; anything else is skipped a byte at a
    ''' time.
    ''' </summary>
    Public Sub analizza_atr(ByVal coda As String, ByVal linea As Integer)
        flag_analizza_atr = 1
        Dim i As Integer = 1
        Do While i < Len(coda)
            Dim lunghezza As Integer = 0
            If Mid(coda, i, 2) = "11" Then
                For Each l As Integer In New Integer() {2426, 924, 624}
                    If Len(coda) >= i + l - 1 AndAlso Mid(coda, i + l - 2, 2) = "04" Then
                        lunghezza = l
                        Exit For
                    End If
                Next
            End If
            If lunghezza > 0 Then
                salvo_risultati_atr(Mid(coda, i, lunghezza), linea)
                i += lunghezza
            Else
                i += 2
            End If
        Loop
        flag_analizza_atr = 0
    End Sub

    ''' <summary>
    ''' Stores one result frame: one tab_ep_risultati row a position, and, for a squad of a race
    ''' managed by Multi-Pull, the race result through the squad result screen, as F_DC_Sincro does.
    ''' </summary>
    Private Sub salvo_risultati_atr(ByVal frame As String, ByVal linea As Integer)
        Dim campo As Integer = 10 * Val(Mid(frame, 4, 1)) + Val(Mid(frame, 6, 1))
        Dim batteria As Integer = 10 * Val(Mid(frame, 8, 1)) + Val(Mid(frame, 10, 1))
        If linea = 2 And vg_config_campi = 2 Then campo += 4
        If linea = 2 And vg_config_campi = 3 Then campo += 6
        Dim disciplina As Integer = Convert.ToInt32(Mid(frame, 621, 2), 16)

        Dim nomi As DataTable = leggo("SELECT * FROM tab_ep_nomi WHERE n_campo=@p0 AND batteria=@p1", campo, batteria)
        Dim nome As DataRow = If(nomi.Rows.Count > 0, nomi.Rows(0), Nothing)
        Dim gara As Integer = If(nome Is Nothing, 0, valore(nome, "gara", 0))
        Dim serie As String = If(nome Is Nothing, "", valore(nome, "serie", ""))

        For posizione As Integer = 1 To 6
            Dim piattelli As String = piattelli_vuota
            For t As Integer = 1 To 50
                Select Case Mid(frame, 9 + 2 * t + (posizione - 1) * 102, 2)
                    Case "30" : Mid(piattelli, t, 1) = "0"
                    Case "31" : Mid(piattelli, t, 1) = "1"
                    Case "32" : Mid(piattelli, t, 1) = "2"
                End Select
            Next
            Dim pettorale As Integer = If(nome Is Nothing, 0, valore(nome, "pettorale" & posizione, 0))

            eseguo("DELETE FROM tab_ep_risultati WHERE n_campo=@p0 AND batteria=@p1 AND posizione=@p2", campo, batteria, posizione)
            eseguo("INSERT INTO tab_ep_risultati (n_campo, batteria, pettorale, posizione, piattelli, macchine, delay, rt1, rt2, disciplina, flag, gara) VALUES (@p0, @p1, @p2, @p3, @p4, @p5, @p6, @p7, @p8, @p9, @p10, @p11)",
                   campo, batteria, pettorale, posizione, piattelli, macchine_vuota, delay_vuota, rt_vuota, rt_vuota, disciplina, 1, gara)

            If gara > 0 And pettorale > 0 And vg_gestigare = 0 Then
                eseguo("DELETE FROM tab_risultati WHERE gara=@p0 AND pettorale=@p1 AND serie=@p2", gara, pettorale, serie)
                For r As Integer = ds_risultati.Rows.Count - 1 To 0 Step -1
                    If ds_risultati.Rows(r)("gara") = gara And ds_risultati.Rows(r)("pettorale") = pettorale And ds_risultati.Rows(r)("serie") = serie Then
                        ds_risultati.Rows(r).Delete()
                        ds_risultati.AcceptChanges()
                    End If
                Next
                Dim colpiti As Integer = piattelli.Count(Function(c) c = "1"c)
                Dim parziale As String = "normale"
                Dim punti As String = colpiti
                Dim classe As String = ""
                If serie = "SQ" Or serie = "SF" Then
                    parziale = "Shoot-off"
                    punti = "+" & colpiti
                    classe = valore(nome, "cod_class_" & serie, "")
                End If
                GenericRisultati.getF_G_Risultati_Fitasc.inserisci_risultati(gara, pettorale, serie, piattelli, macchine_vuota, delay_vuota, rt_vuota, rt_vuota, disciplina, 0, 0, parziale, punti, 1, classe, valore(nome, "squadra_F", 0))
            End If
        Next
        U_OpenDB.aggiorno_maschere(campo, 0)
    End Sub

    ''' <summary>
    ''' Messages of the USB mesh arrive on its worker thread and those of the chip proxy on a socket
    ''' thread: both are queued, and USB_timer hands them over on the UI thread.
    ''' </summary>
    Private Sub ricevo_messaggio_mesh(sender As Object, e As MultiPullObjectModelSpotLight.console.ReadComplete2EventArgs)
        RxConcentratoreQueue.Enqueue(e.message)
    End Sub

    Public Sub OnReceiveProxyMessage(ByVal message As MultiPullMessage.model.Message)
        RxConcentratoreQueue.Enqueue(message)
    End Sub

    ''' <summary>
    ''' A message whose first byte is ACK (06) sets flag_scambio_concentratore to 1, NAK (15) to 2;
    ''' a result frame (11) goes to the transmitter screen waiting for it, or else is stored and
    ''' counts as an answer too.
    ''' </summary>
    Private Sub USB_timer_Tick(sender As Object, e As EventArgs) Handles USB_timer.Tick
        Do While RxConcentratoreQueue.Count > 0
            Dim messaggio As MultiPullMessage.model.Message = TryCast(RxConcentratoreQueue.Dequeue(), MultiPullMessage.model.Message)
            If messaggio Is Nothing OrElse messaggio.content Is Nothing OrElse messaggio.content.Length = 0 Then Continue Do
            Select Case messaggio.content(0)
                Case &H6
                    flag_scambio_concentratore = 1
                Case &H15
                    flag_scambio_concentratore = 2
                Case &H11
                    If ricevo_squadra_remota(messaggio) Then Continue Do
                    analizza_atr(String.Concat(messaggio.content.Select(Function(b) b.ToString("X2"))), 1)
                    flag_scambio_concentratore = 1
            End Select
        Loop
    End Sub

#End Region

#Region "SIUS e Live"

    ''' <summary>
    ''' Sends the result of the shooter with this bib in series serie of the selected race to the
    ''' SIUS client: "bib;serie;total;targets" and CR.
    ''' </summary>
    Public Sub Sius_risultato(ByVal bib As Integer, ByVal serie As String)
        If Sserver Is Nothing Then
            SetText("Sius Server OFF")
            Setlog("Sius Server OFF")
            Exit Sub
        End If
        Dim tiratore() As DataRow = ds_tiratori.Select("gara=" & vg_gara_sel & " AND bib=" & bib)
        Dim pettorale As Integer = If(tiratore.Length > 0, CInt(tiratore(0)("pettorale")), bib)
        Dim risultato() As DataRow = ds_risultati.Select("gara=" & vg_gara_sel & " AND pettorale=" & pettorale & " AND serie='" & Replace(serie, "'", "''") & "'")
        If risultato.Length = 0 Then Exit Sub
        Sserver.Send(bib & SiusServer.SilusRecordDelimiter & serie & SiusServer.SilusRecordDelimiter & valore(risultato(0), "totale", "") & SiusServer.SilusRecordDelimiter & valore(risultato(0), "piattelli", "") & SiusServer.SilusMessageDelimiter)
    End Sub

    ''' <summary>
    ''' Sends to the live-results service the squads of race gara: the squad squadra, or, with a
    ''' bib, every squad where that bib shoots.
    ''' </summary>
    Public Sub live_nomi(ByVal azione As String, ByVal gara As Integer, ByVal squadra As Integer, ByVal finale As Integer, ByVal bib As Integer)
        If bib > 0 Then
            invio_live(azione, leggo("SELECT * FROM tab_ep_nomi WHERE gara=@p0 AND (bib1=@p1 OR bib2=@p1 OR bib3=@p1 OR bib4=@p1 OR bib5=@p1 OR bib6=@p1)", gara, bib))
        Else
            invio_live(azione, leggo("SELECT * FROM tab_ep_nomi WHERE gara=@p0 AND squadra=@p1", gara, squadra))
        End If
    End Sub

    Public Sub live_nomi_tutti()
        invio_live("UPSERT", leggo("SELECT * FROM tab_ep_nomi WHERE gara > @p0", 0))
    End Sub

    ''' <summary>
    ''' Live on: resumes the session kept in tab_cfg.csid (LiveON), or opens one (Initialize) when
    ''' there is none and stores its id as csid; then sends every squad of the day.
    ''' </summary>
    Public Sub live_on()
        Try
            Dim sessioni As New SelviRa.LiveSessions()
            sessioni.CommonHeaderValue = intestazione_live("UPSERT")
            Dim richiesta As New SelviRa.LiveInitializiedRequest With {.HelloString = vg_club_name}
            Dim risposta As SelviRa.LiveInitializedResponse = If(vg_sessione = "", sessioni.Initialize(richiesta), sessioni.LiveON(richiesta))
            If risposta.error_code <> "0" Then
                Setlog("Live: " & risposta.error_desc)
                Exit Sub
            End If
            vg_sessione = risposta.client_session_id
            ConfigHelper.aggiorna_tab_cfg(ConfigHelper.HT_cfg_live())
            vg_live_on_off = 1
            LiveToolStripMenuItem.Checked = True
            live_nomi_tutti()
        Catch ex As Exception
            errore_live(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Live off: nothing more is sent, and the service is told the session ends (LiveOFF).
    ''' </summary>
    Public Sub live_off()
        vg_live_on_off = 0
        LiveToolStripMenuItem.Checked = False
        Try
            Dim sessioni As New SelviRa.LiveSessions()
            sessioni.CommonHeaderValue = intestazione_live("UPSERT")
            sessioni.LiveOFF(New SelviRa.LiveInitializiedRequest With {.HelloString = vg_club_name})
        Catch ex As Exception
            errore_live(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Sends a ranking just computed (dt, as the rankings screen extracted it) to the live service
    ''' when the rankings screen flags it "Web" (tab_web), as toWebModel builds it.
    ''' </summary>
    Public Sub live_classifica(ByVal dt As DataTable, ByVal cod_class As Integer, ByVal nome_class As String)
        Dim conf As header_classifica_conf = GestioneClassifiche.getClassificheConfGaraContextList(False).FirstOrDefault(Function(c) c.Cod_class = cod_class And c.Gruppo = nome_class)
        Dim num_class As Integer = GestioneClassifiche.scelgo_numero_class(cod_class, dt, vg_gara_sel)
        If conf Is Nothing OrElse conf.Web <> "V" OrElse num_class = 0 Then Exit Sub
        Try
            Dim servizio As New SelviRa.LiveRanking()
            servizio.CommonHeaderValue = intestazione_live("UPSERT")
            servizio.setUpGenericRanking(RankingModelConverter.toWebModel(RankingModelFactory.generateModel(nome_class, dt, num_class), vg_gara_sel, conf.Tipo_classifica,
                                                                          CStr(vg_n_piatt_ind), GestioneClassifiche.controlloClassificheNomiCampiIntestazione(vg_gara_sel)))
        Catch ex As Exception
            errore_live(ex)
        End Try
    End Sub

    ''' <summary>The header of every live request: the session, the key and the action.</summary>
    Private Shared Function intestazione_live(ByVal azione As String) As SelviRa.CommonHeader
        Return New SelviRa.CommonHeader With {.csid = vg_sessione, .sk = vg_key, .action = azione}
    End Function

    ''' <summary>A live request that failed is shown on the status line and logged.</summary>
    Private Sub errore_live(ByVal ex As Exception)
        SetText("Live: " & ex.Message)
        Setlog("Live: " & ex.Message)
    End Sub

    ''' <summary>
    ''' Each tab_ep_nomi row goes out as one LiveEpNomiSetupRequest, whose fields carry the same names
    ''' as the table's columns.
    ''' </summary>
    Private Sub invio_live(ByVal azione As String, ByVal nomi As DataTable)
        If nomi.Rows.Count = 0 Then Exit Sub
        Dim richieste As New List(Of SelviRa.LiveEpNomiSetupRequest)
        For Each riga As DataRow In nomi.Rows
            Dim richiesta As New SelviRa.LiveEpNomiSetupRequest
            For Each proprieta As Reflection.PropertyInfo In GetType(SelviRa.LiveEpNomiSetupRequest).GetProperties()
                If nomi.Columns.Contains(proprieta.Name) AndAlso Not IsDBNull(riga(proprieta.Name)) Then
                    proprieta.SetValue(richiesta, Convert.ChangeType(riga(proprieta.Name), If(Nullable.GetUnderlyingType(proprieta.PropertyType), proprieta.PropertyType)), Nothing)
                End If
            Next
            richieste.Add(richiesta)
        Next
        Try
            Dim servizio As New SelviRa.LiveMatchs()
            servizio.CommonHeaderValue = intestazione_live(azione)
            servizio.setupEpNomi(richieste.ToArray())
        Catch ex As Exception
            errore_live(ex)
        End Try
    End Sub

#End Region

#Region "Database"

    Private Shared Function valore(ByVal riga As DataRow, ByVal colonna As String, ByVal predefinito As Object) As Object
        If Not riga.Table.Columns.Contains(colonna) OrElse IsDBNull(riga(colonna)) Then Return predefinito
        Return riga(colonna)
    End Function

    Friend Shared Function leggo(ByVal query As String, ParamArray valori() As Object) As DataTable
        Dim dt As New DataTable
        Using cmd As New SqlCeCommand(query, connessione_db)
            For i As Integer = 0 To valori.Length - 1
                cmd.Parameters.AddWithValue("@p" & i, valori(i))
            Next
            Using da As New SqlCeDataAdapter(cmd)
                da.Fill(dt)
            End Using
        End Using
        Return dt
    End Function

    Friend Shared Sub eseguo(ByVal query As String, ParamArray valori() As Object)
        Using cmd As New SqlCeCommand(query, connessione_db)
            For i As Integer = 0 To valori.Length - 1
                cmd.Parameters.AddWithValue("@p" & i, valori(i))
            Next
            cmd.ExecuteNonQuery()
        End Using
    End Sub

#End Region

End Class
