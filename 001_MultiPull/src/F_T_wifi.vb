' A Windows Forms dialog for one field number, handed to the constructor, that exchanges commands
' with that field over RMCmesh.sendMesh and mirrors the field's data between the database and
' shared DataTables. Every send uses the same handshake: clear the shared
' flag_scambio_concentratore, send a single 0x02 byte, and poll with DoEvents until code outside
' this class sets the flag. A 1 lets the real frame go out, 99 marks a timeout, and any other
' value counts as an error. After sending, the handlers poll the same flag again for the reply. On
' load, the field's tab_ep_nomi and tab_ep_risultati rows are copied into dt_nomi_locale and
' dt_risultati_locale, and the remote tables get a placeholder battery 0 row. Button8 then fills
' the remote tables for a chosen date, and Button9 writes battery batteria_wifi back to the
' database as battery batteria_cd.
Imports System.IO

''' <summary>
''' Only the field number and the title mode are kept per instance; all other state (tables, flags,
''' counters, battery numbers) lives in shared variables that other forms and the receive code also
''' read and write.
''' </summary>
Public Class F_T_wifi

    ''' <summary>
    ''' Field number used in every SQL filter, in the window title and in every outgoing frame; the
    ''' command handlers accept only 1 to 12 and show Generic_Seleziona for 0 or anything above 12.
    ''' </summary>
    Private _indice_aggiuntivo_campo As Integer = 0      'ex=1 queste variabili alzano di livello le variabili da activity.intent
    ''' <summary>
    ''' Only picks the window title: 1 gives the WiFi title and any other value gives the Standard
    ''' title.
    ''' </summary>
    Private _wifi_si_no As Integer = 0                   '
    ''' <summary>
    ''' Both values are stored before Load fires, because Load reads them to build the title, the
    ''' labels and the database copies.
    ''' </summary>
    Sub New(ByVal Indice_Aggiuntivo_campo As Integer, ByVal wifi_si_no As Integer)

        ' Chiamata richiesta da Progettazione Windows Form.
        InitializeComponent()

        ' Aggiungere le eventuali istruzioni di inizializzazione dopo la chiamata a InitializeComponent().
        _indice_aggiuntivo_campo = Indice_Aggiuntivo_campo       'la sub new in vb non ha activity.intete quindi le variavibili vengono dichiarate prima
        ' No range check happens here; an out-of-range field is only rejected later, when a
        ' command button is pressed.
        _wifi_si_no = wifi_si_no
    End Sub

    ''' <summary>
    ''' Order matters in this handler: the labels and images are set first, then campo_wifi, then
    ''' the local tables are copied, and each grid is refreshed only after its tables and battery
    ''' number are in place.
    ''' </summary>
    Private Sub F_T_wifi_Load(sender As Object, e As EventArgs) Handles Me.Load
        ' The main form's timer stays off while this dialog is open; every command handler and
        ' FormClosing turn it back on.
        epmenu.Timer1.Enabled = False
        ProgressBar1.Visible = False
        Me.Icon = My.Resources.cerchi_new

        ' The help image is built at the button's own size so that it fits without scaling.
        Button6.Image = Immagine_Pulsante_Help(Button6.Width, Button6.Height)     'aggiungo immagine pulsante help

        ' Generic_Campo plus the field number is appended in both branches, so two dialogs for
        ' different fields can be told apart by title.
        If _wifi_si_no = 1 Then
            Me.Text = "EP096TM-C WiFi - " & Resources.Master.Resources.stringhe.Generic_Campo & ": " & _indice_aggiuntivo_campo
        Else
            Me.Text = "EP096TM-C Standard - " & Resources.Master.Resources.stringhe.Generic_Campo & ": " & _indice_aggiuntivo_campo
        End If


        ' One ImageList is shared by both labels: index 0 is delete.ico, used for the OFF label,
        ' and index 1 is check.ico, used for the ON label. Image.FromFile throws if either icon is
        ' not in the application folder, which stops the whole Load handler.
        Dim img As New ImageList()
        img.Images.Add(Image.FromFile(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "delete.ico")))   '0 spento
        img.Images.Add(Image.FromFile(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "check.ico")))  '1 acceso-
        Label9.ImageList = img
        Label9.ImageIndex = 0
        Label10.ImageList = img
        Label10.ImageIndex = 1

        'help sensibile al contesto
        Select Case vg_lingua
            Case 1  'ita
                ' The help file is wired to the form only when it exists, so F1 does nothing if it
                ' is missing. Path.Combine receives one already concatenated string here, so the
                ' backslash in the literal is what separates the folder from the file name.
                If File.Exists(Path.Combine(AppDomain.CurrentDomain.BaseDirectory & "\Help\MultiPullHelp-ITA.chm")) Then
                    HelpProvider1.HelpNamespace = Path.Combine(AppDomain.CurrentDomain.BaseDirectory & "\Help\MultiPullHelp-ITA.chm")
                    HelpProvider1.SetHelpNavigator(Me, HelpNavigator.TopicId)
                    ' SetHelpKeyword receives the enum value, which becomes the topic id for
                    ' HelpNavigator.TopicId; the Italian branch and the English branch use
                    ' different enum members.
                    Dim tId As TopicIds_ita.HelpTopicIds_ita = TopicIds_ita.HelpTopicIds_ita.IDH_TOPIC_CAMPI_MEMO    'qui metto l'id corretto
                    HelpProvider1.SetHelpKeyword(Me, tId)
                End If
            Case Else   'inglese
                ' Same wiring as the Italian branch, used for every vg_lingua value other than 1.
                If File.Exists(Path.Combine(AppDomain.CurrentDomain.BaseDirectory & "\Help\MultiPullHelp-ENG.chm")) Then
                    HelpProvider1.HelpNamespace = Path.Combine(AppDomain.CurrentDomain.BaseDirectory & "\Help\MultiPullHelp-ENG.chm")
                    HelpProvider1.SetHelpNavigator(Me, HelpNavigator.TopicId)
                    Dim tId As TopicIds_eng.HelpTopicIds_eng = TopicIds_eng.HelpTopicIds_eng.IDH_TOPIC_MEMO    'qui metto l'id corretto
                    HelpProvider1.SetHelpKeyword(Me, tId)
                End If
        End Select

        ' Label1 shows the PC time when the form opens; Button3 and Button2 refresh it again
        ' before they send anything.
        Label1.Text = aggiorno_ora_PC()
        GroupBox1.Text = Resources.Master.Resources.stringhe.clockreset

        Label4.Text = "PC " & Resources.Master.Resources.stringhe.Generic_Orario & ": "
        Label3.Text = Resources.Master.Resources.stringhe.Generic_Campo & ": " & _indice_aggiuntivo_campo & " - " & Resources.Master.Resources.stringhe.Generic_Orario & ": "
        ' Label2 holds the field's clock reply; Invio_comm_generico writes appo_appo or "?" into
        ' it for command &HC, and abi_disabilito_tutto(0) clears it at the start of each command.
        Label2.Text = ""
        ' The relative path is joined directly to BaseDirectory without a separator, so the icon
        ' has to sit in a Miscellaneus subfolder next to the executable.
        Button3.Image = System.Drawing.Image.FromFile(Path.Combine({AppDomain.CurrentDomain.BaseDirectory & "Miscellaneus/refresh.ico"}))
        Button2.Text = Resources.Master.Resources.stringhe.Generic_Aggiornamento

        GroupBox2.Text = Resources.Master.Resources.stringhe.fiforeset
        ToolTip1.SetToolTip(Button1, Resources.Master.Resources.stringhe.Invio_msg_mon)

        GroupBox3.Text = Resources.Master.Resources.stringhe.Generic_Risultati
        Label7.Text = Resources.Master.Resources.stringhe.wifi_squad_remota
        Label8.Text = Resources.Master.Resources.stringhe.wifi_squad_locale
        Button8.Text = Resources.Master.Resources.stringhe.Generic_Aggiornamento
        Button8.Image = System.Drawing.Image.FromFile(Path.Combine({AppDomain.CurrentDomain.BaseDirectory & "Miscellaneus/refresh.ico"}))
        Button8.ImageAlign = ContentAlignment.MiddleRight
        ' The picker shows only the date; Button8 sends its year, month and day to the field, and
        ' the time part is ignored.
        DateTimePicker1.Format = DateTimePickerFormat.Custom
        DateTimePicker1.CustomFormat = "ddd dd  MMM yyyy"
        ' Defaults to today, so pressing Button8 without touching the picker asks for today's
        ' data.
        DateTimePicker1.Value = Date.Now
        Label6.Text = Resources.Master.Resources.stringhe.wifi_alert

        '-----------------------------
        campo_wifi = _indice_aggiuntivo_campo

        'trasferisco nella tabella locale la memoria della eprom
        creo_locale_da_tab_ep_nomi()
        ' batteria_cd = 1 is set before the TMC2 grid refresh, which runs after
        ' creo_locale_da_tab_ep_nomi has filled the local tables from the database.
        batteria_cd = 1
        C_Maschera_Campo_TMC2.aggiorna_tutto_griglia()
        ' The remote tables must hold at least the placeholder battery 0 row before batteria_wifi
        ' is set to 0 and the TMC1 grid is refreshed.
        creo_batt_zero()
        batteria_wifi = 0
        C_Maschera_Campo_TMC1.aggiorna_tutto_griglia()

        ' The progress bar and the status label stay hidden until a command actually runs.
        ProgressBar1.Visible = False
        Label5.Visible = False

    End Sub

    ''' <summary>
    ''' Seeds each remote table with one battery 0 placeholder row, but only when that table is
    ''' empty, so repeated calls never add duplicates. The placeholder uses 25 for n_piattelli,
    ''' "---" for names, 0 for bibs and 1 for disciplina. AcceptChanges leaves the rows Unchanged,
    ''' so they do not count as pending edits.
    ''' </summary>
    Private Sub creo_batt_zero()
        Dim riga_corrente As DataRow
        ' Checked per table: a names table that already holds rows is left alone even when the
        ' results table is seeded.
        If dt_nomi_remoto.Rows.Count = 0 Then
            riga_corrente = dt_nomi_remoto.NewRow
            riga_corrente("n_campo") = _indice_aggiuntivo_campo
            riga_corrente("batteria") = 0
            riga_corrente("desgara") = ""
            riga_corrente("n_piattelli") = 25
            riga_corrente("squadra") = 0
            riga_corrente("lab169") = ""
            riga_corrente("nome1") = "---"
            riga_corrente("nome2") = "---"
            riga_corrente("nome3") = "---"
            riga_corrente("nome4") = "---"
            riga_corrente("nome5") = "---"
            riga_corrente("nome6") = "---"
            riga_corrente("naz_speso1") = ""
            riga_corrente("naz_speso2") = ""
            riga_corrente("naz_speso3") = ""
            riga_corrente("naz_speso4") = ""
            riga_corrente("naz_speso5") = ""
            riga_corrente("naz_speso6") = ""
            riga_corrente("bib1") = 0
            riga_corrente("bib2") = 0
            riga_corrente("bib3") = 0
            riga_corrente("bib4") = 0
            riga_corrente("bib5") = 0
            riga_corrente("bib6") = 0
            riga_corrente("orario1") = ""
            riga_corrente("orario2") = ""
            riga_corrente("orario3") = ""
            riga_corrente("orario4") = ""
            riga_corrente("orario5") = ""
            riga_corrente("orario6") = ""
            riga_corrente("gara") = 0
            dt_nomi_remoto.Rows.Add(riga_corrente)
            ' Committing straight away keeps the row in the Unchanged state, just like the rows
            ' that arrive through the receive path.
            dt_nomi_remoto.AcceptChanges()
        End If


        ' Results get their own placeholder with posizione 0 and empty piattelli and macchine
        ' strings, so the grid has a row to show before any reply arrives.
        If dt_risultati_remoto.Rows.Count = 0 Then
            riga_corrente = dt_risultati_remoto.NewRow
            riga_corrente("n_campo") = _indice_aggiuntivo_campo
            riga_corrente("batteria") = 0
            riga_corrente("piattelli") = ""
            riga_corrente("macchine") = ""
            riga_corrente("delay") = ""
            riga_corrente("rt1") = ""
            riga_corrente("rt2") = ""
            riga_corrente("disciplina") = 1
            riga_corrente("posizione") = 0
            riga_corrente("desgara") = "---"
            dt_risultati_remoto.Rows.Add(riga_corrente)
            dt_risultati_remoto.AcceptChanges()
        End If

    End Sub

    ''' <summary>
    ''' Asks the field for the data stored on the date in the picker. It empties both remote tables,
    ''' reseeds the placeholders, sends the date frame after the 0x02 handshake and then waits while
    ''' result replies arrive. Each reply sets flag_scambio_concentratore to 10 and, as the loop
    ''' shows, is counted into appo_num4 outside this method.
    ''' </summary>
    Private Sub Button8_Click(sender As Object, e As EventArgs) Handles Button8.Click   'richiesta da remoto
        ' All command controls are disabled for the whole exchange, so a second command cannot
        ' start while DoEvents keeps the UI responsive.
        abi_disabilito_tutto(0)

        'svuoto le due tabelle per mettere la memoria della eprom
        Dim i As Integer
        ' Rows are deleted from the end; AcceptChanges after each Delete removes the row
        ' physically, so walking backwards keeps the remaining indexes valid.
        If dt_nomi_remoto.Rows.Count > 0 Then
            For i = dt_nomi_remoto.Rows.Count - 1 To 0 Step -1
                dt_nomi_remoto.Rows(i).Delete()
                dt_nomi_remoto.AcceptChanges()
            Next
        End If

        ' The results table is emptied the same way, so only data that arrives after this request
        ' (plus the placeholder) is shown.
        If dt_risultati_remoto.Rows.Count > 0 Then
            For i = dt_risultati_remoto.Rows.Count - 1 To 0 Step -1
                dt_risultati_remoto.Rows(i).Delete()
                dt_risultati_remoto.AcceptChanges()
            Next
        End If

        'creo riga 0
        creo_batt_zero()

        ' At this point each remote table holds just its battery 0 placeholder, added again by the
        ' creo_batt_zero call above.
        Label5.Visible = False
        ' These shared counters are reset before every command; appo_num1 ends up with the numeric
        ' field code built below.
        appo_num = 0
        appo_num1 = 0
        Dim appo_da_inviare As String
        Dim i_esadec As Byte()
        Dim appo_anno_10 As String
        Dim appo_mese_10 As String
        Dim appo_giorno_10 As String


        ' Only fields 1 to 12 can be encoded in the two-digit form used by the frames.
        If _indice_aggiuntivo_campo = 0 Then
            MsgBox(Resources.Master.Resources.stringhe.Generic_Seleziona)
            Exit Sub
        ElseIf _indice_aggiuntivo_campo > 12 Then
            MsgBox(Resources.Master.Resources.stringhe.Generic_Seleziona)
            Exit Sub
        End If

        ' Builds the two-character field code. For 7 the result is "07". For 12, & binds after the
        ' subtraction, so the result is "1" & 2, giving "12"; for 10 it is "10".
        If _indice_aggiuntivo_campo < 10 Then
            appo_da_inviare = "0" & _indice_aggiuntivo_campo
        Else
            appo_da_inviare = "1" & _indice_aggiuntivo_campo - 10
        End If

        ' Val turns the code back into a number, for example "07" becomes 7.
        appo_num1 = Val(appo_da_inviare)
        'comando dati di gara 2 byte + 3 byte data (aa mm gg)
        ReDim i_esadec(7 - 1)
        ' Seven-byte frame: command &H18, two field digits, year, month, day and the &HFF
        ' terminator.
        i_esadec(0) = &H18
        ' Mid returns a one-character string that is converted implicitly to a Byte holding the
        ' digit's value, so field 12 gives the bytes 1 and 2, not character codes.
        i_esadec(1) = Mid(appo_da_inviare, 1, 1)              'campo dec da 0 a 12
        i_esadec(2) = Mid(appo_da_inviare, 2, 1)

        ' The date parts are stored as strings first so that Len and Mid can trim the year.
        appo_anno_10 = DateTimePicker1.Value.Year
        appo_mese_10 = DateTimePicker1.Value.Month
        appo_giorno_10 = DateTimePicker1.Value.Day

        ' Only the last two digits of the year are sent; the byte holds their numeric value, not a
        ' character code.
        If Len(appo_anno_10) = 4 Then appo_anno_10 = Mid(appo_anno_10, 3, 2)

        ' Each string is converted to a Byte on assignment, so month and day travel as values from
        ' 1 to 31.
        i_esadec(3) = appo_anno_10
        i_esadec(4) = appo_mese_10
        i_esadec(5) = appo_giorno_10
        'fine
        i_esadec(6) = &HFF          'terminatore
        ' Nothing is sent unless vg_config_campi is 11; in that case the handler only re-enables
        ' the controls.
        If vg_config_campi = 11 Then
            'wifi
            flag_scambio_concentratore = 0
            Dim i_esadec_stx(1 - 1) As Byte  'primo byte della trama da inviare
            i_esadec_stx(0) = &H2
            ' A single 0x02 byte opens the exchange; the data frame is sent only after the reply
            ' to this byte.
            RMCmesh.sendMesh(i_esadec_stx)

            'fine aggiunta
            Beep()
            Dim t As Integer = 0

            ' Polls every 10 ms and gives up after 400 rounds, about 4 seconds plus DoEvents time.
            ' Nothing in the loop sets the flag to a positive value except the timeout, so an
            ' early exit depends on code outside this class changing it while DoEvents runs.
            While flag_scambio_concentratore <= 0   'attendo che arrivi la risposta su com.vb della porta
                System.Threading.Thread.Sleep(10)
                Application.DoEvents()
                t = t + 1
                ' 99 is used only as a local timeout marker; the Select below treats it apart from
                ' real replies.
                If t > 400 Then
                    flag_scambio_concentratore = 99
                End If
            End While

            ' 99 means timeout, 1 means the field is ready for the frame, and any other value set
            ' during the wait is reported as a communication error.
            Select Case flag_scambio_concentratore        '0 = tmc occupato, Direi che questa risposta non arriva mai
                'devo rispondere al trasmettitore che non ha ricevuto alcuna risposta
                Case 99
                    epmenu.SetText(Resources.Master.Resources.stringhe.Com_noresponse & " STX")  'sblocco form principale
                    epmenu.Setlog(Resources.Master.Resources.stringhe.Com_noresponse & " STX")

                Case 1         'ricevuta la conferma che il tmc è libero e lo posso settare come sincrono
                    ' The flag is cleared before the frame goes out, so any 10 seen later comes
                    ' from a reply to this request.
                    flag_scambio_concentratore = 0

                    RMCmesh.sendMesh(i_esadec)

                    ' batteria_wifi returns to the placeholder battery; appo_num4 is shown as the
                    ' team count and changes only outside this method.
                    batteria_wifi = 0
                    appo_num4 = 0
                    Dim appo_tempo1 As Integer = 0
                    Dim conta_giri_pausa_ms As Integer = 0
                    ' The bar is set to 1 at the start and after each result; nothing else in this
                    ' loop moves it.
                    ProgressBar1.Value = 1
                    ProgressBar1.Visible = True
                    ProgressBar1.Maximum = 10

                    Label5.Text = ""
                    Label5.Visible = True

                    ' Idle timeout counted in 50 ms ticks: 100 ticks (about 5 s) to wait for the
                    ' first result, then 20 ticks (about 1 s) after each one. For results at ticks
                    ' 30 and 45, the loop ends at tick 65.
                    Dim tmax As Integer = 100
                    While appo_tempo1 < tmax
                        System.Threading.Thread.Sleep(50)
                        Application.DoEvents()
                        conta_giri_pausa_ms = conta_giri_pausa_ms + 1
                        appo_tempo1 = appo_tempo1 + 1
                        ' The flag is read once per tick, so the Select works on a single value
                        ' even if a reply changes it during the check.
                        Dim flag_ricevuto_comando As Integer = flag_scambio_concentratore
                        Select Case flag_ricevuto_comando
                            'risultato
                            Case 10
                                ' Each result restarts the idle count, so a long stream of results
                                ' keeps the loop running until the stream stops.
                                appo_tempo1 = 0
                                ProgressBar1.Value = 1
                                flag_scambio_concentratore = 0
                                Label5.Text = "WiFi-Results - " & appo_num4
                                ' After the first result, tmax stays at 20; the check below uses
                                ' tmax = 100 to tell that no result arrived at all.
                                tmax = 20
                        End Select
                    End While

                    ' The grid is refreshed once, after all results have been received, rather
                    ' than on each reply.
                    C_Maschera_Campo_TMC1.aggiorna_tutto_griglia()
                    ProgressBar1.Visible = False
                    ' conta_giri_pausa_ms counts every 50 ms tick, so dividing by 20 gives
                    ' seconds: 130 ticks show 6.5 sec. The failure text appears when nothing arrived
                    ' (tmax still 100) or once the total reaches 1000 ticks, about 50 seconds.
                    If conta_giri_pausa_ms >= 1000 Or tmax = 100 Then
                        Label5.Text = "WiFi-NO OK"
                    Else
                        Label5.Text = "WiFi - OK " & conta_giri_pausa_ms / 20 & " sec. - " & Resources.Master.Resources.stringhe.Generic_Squadre & ": " & appo_num4
                    End If

                ' Any reply other than 1 or the timeout marker is reported as a communication
                ' error, and the frame is not sent.
                Case Else  'scarto risposta
                    epmenu.SetText(Resources.Master.Resources.stringhe.Com_errore)  'sblocco form principale
                    epmenu.Setlog(Resources.Master.Resources.stringhe.Com_errore)

            End Select
        End If

        ' The controls are re-enabled on every path that reaches this line, including when
        ' vg_config_campi is not 11.
        abi_disabilito_tutto(1)

    End Sub

    ''' <summary>
    ''' Rebuilds the local copies of this field's names and results from the database. Both tables
    ''' are emptied first, so they always mirror the current database rows for the field. Database
    ''' columns naz1 to naz6 are mapped to naz_speso1 to naz_speso6. Load and Button9 call it, and
    ''' Button9 calls it after writing so the grid shows the bibs just stored.
    ''' </summary>
    Private Sub creo_locale_da_tab_ep_nomi()
        Dim dt_appo_risultati As DataTable
        Dim dt_appo_nomi As DataTable
        Dim i_sval As Integer
        Dim riga_locale As DataRow

        ' Deleting from the end with AcceptChanges after each Delete removes the rows physically
        ' without skipping any index.
        For i_sval = dt_nomi_locale.Rows.Count - 1 To 0 Step -1
            dt_nomi_locale.Rows(i_sval).Delete()
            dt_nomi_locale.AcceptChanges()
        Next

        For i_sval = dt_risultati_locale.Rows.Count - 1 To 0 Step -1
            dt_risultati_locale.Rows(i_sval).Delete()
            dt_risultati_locale.AcceptChanges()
        Next


        ' The field number is an Integer, so it goes into the query unquoted; only rows of this
        ' field are copied.
        dt_appo_nomi = U_OpenDB.GetTable("SELECT * FROM tab_ep_nomi WHERE n_campo=" & _indice_aggiuntivo_campo)
        ' When the field has no stored names, the local table stays empty rather than getting a
        ' placeholder row.
        If dt_appo_nomi.Rows.Count > 0 Then
            For i_sval = 0 To dt_appo_nomi.Rows.Count - 1
                riga_locale = dt_nomi_locale.NewRow
                riga_locale("n_campo") = _indice_aggiuntivo_campo
                riga_locale("batteria") = dt_appo_nomi.Rows(i_sval).Item("batteria")
                riga_locale("desgara") = dt_appo_nomi.Rows(i_sval).Item("desgara")
                riga_locale("discipline_atene") = dt_appo_nomi.Rows(i_sval).Item("discipline_atene")
                riga_locale("squadra") = dt_appo_nomi.Rows(i_sval).Item("squadra")
                riga_locale("squadra_vera") = dt_appo_nomi.Rows(i_sval).Item("squadra_vera")
                riga_locale("serie") = dt_appo_nomi.Rows(i_sval).Item("serie")
                riga_locale("nome1") = dt_appo_nomi.Rows(i_sval).Item("nome1")
                riga_locale("nome2") = dt_appo_nomi.Rows(i_sval).Item("nome2")
                riga_locale("nome3") = dt_appo_nomi.Rows(i_sval).Item("nome3")
                riga_locale("nome4") = dt_appo_nomi.Rows(i_sval).Item("nome4")
                riga_locale("nome5") = dt_appo_nomi.Rows(i_sval).Item("nome5")
                riga_locale("nome6") = dt_appo_nomi.Rows(i_sval).Item("nome6")
                ' The local table uses naz_speso column names, while tab_ep_nomi uses naz; the
                ' copy maps each number to the matching one.
                riga_locale("naz_speso1") = dt_appo_nomi.Rows(i_sval).Item("naz1")
                riga_locale("naz_speso2") = dt_appo_nomi.Rows(i_sval).Item("naz2")
                riga_locale("naz_speso3") = dt_appo_nomi.Rows(i_sval).Item("naz3")
                riga_locale("naz_speso4") = dt_appo_nomi.Rows(i_sval).Item("naz4")
                riga_locale("naz_speso5") = dt_appo_nomi.Rows(i_sval).Item("naz5")
                riga_locale("naz_speso6") = dt_appo_nomi.Rows(i_sval).Item("naz6")
                riga_locale("bib1") = dt_appo_nomi.Rows(i_sval).Item("bib1")
                riga_locale("bib2") = dt_appo_nomi.Rows(i_sval).Item("bib2")
                riga_locale("bib3") = dt_appo_nomi.Rows(i_sval).Item("bib3")
                riga_locale("bib4") = dt_appo_nomi.Rows(i_sval).Item("bib4")
                riga_locale("bib5") = dt_appo_nomi.Rows(i_sval).Item("bib5")
                riga_locale("bib6") = dt_appo_nomi.Rows(i_sval).Item("bib6")
                ' The values are copied as read, so a DBNull in the database stays DBNull in the
                ' local row.
                riga_locale("gara") = dt_appo_nomi.Rows(i_sval).Item("gara")
                dt_nomi_locale.Rows.Add(riga_locale)
                dt_nomi_locale.AcceptChanges()
            Next
        End If

        'l'ho spostata in questa routine
        dt_appo_risultati = U_OpenDB.GetTable("SELECT * FROM tab_ep_risultati WHERE n_campo=" & _indice_aggiuntivo_campo)
        ' The results are copied the same way and keep the batteria and posizione from the
        ' database, so each row still matches its names row.
        If dt_appo_risultati.Rows.Count > 0 Then
            For i_sval = 0 To dt_appo_risultati.Rows.Count - 1
                riga_locale = dt_risultati_locale.NewRow
                riga_locale("n_campo") = _indice_aggiuntivo_campo
                riga_locale("batteria") = dt_appo_risultati.Rows(i_sval).Item("batteria")
                riga_locale("piattelli") = dt_appo_risultati.Rows(i_sval).Item("piattelli")
                riga_locale("macchine") = dt_appo_risultati.Rows(i_sval).Item("macchine")
                riga_locale("delay") = dt_appo_risultati.Rows(i_sval).Item("delay")
                riga_locale("rt1") = dt_appo_risultati.Rows(i_sval).Item("rt1")
                riga_locale("rt2") = dt_appo_risultati.Rows(i_sval).Item("rt2")
                riga_locale("disciplina") = dt_appo_risultati.Rows(i_sval).Item("disciplina")
                riga_locale("posizione") = dt_appo_risultati.Rows(i_sval).Item("posizione")
                riga_locale("desgara") = dt_appo_risultati.Rows(i_sval).Item("desgara")
                dt_risultati_locale.Rows.Add(riga_locale)
                dt_risultati_locale.AcceptChanges()
            Next
        End If

    End Sub

    ''' <summary>
    ''' Doubles each single quote so text fits inside a quoted SQL literal; for example l'atleta
    ''' becomes l''atleta. Convert.ToString turns Nothing or DBNull into an empty string.
    ''' </summary>
    Private Function sql_testo(ByVal valore As Object) As String     'raddoppio gli apici dei valori di testo nelle query
        Return Convert.ToString(valore).Replace("'", "''")
    End Function

    ''' <summary>
    ''' Writes one team received over the link into the local database. It takes the last remote
    ''' results row of this field with battery batteria_wifi and the last remote names row of the
    ''' same battery. If any of that row's bibs is above 0, the names are stored under batteria_cd,
    ''' by UPDATE when a row exists and by INSERT otherwise. The six position results are written
    ''' next, the local copies are rebuilt, and chip report rows are added for new stamps.
    ''' </summary>
    Private Sub Button9_Click(sender As Object, e As EventArgs) Handles Button9.Click
        'questa routine viene lanciata solo dopo l'aggiornamento della squadra condivisa dal camp-manager remoto
        'scrivo in locale i risultati della squadra wifi condivisa

        'devo scrivere prima i nomi della squadra (anche in questo caso 1 escurso ogni batteria)
        Dim io As Integer = dt_risultati_remoto.Rows.Count - 1
        Dim conta1, conta_i, conta_io, scarto, i_cicla As Integer
        ' Walks backwards, so when several results rows match, the last one is used; Exit For
        ' after processing keeps it to one team per click.
        For conta1 = io To 0 Step -1          '--- devo ruotare su risultati poichè ho il riferimento batteria
            ' Item returns Object, so these comparisons are late-bound numeric comparisons against
            ' the field number and batteria_wifi.
            If dt_risultati_remoto.Rows(conta1).Item("n_campo") = _indice_aggiuntivo_campo And dt_risultati_remoto.Rows(conta1).Item("batteria") = batteria_wifi Then
                For conta_i = dt_nomi_remoto.Rows.Count - 1 To 0 Step -1
                    ' scarto starts at 1 for each names row: 1 means no bib is set, and then only
                    ' the results are written, using bibs already in the database.
                    scarto = 1

                    If dt_nomi_remoto.Rows(conta_i).Item("n_campo") = _indice_aggiuntivo_campo And dt_nomi_remoto.Rows(conta_i).Item("batteria") = batteria_wifi Then
                        ' A single bib above 0 is enough for the names row to be stored.
                        If dt_nomi_remoto.Rows(conta_i).Item("bib1") > 0 Or dt_nomi_remoto.Rows(conta_i).Item("bib2") > 0 Or dt_nomi_remoto.Rows(conta_i).Item("bib3") > 0 Or dt_nomi_remoto.Rows(conta_i).Item("bib4") > 0 Or dt_nomi_remoto.Rows(conta_i).Item("bib5") > 0 Or dt_nomi_remoto.Rows(conta_i).Item("bib6") > 0 Then
                            scarto = 0
                        End If

                        If scarto = 0 Then

                            ' Decides between UPDATE and INSERT by whether the database already
                            ' holds a names row for batteria_cd in this field.
                            Dim dt_appo_nomi As DataTable = U_OpenDB.GetTable("SELECT * FROM tab_ep_nomi WHERE n_campo=" & _indice_aggiuntivo_campo & " AND batteria=" & batteria_cd)
                            If dt_appo_nomi.Rows.Count > 0 Then     'in dt_appo_nomi i nomi della batteria su tabella locale = su eprom = batteria_cd
                                ' The update copies the names, nationalities and n_piattelli,
                                ' writes bib1 to bib6 into both the bib and pettorale columns,
                                ' sets squadra and squadra_vera to batteria_wifi, and resets
                                ' giorno, serie, qua1 to qua6, gara, allegara and flag to fixed
                                ' values.
                                Dim UP0 As New U_OpenDB.parametri_operate_db
                                'devo ruotare su tabella nomi remoti
                                UP0.query_operate = "UPDATE tab_ep_nomi SET nome1='" & sql_testo(dt_nomi_remoto.Rows(conta_i).Item("nome1")) & "', nome2='" & sql_testo(dt_nomi_remoto.Rows(conta_i).Item("nome2")) & "', nome3='" & sql_testo(dt_nomi_remoto.Rows(conta_i).Item("nome3")) & "', nome4='" & sql_testo(dt_nomi_remoto.Rows(conta_i).Item("nome4")) & "', nome5='" & sql_testo(dt_nomi_remoto.Rows(conta_i).Item("nome5")) &
                                                    "', nome6='" & sql_testo(dt_nomi_remoto.Rows(conta_i).Item("nome6")) & "', bib1=" & dt_nomi_remoto.Rows(conta_i).Item("bib1") & ", bib2=" & dt_nomi_remoto.Rows(conta_i).Item("bib2") & ", bib3=" & dt_nomi_remoto.Rows(conta_i).Item("bib3") & ", bib4=" & dt_nomi_remoto.Rows(conta_i).Item("bib4") & ", bib5=" & dt_nomi_remoto.Rows(conta_i).Item("bib5") & ", bib6=" & dt_nomi_remoto.Rows(conta_i).Item("bib6") &
                                                    ", pettorale1=" & dt_nomi_remoto.Rows(conta_i).Item("bib1") & ", pettorale2=" & dt_nomi_remoto.Rows(conta_i).Item("bib2") & ", pettorale3=" & dt_nomi_remoto.Rows(conta_i).Item("bib3") & ", pettorale4=" & dt_nomi_remoto.Rows(conta_i).Item("bib4") & ", pettorale5=" & dt_nomi_remoto.Rows(conta_i).Item("bib5") & ", pettorale6=" & dt_nomi_remoto.Rows(conta_i).Item("bib6") &
                                                    ", giorno=" & 1 & ", desgara='" & sql_testo(dt_nomi_remoto.Rows(conta_i).Item("desgara")) & "', squadra=" & batteria_wifi & ", serie='" & 1 & "', naz1='" & sql_testo(dt_nomi_remoto.Rows(conta_i).Item("naz_speso1")) & "', naz2='" & sql_testo(dt_nomi_remoto.Rows(conta_i).Item("naz_speso2")) & "', naz3='" & sql_testo(dt_nomi_remoto.Rows(conta_i).Item("naz_speso3")) & "', naz4='" & sql_testo(dt_nomi_remoto.Rows(conta_i).Item("naz_speso4")) & "', naz5='" & sql_testo(dt_nomi_remoto.Rows(conta_i).Item("naz_speso5")) & "', naz6='" & sql_testo(dt_nomi_remoto.Rows(conta_i).Item("naz_speso6")) & "', qua1=" & 0 & ", qua2=" & 0 & ", qua3=" & 0 & ", qua4=" & 0 & ", qua5=" & 0 & ", qua6=" & 0 &
                                                    ", gara=" & 0 & ", allegara=" & 0 & ", squadra_vera=" & batteria_wifi & ", flag=" & 1 & ", n_piattelli=" & dt_nomi_remoto.Rows(conta_i).Item("n_piattelli") & " WHERE n_campo=" & _indice_aggiuntivo_campo & " AND batteria=" & batteria_cd
                                ' A failed names write is shown to the user and ends the handler
                                ' before any result is written.
                                Try
                                    Call U_OpenDB.operate_db_multi(UP0)
                                Catch ex As Exception
                                    MsgBox(ex.Message)
                                    Exit Sub
                                End Try
                            Else
                                ' The insert fills the same data, but squadra takes batteria_cd,
                                ' squadra_vera is 1, discipline_atene and both cod_class columns
                                ' are empty, and squadra_F is 9999.
                                Dim insert As New U_OpenDB.parametri_operate_db
                                insert.query_operate = "INSERT INTO tab_ep_nomi (n_campo, batteria, desgara, giorno, n_piattelli, squadra, serie, nome1, nome2, nome3, nome4, nome5, nome6, pettorale1, pettorale2, pettorale3, pettorale4, pettorale5, pettorale6, naz1, naz2, naz3, naz4, naz5, naz6, qua1, qua2, qua3, qua4, qua5, qua6, bib1, bib2, bib3, bib4, bib5, bib6, gara, flag, allegara, squadra_vera, discipline_atene, cod_class_SQ, cod_class_SF, squadra_F) values (" & _indice_aggiuntivo_campo & ", " & batteria_cd & ", '" & sql_testo(dt_nomi_remoto.Rows(conta_i).Item("desgara")) & "', " & 1 & ", " & dt_nomi_remoto.Rows(conta_i).Item("n_piattelli") & ", " & batteria_cd & ", '" & 1 & "', '" & sql_testo(dt_nomi_remoto.Rows(conta_i).Item("nome1")) & "', '" & sql_testo(dt_nomi_remoto.Rows(conta_i).Item("nome2")) & "', '" & sql_testo(dt_nomi_remoto.Rows(conta_i).Item("nome3")) & "', '" & sql_testo(dt_nomi_remoto.Rows(conta_i).Item("nome4")) & "', '" & sql_testo(dt_nomi_remoto.Rows(conta_i).Item("nome5")) & "', '" & sql_testo(dt_nomi_remoto.Rows(conta_i).Item("nome6")) & "', " & dt_nomi_remoto.Rows(conta_i).Item("bib1") & ", " & dt_nomi_remoto.Rows(conta_i).Item("bib2") & ", " & dt_nomi_remoto.Rows(conta_i).Item("bib3") & ", " & dt_nomi_remoto.Rows(conta_i).Item("bib4") & ", " & dt_nomi_remoto.Rows(conta_i).Item("bib5") & ", " & dt_nomi_remoto.Rows(conta_i).Item("bib6") & ", " & "'" & sql_testo(dt_nomi_remoto.Rows(conta_i).Item("naz_speso1")) & "', '" & sql_testo(dt_nomi_remoto.Rows(conta_i).Item("naz_speso2")) & "', '" & sql_testo(dt_nomi_remoto.Rows(conta_i).Item("naz_speso3")) & "', '" & sql_testo(dt_nomi_remoto.Rows(conta_i).Item("naz_speso4")) & "', '" & sql_testo(dt_nomi_remoto.Rows(conta_i).Item("naz_speso5")) & "', '" & sql_testo(dt_nomi_remoto.Rows(conta_i).Item("naz_speso6")) & "', " & 0 & ", " & 0 & ", " & 0 & ", " & 0 & ", " & 0 & ", " & 0 & ", " & dt_nomi_remoto.Rows(conta_i).Item("bib1") & ", " & dt_nomi_remoto.Rows(conta_i).Item("bib2") & ", " & dt_nomi_remoto.Rows(conta_i).Item("bib3") & ", " & dt_nomi_remoto.Rows(conta_i).Item("bib4") & ", " & dt_nomi_remoto.Rows(conta_i).Item("bib5") & ", " & dt_nomi_remoto.Rows(conta_i).Item("bib6") & ", " & 0 & ", " & 1 & ", " & 0 & ", " & 1 & "," & "'" & "" & "'" & ",'" & "" & "','" & "" & "'," & 9999 & ")"
                                ' As with the update, a failed insert shows the error and leaves
                                ' the handler before any result is written.
                                Try
                                    Call U_OpenDB.operate_db_multi(insert)
                                Catch ex As Exception
                                    MsgBox(ex.Message)
                                    Exit Sub
                                End Try
                            End If
                        End If


                        'il comportamento qui con i risultati è diverso riguardo al flag di scarto
                        'non lavoro riga per riga, ma tabella completa perchè su wifi ho 2 squadre uguali 1digit tipo: 18 e 31 => 1 8 3 1
                        'quindi carica 1 con sue caratteristiche e va in update, poi carica 2 di digit differente, ma con i caratteristiche (composizione simile)

                        For conta_io = 1 To 6                          'qui su risultati casomai ho le rotture dei piattelli
                            ' These defaults are written for a position that has no remote result
                            ' row.
                            Dim appo_piattelli As String = piattelli_vuota
                            Dim appo_macchine As String = macchine_vuota
                            Dim rig() As DataRow
                            ' Looks up the remote result for one position (1 to 6) of this
                            ' battery; only the first match is used.
                            rig = dt_risultati_remoto.Select("n_campo =" & _indice_aggiuntivo_campo & "And batteria =" & batteria_wifi & "And posizione =" & conta_io)
                            If rig.Length > 0 Then
                                appo_piattelli = rig(0).Item("piattelli").ToString
                                appo_macchine = rig(0).Item("macchine").ToString
                            End If


                            ' The bib for the position comes from the remote names when the team
                            ' was stored above; otherwise it comes from the existing database row
                            ' for batteria_cd, and it is 0 when that row does not exist either.
                            If scarto = 0 Then
                                Select Case conta_io
                                    Case 1
                                        i_cicla = dt_nomi_remoto.Rows(conta_i).Item("bib1")
                                    Case 2
                                        i_cicla = dt_nomi_remoto.Rows(conta_i).Item("bib2")
                                    Case 3
                                        i_cicla = dt_nomi_remoto.Rows(conta_i).Item("bib3")
                                    Case 4
                                        i_cicla = dt_nomi_remoto.Rows(conta_i).Item("bib4")
                                    Case 5
                                        i_cicla = dt_nomi_remoto.Rows(conta_i).Item("bib5")
                                    Case 6
                                        i_cicla = dt_nomi_remoto.Rows(conta_i).Item("bib6")
                                End Select
                            Else
                                ' The database is read again here, so a row inserted above would
                                ' already be visible, but this branch runs only when scarto is 1.
                                Dim dt_appo_nomi As DataTable = U_OpenDB.GetTable("SELECT * FROM tab_ep_nomi WHERE n_campo=" & _indice_aggiuntivo_campo & " AND batteria=" & batteria_cd)
                                If dt_appo_nomi.Rows.Count > 0 Then     'in dt_appo_nomi i nomi della batteria su tabella locale = su eprom = batteria_cd
                                    Select Case conta_io
                                        Case 1
                                            i_cicla = dt_appo_nomi.Rows(0).Item("bib1")
                                        Case 2
                                            i_cicla = dt_appo_nomi.Rows(0).Item("bib2")
                                        Case 3
                                            i_cicla = dt_appo_nomi.Rows(0).Item("bib3")
                                        Case 4
                                            i_cicla = dt_appo_nomi.Rows(0).Item("bib4")
                                        Case 5
                                            i_cicla = dt_appo_nomi.Rows(0).Item("bib5")
                                        Case 6
                                            i_cicla = dt_appo_nomi.Rows(0).Item("bib6")
                                    End Select
                                Else
                                    ' With no stored names row, the result is written with
                                    ' pettorale 0.
                                    i_cicla = 0
                                End If
                            End If

                            ' One database result row is kept per position; an existing row is
                            ' updated and a missing one is inserted. Unlike the names writes,
                            ' these calls are not inside Try, so a database error ends the handler
                            ' with an exception.
                            Dim dt_appo_risultati As DataTable = U_OpenDB.GetTable("Select * FROM tab_ep_risultati WHERE n_campo=" & _indice_aggiuntivo_campo & " And batteria = " & batteria_cd & " AND posizione =" & conta_io)
                            If dt_appo_risultati.Rows.Count > 0 Then   'DA APRIRE SU TABELLA LOCALE NON SU EPROM
                                'devo ruotare su tabella nomi remoti
                                Dim UP0 As New U_OpenDB.parametri_operate_db
                                ' delay, rt1 and rt2 are reset to the shared empty patterns
                                ' instead of copied, while disciplina comes from the matched
                                ' remote results row.
                                UP0.query_operate = "UPDATE tab_ep_risultati Set piattelli='" & sql_testo(appo_piattelli) & "', macchine='" & sql_testo(appo_macchine) & "', pettorale=" & i_cicla & ", disciplina=" & dt_risultati_remoto.Rows(conta1).Item("disciplina") & ", desgara='" & sql_testo(dt_nomi_remoto.Rows(conta_i).Item("desgara")) & "', gara=" & 0 & ", flag=" & 1 & ", delay='" & delay_vuota & "', rt1='" & rt_vuota & "', rt2='" & rt_vuota & "' WHERE n_campo=" & _indice_aggiuntivo_campo & " AND batteria=" & batteria_cd & " AND posizione =" & conta_io
                                Call U_OpenDB.operate_db_multi(UP0)
                            Else
                                ' The insert stores the same values as the update, plus
                                ' cod_class_SQ empty and squadra_F 9999 for the new row.
                                Dim insert As New U_OpenDB.parametri_operate_db
                                insert.query_operate = "INSERT INTO tab_ep_risultati (n_campo, batteria, pettorale, posizione, piattelli, macchine, delay, rt1, rt2, disciplina, flag, desgara, gara, cod_class_SQ, squadra_F) values (" & _indice_aggiuntivo_campo & ", " & batteria_cd & ", " & i_cicla & ", " & conta_io & ", '" & sql_testo(appo_piattelli) & "', '" & sql_testo(appo_macchine) & "', '" & delay_vuota & "', '" & rt_vuota & "', '" & rt_vuota & "', " & dt_risultati_remoto.Rows(conta1).Item("disciplina") & ", " & 1 & ", '" & sql_testo(dt_nomi_remoto.Rows(conta_i).Item("desgara")) & "', " & 0 & "," & "'" & "" & "'" & "," & 9999 & ")"
                                Call U_OpenDB.operate_db_multi(insert)
                            End If

                        Next
                        '-----------------------------------------
                        Call creo_locale_da_tab_ep_nomi()    'l'aggiorno perchè vado a leggere il bib
                        ' The grid is refreshed right after the local tables are rebuilt from the
                        ' rows just written.
                        C_Maschera_Campo_TMC2.aggiorna_tutto_griglia()

                        'in ogni nome (atleta1, atleta2,..) confronta se è già presente bip risorsa uguale
                        Dim log_wifi As String = "Rng: " & _indice_aggiuntivo_campo
                        ' Written into the device column of each report row, so entries made here
                        ' carry the field number.
                        Dim appo_naz_speso_wifi As String = ""

                        ' For each of the six athletes with a bib above 0, a report row with
                        ' codice_operazione 2 is added unless one with the same time stamp already
                        ' exists.
                        Dim bib_da_cercare As Integer = 0
                        For conta_k = 1 To 6
                            Select Case conta_k
                                Case 1
                                    bib_da_cercare = dt_nomi_remoto.Rows(conta_i).Item("bib1")
                                Case 2
                                    bib_da_cercare = dt_nomi_remoto.Rows(conta_i).Item("bib2")
                                Case 3
                                    bib_da_cercare = dt_nomi_remoto.Rows(conta_i).Item("bib3")
                                Case 4
                                    bib_da_cercare = dt_nomi_remoto.Rows(conta_i).Item("bib4")
                                Case 5
                                    bib_da_cercare = dt_nomi_remoto.Rows(conta_i).Item("bib5")
                                Case 6
                                    bib_da_cercare = dt_nomi_remoto.Rows(conta_i).Item("bib6")
                            End Select

                            ' A bib of 0 marks an empty slot and gets no report row.
                            If bib_da_cercare > 0 Then
                                ' Report rows are handled only when LicenceType is from 10 to 24.
                                If LicenceType >= 10 And LicenceType < 25 Then   'WIFI
                                    ' Newest rows first; only the time stamp decides whether this
                                    ' athlete's entry is already stored.
                                    Dim array1 As DataTable = apri_tab_chip("SELECT * FROM db_chip.chip_tab_report WHERE codice_operazione=2 AND codice=" & bib_da_cercare & " ORDER BY data desc")
                                    Dim esiste1 As Integer = 0
                                    Dim naz_speso As String
                                    Dim parti() As String
                                    If array1.Rows.Count > 0 Then

                                        For i_primo1 = 0 To array1.Rows.Count - 1
                                            Dim imposta_data As String = "yyyy-MM-dd-HH-mm-ss"
                                            ' Each stored date is formatted into six
                                            ' dash-separated parts, so it can be compared pair by
                                            ' pair with the orario stamp.
                                            Dim data_trovata As String = Convert.ToDateTime(array1.Rows(i_primo1).Item("data")).ToString(imposta_data)
                                            parti = Split(data_trovata, "-")
                                            ' orarioN holds a 12-digit yyMMddHHmmss stamp. Each
                                            ' pair is compared with the matching part of the
                                            ' stored date, and the year is compared by its last
                                            ' two digits.
                                            If Mid(parti(0), 3, 2) = Mid(dt_nomi_remoto.Rows(conta_i).Item("orario" & conta_k), 1, 2) And parti(1) = Mid(dt_nomi_remoto.Rows(conta_i).Item("orario" & conta_k), 3, 2) And parti(2) = Mid(dt_nomi_remoto.Rows(conta_i).Item("orario" & conta_k), 5, 2) And parti(3) = Mid(dt_nomi_remoto.Rows(conta_i).Item("orario" & conta_k), 7, 2) And parti(4) = Mid(dt_nomi_remoto.Rows(conta_i).Item("orario" & conta_k), 9, 2) And parti(5) = Mid(dt_nomi_remoto.Rows(conta_i).Item("orario" & conta_k), 11, 2) Then
                                                esiste1 = 1
                                            End If
                                            ' The search stops at the first stored row that
                                            ' matches.
                                            If esiste1 = 1 Then Exit For
                                        Next
                                    End If

                                        ' Clicking Button9 again with the same orario finds the
                                        ' row written the first time, so nothing is added twice.
                                        If esiste1 = 0 Then
                                            ' The first part of naz_spesoN is stored negated as
                                            ' importo and importo_cassa, and the second part as
                                            ' saldo. CDbl parses both with the current culture's
                                            ' decimal separator.
                                            naz_speso = dt_nomi_remoto.Rows(conta_i).Item("naz_speso" & conta_k)                 'scompongo naz_speso1 = "12,34/ 0,33"
                                            ' parti is reused here, so it now holds the two halves
                                            ' of naz_spesoN instead of date parts.
                                            parti = Split(naz_speso, "/")                                  ' -- parti = 12,34   parti(1) = 0,33
                                            ' The amount is negated before formatting, so importo
                                            ' and importo_cassa get the same negative value;
                                            ' conv_double_stringa_2dec formats both numbers.
                                            Dim app_importo1 As String = conv_double_stringa_2dec(-CDbl(parti(0)))
                                            appo_naz_speso_wifi = conv_double_stringa_2dec(CDbl(parti(1)))  '2 dec
                                            ' Prefixing "20" turns the yyMMddHHmmss stamp into the
                                            ' 14-digit form that the str_to_date pattern in the
                                            ' query expects.
                                            Dim strConvDT1 As String = "20" & dt_nomi_remoto.Rows(conta_i).Item("orario" & conta_k)

                                            'Inserisco report
                                            update_delete_insert_db_chip("INSERT INTO chip_tab_report ( 
                                            codice, 
                                            data,
                                            saldo,
                                            device,
                                            importo,
                                            importo_cassa,
                                            premio,
                                            bonus,
                                            disciplina,
                                            codice_operazione) VALUES (" & bib_da_cercare & ",
                                            str_to_date('" & sql_testo(strConvDT1) & "', '%Y%m%d%H%i%s'),
                                            '" & appo_naz_speso_wifi & "',
                                            '" & log_wifi & "',
                                            '" & app_importo1 & "',
                                            '" & app_importo1 & "',
                                            '" & 0 & "',
                                            '" & 0 & "',
                                            " & dt_risultati_remoto.Rows(conta1).Item("disciplina") & ",
                                            " & 2 & ")")

                                        End If

                                End If
                            End If
                        Next
                        ' Only the first matching names row is processed.
                        Exit For
                    End If
                Next
                ' Together with the inner Exit For, each click handles at most one team.
                Exit For
            End If

        Next
    End Sub

    ''' <summary>
    ''' Reads the field's clock: the PC time is refreshed first, then command &amp;HC goes through
    ''' Invio_comm_generico, which shows the reply in Label2.
    ''' </summary>
    Private Sub Button3_Click(sender As Object, e As EventArgs) Handles Button3.Click   '+  get clock
        Label1.Text = aggiorno_ora_PC()
        Dim txtuno As Byte = &HC
        ' The frame is built and sent by Invio_comm_generico, which also waits for the reply.
        Invio_comm_generico(txtuno)
    End Sub

    ''' <summary>
    ''' Sets the field's clock to the PC time with a 10-byte frame: &amp;H13, two field digits,
    ''' year, month, day, hour, minute, second and the &amp;HFF terminator.
    ''' </summary>
    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click    '+  set clock
        Label1.Text = aggiorno_ora_PC()
        ' Label2 is cleared as part of disabling, so an old clock reply is not left next to a new
        ' setting.
        abi_disabilito_tutto(0)
        ProgressBar1.Visible = False
        Label5.Visible = False
        appo_num = 0
        appo_num1 = 0
        Dim appo_da_inviare As String

        If _indice_aggiuntivo_campo = 0 Then
            MsgBox(Resources.Master.Resources.stringhe.Generic_Seleziona)
            Exit Sub
        ElseIf _indice_aggiuntivo_campo > 12 Then
            MsgBox(Resources.Master.Resources.stringhe.Generic_Seleziona)
            Exit Sub
        End If

        If _indice_aggiuntivo_campo < 10 Then
            appo_da_inviare = "0" & _indice_aggiuntivo_campo
        Else
            appo_da_inviare = "1" & _indice_aggiuntivo_campo - 10
        End If

        ' appo_num1 gets the numeric field code, as in every command handler.
        appo_num1 = Val(appo_da_inviare)

        'imposto giorno e ora e scrivo su EP.
        Dim ora_min_sec_esadec As Byte()
        ' Ten bytes: one command byte, two field digits, six time parts and a terminator.
        ReDim ora_min_sec_esadec(10 - 1)
        ora_min_sec_esadec(0) = &H13
        ora_min_sec_esadec(1) = Mid(appo_da_inviare, 1, 1)
        ora_min_sec_esadec(2) = Mid(appo_da_inviare, 2, 1)

        Dim appo_aa, appo_mm, appo_gg, appo_ore, appo_min, appo_sec As Integer
        ' Now is read once, so all six parts come from the same instant and cannot roll over
        ' between reads.
        Dim time As DateTime = Now
        appo_aa = time.Year
        ' Len of an Integer gives its storage size, 4, so this branch always runs; Mid converts
        ' the year to text and keeps its last two digits, which are stored back as a number.
        If Len(appo_aa) = 4 Then appo_aa = Mid(appo_aa, 3, 2)
        appo_mm = time.Month
        appo_gg = time.Day
        appo_ore = time.Hour
        appo_min = time.Minute
        appo_sec = time.Second

        ' Each part is converted to a Byte holding its numeric value, for example 23 hours becomes
        ' the byte 23.
        ora_min_sec_esadec(3) = appo_aa                      'in esadec anno
        ora_min_sec_esadec(4) = appo_mm                      'mese
        ora_min_sec_esadec(5) = appo_gg                      'giorno
        ora_min_sec_esadec(6) = appo_ore                     'ore
        ora_min_sec_esadec(7) = appo_min
        ora_min_sec_esadec(8) = appo_sec
        ora_min_sec_esadec(9) = &HFF         'terminatore

        ' invia_tmc does the 0x02 handshake and sends the frame only when the field replies with
        ' 1.
        invia_tmc(ora_min_sec_esadec)

        ' The bar runs from 1 to 30 with one step per 100 ms tick of the wait below.
        ProgressBar1.Maximum = 30
        ProgressBar1.Minimum = 1
        ProgressBar1.Value = 1
        ProgressBar1.Step = 1
        ProgressBar1.Visible = True

        ' This waits up to 30 ticks of 100 ms, about 3 seconds, for the field's ACK (flag 1,
        ' cleared by invia_tmc before the frame goes out). t jumps to 1000 to end the loop and
        ' mark success, and t/10 shows the seconds, so 7 ticks give 0.7.
        Dim t As Integer = 0
        While t < 30
            System.Threading.Thread.Sleep(100)
            Application.DoEvents()
            t = t + 1
            ProgressBar1.PerformStep()

            If flag_scambio_concentratore = 1 Then
                Label5.Visible = True
                Label5.Text = "WiFi-OK " & t / 10 & " sec."
                t = 1000
            End If
        End While

        ProgressBar1.Visible = False
        ' A t between 30 and 999 means the loop ended by timeout; a successful reply pushes t to
        ' 1000.
        If t >= 30 And t < 1000 Then
            Label5.Visible = True
            Label5.Text = "WiFi-NO OK"
        End If

        ' flag_oncomm is cleared on both outcomes once the exchange is over.
        flag_oncomm = 0

        ' The main form's timer is turned back on after each command, although Load turned it off
        ' for the dialog.
        epmenu.Timer1.Enabled = True    'remote gateway

        abi_disabilito_tutto(1)
    End Sub

    ''' <summary>
    ''' Sends the reset command &amp;H16 after the user confirms in a yes/no dialog.
    ''' </summary>
    Private Sub Button1_Click_1(sender As Object, e As EventArgs) Handles Button1.Click  'invio reset
        Dim titolo As String = ""                                                                                'nome
        Dim grandezza As Integer = 3                                                                             'dimensione della finestra, come in U_MsgBox_ok
        Dim messaggio1 As String = Resources.Master.Resources.stringhe.F_Setup_msg1                 'lo resetto?
        Dim messaggio2 As String = Resources.Master.Resources.stringhe.epmenu_msgprocedere         'Vuoi proseguire? La cancellazione è irreversibile
        Dim tasto_cnf As String = Resources.Master.Resources.stringhe.DC_Squadre_msg5                             'TASTO          'Conferma            SI
        Dim tasto_esc As String = Resources.Master.Resources.stringhe.DC_Squadre_msg4                             'TASTO          'Esci                NO

        ' The dialog texts come from the resource strings; grandezza chooses the window size, as
        ' the inline note says.
        Dim msg As New U_MsgBox_sino(titolo, grandezza, messaggio1, messaggio2, tasto_cnf, tasto_esc)
        Call msg.ShowDialog()
        Me.Refresh()           'serve a ripulire la form (togliere la barra indicatore di avanzamento)
        ' appo_num is read once the dialog has closed: 1 stops here, and any other value sends the
        ' reset.
        If appo_num = 1 Then
            Exit Sub            'appo num era un check_ritorno e lo scriverore sull' EP
        End If

        '--------fine check per reset su EP per lsitare poi il masterizzatore durante questa wififunc.
        Dim txtdue As Byte = &H16
        ' The reset goes through the same path as the clock request, including the field check and
        ' the wait.
        Invio_comm_generico(txtdue)
    End Sub

    ''' <summary>
    ''' Shared path for the single-byte commands (&amp;HC clock request and &amp;H16 reset). It
    ''' builds a four-byte frame with the command, the two field digits and terminator &amp;H4
    ''' instead of &amp;HFF. The frame goes out through invia_tmc, then the method waits up to about
    ''' 3 s for flag 1, just like Button2.
    ''' </summary>
    Private Sub Invio_comm_generico(ByVal comando As Byte)
        abi_disabilito_tutto(0)
        Label5.Visible = False
        appo_num = 0
        appo_num1 = 0
        Dim appo_da_inviare As String

        ' On an invalid field the method exits before any frame is built.
        If _indice_aggiuntivo_campo = 0 Then
            MsgBox(Resources.Master.Resources.stringhe.Generic_Seleziona)
            Exit Sub
        ElseIf _indice_aggiuntivo_campo > 12 Then
            MsgBox(Resources.Master.Resources.stringhe.Generic_Seleziona)
            Exit Sub
        End If

        ' Same encoding as the other handlers: 1 to 9 become "01" to "09", and 10 to 12 become
        ' "10" to "12".
        If _indice_aggiuntivo_campo < 10 Then
            appo_da_inviare = "0" & _indice_aggiuntivo_campo
        Else
            appo_da_inviare = "1" & _indice_aggiuntivo_campo - 10
        End If

        appo_num1 = Val(appo_da_inviare)

        Dim reset_campo_esadec As Byte()
        ' Four bytes: command, two field digits and the terminator.
        ReDim reset_campo_esadec(4 - 1)
        ' The caller's command byte goes first, so the same builder serves every single-byte
        ' command.
        reset_campo_esadec(0) = comando
        reset_campo_esadec(1) = Mid(appo_da_inviare, 1, 1)
        reset_campo_esadec(2) = Mid(appo_da_inviare, 2, 1)
        ' This family of frames ends with &H4, while the date, clock and ON/OFF frames end with
        ' &HFF.
        reset_campo_esadec(3) = &H4         'terminatore

        ' invia_tmc clears the flag before the frame, so the loop below waits only for the reply
        ' to this frame.
        invia_tmc(reset_campo_esadec)

        ProgressBar1.Maximum = 30
        ProgressBar1.Minimum = 1
        ProgressBar1.Value = 1
        ProgressBar1.Step = 1
        ProgressBar1.Visible = True

        ' t counts 100 ms ticks; setting it to 1000 both ends the loop and marks success for the
        ' check after it.
        Dim t As Integer = 0
        While t < 30
            System.Threading.Thread.Sleep(100)
            Application.DoEvents()
            t = t + 1
            ProgressBar1.PerformStep()

            If flag_scambio_concentratore = 1 Then
                Label5.Visible = True
                Label5.Text = "WiFi-OK " & t / 10 & " sec."
                t = 1000
                ' For the clock request, the reply text is taken from the shared appo_appo once
                ' the reply flag is seen.
                If comando = &HC Then Label2.Text = appo_appo
            End If
        End While

        ProgressBar1.Visible = False
        ' Only a timeout reaches this branch, because a reply sets t to 1000.
        If t >= 30 And t < 1000 Then
            Label5.Visible = True
            Label5.Text = "WiFi-NO OK"
            ' The "?" shows that the field's clock could not be read.
            If comando = &HC Then Label2.Text = "?"
        End If

        ' Cleared whether or not a reply arrived.
        flag_oncomm = 0

        epmenu.Timer1.Enabled = True    'remote gateway

        abi_disabilito_tutto(1)
    End Sub

    ''' <summary>
    ''' Turns all command controls off for 0 and on for any other value. Disabling also clears
    ''' Label2, while enabling leaves the labels as they are.
    ''' </summary>
    Private Sub abi_disabilito_tutto(ByVal abi1_disa0 As Integer)
        If abi1_disa0 = 0 Then
            Button2.Enabled = False
            Button3.Enabled = False
            Button1.Enabled = False
            Label2.Text = ""
            Label9.Enabled = False
            Label10.Enabled = False
            Button8.Enabled = False
            Button9.Enabled = False
        Else
            ' The controls are re-enabled in the same set that was disabled, so no control stays
            ' off after a completed command.
            Button2.Enabled = True
            Button3.Enabled = True
            Button1.Enabled = True
            Label9.Enabled = True
            Label10.Enabled = True
            Button8.Enabled = True
            Button9.Enabled = True
        End If
    End Sub

    ''' <summary>
    ''' Sends Cmd after the 0x02 handshake; it does nothing unless vg_config_campi is 11. It returns
    ''' as soon as the frame is sent, times out or gets an error, and the caller waits for the
    ''' reply.
    ''' </summary>
    Private Sub invia_tmc(ByVal Cmd As Byte())
        If vg_config_campi = 11 Then
            'wifi
            flag_scambio_concentratore = 0
            Dim i_esadec_stx(1 - 1) As Byte  'primo byte della trama da inviare
            i_esadec_stx(0) = &H2
            ' The opening byte goes out alone; the frame follows only after the ready reply.
            RMCmesh.sendMesh(i_esadec_stx)

            'fine aggiunta
            Beep()
            Dim t As Integer = 0
            ' About 4 s at 10 ms per round; after 400 rounds the flag is forced to 99 to leave the
            ' loop.
            While flag_scambio_concentratore <= 0   'attendo che arrivi la risposta su com.vb della porta
                System.Threading.Thread.Sleep(10)
                Application.DoEvents()
                t = t + 1
                If t > 400 Then
                    flag_scambio_concentratore = 99
                End If
            End While

            ' 99 is a timeout, 1 lets the frame go, and any other positive value is reported with
            ' " WIFI" appended.
            Select Case flag_scambio_concentratore        '0 = tmc occupato,
                'devo rispondere al trasmettitore che non ha ricevuto alcuna risposta
                Case 99
                    epmenu.SetText(Resources.Master.Resources.stringhe.Com_noresponse & " STX")  'sblocco form principale
                    epmenu.Setlog(Resources.Master.Resources.stringhe.Com_noresponse & " STX")

                Case 1         'ricevuta la conferma che il tmc è libero e lo posso settare come sincrono
                    ' The flag is cleared again before the frame is sent, so the caller's wait for
                    ' 1 sees only the reply to Cmd.
                    flag_scambio_concentratore = 0
                    RMCmesh.sendMesh(Cmd)
                Case Else   'scarto risposta
                    epmenu.SetText(Resources.Master.Resources.stringhe.Com_errore & " WIFI")  'sblocco form principale
                    epmenu.Setlog(Resources.Master.Resources.stringhe.Com_errore & " WIFI")
            End Select
        End If
    End Sub

    ''' <summary>
    ''' Sends the OFF command: frame &amp;H1C with the field digits, data byte 0 and &amp;HFF, then
    ''' the usual 3 s wait for flag 1.
    ''' </summary>
    Private Sub Label9_Click(sender As Object, e As EventArgs) Handles Label9.Click   '+ ON/OFF       comando digit 0 OFF
        abi_disabilito_tutto(0)
        ProgressBar1.Visible = False
        Label5.Visible = False
        appo_num = 0
        appo_num1 = 0
        Dim appo_da_inviare As String

        If _indice_aggiuntivo_campo = 0 Then
            MsgBox(Resources.Master.Resources.stringhe.Generic_Seleziona)
            Exit Sub
        ElseIf _indice_aggiuntivo_campo > 12 Then
            MsgBox(Resources.Master.Resources.stringhe.Generic_Seleziona)
            Exit Sub
        End If

        If _indice_aggiuntivo_campo < 10 Then
            appo_da_inviare = "0" & _indice_aggiuntivo_campo
        Else
            appo_da_inviare = "1" & _indice_aggiuntivo_campo - 10
        End If

        appo_num1 = Val(appo_da_inviare)

        Dim esadec_autoesp As Byte()
        ' Five bytes: command, two field digits, one data byte and the terminator.
        ReDim esadec_autoesp(5 - 1)
        esadec_autoesp(0) = &H1C
        esadec_autoesp(1) = Mid(appo_da_inviare, 1, 1)
        esadec_autoesp(2) = Mid(appo_da_inviare, 2, 1)
        ' This byte is the only difference from the ON frame sent by Label10.
        esadec_autoesp(3) = 0         'disabilita
        esadec_autoesp(4) = &HFF      'terminatore

        ' The handshake and send happen inside invia_tmc; when it returns, the wait for the reply
        ' starts.
        invia_tmc(esadec_autoesp)
        ProgressBar1.Maximum = 30
        ProgressBar1.Minimum = 1
        ProgressBar1.Value = 1
        ProgressBar1.Step = 1
        ProgressBar1.Visible = True

        ' appo_seco plays the same role as t in the other handlers: 100 ms ticks, with 1000
        ' marking success.
        Dim appo_seco As Integer = 0
        While appo_seco < 30
            System.Threading.Thread.Sleep(100)
            Application.DoEvents()
            appo_seco = appo_seco + 1
            ProgressBar1.PerformStep()

            ' On a reply, the time is shown in tenths of a second, for example 7 ticks show 0.7.
            If flag_scambio_concentratore = 1 Then
                Label5.Visible = True
                Label5.Text = "WiFi-OK " & appo_seco / 10 & " sec."
                appo_seco = 1000
            End If

        End While

        ProgressBar1.Visible = False
        ' Between 30 and 999 only after a full wait without a reply.
        If appo_seco >= 30 And appo_seco < 1000 Then
            Label5.Visible = True
            Label5.Text = "WiFi-NO OK"
        End If

        flag_oncomm = 0

        epmenu.Timer1.Enabled = True

        abi_disabilito_tutto(1)
    End Sub

    ''' <summary>
    ''' Sends the ON command: the same frame as Label9 except for data byte 1, followed by the same
    ''' wait and status text.
    ''' </summary>
    Private Sub Label10_Click(sender As Object, e As EventArgs) Handles Label10.Click   '+ ON/OFF    comando digit 1 ON
        abi_disabilito_tutto(0)
        ProgressBar1.Visible = False
        Label5.Visible = False
        appo_num = 0
        appo_num1 = 0
        Dim appo_da_inviare As String

        If _indice_aggiuntivo_campo = 0 Then
            MsgBox(Resources.Master.Resources.stringhe.Generic_Seleziona)
            Exit Sub
        ElseIf _indice_aggiuntivo_campo > 12 Then
            MsgBox(Resources.Master.Resources.stringhe.Generic_Seleziona)
            Exit Sub
        End If

        If _indice_aggiuntivo_campo < 10 Then
            appo_da_inviare = "0" & _indice_aggiuntivo_campo
        Else
            appo_da_inviare = "1" & _indice_aggiuntivo_campo - 10
        End If

        appo_num1 = Val(appo_da_inviare)

        Dim esadec_autoesp As Byte()
        ReDim esadec_autoesp(5 - 1)
        esadec_autoesp(0) = &H1C
        esadec_autoesp(1) = Mid(appo_da_inviare, 1, 1)
        esadec_autoesp(2) = Mid(appo_da_inviare, 2, 1)
        ' 1 enables, where Label9 sends 0; everything else in the frame is the same.
        esadec_autoesp(3) = 1         'abilita
        esadec_autoesp(4) = &HFF      'terminatore

        ' The wait below relies on invia_tmc having cleared the flag before sending.
        invia_tmc(esadec_autoesp)

        ProgressBar1.Maximum = 30
        ProgressBar1.Minimum = 1
        ProgressBar1.Value = 1
        ProgressBar1.Step = 1
        ProgressBar1.Visible = True

        ' Up to 30 ticks of 100 ms; t is set to 1000 on a reply so that the check after the loop
        ' can tell success from timeout.
        Dim t As Integer = 0
        While t < 30
            System.Threading.Thread.Sleep(100)
            Application.DoEvents()
            t = t + 1
            ProgressBar1.PerformStep()

            If flag_scambio_concentratore = 1 Then
                Label5.Visible = True
                Label5.Text = "WiFi-OK " & t / 10 & " sec."
                t = 1000
            End If

        End While

        ProgressBar1.Visible = False
        If t >= 30 And t < 1000 Then
            Label5.Visible = True
            Label5.Text = "WiFi-NO OK"
        End If

        flag_oncomm = 0

        epmenu.Timer1.Enabled = True

        abi_disabilito_tutto(1)
    End Sub

    ''' <summary>
    ''' Opens the help file at this form's topic on demand; it uses the same language choice and
    ''' topic members as the F1 wiring in Load and does nothing when the file is missing.
    ''' </summary>
    Private Sub Button6_Click(sender As Object, e As EventArgs) Handles Button6.Click
        'help sensibile al contesto
        Select Case vg_lingua
            Case 1  'ita
                If File.Exists(Path.Combine(AppDomain.CurrentDomain.BaseDirectory & "\Help\MultiPullHelp-ITA.chm")) Then
                    ' The enum member is assigned to a String because Help.ShowHelp takes the
                    ' topic as an object parameter and this call passes it as text.
                    Dim appo7 As String = TopicIds_ita.HelpTopicIds_ita.IDH_TOPIC_CAMPI_MEMO
                    Help.ShowHelp(Me, Path.Combine(AppDomain.CurrentDomain.BaseDirectory & "\Help\MultiPullHelp-ITA.chm"), HelpNavigator.TopicId, appo7)       'migliore perchè da sensibilita al contesto da form a form

                End If

            Case Else   'inglese
                If File.Exists(Path.Combine(AppDomain.CurrentDomain.BaseDirectory & "\Help\MultiPullHelp-ENG.chm")) Then
                    Dim appo8 As String = TopicIds_eng.HelpTopicIds_eng.IDH_TOPIC_MEMO
                    Help.ShowHelp(Me, Path.Combine(AppDomain.CurrentDomain.BaseDirectory & "\Help\MultiPullHelp-ENG.chm"), HelpNavigator.TopicId, appo8)
                End If
        End Select
    End Sub

    ''' <summary>
    ''' The main form's timer is turned back on however the dialog is closed, even when no command
    ''' was sent.
    ''' </summary>
    Private Sub F_T_wifi_FormClosing(sender As Object, e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        epmenu.Timer1.Enabled = True
        ' The form is disposed as it closes, so each opening needs a new instance created with its
        ' field number.
        Me.Dispose()
    End Sub
End Class
