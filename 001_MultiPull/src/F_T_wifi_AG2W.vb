' Drives one numbered field device over a mesh link and keeps its squad data in step with the
' database. Command handlers check the field number, build a byte frame headed by a command code
' and the field's two digits, and send it after a one-byte handshake. They then poll the shared
' flag_scambio_concentratore with Sleep and DoEvents, show OK or NO OK in Label5, and keep the
' controls locked through abi_disabilito_tutto. Load copies tab_ep_nomi and tab_ep_risultati into
' the local tables. Button8 clears the remote tables and requests a download, and Button9 writes
' one downloaded squad back to the database and the chip ledger.
Imports System.ComponentModel
Imports Resources.Master.Resources

Public Class F_T_wifi_AG2W


    ''' <summary>
    ''' _indice_aggiuntivo_campo is the field number that every frame and query is built from; the
    ''' command handlers accept only 1 to 12 and show Generic_Seleziona for 0 or anything above 12.
    ''' _wifi_si_no only changes texts: 1 gives the WiFi title and the WiFi-OK/WiFi-NO OK labels,
    ''' and any other value gives the standard ones.
    ''' </summary>
    Private _indice_aggiuntivo_campo As Integer = 0, _wifi_si_no As Integer = 0
    ''' <summary>
    ''' Both values must be passed here because Load reads them before anything else could set them;
    ''' nothing in the form changes them afterwards.
    ''' </summary>
    Public Sub New(ByVal Indice_Aggiuntivo_campo As Integer, wifi_si_no As Integer)
        ' This call is required by the designer.
        InitializeComponent()
        ' Add any initialization after the InitializeComponent() call.
        _indice_aggiuntivo_campo = Indice_Aggiuntivo_campo
        _wifi_si_no = wifi_si_no
    End Sub

    ''' <summary>
    ''' Makes a value usable inside a single-quoted SQL literal by doubling each quote, so a'b
    ''' becomes a''b. Convert.ToString turns Nothing and DBNull into an empty string, so empty cells
    ''' are written as ''.
    ''' </summary>
    Private Shared Function testo_sql(valore As Object) As String
        Return Convert.ToString(valore).Replace("'", "''")
    End Function

    Private Sub F_T_wifi_AG2W_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' The epmenu timer stays off while this form is open; FormClosing turns it back on, and
        ' each finished command exchange also sets it to enabled.
        epmenu.Timer1.Enabled = False
        ProgressBar1.Visible = False
        Me.Icon = My.Resources.cerchi_new
        Button6.Image = Generiche_Tutte.Immagine_Pulsante_Help(Button6.Width, Button6.Height)

        If _wifi_si_no = 1 Then
            Me.Text = "EP096AG2W WiFi - " & stringhe.Generic_Campo & ": " & _indice_aggiuntivo_campo
        Else
            Me.Text = "EP096AG2W Standard - " & stringhe.Generic_Campo & ": " & _indice_aggiuntivo_campo
        End If


        ' Both label icons are loaded from the application folder with Image.FromFile, which
        ' throws if a file is missing and so stops the rest of Load. Label9 shows the first image
        ' and Label10 the second; both labels send command 28, Label9 with byte 0 and Label10 with
        ' byte 1.
        Dim il As New ImageList
        Dim path1 = IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "delete.ico")
        il.Images.Add(Image.FromFile(path1))
        Dim path2 = IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "check.ico")
        il.Images.Add(Image.FromFile(path2))
        Label9.ImageList = il
        Label9.ImageIndex = 0
        Label10.ImageList = il
        Label10.ImageIndex = 1

        ' vg_lingua 1 selects the Italian help file and any other value the English one; the help
        ' provider is wired only when the file exists, otherwise nothing is attached to the form.
        Select Case vg_lingua
            Case 1
                path1 = IO.Path.Combine((AppDomain.CurrentDomain.BaseDirectory & "\Help\"), "MultiPullHelp-ITA.chm")
                If IO.File.Exists(path1) Then
                    HelpProvider1.HelpNamespace = path1
                    HelpProvider1.SetHelpNavigator(Me, HelpNavigator.TopicId)
                    ' SetHelpKeyword takes a string, so the enum is passed as its numeric value,
                    ' which is the form HelpNavigator.TopicId expects.
                    Dim topicID001 As TopicIds_ita.HelpTopicIds_ita = TopicIds_ita.HelpTopicIds_ita.IDH_TOPIC_CAMPI_MEMO
                    HelpProvider1.SetHelpKeyword(Me, topicID001)
                End If
            Case Else
                path1 = IO.Path.Combine((AppDomain.CurrentDomain.BaseDirectory & "\Help\"), "MultiPullHelp-ENG.chm")
                If IO.File.Exists(path1) Then
                    HelpProvider1.HelpNamespace = path1
                    HelpProvider1.SetHelpNavigator(Me, HelpNavigator.TopicId)
                    Dim topicID001 As TopicIds_eng.HelpTopicIds_eng = TopicIds_eng.HelpTopicIds_eng.IDH_TOPIC_MEMO
                    HelpProvider1.SetHelpKeyword(Me, topicID001)
                End If
        End Select

        ' aggiorno_ora_PC supplies the PC clock text; Button3 and Button2 refresh it again before
        ' their exchanges.
        Label1.Text = aggiorno_ora_PC()
        GroupBox1.Text = stringhe.clockreset
        Label4.Text = "PC " + stringhe.Generic_Orario + ": "
        ' Label3 introduces the device clock, whose value Label2 receives from a command 12 reply;
        ' Label2 starts empty.
        Label3.Text = stringhe.Generic_Campo + ": " + _indice_aggiuntivo_campo.ToString + " - " + stringhe.Generic_Orario + ": "
        Label2.Text = ""
        Button3.Image = Image.FromFile(IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory & "Miscellaneus/", "refresh.ico"))
        Button4.Image = Image.FromFile(IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory & "Miscellaneus/", "refresh.ico"))
        Button5.Image = Image.FromFile(IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory & "Miscellaneus/", "refresh.ico"))
        Button2.Text = stringhe.Generic_Aggiornamento

        GroupBox2.Text = stringhe.fiforeset
        ToolTip1.SetToolTip(Me.Button1, stringhe.Invio_msg_mon)
        GroupBox3.Text = stringhe.chip_incasso
        ' Label6 starts as a placeholder with the currency text vg_valuta; Button4 resets it the
        ' same way, and a command 14 reply replaces it with appo_appo.
        Label6.Text = "? " + vg_valuta
        GroupBox5.Text = stringhe.Generic_config

        ' The four entries are positional: Button5 sends SelectedIndex 0 to 3 as byte 4 of command
        ' 32, so reordering them changes the byte sent.
        ComboBox1.Items.Clear()
        ComboBox1.Items.Add("EP095M - " & stringhe.chip_modalita_squadra)
        ComboBox1.Items.Add("EP095M - " & stringhe.chip_modalita_continua)
        ComboBox1.Items.Add(stringhe.campo_chiuso)
        ComboBox1.Items.Add(stringhe.Generic_Gara)
        ComboBox1.SelectedIndex = 0
        GroupBox6.Text = stringhe.Generic_Risultati
        Label7.Text = stringhe.wifi_squad_remota
        Label8.Text = stringhe.wifi_squad_locale
        Button8.Text = stringhe.Generic_Aggiornamento
        Button8.Image = Image.FromFile(IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory & "Miscellaneus/", "refresh.ico"))
        Button8.ImageAlign = ContentAlignment.MiddleRight

        ' Only the date part is used: Button8 sends its two-digit year, month and day in the
        ' download request.
        DateTimePicker1.Format = DateTimePickerFormat.Custom
        DateTimePicker1.CustomFormat = "ddd dd  MMM yyyy"
        DateTimePicker1.Value = Date.Now

        ' Index 0 to 41 stand for batteries 1 to 42 and index 42 for the complete entry; Button8
        ' sends SelectedIndex + 1, so the complete entry goes out as 43.
        ComboBox2.Items.Clear()
        For i = 1 To 42
            ComboBox2.Items.Add(stringhe.Generic_Batteria + " " + i.ToString)
        Next
        ComboBox2.Items.Add(stringhe.Generic_Batteria + " - " + stringhe.Generic_Complete)
        ComboBox2.SelectedIndex = 0
        Label11.Text = stringhe.wifi_alert


        ' campo_wifi is shared state held outside this form; it receives the current field number.
        campo_wifi = _indice_aggiuntivo_campo

        ' The local tables are rebuilt before the TMC2 grid refresh, and the remote placeholder
        ' row is created before the TMC1 refresh. batteria_cd = 1 is also the battery Button9
        ' writes into, and batteria_wifi = 0 is the downloaded battery it reads from, which at
        ' this point matches only the placeholder.
        creo_locale_da_tab_ep_nomi()
        batteria_cd = 1
        C_Maschera_Campo_TMC2.aggiorna_tutto_griglia()

        creo_batt_zero()
        batteria_wifi = 0
        C_Maschera_Campo_TMC1.aggiorna_tutto_griglia()
        ProgressBar1.Visible = False
        Label5.Visible = False
    End Sub

    ''' <summary>
    ''' Gives each remote table one placeholder row for battery 0 of this field, but only when the
    ''' table is empty, so calling it again adds nothing. Names are '---', all bibs 0 and the orari
    ''' empty, and AcceptChanges marks the rows as unchanged. Run on this row, Button9 takes the
    ''' no-athlete path, writes empty result patterns for positions 1 to 6 and books nothing in the
    ''' ledger.
    ''' </summary>
    Private Sub creo_batt_zero()
        Dim row As DataRow
        If dt_nomi_remoto.Rows.Count = 0 Then
            row = dt_nomi_remoto.NewRow
            row("n_campo") = _indice_aggiuntivo_campo
            row("batteria") = 0
            row("desgara") = ""
            row("n_piattelli") = 25
            row("squadra") = 0
            row("lab169") = ""
            row("nome1") = "---"
            row("nome2") = "---"
            row("nome3") = "---"
            row("nome4") = "---"
            row("nome5") = "---"
            row("nome6") = "---"
            row("naz_speso1") = ""
            row("naz_speso2") = ""
            row("naz_speso3") = ""
            row("naz_speso4") = ""
            row("naz_speso5") = ""
            row("naz_speso6") = ""
            row("bib1") = 0
            row("bib2") = 0
            row("bib3") = 0
            row("bib4") = 0
            row("bib5") = 0
            row("bib6") = 0
            row("orario1") = ""
            row("orario2") = ""
            row("orario3") = ""
            row("orario4") = ""
            row("orario5") = ""
            row("orario6") = ""
            row("gara") = 0
            dt_nomi_remoto.Rows.Add(row)
            dt_nomi_remoto.AcceptChanges()
        End If


        ' The results placeholder uses posizione 0, which Button9's per-position lookup for
        ' positions 1 to 6 never selects.
        If dt_risultati_remoto.Rows.Count = 0 Then
            row = dt_risultati_remoto.NewRow
            row("n_campo") = _indice_aggiuntivo_campo
            row("batteria") = 0
            row("piattelli") = ""
            row("macchine") = ""
            row("delay") = ""
            row("rt1") = ""
            row("rt2") = ""
            row("disciplina") = 1
            row("posizione") = 0
            row("desgara") = "---"
            dt_risultati_remoto.Rows.Add(row)
            dt_risultati_remoto.AcceptChanges()
        End If
    End Sub

    ''' <summary>
    ''' Rebuilds the local tables for this field from the database: both are emptied first, then
    ''' every tab_ep_nomi and tab_ep_risultati row with this n_campo is copied column by column.
    ''' Only the listed columns are carried over, and the database's naz1..naz6 go into
    ''' naz_speso1..naz_speso6. Button9 calls it again after writing, so the TMC2 grid shows what
    ''' was stored.
    ''' </summary>
    Private Sub creo_locale_da_tab_ep_nomi()
        Dim row As DataRow
        Dim tmp_tab_nomi As DataTable
        Dim tmp_tab_risultati As DataTable
        ' Rows are removed from the last index down because Delete followed by AcceptChanges takes
        ' a row out of the collection; walking upwards would shift the next row into the freed
        ' index and skip it.
        For i = dt_nomi_locale.Rows.Count - 1 To 0 Step -1
            dt_nomi_locale.Rows(i).Delete()
            dt_nomi_locale.AcceptChanges()
        Next
        For i = dt_risultati_locale.Rows.Count - 1 To 0 Step -1
            dt_risultati_locale.Rows(i).Delete()
            dt_risultati_locale.AcceptChanges()
        Next
        ' The field number is an Integer, so it is concatenated as a plain numeric literal. When
        ' the query returns no rows, the local names table stays empty.
        tmp_tab_nomi = GetTable("SELECT * FROM tab_ep_nomi WHERE n_campo=" & _indice_aggiuntivo_campo)
        If tmp_tab_nomi.Rows.Count > 0 Then
            For i = 0 To tmp_tab_nomi.Rows.Count - 1
                row = dt_nomi_locale.NewRow
                row("n_campo") = _indice_aggiuntivo_campo
                row("batteria") = tmp_tab_nomi.Rows(i)("batteria")
                row("desgara") = tmp_tab_nomi.Rows(i)("desgara")
                row("discipline_atene") = tmp_tab_nomi.Rows(i)("discipline_atene")
                row("squadra") = tmp_tab_nomi.Rows(i)("squadra")
                row("squadra_vera") = tmp_tab_nomi.Rows(i)("squadra_vera")
                row("serie") = tmp_tab_nomi.Rows(i)("serie")
                row("nome1") = tmp_tab_nomi.Rows(i)("nome1")
                row("nome2") = tmp_tab_nomi.Rows(i)("nome2")
                row("nome3") = tmp_tab_nomi.Rows(i)("nome3")
                row("nome4") = tmp_tab_nomi.Rows(i)("nome4")
                row("nome5") = tmp_tab_nomi.Rows(i)("nome5")
                row("nome6") = tmp_tab_nomi.Rows(i)("nome6")
                row("naz_speso1") = tmp_tab_nomi.Rows(i)("naz1")
                row("naz_speso2") = tmp_tab_nomi.Rows(i)("naz2")
                row("naz_speso3") = tmp_tab_nomi.Rows(i)("naz3")
                row("naz_speso4") = tmp_tab_nomi.Rows(i)("naz4")
                row("naz_speso5") = tmp_tab_nomi.Rows(i)("naz5")
                row("naz_speso6") = tmp_tab_nomi.Rows(i)("naz6")
                row("bib1") = tmp_tab_nomi.Rows(i)("bib1")
                row("bib2") = tmp_tab_nomi.Rows(i)("bib2")
                row("bib3") = tmp_tab_nomi.Rows(i)("bib3")
                row("bib4") = tmp_tab_nomi.Rows(i)("bib4")
                row("bib5") = tmp_tab_nomi.Rows(i)("bib5")
                row("bib6") = tmp_tab_nomi.Rows(i)("bib6")
                row("gara") = tmp_tab_nomi.Rows(i)("gara")

                dt_nomi_locale.Rows.Add(row)
                dt_nomi_locale.AcceptChanges()
            Next
        End If


        ' Results rows are copied the same way, with disciplina, posizione and the timing strings
        ' kept as they are read.
        tmp_tab_risultati = GetTable("SELECT * FROM tab_ep_risultati WHERE n_campo=" & _indice_aggiuntivo_campo)
        If tmp_tab_risultati.Rows.Count > 0 Then
            For i = 0 To tmp_tab_risultati.Rows.Count - 1
                row = dt_risultati_locale.NewRow
                row("n_campo") = _indice_aggiuntivo_campo
                row("batteria") = tmp_tab_risultati.Rows(i)("batteria")
                row("piattelli") = tmp_tab_risultati.Rows(i)("piattelli")
                row("macchine") = tmp_tab_risultati.Rows(i)("macchine")
                row("delay") = tmp_tab_risultati.Rows(i)("delay")
                row("rt1") = tmp_tab_risultati.Rows(i)("rt1")
                row("rt2") = tmp_tab_risultati.Rows(i)("rt2")
                row("disciplina") = tmp_tab_risultati.Rows(i)("disciplina")
                row("posizione") = tmp_tab_risultati.Rows(i)("posizione")
                row("desgara") = tmp_tab_risultati.Rows(i)("desgara")
                dt_risultati_locale.Rows.Add(row)
                dt_risultati_locale.AcceptChanges()
            Next
        End If

    End Sub

    ''' <summary>
    ''' Requests a download of squads for the chosen date and battery. Both remote tables are
    ''' emptied and given the placeholder row again. After the handshake, an 8-byte frame is sent:
    ''' 24, the field's two digits, the two-digit year, month, day, battery + 1 and 255. The method
    ''' then waits while result packages are announced.
    ''' </summary>
    Private Sub Button8_Click(sender As Object, e As EventArgs) Handles Button8.Click
        Dim stringa_a As String, stringa_b() As Byte, appo_anno As String, appo_anno1 As String, appo_anno2 As String, batteria As Integer
        abi_disabilito_tutto(0)

        If dt_nomi_remoto.Rows.Count > 0 Then
            ' Reverse order for the same reason as in creo_locale_da_tab_ep_nomi.
            For i = dt_nomi_remoto.Rows.Count - 1 To 0 Step -1
                dt_nomi_remoto.Rows(i).Delete()
                dt_nomi_remoto.AcceptChanges()
            Next
        End If
        If dt_risultati_remoto.Rows.Count > 0 Then
            For i = dt_risultati_remoto.Rows.Count - 1 To 0 Step -1
                dt_risultati_remoto.Rows(i).Delete()
                dt_risultati_remoto.AcceptChanges()
            Next
        End If
        ' The placeholder is re-added at once, so TMC1 always has a battery 0 row even when
        ' nothing arrives.
        creo_batt_zero()
        Label5.Visible = False
        appo_num = 0
        appo_num1 = 0
        If _indice_aggiuntivo_campo = 0 Then
            MsgBox(stringhe.Generic_Seleziona)
        Else
            If _indice_aggiuntivo_campo > 12 Then
                MsgBox(stringhe.Generic_Seleziona)
            Else

                ' The field number becomes two decimal digits: 7 gives "07" and 12 gives "12".
                ' Each digit goes into its own byte as a value from 0 to 9, and appo_num1 gets the
                ' numeric value back, 7 or 12.
                If _indice_aggiuntivo_campo < 10 Then
                    stringa_a = "0" & _indice_aggiuntivo_campo.ToString
                Else
                    stringa_a = "1" & (_indice_aggiuntivo_campo - 10).ToString
                End If
                appo_num1 = Val(stringa_a)

                ReDim stringa_b(7)
                stringa_b(0) = 24
                ' Mid returns a one-character string that is converted to Byte on assignment, so
                ' "0" becomes byte 0, not a character code.
                stringa_b(1) = Mid(stringa_a, 1, 1)
                stringa_b(2) = Mid(stringa_a, 2, 1)
                appo_anno = DateTimePicker1.Value.Year
                appo_anno1 = DateTimePicker1.Value.Month
                appo_anno2 = DateTimePicker1.Value.Day
                ' appo_anno holds the year as text; a four-character year keeps its last two
                ' characters, so the byte carries a value from 0 to 99.
                If Len(appo_anno) = 4 Then appo_anno = Mid(appo_anno, 3, 2)
                stringa_b(3) = appo_anno
                stringa_b(4) = appo_anno1
                stringa_b(5) = appo_anno2
                batteria = ComboBox2.SelectedIndex
                ' SelectedIndex is -1 when nothing is selected; that value and anything past 42
                ' fall back to battery 1.
                If batteria < 0 Or batteria > 42 Then
                    batteria = 0
                End If
                stringa_b(6) = batteria + 1
                stringa_b(7) = 255

                ' Only mesh configuration 11 sends anything; with any other value the frame is
                ' built but not sent, and the controls are simply re-enabled.
                If vg_config_campi = 11 Then
                    flag_scambio_concentratore = 0
                    ' This is the same one-byte handshake as invia_tmc, written out here so that
                    ' the package loop below can follow the frame directly.
                    Dim az(0) As Byte
                    az(0) = 2
                    RMCmesh.sendMesh(az)
                    Beep()
                    Dim appox_cont As Integer = 0
                    ' Up to 400 waits of 10 ms, about 4 s, for the flag to turn positive; 99 is
                    ' then set to leave the loop and to mark no response. Nothing in this form
                    ' sets the flag to 1 or 10, so those values come from code that runs outside
                    ' these methods while they sleep and pump messages.
                    While flag_scambio_concentratore <= 0
                        System.Threading.Thread.Sleep(10)
                        Application.DoEvents()
                        appox_cont = appox_cont + 1
                        If appox_cont > 400 Then flag_scambio_concentratore = 99
                    End While
                    Select Case flag_scambio_concentratore
                        Case 99 : epmenu.SetText(stringhe.Com_noresponse + " STX") : epmenu.Setlog(stringhe.Com_noresponse + " STX")
                        Case 1
                            ' Cleared before sending so that the package loop below sees only
                            ' flags raised after the request.
                            flag_scambio_concentratore = 0


                            RMCmesh.sendMesh(stringa_b)
                            ' batteria_wifi 0 keeps the TMC1 refresh after the download on battery
                            ' 0; appo_num4 starts at 0 and is the total that Label5 shows.
                            batteria_wifi = 0
                            appo_num4 = 0
                            Dim cont_wati As Integer = 0, cont_wati_tempi As Integer = 0
                            ProgressBar1.Value = 1
                            ProgressBar1.Visible = True
                            ProgressBar1.Maximum = 10
                            Label5.Text = ""
                            Label5.Visible = True

                            ' Each tick is 50 ms, so the first package has 100 ticks, 5 s, to
                            ' arrive; after that tempo_limite drops to 50 ticks, and the loop ends
                            ' once 2.5 s pass with no new package.
                            Dim tempo_limite As Integer = 100     '5sec
                            While cont_wati < tempo_limite
                                System.Threading.Thread.Sleep(50)
                                Application.DoEvents()
                                cont_wati_tempi = cont_wati_tempi + 1
                                cont_wati = cont_wati + 1

                                Select Case flag_scambio_concentratore
                                    ' Flag 10 announces a package: the idle counter restarts, the
                                    ' flag is cleared so the next one can be seen, and Label5
                                    ' shows the running total. Other flag values are ignored
                                    ' inside this loop.
                                    Case 10
                                        cont_wati = 0
                                        ProgressBar1.Value = 1
                                        flag_scambio_concentratore = 0
                                        Label5.Text = "Results - " & appo_num4
                                        tempo_limite = 50
                                End Select
                            End While

                            ' The TMC1 grid is refreshed whatever the outcome, so it shows at
                            ' least the placeholder row.
                            C_Maschera_Campo_TMC1.aggiorna_tutto_griglia()
                            ProgressBar1.Visible = False
                            ' cont_wati_tempi counts every tick of the whole download; the failure
                            ' text appears once it reaches 1000 ticks (50 s), or when nothing
                            ' arrived at all and tempo_limite is still 100.
                            If cont_wati_tempi >= 1000 Or tempo_limite = 100 Then
                                Label5.Text = "RESULTS-NO OK"
                            Else
                                ' cont_wati_tempi counts 50 ms ticks, so dividing by 20 gives
                                ' seconds: 130 ticks are shown as 6.5 sec.
                                Label5.Text = "RESULTS - OK " & (cont_wati_tempi / 20) & " sec. - " & stringhe.Generic_Totale & ": " & appo_num4
                            End If

                        ' Any handshake answer other than 1 or 99 is logged as a communication
                        ' error, and the frame is not sent.
                        Case Else : epmenu.SetText(stringhe.Com_errore) : epmenu.Setlog(stringhe.Com_errore)
                    End Select


                End If

                abi_disabilito_tutto(1)
            End If
        End If
    End Sub

    ''' <summary>
    ''' Copies one downloaded squad into the database. It takes the last dt_risultati_remoto row for
    ''' this field and batteria_wifi, then the last matching dt_nomi_remoto row. It writes the names
    ''' row and six result rows of tab_ep_nomi and tab_ep_risultati at battery batteria_cd, then
    ''' books chip ledger entries. Both Exit For statements stop after that single pair, and without
    ''' a matching results row nothing happens.
    ''' </summary>
    Private Sub Button9_Click(sender As Object, e As EventArgs) Handles Button9.Click
        For i = dt_risultati_remoto.Rows.Count - 1 To 0 Step -1
            If dt_risultati_remoto.Rows(i)("n_campo") = _indice_aggiuntivo_campo And dt_risultati_remoto.Rows(i)("batteria") = batteria_wifi Then

                For r = dt_nomi_remoto.Rows.Count - 1 To 0 Step -1
                    ' Declared with an initializer inside the loop, so it is 1 again for each
                    ' names row. It drops to 0 when any of the six bibs is above 0, which decides
                    ' whether tab_ep_nomi is written and where each position's bib comes from.
                    Dim flag_faccio_passaggio_db_chip As Integer = 1
                    If dt_nomi_remoto.Rows(r)("n_campo") = _indice_aggiuntivo_campo And dt_nomi_remoto.Rows(r)("batteria") = batteria_wifi Then
                        If dt_nomi_remoto.Rows(r)("bib1") > 0 Or
                            dt_nomi_remoto.Rows(r)("bib2") > 0 Or
                            dt_nomi_remoto.Rows(r)("bib3") > 0 Or
                            dt_nomi_remoto.Rows(r)("bib4") > 0 Or
                            dt_nomi_remoto.Rows(r)("bib5") > 0 Or
                            dt_nomi_remoto.Rows(r)("bib6") > 0 Then flag_faccio_passaggio_db_chip = 0

                        If flag_faccio_passaggio_db_chip = 0 Then  'Qualche atleta presente
                            ' An existing names row for this field and batteria_cd is overwritten;
                            ' otherwise one is inserted. Each bib is stored both as bibN and
                            ' pettoraleN, giorno and serie are fixed at 1, qua1..qua6, gara and
                            ' allegara are set to 0, and flag is set to 1.
                            Dim tmp_tab_nomi = GetTable("SELECT * FROM tab_ep_nomi WHERE n_campo=" & _indice_aggiuntivo_campo & " AND batteria=" & batteria_cd)
                            If tmp_tab_nomi.Rows.Count > 0 Then
                                Dim parametri_per_db_remoto_2 As New parametri_operate_db
                                ' The UPDATE stores batteria_wifi as both squadra and
                                ' squadra_vera.
                                parametri_per_db_remoto_2.query_operate = "UPDATE tab_ep_nomi SET nome1='" & testo_sql(dt_nomi_remoto.Rows(r)("nome1")) & "', nome2='" & testo_sql(dt_nomi_remoto.Rows(r)("nome2")) & "', nome3='" & testo_sql(dt_nomi_remoto.Rows(r)("nome3")) & "', nome4='" & testo_sql(dt_nomi_remoto.Rows(r)("nome4")) & "', nome5='" & testo_sql(dt_nomi_remoto.Rows(r)("nome5")) & "', nome6='" & testo_sql(dt_nomi_remoto.Rows(r)("nome6")) & "', bib1=" & dt_nomi_remoto.Rows(r)("bib1") & ", bib2=" & dt_nomi_remoto.Rows(r)("bib2") & ", bib3=" & dt_nomi_remoto.Rows(r)("bib3") & ", bib4=" & dt_nomi_remoto.Rows(r)("bib4") & ", bib5=" & dt_nomi_remoto.Rows(r)("bib5") & ", bib6=" & dt_nomi_remoto.Rows(r)("bib6") & ", pettorale1=" & dt_nomi_remoto.Rows(r)("bib1") & ", pettorale2=" & dt_nomi_remoto.Rows(r)("bib2") & ", pettorale3=" & dt_nomi_remoto.Rows(r)("bib3") & ", pettorale4=" & dt_nomi_remoto.Rows(r)("bib4") & ", pettorale5=" & dt_nomi_remoto.Rows(r)("bib5") & ", pettorale6=" & dt_nomi_remoto.Rows(r)("bib6") & ", giorno=" & 1 & ", desgara='" & testo_sql(dt_nomi_remoto.Rows(r)("desgara")) & "', squadra=" & batteria_wifi & ", serie='" & 1 & "', naz1='" & testo_sql(dt_nomi_remoto.Rows(r)("naz_speso1")) & "', naz2='" & testo_sql(dt_nomi_remoto.Rows(r)("naz_speso2")) & "', naz3='" & testo_sql(dt_nomi_remoto.Rows(r)("naz_speso3")) & "', naz4='" & testo_sql(dt_nomi_remoto.Rows(r)("naz_speso4")) & "', naz5='" & testo_sql(dt_nomi_remoto.Rows(r)("naz_speso5")) & "', naz6='" & testo_sql(dt_nomi_remoto.Rows(r)("naz_speso6")) & "', qua1=" & 0 & ", qua2=" & 0 & ", qua3=" & 0 & ", qua4=" & 0 & ", qua5=" & 0 & ", qua6=" & 0 & ", gara=" & 0 & ", allegara=" & 0 & ", squadra_vera=" & batteria_wifi & ", flag=" & 1 & ", n_piattelli=" & dt_nomi_remoto.Rows(r)("n_piattelli") & " WHERE n_campo=" & _indice_aggiuntivo_campo & " AND batteria=" & batteria_cd
                                ' A failure of this write is reported and ends the copy before the
                                ' results writes below.
                                Try
                                    operate_db_multi(parametri_per_db_remoto_2)
                                Catch ex As Exception
                                    MsgBox(ex.Message)
                                    Exit Sub
                                End Try


                            Else
                                Dim parametri_per_db_remoto_2a As New parametri_operate_db
                                ' The INSERT takes squadra from batteria_cd and sets squadra_vera
                                ' to 1. It leaves discipline_atene, cod_class_SQ and cod_class_SF
                                ' empty and puts 9999 into squadra_F.
                                parametri_per_db_remoto_2a.query_operate = ("INSERT INTO tab_ep_nomi (n_campo, batteria, desgara, giorno, n_piattelli, squadra, serie, nome1, nome2, nome3, nome4, nome5, nome6, pettorale1, pettorale2, pettorale3, pettorale4, pettorale5, pettorale6, naz1, naz2, naz3, naz4, naz5, naz6, qua1, qua2, qua3, qua4, qua5, qua6, bib1, bib2, bib3, bib4, bib5, bib6, gara, flag, allegara, squadra_vera, discipline_atene, cod_class_SQ, cod_class_SF, squadra_F) values (" & _indice_aggiuntivo_campo & ", " & batteria_cd & ", '" & testo_sql(dt_nomi_remoto.Rows(r)("desgara")) & "', " & 1 & ", " & dt_nomi_remoto.Rows(r)("n_piattelli") & ", " & batteria_cd & ", '" & 1 & "', '" & testo_sql(dt_nomi_remoto.Rows(r)("nome1")) & "', '" & testo_sql(dt_nomi_remoto.Rows(r)("nome2")) & "', '" & testo_sql(dt_nomi_remoto.Rows(r)("nome3")) & "', '" & testo_sql(dt_nomi_remoto.Rows(r)("nome4")) & "', '" & testo_sql(dt_nomi_remoto.Rows(r)("nome5")) & "', '" & testo_sql(dt_nomi_remoto.Rows(r)("nome6")) & "', " & dt_nomi_remoto.Rows(r)("bib1") & ", " & dt_nomi_remoto.Rows(r)("bib2") & ", " & dt_nomi_remoto.Rows(r)("bib3") & ", " & dt_nomi_remoto.Rows(r)("bib4") & ", " & dt_nomi_remoto.Rows(r)("bib5") & ", " & dt_nomi_remoto.Rows(r)("bib6") & ", '" & testo_sql(dt_nomi_remoto.Rows(r)("naz_speso1")) & "', '" & testo_sql(dt_nomi_remoto.Rows(r)("naz_speso2")) & "', '" & testo_sql(dt_nomi_remoto.Rows(r)("naz_speso3")) & "', '" & testo_sql(dt_nomi_remoto.Rows(r)("naz_speso4")) & "', '" & testo_sql(dt_nomi_remoto.Rows(r)("naz_speso5")) & "', '" & testo_sql(dt_nomi_remoto.Rows(r)("naz_speso6")) & "', " & 0 & ", " & 0 & ", " & 0 & ", " & 0 & ", " & 0 & ", " & 0 & ", " & dt_nomi_remoto.Rows(r)("bib1") & ", " & dt_nomi_remoto.Rows(r)("bib2") & ", " & dt_nomi_remoto.Rows(r)("bib3") & ", " & dt_nomi_remoto.Rows(r)("bib4") & ", " & dt_nomi_remoto.Rows(r)("bib5") & ", " & dt_nomi_remoto.Rows(r)("bib6") & ", " & 0 & ", " & 1 & ", " & 0 & ", " & 1 & ",'" & "" & "','" & "" & "','" & "" & "'," & 9999 & ")")
                                Try
                                    ' A failing insert is shown and also ends the method, before
                                    ' any results row is written.
                                    operate_db_multi(parametri_per_db_remoto_2a)
                                Catch ex As Exception
                                    MsgBox(ex.Message)
                                    Exit Sub
                                End Try
                            End If
                        End If


                        Dim pettorale As Integer

                        ' Each of the six positions starts from the empty patterns piattelli_vuota
                        ' and macchine_vuota. It takes piattelli and macchine from the first
                        ' remote results row for this field, batteria_wifi and position, when one
                        ' exists.
                        For pos = 1 To 6
                            Dim appo_piattelli As String = piattelli_vuota
                            Dim appo_macchine As String = macchine_vuota
                            Dim parola_riconoscimento = "n_campo =" & _indice_aggiuntivo_campo & "And batteria =" & batteria_wifi & "And posizione =" & pos
                            Dim rows As DataRow()
                            rows = dt_risultati_remoto.Select(parola_riconoscimento)

                            If rows.Length > 0 Then
                                appo_piattelli = rows(0)("piattelli").ToString
                                appo_macchine = rows(0)("macchine").ToString
                            End If

                            ' With athletes present, the bib comes from the downloaded names row.
                            ' Otherwise the bib already stored in tab_ep_nomi for batteria_cd is
                            ' kept, or 0 is used when that row is missing; the query in that
                            ' branch runs once per position.
                            If flag_faccio_passaggio_db_chip = 0 Then  'qualche atleta presente deve aggiornare tab_ep_nomi

                                Select Case pos
                                    Case 1 : pettorale = dt_nomi_remoto.Rows(r)("bib1")
                                    Case 2 : pettorale = dt_nomi_remoto.Rows(r)("bib2")
                                    Case 3 : pettorale = dt_nomi_remoto.Rows(r)("bib3")
                                    Case 4 : pettorale = dt_nomi_remoto.Rows(r)("bib4")
                                    Case 5 : pettorale = dt_nomi_remoto.Rows(r)("bib5")
                                    Case 6 : pettorale = dt_nomi_remoto.Rows(r)("bib6")
                                End Select
                            Else
                                Dim tmp_tab_nomi = GetTable("SELECT * FROM tab_ep_nomi WHERE n_campo=" & _indice_aggiuntivo_campo & " AND batteria=" & batteria_cd)
                                If tmp_tab_nomi.Rows.Count > 0 Then
                                    Select Case pos
                                        Case 1 : pettorale = tmp_tab_nomi.Rows(0)("bib1")
                                        Case 2 : pettorale = tmp_tab_nomi.Rows(0)("bib2")
                                        Case 3 : pettorale = tmp_tab_nomi.Rows(0)("bib3")
                                        Case 4 : pettorale = tmp_tab_nomi.Rows(0)("bib4")
                                        Case 5 : pettorale = tmp_tab_nomi.Rows(0)("bib5")
                                        Case 6 : pettorale = tmp_tab_nomi.Rows(0)("bib6")
                                    End Select
                                Else
                                    pettorale = 0
                                End If
                            End If

                            ' Each position's tab_ep_risultati row at batteria_cd is updated or
                            ' inserted. delay, rt1 and rt2 are reset to delay_vuota and rt_vuota,
                            ' disciplina comes from the selected results row i, and desgara comes
                            ' from the names row. These writes are not inside a Try, so an
                            ' exception here leaves the handler with the earlier positions already
                            ' written.
                            Dim parola_riconoscimento_tab_ep_risultati = "Select * FROM tab_ep_risultati WHERE n_campo=" & _indice_aggiuntivo_campo & " And batteria = " & batteria_cd & " AND posizione =" & pos

                            Dim tmp_tab_risultati = GetTable(parola_riconoscimento_tab_ep_risultati)
                            If tmp_tab_risultati.Rows.Count > 0 Then
                                Dim parametri_per_db_remoto_3 As New parametri_operate_db
                                parametri_per_db_remoto_3.query_operate = "UPDATE tab_ep_risultati Set piattelli='" & testo_sql(appo_piattelli) & "', macchine='" & testo_sql(appo_macchine) & "', pettorale=" & pettorale & ", disciplina=" & dt_risultati_remoto.Rows(i)("disciplina") & ", desgara='" & testo_sql(dt_nomi_remoto.Rows(r)("desgara")) & "', gara=" & 0 & ", flag=" & 1 & ", delay='" & delay_vuota & "', rt1='" & rt_vuota & "', rt2='" & rt_vuota & "' WHERE n_campo=" & _indice_aggiuntivo_campo & " AND batteria=" & batteria_cd & " AND posizione =" & pos
                                operate_db_multi(parametri_per_db_remoto_3)
                            Else
                                Dim parametri_per_db_remoto_3_a As New parametri_operate_db
                                ' The INSERT also fills cod_class_SQ with an empty string and
                                ' squadra_F with 9999, as the names insert does.
                                parametri_per_db_remoto_3_a.query_operate = "INSERT INTO tab_ep_risultati (n_campo, batteria, pettorale, posizione, piattelli, macchine, delay, rt1, rt2, disciplina, flag, desgara, gara, cod_class_SQ, squadra_F) values (" & _indice_aggiuntivo_campo & ", " & batteria_cd & ", " & pettorale & ", " & pos & ", '" & testo_sql(appo_piattelli) & "', '" & testo_sql(appo_macchine) & "', '" & delay_vuota & "', '" & rt_vuota & "', '" & rt_vuota & "', " & dt_risultati_remoto.Rows(i)("disciplina") & ", " & 1 & ", '" & testo_sql(dt_nomi_remoto.Rows(r)("desgara")) & "', " & 0 & ",'" & "" & "'," & 9999 & ")"
                                operate_db_multi(parametri_per_db_remoto_3_a)

                            End If

                        Next

                        ' The local tables are reloaded only after all six positions are written,
                        ' so the TMC2 grid shows the stored result.
                        creo_locale_da_tab_ep_nomi()
                        C_Maschera_Campo_TMC2.aggiorna_tutto_griglia()

                        ' Ledger rows name their source in the device column as "Rng: " followed
                        ' by the field number, so field 3 gives "Rng: 3".
                        Dim appo_desgara As String = "Rng: " & _indice_aggiuntivo_campo
                        Dim pettorale_da_appo As Integer = 0
                        ' Ledger entries are considered for each of the six positions separately
                        ' from the database writes above, and only for a bib above 0.
                        For post = 1 To 6
                            Select Case post
                                Case 1
                                    pettorale_da_appo = dt_nomi_remoto.Rows(r)("bib1")
                                Case 2
                                    pettorale_da_appo = dt_nomi_remoto.Rows(r)("bib2")
                                Case 3
                                    pettorale_da_appo = dt_nomi_remoto.Rows(r)("bib3")
                                Case 4
                                    pettorale_da_appo = dt_nomi_remoto.Rows(r)("bib4")
                                Case 5
                                    pettorale_da_appo = dt_nomi_remoto.Rows(r)("bib5")
                                Case 6
                                    pettorale_da_appo = dt_nomi_remoto.Rows(r)("bib6")
                            End Select

                            If pettorale_da_appo > 0 Then
                                ' Only licence types 10 to 24 touch the chip ledger; any other
                                ' type skips it.
                                If LicenceType >= 10 And LicenceType < 25 Then
                                    ' Fetches this bib's ledger rows with codice_operazione 2,
                                    ' newest first. The insert below writes that same code, so an
                                    ' entry made by an earlier run is found here. The bib is an
                                    ' Integer and is concatenated as a number.
                                    Dim appo_tab_rep_atleti_chip As DataTable = apri_tab_chip("SELECT * FROM db_chip.chip_tab_report WHERE codice_operazione=2 AND codice=" & pettorale_da_appo & " ORDER BY data desc")
                                    Dim scrivi_in_db_chip As Integer = 0
                                    If appo_tab_rep_atleti_chip.Rows.Count > 0 Then
                                        For appo_uno = 0 To appo_tab_rep_atleti_chip.Rows.Count - 1
                                            ' The dash-separated format gives zero-padded parts,
                                            ' two digits each from month to second, so each part
                                            ' can be compared with a two-character slice of
                                            ' orario.
                                            Dim firstTime2 As String = "yyyy-MM-dd-HH-mm-ss"
                                            Dim firstOut2 As String = Convert.ToDateTime(appo_tab_rep_atleti_chip.Rows(appo_uno)("data")).ToString(firstTime2)
                                            Dim words1() As String
                                            words1 = Split(firstOut2, "-", -1)
                                            ' Matches a ledger entry to this squad when its
                                            ' timestamp equals this position's orario read as
                                            ' yyMMddHHmmss. 2018-02-10 12:30:25 splits into
                                            ' "2018","02","10","12","30","25" and matches orario
                                            ' "180210123025". Any match blocks the insert below,
                                            ' so running this twice does not book the same charge
                                            ' twice.
                                            If Mid(words1(0), 3, 2) = Mid(dt_nomi_remoto.Rows(r)("orario" & post), 1, 2) And words1(1) = Mid(dt_nomi_remoto.Rows(r)("orario" & post), 3, 2) And words1(2) = Mid(dt_nomi_remoto.Rows(r)("orario" & post), 5, 2) And words1(3) = Mid(dt_nomi_remoto.Rows(r)("orario" & post), 7, 2) And words1(4) = Mid(dt_nomi_remoto.Rows(r)("orario" & post), 9, 2) And words1(5) = Mid(dt_nomi_remoto.Rows(r)("orario" & post), 11, 2) Then scrivi_in_db_chip = 1
                                            ' The first matching entry is enough, so scanning
                                            ' stops there.
                                            If scrivi_in_db_chip = 1 Then Exit For
                                        Next
                                    End If
                                        ' Reached for every bib above zero; a bib with no
                                        ' earlier operation-2 row is booked here too.
                                        If scrivi_in_db_chip = 0 Then
                                            ' naz_spesoN must hold two parts split by "/". The
                                            ' first is the amount, booked negated; the second is
                                            ' the balance. "5.00/20.00" gives importo from -5 and
                                            ' saldo from 20. Without a "/", Vetto_appo(1) is out
                                            ' of range.
                                            Dim Vetto_appo As String() = Split(dt_nomi_remoto.Rows(r)("naz_speso" & post), "/")
                                            ' The same importo text is written below into both
                                            ' importo and importo_cassa.
                                            Dim importo As String = CsvUtil.conv_double_stringa_2dec(-Vetto_appo(0))
                                            Dim saldo As String = CsvUtil.conv_double_stringa_2dec(Vetto_appo(1))
                                            ' Each orario carries a two-digit year, so "20" is
                                            ' prefixed for str_to_date: "180210123025" becomes
                                            ' "20180210123025", read as 2018-02-10 12:30:25.
                                            Dim data_completa As String = "20" & dt_nomi_remoto.Rows(r)("orario" & post)
                                            ' Writes one operation-2 ledger row. It uses the bib
                                            ' as codice and the orario time parsed by str_to_date
                                            ' with the %Y%m%d%H%i%s pattern. saldo and importo go
                                            ' in as quoted text, with device set to appo_desgara,
                                            ' premio and bonus to '0', and disciplina taken from
                                            ' the selected results row i.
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
                                            codice_operazione) VALUES (" + pettorale_da_appo.ToString + ",
                                            str_to_date('" & testo_sql(data_completa) & "', '%Y%m%d%H%i%s'),
                                            '" & saldo & "',
                                            '" & appo_desgara & "',
                                            '" & importo & "',
                                            '" & importo & "',
                                            '" & 0 & "',
                                            '" & 0 & "',
                                            " + dt_risultati_remoto.Rows(i)("disciplina").ToString + ",
                                            " & 2 & ")")
                                        End If
                                End If
                            End If
                        Next
                        ' Only the first matching names row found from the end is used.
                        Exit For
                    End If

                Next
                ' Leaves after the first matching results row, even when no names row matched it.
                Exit For
            End If
        Next

    End Sub

    ''' <summary>
    ''' Refreshes the PC clock text, then sends command 12; Invio_comm_generico shows the answer in
    ''' Label2, or "?" when none comes.
    ''' </summary>
    Private Sub Button3_Click(sender As Object, e As EventArgs) Handles Button3.Click
        Dim cmd As Byte
        Label1.Text = aggiorno_ora_PC()

        cmd = 12
        Invio_comm_generico(cmd)
    End Sub
    '
    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        ' Sends command 19 with the PC's current date and time in a 10-byte frame: 19, the field's
        ' two digits, the two-digit year, month, day, hour, minute, second and 255. Label1 is
        ' refreshed first, so the PC time shown is close to the one sent.
        Label1.Text = aggiorno_ora_PC()
        abi_disabilito_tutto(0)

        ProgressBar1.Visible = False
        Label5.Visible = False
        appo_num = 0
        appo_num1 = 0
        If _indice_aggiuntivo_campo = 0 Then
            MsgBox(stringhe.Generic_Seleziona)
        Else
            If _indice_aggiuntivo_campo > 12 Then
                MsgBox(stringhe.Generic_Seleziona)
            Else
                Dim stringa_a As String
                If _indice_aggiuntivo_campo < 10 Then
                    stringa_a = "0" & _indice_aggiuntivo_campo.ToString
                Else
                    stringa_a = "1" & (_indice_aggiuntivo_campo - 10).ToString
                End If
                appo_num1 = Val(stringa_a)

                Dim stringa_b(9) As Byte
                stringa_b(0) = 19

                stringa_b(1) = Mid(stringa_a, 1, 1)
                stringa_b(2) = Mid(stringa_a, 2, 1)
                Dim clock As Date

                ' Now is read once so every byte comes from the same instant; reading it
                ' separately for each part could mix values across a second or minute boundary.
                clock = Now()

                Dim appo_anno = clock.Year
                If Len(appo_anno) = 4 Then
                    appo_anno = Mid(appo_anno, 3, 2)
                End If

                Dim appo_mese = clock.Month
                Dim appo_giorno = clock.Day
                Dim appo_ora = clock.Hour
                Dim appo_minuto = clock.Minute
                Dim appo_secondo = clock.Second

                stringa_b(3) = appo_anno
                stringa_b(4) = appo_mese
                stringa_b(5) = appo_giorno
                stringa_b(6) = appo_ora
                stringa_b(7) = appo_minuto
                stringa_b(8) = appo_secondo
                stringa_b(9) = 255
                invia_tmc(stringa_b)
                'start ProgressBar
                ProgressBar1.Maximum = 30
                ' The bar runs from 1 to 30 in steps of one, one step per 100 ms tick of the wait
                ' below, so it fills in about 3 s.
                ProgressBar1.Minimum = 1
                ProgressBar1.Value = 1
                ProgressBar1.Step = 1
                ProgressBar1.Visible = True

                Dim contatore_secondi = 0
                ' Waits up to 30 ticks of 100 ms. Flag 1 means the reply arrived: elapsed seconds
                ' are shown as ticks / 10, so 7 ticks give 0.7 sec, and the counter is set to 1000
                ' to end the loop and mark success. When invia_tmc sends the frame it clears the
                ' flag just before, so an earlier 1 is not taken for this reply.
                While contatore_secondi < 30
                    System.Threading.Thread.Sleep(100)
                    Application.DoEvents()
                    contatore_secondi = contatore_secondi + 1
                    ProgressBar1.PerformStep()
                    If flag_scambio_concentratore = 1 Then
                        Label5.Visible = True
                        If _wifi_si_no = 0 Then
                            Label5.Text = "MSG-OK " & contatore_secondi / 10 & " sec."
                        Else
                            Label5.Text = "WiFi-OK " & contatore_secondi / 10 & " sec."
                        End If
                        contatore_secondi = 1000
                    End If

                End While

                ProgressBar1.Visible = False

                ' A count from 30 to 999 means the wait ran out; 1000 marks a reply, so no failure
                ' text overwrites the success text.
                If contatore_secondi >= 30 And contatore_secondi < 1000 Then
                    Label5.Visible = True
                    If _wifi_si_no = 0 Then
                        Label5.Text = "MSG-NO OK"
                    Else
                        Label5.Text = "WiFi-NO OK"
                    End If

                End If
                ' flag_oncomm is reset and the epmenu timer enabled at the end of each exchange.
                flag_oncomm = 0
                epmenu.Timer1.Enabled = True
                abi_disabilito_tutto(1)
            End If
        End If
    End Sub

    Private Sub Button1_Click_1(sender As Object, e As EventArgs) Handles Button1.Click
        ' The answer is read from the shared appo_num after the dialog closes: 1 stops here, and
        ' any other value sends command 22. Me.Refresh repaints the form before the exchange
        ' starts.
        Dim appo_msg As New U_MsgBox_sino("", 3, stringhe.F_Setup_msg1, stringhe.epmenu_msgprocedere, stringhe.DC_Squadre_msg5, stringhe.DC_Squadre_msg4)
        appo_msg.ShowDialog()
        Me.Refresh()
        If appo_num = 1 Then Exit Sub
        Dim appo_cmd As Byte
        appo_cmd = 22
        Invio_comm_generico(appo_cmd)
    End Sub

    ''' <summary>
    ''' Sends a 4-byte frame: the command, the field's two digits and a final byte of 4, or 255 for
    ''' command 14. It then waits up to 3 s for flag 1, as Button2 does. The callers send 12, 14 and
    ''' 22; a reply to 12 goes into Label2 and a reply to 14 into Label6, both taken from the shared
    ''' appo_appo once the flag has turned 1.
    ''' </summary>
    Private Sub Invio_comm_generico(comando As Byte)
        abi_disabilito_tutto(0)

        Label5.Visible = False
        ' appo_num is also read after the confirmation dialog in Button1_Click_1.
        appo_num = 0
        appo_num1 = 0
        If _indice_aggiuntivo_campo = 0 Then
            MsgBox(stringhe.Generic_Seleziona)
        Else
            If _indice_aggiuntivo_campo > 12 Then
                MsgBox(stringhe.Generic_Seleziona)
            Else
                Dim stringa_a As String
                If _indice_aggiuntivo_campo < 10 Then
                    stringa_a = "0" & _indice_aggiuntivo_campo.ToString
                Else
                    stringa_a = "1" & (_indice_aggiuntivo_campo - 10).ToString
                End If
                appo_num1 = Val(stringa_a)

                Dim stringa_b(3) As Byte
                stringa_b(0) = comando
                stringa_b(1) = Mid(stringa_a, 1, 1)
                stringa_b(2) = Mid(stringa_a, 2, 1)
                stringa_b(3) = 4
                If comando = 14 Then stringa_b(3) = 255
                invia_tmc(stringa_b)
                'start ProgressBar
                ProgressBar1.Maximum = 30
                ProgressBar1.Minimum = 1
                ProgressBar1.Value = 1
                ProgressBar1.Step = 1
                ProgressBar1.Visible = True

                Dim contatore_secondi = 0
                While contatore_secondi < 30
                    System.Threading.Thread.Sleep(100)
                    Application.DoEvents()
                    contatore_secondi = contatore_secondi + 1
                    ProgressBar1.PerformStep()
                    If flag_scambio_concentratore = 1 Then
                        Label5.Visible = True
                        If _wifi_si_no = 0 Then
                            Label5.Text = "MSG-OK " & contatore_secondi / 10 & " sec."
                        Else
                            Label5.Text = "WiFi-OK " & contatore_secondi / 10 & " sec."
                        End If
                        contatore_secondi = 1000
                        If comando = 12 Then Label2.Text = appo_appo
                        If comando = 14 Then Label6.Text = appo_appo
                    End If

                End While

                ProgressBar1.Visible = False

                If contatore_secondi >= 30 And contatore_secondi < 1000 Then
                    Label5.Visible = True
                    If _wifi_si_no = 0 Then
                        Label5.Text = "MSG-NO OK"
                    Else
                        Label5.Text = "WiFi-NO OK"
                    End If
                    ' On timeout only command 12 marks its label; for 14, Label6 keeps the
                    ' placeholder that Button4 set before sending.
                    If comando = 12 Then Label2.Text = "?"
                End If
                flag_oncomm = 0
                epmenu.Timer1.Enabled = True
                abi_disabilito_tutto(1)
            End If
        End If

    End Sub

    ''' <summary>
    ''' 0 disables every command control and clears Label2; any other value enables them again. The
    ''' controls stay disabled during a wait so that a click let through by DoEvents cannot start a
    ''' second exchange.
    ''' </summary>
    Private Sub abi_disabilito_tutto(abi1_disa0 As Integer)
        If abi1_disa0 = 0 Then
            Button2.Enabled = False
            Button3.Enabled = False
            Button1.Enabled = False
            Button4.Enabled = False
            Button5.Enabled = False
            ComboBox1.Enabled = False
            Label2.Text = ""
            Label9.Enabled = False
            Label10.Enabled = False
            Button8.Enabled = False
            Button9.Enabled = False
        Else
            Button2.Enabled = True
            Button3.Enabled = True
            Button1.Enabled = True
            Button4.Enabled = True
            Button5.Enabled = True
            ComboBox1.Enabled = True
            Label9.Enabled = True
            Label10.Enabled = True
            Button8.Enabled = True
            Button9.Enabled = True
        End If
    End Sub

    ''' <summary>
    ''' Sends only over the mesh (vg_config_campi = 11): first a single byte 2, then the frame
    ''' itself if the answer flag comes back as 1, cleared again so that the caller waits for the
    ''' frame's own ACK. For any other configuration nothing is sent, and the caller's wait runs out.
    ''' </summary>
    Private Sub invia_tmc(ByVal cmd() As Byte)

        If vg_config_campi = 11 Then

            flag_scambio_concentratore = 0
            Dim az(0) As Byte
            az(0) = 2
            RMCmesh.sendMesh(az)
            Beep()
            Dim appox_cont As Integer = 0
            While flag_scambio_concentratore <= 0
                System.Threading.Thread.Sleep(10)
                Application.DoEvents()
                appox_cont = appox_cont + 1
                ' 400 waits of 10 ms give the handshake about 4 s before it counts as no response.
                If appox_cont > 400 Then flag_scambio_concentratore = 99
            End While

            Select Case flag_scambio_concentratore

                Case 99 : epmenu.SetText(stringhe.Com_noresponse & " STX") : epmenu.Setlog(stringhe.Com_noresponse & " STX")

                Case 1 : flag_scambio_concentratore = 0 : RMCmesh.sendMesh(cmd)

                ' Other answers are logged with a WIFI suffix, unlike the inline handshake in
                ' Button8, which logs the plain error text.
                Case Else : epmenu.SetText(stringhe.Com_errore & " WIFI") : epmenu.Setlog(stringhe.Com_errore & " WIFI")

            End Select


        End If
    End Sub

    ''' <summary>
    ''' Sends command 28 with byte 3 set to 0 in a 5-byte frame ending in 255; the wait and the
    ''' status texts are the same as in Button2.
    ''' </summary>
    Private Sub Label9_Click(sender As Object, e As EventArgs) Handles Label9.Click
        abi_disabilito_tutto(0)
        ProgressBar1.Visible = False
        Label5.Visible = False
        appo_num = 0
        appo_num1 = 0
        If _indice_aggiuntivo_campo = 0 Then
            MsgBox(stringhe.Generic_Seleziona)
        Else
            If _indice_aggiuntivo_campo > 12 Then
                MsgBox(stringhe.Generic_Seleziona)
            Else
                Dim stringa_a As String
                If _indice_aggiuntivo_campo < 10 Then
                    stringa_a = "0" & _indice_aggiuntivo_campo.ToString
                Else
                    stringa_a = "1" & (_indice_aggiuntivo_campo - 10).ToString
                End If
                appo_num1 = Val(stringa_a)

                Dim stringa_b(4) As Byte
                stringa_b(0) = 28

                stringa_b(1) = Mid(stringa_a, 1, 1)
                stringa_b(2) = Mid(stringa_a, 2, 1)
                stringa_b(3) = 0
                stringa_b(4) = 255
                invia_tmc(stringa_b)
                'start ProgressBar
                ProgressBar1.Maximum = 30
                ProgressBar1.Minimum = 1
                ProgressBar1.Value = 1
                ProgressBar1.Step = 1
                ProgressBar1.Visible = True

                Dim contatore_secondi = 0
                While contatore_secondi < 30
                    System.Threading.Thread.Sleep(100)
                    Application.DoEvents()
                    contatore_secondi = contatore_secondi + 1
                    ProgressBar1.PerformStep()
                    If flag_scambio_concentratore = 1 Then
                        Label5.Visible = True
                        If _wifi_si_no = 0 Then
                            Label5.Text = "MSG-OK " & contatore_secondi / 10 & " sec."
                        Else
                            Label5.Text = "WiFi-OK " & contatore_secondi / 10 & " sec."
                        End If
                        contatore_secondi = 1000
                    End If
                End While

                ProgressBar1.Visible = False

                If contatore_secondi >= 30 And contatore_secondi < 1000 Then
                    Label5.Visible = True
                    If _wifi_si_no = 0 Then
                        Label5.Text = "MSG-NO OK"
                    Else
                        Label5.Text = "WiFi-NO OK"
                    End If
                End If
                flag_oncomm = 0
                epmenu.Timer1.Enabled = True
                abi_disabilito_tutto(1)
            End If
        End If

    End Sub

    ''' <summary>
    ''' Same exchange as Label9_Click, with byte 3 set to 1.
    ''' </summary>
    Private Sub Label10_Click(sender As Object, e As EventArgs) Handles Label10.Click
        abi_disabilito_tutto(0)
        ProgressBar1.Visible = False
        Label5.Visible = False
        appo_num = 0
        appo_num1 = 0
        If _indice_aggiuntivo_campo = 0 Then
            MsgBox(stringhe.Generic_Seleziona)
        Else
            If _indice_aggiuntivo_campo > 12 Then
                MsgBox(stringhe.Generic_Seleziona)
            Else
                Dim stringa_a As String
                If _indice_aggiuntivo_campo < 10 Then
                    stringa_a = "0" & _indice_aggiuntivo_campo.ToString
                Else
                    stringa_a = "1" & (_indice_aggiuntivo_campo - 10).ToString
                End If
                appo_num1 = Val(stringa_a)

                Dim stringa_b(4) As Byte
                stringa_b(0) = 28
                stringa_b(1) = Mid(stringa_a, 1, 1)
                stringa_b(2) = Mid(stringa_a, 2, 1)
                stringa_b(3) = 1
                stringa_b(4) = 255
                invia_tmc(stringa_b)

                'start ProgressBar
                ProgressBar1.Maximum = 30
                ProgressBar1.Minimum = 1
                ProgressBar1.Value = 1
                ProgressBar1.Step = 1
                ProgressBar1.Visible = True

                Dim contatore_secondi = 0
                While contatore_secondi < 30
                    System.Threading.Thread.Sleep(100)
                    Application.DoEvents()
                    contatore_secondi = contatore_secondi + 1
                    ProgressBar1.PerformStep()
                    If flag_scambio_concentratore = 1 Then
                        Label5.Visible = True
                        If _wifi_si_no = 0 Then
                            Label5.Text = "MSG-OK " & contatore_secondi / 10 & " sec."
                        Else
                            Label5.Text = "WiFi-OK " & contatore_secondi / 10 & " sec."
                        End If
                        contatore_secondi = 1000
                    End If

                End While

                ProgressBar1.Visible = False

                If contatore_secondi >= 30 And contatore_secondi < 1000 Then
                    Label5.Visible = True
                    If _wifi_si_no = 0 Then
                        Label5.Text = "MSG-NO OK"
                    Else
                        Label5.Text = "WiFi-NO OK"
                    End If
                End If
                flag_oncomm = 0
                epmenu.Timer1.Enabled = True
                abi_disabilito_tutto(1)
            End If
        End If
    End Sub

    ''' <summary>
    ''' Puts the placeholder back before asking, so a timeout leaves "? " and the currency text
    ''' rather than an old value.
    ''' </summary>
    Private Sub Button4_Click(sender As Object, e As EventArgs) Handles Button4.Click
        Dim cmd As Byte
        Label6.Text = "? " & vg_valuta

        cmd = 14
        Invio_comm_generico(cmd)
    End Sub

    ''' <summary>
    ''' Sends command 32 in a 6-byte frame: the field's two digits, a byte from the field's
    ''' configuration, the ComboBox1 index and 255. Label5 is not hidden first, so the previous
    ''' status stays visible until this exchange replaces it.
    ''' </summary>
    Private Sub Button5_Click(sender As Object, e As EventArgs) Handles Button5.Click
        abi_disabilito_tutto(0)
        ProgressBar1.Visible = False
        appo_num = 0
        appo_num1 = 0
        If _indice_aggiuntivo_campo = 0 Then
            MsgBox(stringhe.Generic_Seleziona)
        Else
            If _indice_aggiuntivo_campo > 12 Then
                MsgBox(stringhe.Generic_Seleziona)
            Else

                Dim stringa_a As String
                If _indice_aggiuntivo_campo < 10 Then
                    stringa_a = "0" & _indice_aggiuntivo_campo.ToString
                Else
                    stringa_a = "1" & (_indice_aggiuntivo_campo - 10).ToString
                End If
                appo_num1 = Val(stringa_a)

                Dim stringa_b(5) As Byte
                stringa_b(0) = 32

                stringa_b(1) = Mid(stringa_a, 1, 1)
                stringa_b(2) = Mid(stringa_a, 2, 1)

                ' Byte 3 takes the first character of this field's vg_campo value only when it is
                ' 1, 2, 3, 7, 8 or 9; any other character leaves it at 0, the array's default. The
                ' string "7" assigned to a Byte becomes the number 7.
                Select Case _indice_aggiuntivo_campo
                    Case 1
                        If Mid(vg_campo1, 1, 1) = 1 Then stringa_b(3) = "1"
                        If Mid(vg_campo1, 1, 1) = 2 Then stringa_b(3) = "2"
                        If Mid(vg_campo1, 1, 1) = 3 Then stringa_b(3) = "3"
                        If Mid(vg_campo1, 1, 1) = 7 Then stringa_b(3) = "7"
                        If Mid(vg_campo1, 1, 1) = 8 Then stringa_b(3) = "8"
                        If Mid(vg_campo1, 1, 1) = 9 Then stringa_b(3) = "9"

                    Case 2
                        If Mid(vg_campo2, 1, 1) = 1 Then stringa_b(3) = "1"
                        If Mid(vg_campo2, 1, 1) = 2 Then stringa_b(3) = "2"
                        If Mid(vg_campo2, 1, 1) = 3 Then stringa_b(3) = "3"
                        If Mid(vg_campo2, 1, 1) = 7 Then stringa_b(3) = "7"
                        If Mid(vg_campo2, 1, 1) = 8 Then stringa_b(3) = "8"
                        If Mid(vg_campo2, 1, 1) = 9 Then stringa_b(3) = "9"
                    Case 3
                        If Mid(vg_campo3, 1, 1) = 1 Then stringa_b(3) = "1"
                        If Mid(vg_campo3, 1, 1) = 2 Then stringa_b(3) = "2"
                        If Mid(vg_campo3, 1, 1) = 3 Then stringa_b(3) = "3"
                        If Mid(vg_campo3, 1, 1) = 7 Then stringa_b(3) = "7"
                        If Mid(vg_campo3, 1, 1) = 8 Then stringa_b(3) = "8"
                        If Mid(vg_campo3, 1, 1) = 9 Then stringa_b(3) = "9"
                    Case 4
                        If Mid(vg_campo4, 1, 1) = 1 Then stringa_b(3) = "1"
                        If Mid(vg_campo4, 1, 1) = 2 Then stringa_b(3) = "2"
                        If Mid(vg_campo4, 1, 1) = 3 Then stringa_b(3) = "3"
                        If Mid(vg_campo4, 1, 1) = 7 Then stringa_b(3) = "7"
                        If Mid(vg_campo4, 1, 1) = 8 Then stringa_b(3) = "8"
                        If Mid(vg_campo4, 1, 1) = 9 Then stringa_b(3) = "9"
                    Case 5
                        If Mid(vg_campo5, 1, 1) = 1 Then stringa_b(3) = "1"
                        If Mid(vg_campo5, 1, 1) = 2 Then stringa_b(3) = "2"
                        If Mid(vg_campo5, 1, 1) = 3 Then stringa_b(3) = "3"
                        If Mid(vg_campo5, 1, 1) = 7 Then stringa_b(3) = "7"
                        If Mid(vg_campo5, 1, 1) = 8 Then stringa_b(3) = "8"
                        If Mid(vg_campo5, 1, 1) = 9 Then stringa_b(3) = "9"
                    Case 6
                        If Mid(vg_campo6, 1, 1) = 1 Then stringa_b(3) = "1"
                        If Mid(vg_campo6, 1, 1) = 2 Then stringa_b(3) = "2"
                        If Mid(vg_campo6, 1, 1) = 3 Then stringa_b(3) = "3"
                        If Mid(vg_campo6, 1, 1) = 7 Then stringa_b(3) = "7"
                        If Mid(vg_campo6, 1, 1) = 8 Then stringa_b(3) = "8"
                        If Mid(vg_campo6, 1, 1) = 9 Then stringa_b(3) = "9"
                    Case 7
                        If Mid(vg_campo7, 1, 1) = 1 Then stringa_b(3) = "1"
                        If Mid(vg_campo7, 1, 1) = 2 Then stringa_b(3) = "2"
                        If Mid(vg_campo7, 1, 1) = 3 Then stringa_b(3) = "3"
                        If Mid(vg_campo7, 1, 1) = 7 Then stringa_b(3) = "7"
                        If Mid(vg_campo7, 1, 1) = 8 Then stringa_b(3) = "8"
                        If Mid(vg_campo7, 1, 1) = 9 Then stringa_b(3) = "9"
                    Case 8
                        If Mid(vg_campo8, 1, 1) = 1 Then stringa_b(3) = "1"
                        If Mid(vg_campo8, 1, 1) = 2 Then stringa_b(3) = "2"
                        If Mid(vg_campo8, 1, 1) = 3 Then stringa_b(3) = "3"
                        If Mid(vg_campo8, 1, 1) = 7 Then stringa_b(3) = "7"
                        If Mid(vg_campo8, 1, 1) = 8 Then stringa_b(3) = "8"
                        If Mid(vg_campo8, 1, 1) = 9 Then stringa_b(3) = "9"
                    Case 9
                        If Mid(vg_campo9, 1, 1) = 1 Then stringa_b(3) = "1"
                        If Mid(vg_campo9, 1, 1) = 2 Then stringa_b(3) = "2"
                        If Mid(vg_campo9, 1, 1) = 3 Then stringa_b(3) = "3"
                        If Mid(vg_campo9, 1, 1) = 7 Then stringa_b(3) = "7"
                        If Mid(vg_campo9, 1, 1) = 8 Then stringa_b(3) = "8"
                        If Mid(vg_campo9, 1, 1) = 9 Then stringa_b(3) = "9"
                    Case 10
                        If Mid(vg_campo10, 1, 1) = 1 Then stringa_b(3) = "1"
                        If Mid(vg_campo10, 1, 1) = 2 Then stringa_b(3) = "2"
                        If Mid(vg_campo10, 1, 1) = 3 Then stringa_b(3) = "3"
                        If Mid(vg_campo10, 1, 1) = 7 Then stringa_b(3) = "7"
                        If Mid(vg_campo10, 1, 1) = 8 Then stringa_b(3) = "8"
                        If Mid(vg_campo10, 1, 1) = 9 Then stringa_b(3) = "9"
                    Case 11
                        If Mid(vg_campo11, 1, 1) = 1 Then stringa_b(3) = "1"
                        If Mid(vg_campo11, 1, 1) = 2 Then stringa_b(3) = "2"
                        If Mid(vg_campo11, 1, 1) = 3 Then stringa_b(3) = "3"
                        If Mid(vg_campo11, 1, 1) = 7 Then stringa_b(3) = "7"
                        If Mid(vg_campo11, 1, 1) = 8 Then stringa_b(3) = "8"
                        If Mid(vg_campo11, 1, 1) = 9 Then stringa_b(3) = "9"
                    Case 12
                        If Mid(vg_campo12, 1, 1) = 1 Then stringa_b(3) = "1"
                        If Mid(vg_campo12, 1, 1) = 2 Then stringa_b(3) = "2"
                        If Mid(vg_campo12, 1, 1) = 3 Then stringa_b(3) = "3"
                        If Mid(vg_campo12, 1, 1) = 7 Then stringa_b(3) = "7"
                        If Mid(vg_campo12, 1, 1) = 8 Then stringa_b(3) = "8"
                        If Mid(vg_campo12, 1, 1) = 9 Then stringa_b(3) = "9"
                End Select

                ' Indices 0 to 3 go out unchanged; no selection (-1) sends 0.
                Select Case ComboBox1.SelectedIndex
                    Case 0 : stringa_b(4) = 0
                    Case 1 : stringa_b(4) = 1
                    Case 2 : stringa_b(4) = 2
                    Case 3 : stringa_b(4) = 3
                    Case Else : stringa_b(4) = 0
                End Select
                stringa_b(5) = 255
                invia_tmc(stringa_b)

                'start ProgressBar
                ProgressBar1.Maximum = 30
                ProgressBar1.Minimum = 1
                ProgressBar1.Value = 1
                ProgressBar1.Step = 1
                ProgressBar1.Visible = True

                Dim contatore_secondi = 0
                While contatore_secondi < 30
                    System.Threading.Thread.Sleep(100)
                    Application.DoEvents()
                    contatore_secondi = contatore_secondi + 1
                    ProgressBar1.PerformStep()
                    If flag_scambio_concentratore = 1 Then
                        Label5.Visible = True
                        ' This exchange always reports the CONFIG texts, whatever the value of
                        ' _wifi_si_no.
                        Label5.Text = "CONFIG-OK " & contatore_secondi / 10 & " sec."
                        contatore_secondi = 1000
                    End If

                End While

                ProgressBar1.Visible = False

                If contatore_secondi >= 30 And contatore_secondi < 1000 Then
                    Label5.Visible = True
                    Label5.Text = "CONFIG-NO OK"
                End If
                flag_oncomm = 0
                epmenu.Timer1.Enabled = True
                abi_disabilito_tutto(1)
            End If
        End If
    End Sub

    ''' <summary>
    ''' Opens the help file for the current language at the field topic; assigning the enum to a
    ''' String gives its numeric value, which HelpNavigator.TopicId needs. Without the file, the
    ''' button does nothing.
    ''' </summary>
    Private Sub Button6_Click(sender As Object, e As EventArgs) Handles Button6.Click
        If vg_lingua = 1 Then
            Dim Help_Str As String = "MultiPullHelp-ITA.chm"
            If IO.File.Exists(IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory & "\Help\", Help_Str)) Then
                Dim Help_Arg As String = TopicIds_ita.HelpTopicIds_ita.IDH_TOPIC_CAMPI_MEMO
                Help.ShowHelp(Me, IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory & "\Help\", Help_Str), HelpNavigator.TopicId, Help_Arg)
            End If
        Else
            Dim Help_Str As String = "MultiPullHelp-ENG.chm"
            If IO.File.Exists(IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory & "\Help\", Help_Str)) Then
                Dim Help_Arg As String = TopicIds_eng.HelpTopicIds_eng.IDH_TOPIC_MEMO
                Help.ShowHelp(Me, IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory & "\Help\", Help_Str), HelpNavigator.TopicId, Help_Arg)
            End If
        End If
    End Sub

    Private Sub F_T_wifi_AG2W_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        ' Turns the epmenu timer back on, undoing what Load switched off.
        epmenu.Timer1.Enabled = True
    End Sub
End Class
