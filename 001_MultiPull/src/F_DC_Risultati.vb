' Asks a data concentrator for the results of one field and squad, stores the decoded scores, and
' lists which squads of a field already have results. Button1_Click checks the two numbers and
' locks the controls. It then talks either over RMCmesh (configurations 1 and 11) or over one of
' the two serial ports given to the constructor, picked by field number. In the serial path the
' raw reply is hex-encoded, classified by length and framing, and passed to aggiorno_risultati.
' aggiorno_risultati writes six positions into tab_ep_risultati and, when a competition is linked,
' into ds_risultati and tab_risultati. agg_risultati and the arrow buttons rebuild the squad grid
' through ricerca_risultati_acquisiti, driven by n_campo.
Imports MySql.Data.MySqlClient

Public Class F_DC_Risultati
    ''' <summary>
    ''' Field whose squads the grid lists. It starts at 1, is stepped by Button7/Button8 within 1 to
    ''' 8, and is set to the typed field after each acquisition when vg_gestigare is 2.
    ''' </summary>
    Private n_campo As Integer = 1
    ''' <summary>
    ''' Ports of the serial concentrator path. Fields are split between them by vg_config_campi; see
    ''' the port choice in Button1_Click.
    ''' </summary>
    Private _serialportDC1 As IO.Ports.SerialPort
    Private _serialportDC2 As IO.Ports.SerialPort
    ''' <summary>
    ''' Keeps the caller's ports. This form reads and writes them directly and never opens them, so
    ''' the SerialPort calls here need them already open.
    ''' </summary>
    Public Sub New(ByVal SerialportDC1 As IO.Ports.SerialPort, ByVal SerialportDC21 As IO.Ports.SerialPort)

        InitializeComponent()
        _serialportDC1 = SerialportDC1
        _serialportDC2 = SerialportDC21
    End Sub
    Private Sub F_DC_Risultati_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.Icon = My.Resources.cerchi_new
        Button4.Image = Immagine_Pulsante_Help(CStr(Button4.Width), CStr(Button4.Height))
        ' Stops epmenu.Timer1 for as long as the form is open; FormClosing turns it back on, so
        ' the two must stay paired.
        epmenu.Timer1.Enabled = False
        Me.Text = "Data Concentrator - " & Resources.Master.Resources.stringhe.F_Setup_load44
        Label1.Text = "N. " & Resources.Master.Resources.stringhe.Generic_Campo & ":"
        Label2.Text = "N. " & Resources.Master.Resources.stringhe.Generic_Batteria & ":"
        Button1.Text = Resources.Master.Resources.stringhe.Generic_Invio
        GroupBox1.Text = Resources.Master.Resources.stringhe.DC_Risult_load1

        ' Tooltips appear only when vg_tools is 1; Button7 and Button8 share one text.
        If vg_tools = 1 Then
            ToolTip1.SetToolTip(C_Mask1, Resources.Master.Resources.stringhe.DC_Risult_load2)
            ToolTip1.SetToolTip(C_Mask2, Resources.Master.Resources.stringhe.DC_Risult_load3)
            ToolTip1.SetToolTip(Button1, Resources.Master.Resources.stringhe.DC_Risult_load4)
            ToolTip1.SetToolTip(GroupBox1, Resources.Master.Resources.stringhe.DC_Risult_load5)
            ToolTip1.SetToolTip(Button7, Resources.Master.Resources.stringhe.DC_Risult_load6)
            ToolTip1.SetToolTip(Button8, Resources.Master.Resources.stringhe.DC_Risult_load6)
        End If

        ' vg_lingua 1 picks the Italian help file and every other value the English one. F1 help
        ' is wired only if the file exists, so a missing file just leaves the form without help.
        Select Case vg_lingua
            Case 1
                If System.IO.File.Exists(IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory & "\Help\MultiPullHelp-ITA.chm")) Then
                    Me.HelpProvider1.HelpNamespace = System.IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory & "\Help\MultiPullHelp-ITA.chm")
                    Me.HelpProvider1.SetHelpNavigator(Me, HelpNavigator.TopicId)
                    Dim chiaveContextHelp As TopicIds_ita.HelpTopicIds_ita = TopicIds_ita.HelpTopicIds_ita.IDH_TOPIC_RISULTATI_3
                    Me.HelpProvider1.SetHelpKeyword(Me, chiaveContextHelp)
                End If
            Case Else
                If System.IO.File.Exists(IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory & "\Help\MultiPullHelp-ENG.chm")) Then
                    Me.HelpProvider1.HelpNamespace = System.IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory & "\Help\MultiPullHelp-ENG.chm")
                    Me.HelpProvider1.SetHelpNavigator(Me, HelpNavigator.TopicId)
                    Dim chiaveContextHelp As TopicIds_eng.HelpTopicIds_eng = TopicIds_eng.HelpTopicIds_eng.IDH_TOPIC_RESULTS_3
                    Me.HelpProvider1.SetHelpKeyword(Me, chiaveContextHelp)
                End If
        End Select

        ' With vg_gestigare 2 the form grows to show the acquired-squads grid and fills it for
        ' n_campo; otherwise it stays short and the group is hidden.
        If vg_gestigare = 2 Then
            Me.ClientSize = New System.Drawing.Size(236, 482)
            GroupBox1.Visible = True
            DataGridView3.Columns.Clear()
            ' These column names are the same as the DataTable columns built in
            ' ricerca_risultati_acquisiti.
            crea_colonne(DataGridView3, 1, "batteria;acquisito_sino", Resources.Master.Resources.stringhe.Generic_Batteria & ";" & Resources.Master.Resources.stringhe.intest_ris, "50;80", 1)
            ricerca_risultati_acquisiti()
        Else
            Me.ClientSize = New System.Drawing.Size(236, 198)
            GroupBox1.Visible = False

        End If

    End Sub
    Private Sub Button1_Click(sender As System.Object, e As System.EventArgs) Handles Button1.Click
        ' While flag_analizza_atr is 1 the click is ignored outright, before any check.
        If flag_analizza_atr = 1 Then Exit Sub



        ' A zero, empty or non-numeric field or squad is rejected (Val gives 0 for text), and
        ' focus goes back to the field box.
        If Val(C_Mask1.MaskedTextBox1.Text) = 0 Or C_Mask1.MaskedTextBox1.Text = "" Or Val(C_Mask2.MaskedTextBox1.Text) = 0 Or C_Mask2.MaskedTextBox1.Text = "" Then
            MsgBox(Resources.Master.Resources.stringhe.DC_Risult_msg1, vbInformation, "Multi-Pull")
            If C_Mask1.MaskedTextBox1.CanSelect Then
                C_Mask1.MaskedTextBox1.Select()
                Exit Sub
            Else
                Exit Sub
            End If
        End If

        ' And binds tighter than Or, so this reads as three cases: configuration 0 allows fields
        ' 1-6, configuration 2 allows fields 1-8, and configurations 1, 3 and 11 allow fields
        ' 1-12.
        If (vg_config_campi = 0) And (Val(C_Mask1.MaskedTextBox1.Text) > 6) Or (vg_config_campi = 2) And (Val(C_Mask1.MaskedTextBox1.Text) > 8) Or ((vg_config_campi = 3) Or (vg_config_campi = 1) Or (vg_config_campi = 11)) And (Val(C_Mask1.MaskedTextBox1.Text) > 12) Then
            MsgBox(Resources.Master.Resources.stringhe.DC_Risult_msg2, vbInformation, "Multi-Pull")

            If C_Mask1.MaskedTextBox1.CanSelect Then
                C_Mask1.MaskedTextBox1.Select()
                Exit Sub
            Else
                Exit Sub
            End If

        End If

        ' Squads run from 1 to 42, the same 42 rows that ricerca_risultati_acquisiti builds.
        If Val(C_Mask2.MaskedTextBox1.Text) > 42 Then
            MsgBox(Resources.Master.Resources.stringhe.DC_Risult_msg3, vbInformation, "Multi-Pull")

            If C_Mask1.MaskedTextBox1.CanSelect Then
                C_Mask1.MaskedTextBox1.Select()
                Exit Sub
            Else
                Exit Sub
            End If

        End If

        Dim tipo_emiss As String = ""

        ' STX opens both paths: it is sent directly over the mesh, or handed to scambio_conc_new
        ' in the serial path.
        tipo_emiss = ChrW(2)
        ' Send and the field arrows stay disabled for the whole exchange, because the DoEvents
        ' calls below would otherwise let a second click start another request mid-exchange.
        disabilit_com()
        If vg_config_campi = 1 Or vg_config_campi = 11 Then
            ' The flag is cleared before sending, and the wait ends only when it turns positive.
            ' This method sets it only on timeout (99), so any other value must come from code
            ' that runs while DoEvents pumps messages.
            flag_scambio_concentratore = 0
            Dim io_control_receiveBytes() As Byte = {2}
            RMCmesh.sendMesh(io_control_receiveBytes)
            Beep()
            ' At most 401 polls of 10 ms, about 4 seconds, before giving up with code 99.
            Dim attesa_elab As Integer = 0
            Do Until flag_scambio_concentratore > 0
                Threading.Thread.Sleep(10)
                Application.DoEvents()
                attesa_elab = attesa_elab + 1
                If attesa_elab > 400 Then
                    flag_scambio_concentratore = 99
                End If
            Loop

            ' 1 means the STX was answered. 98 and 99 are reported as no response to STX, and any
            ' other code as a generic communication error.
            Select Case flag_scambio_concentratore
                Case 98, 99
                    epmenu.SetText(Resources.Master.Resources.stringhe.Com_noresponse & " STX")
                    epmenu.Setlog(Resources.Master.Resources.stringhe.Com_noresponse & " STX")
                Case 1
                    flag_scambio_concentratore = 0
                    Dim campo_a As String = ""
                    ' Val strips leading zeros, so '03' and '3' both give '3', which is padded
                    ' back to '03' below.
                    campo_a = Val(C_Mask1.MaskedTextBox1.Text)
                    Dim batteria_a As String = ""
                    batteria_a = Val(C_Mask2.MaskedTextBox1.Text)
                    If Len(batteria_a) < 2 Then
                        batteria_a = "0" & batteria_a
                    End If
                    If Len(campo_a) < 2 Then
                        campo_a = "0" & campo_a
                    End If
                    tipo_emiss = Space(6)
                    ' Request frame: 0x0B, field and squad padded to two digits, 0x04. Example:
                    ' field 3, squad 7 → 0x0B "0307" 0x04; field 11, squad 7 → 0x0B "1107" 0x04.
                    tipo_emiss = ChrW(11) & campo_a & batteria_a & ChrW(4)


                    Dim send_messageinit() As Byte = System.Text.Encoding.ASCII.GetBytes(tipo_emiss)
                    ' The request goes out only after STX was answered, encoded as ASCII.
                    RMCmesh.sendMesh(send_messageinit)

                    ' Same 4-second wait, now for the results reply.
                    attesa_elab = 0
                    Do Until flag_scambio_concentratore > 0
                        Threading.Thread.Sleep(10)
                        Application.DoEvents()
                        attesa_elab = attesa_elab + 1
                        If attesa_elab > 400 Then
                            flag_scambio_concentratore = 99
                        End If
                    Loop

                    ' 1 means results arrived; in this path the form only refreshes its list
                    ' through agg_risultati and does not call aggiorno_risultati. 2 is reported
                    ' with message 6, and everything else as no response to RESULTS.
                    Select Case flag_scambio_concentratore
                        Case 1
                            epmenu.SetText(Resources.Master.Resources.stringhe.DC_Risult_msg5 & Val(C_Mask1.MaskedTextBox1.Text) & "-" & Val(C_Mask2.MaskedTextBox1.Text))
                            epmenu.Setlog(Resources.Master.Resources.stringhe.DC_Risult_msg5 & Val(C_Mask1.MaskedTextBox1.Text) & "-" & Val(C_Mask2.MaskedTextBox1.Text))
                            agg_risultati()
                        Case 2
                            epmenu.SetText(Resources.Master.Resources.stringhe.DC_Risult_msg6)
                            epmenu.Setlog(Resources.Master.Resources.stringhe.DC_Risult_msg6)
                        Case Else
                            epmenu.SetText(Resources.Master.Resources.stringhe.Com_noresponse & " RESULTS")
                            epmenu.Setlog(Resources.Master.Resources.stringhe.Com_noresponse & " RESULTS")
                    End Select
                Case Else
                    epmenu.SetText(Resources.Master.Resources.stringhe.Com_errore)
                    epmenu.Setlog(Resources.Master.Resources.stringhe.Com_errore)
            End Select

            ' Controls come back whatever the outcome; flag_oncomm is not touched in this path.
            abilit_com()
        Else ' vecchio concentratore
            Dim parametri_scambio_conc As New parametri_scambio_conc_new
            ' The serial handshake starts with STX on the port chosen just below.
            parametri_scambio_conc.msg_da_spedire = tipo_emiss

            ' Port choice, with And binding before Or. Configuration 0 always uses port 1.
            ' Configuration 2 sends fields 1-4 to port 1 and 5-8 to port 2. Configuration 3 sends
            ' fields 1-6 to port 1 and 7-12 to port 2. Any other value goes to port 2. The same
            ' test is repeated before every write and read, so the reply is taken from the port
            ' that was asked.
            If vg_config_campi = 0 Or vg_config_campi = 2 And C_Mask1.MaskedTextBox1.Text < 5 Or vg_config_campi = 3 And C_Mask1.MaskedTextBox1.Text < 7 Then
                parametri_scambio_conc.n_seriale_1_o_2 = 1
            Else
                parametri_scambio_conc.n_seriale_1_o_2 = 2
            End If
            Dim tipo_seriale As New seriali
            tipo_seriale.seriale1 = _serialportDC1
            tipo_seriale.seriale2 = _serialportDC2

            scambio_conc_new(parametri_scambio_conc, tipo_seriale)

            ' Only code 1 from scambio_conc_new lets the request go ahead; anything else ends in
            ' message 7.
            If flag_scambio_concentratore = 1 Then
                Dim campo_a As String = ""
                campo_a = Val(C_Mask1.MaskedTextBox1.Text)
                ' Fields on port 2 are renumbered from 1 for that port: configuration 2 field 6 is
                ' sent as 2, and configuration 3 field 9 as 3. The database writes still use the
                ' typed field number.
                If vg_config_campi = 2 And campo_a > 4 Then
                    campo_a = campo_a - 4
                End If
                If vg_config_campi = 3 And campo_a > 6 Then
                    campo_a = campo_a - 6
                End If
                Dim batteria_a As String = ""
                batteria_a = Val(C_Mask2.MaskedTextBox1.Text)
                ' Squad 7 becomes '07'; two-digit squads are left as they are.
                If Len(batteria_a) < 2 Then
                    batteria_a = "0" & batteria_a
                End If
                tipo_emiss = Space(6)
                ' After renumbering the field is a single digit, so a fixed '0' pads it.
                ' Configuration 3, field 9, squad 14 gives 0x0B '0314' 0x04.
                tipo_emiss = ChrW(11) & "0" & campo_a & batteria_a & ChrW(4)

                If vg_config_campi = 0 Or vg_config_campi = 2 And C_Mask1.MaskedTextBox1.Text < 5 Or vg_config_campi = 3 And C_Mask1.MaskedTextBox1.Text < 7 Then
                    _serialportDC1.Write(tipo_emiss)
                Else
                    _serialportDC2.Write(tipo_emiss)
                End If

                ' Fixed 1.6 s pause before polling, giving the reply time to start arriving.
                Threading.Thread.Sleep(1600)

                Dim chiave_lettura As Integer = 0
                Dim comm1a As Integer = 0
                Dim attesa_elab As Integer = 0
                Dim flag_ricez As Integer = 0

                ' Polls every 100 ms and stops once the byte count is non-zero and has not grown
                ' since the previous poll, so the reply has settled. Counts 0, 200, 462, 462 stop
                ' on the fourth poll. After 100 polls (about 10 s more) it stops regardless.
                Do Until flag_ricez = 1

                    Threading.Thread.Sleep(100)                         ' Attendo che abbia ricevuto completamente i dati
                    If vg_config_campi = 0 Or vg_config_campi = 2 And C_Mask1.MaskedTextBox1.Text < 5 Or vg_config_campi = 3 And C_Mask1.MaskedTextBox1.Text < 7 Then
                        comm1a = _serialportDC1.BytesToRead
                    Else
                        comm1a = _serialportDC2.BytesToRead
                    End If
                    If comm1a > 0 And comm1a <= chiave_lettura Then
                        flag_ricez = 1
                    Else
                        chiave_lettura = comm1a
                    End If

                    attesa_elab = attesa_elab + 1
                    If attesa_elab = 100 Then
                        flag_ricez = 1
                    End If
                Loop

                ' No bytes, or reaching the 100-poll limit, counts as no reply even if data
                ' arrived on the last poll. Controls and flag_oncomm are restored before leaving.
                If comm1a = 0 Or attesa_elab >= 100 Then
                    epmenu.SetText(Resources.Master.Resources.stringhe.DC_Risult_msg4)
                    epmenu.Setlog(Resources.Master.Resources.stringhe.DC_Risult_msg4)
                    abilit_com()
                    flag_oncomm = 0
                    Exit Sub
                End If

                Dim comm1 As Integer
                ' The count is read again after the loop, so bytes that arrived during the last
                ' sleep are included.
                If vg_config_campi = 0 Or vg_config_campi = 2 And C_Mask1.MaskedTextBox1.Text < 5 Or vg_config_campi = 3 And C_Mask1.MaskedTextBox1.Text < 7 Then
                    comm1 = _serialportDC1.BytesToRead
                Else
                    comm1 = _serialportDC2.BytesToRead
                End If

                Dim buffer_in As String = ""
                Dim serial_in(0 To comm1 - 1) As Byte

                ' 312, 462 and 1213 bytes are the three exact reply sizes. They become 624, 924
                ' and 2426 hex characters, the lengths tested below.
                If comm1 = 462 Or comm1 = 1213 Or comm1 = 312 Then
                    If vg_config_campi = 0 Or vg_config_campi = 2 And Val(C_Mask1.MaskedTextBox1.Text) < 5 Or vg_config_campi = 3 And Val(C_Mask1.MaskedTextBox1.Text) < 7 Then
                        _serialportDC1.Read(serial_in, 0, comm1)
                    Else
                        _serialportDC2.Read(serial_in, 0, comm1)
                    End If
                    Dim chiave_conversione As Integer
                    For chiave_conversione = 0 To comm1 - 1
                        ' Each byte becomes two uppercase hex digits, so the string is exactly
                        ' twice the byte count; 0x0B gives 'B', padded to '0B'.
                        If Len(Hex(serial_in(chiave_conversione))) = 1 Then
                            buffer_in = buffer_in & "0" & Hex(serial_in(chiave_conversione))
                        Else
                            buffer_in = buffer_in & Hex(serial_in(chiave_conversione))
                        End If

                    Next chiave_conversione
                Else
                    If vg_config_campi = 0 Or vg_config_campi = 2 And C_Mask1.MaskedTextBox1.Text < 5 Or vg_config_campi = 3 And C_Mask1.MaskedTextBox1.Text < 7 Then
                        _serialportDC1.Read(serial_in, 0, comm1)
                    Else
                        _serialportDC2.Read(serial_in, 0, comm1)
                    End If

                    Dim chiave_conversione As Integer
                    Dim buffer_inesadec As String = ""
                    For chiave_conversione = 0 To comm1 - 1
                        If Len(Hex(serial_in(chiave_conversione))) = 1 Then
                            buffer_inesadec = buffer_inesadec & "0" & Hex(serial_in(chiave_conversione))
                        Else
                            buffer_inesadec = buffer_inesadec & Hex(serial_in(chiave_conversione))
                        End If

                    Next chiave_conversione

                    ' Longer replies are cut to the largest whole message that fits. The surplus
                    ' hex is kept in coda_atr for port 1 or coda_atr1 for port 2. The first
                    ' surplus replaces the stored text and later ones are appended, as the indice
                    ' flag records. For example, 330 bytes give 660 characters: 624 are kept and
                    ' 36 stored.
                    If Len(buffer_inesadec) > 624 And Len(buffer_inesadec) < 924 Then
                        buffer_in = Mid(buffer_inesadec, 1, 624)
                        If vg_config_campi = 0 Or vg_config_campi = 2 And C_Mask1.MaskedTextBox1.Text < 5 Or vg_config_campi = 3 And C_Mask1.MaskedTextBox1.Text < 7 Then
                            If indice_coda_atr = 1 Then
                                coda_atr = coda_atr & Mid(buffer_inesadec, 625, Len(buffer_inesadec) - 624)
                            Else
                                coda_atr = Mid(buffer_inesadec, 625, Len(buffer_inesadec) - 624)
                            End If
                            indice_coda_atr = 1
                        Else
                            If indice_coda_atr1 = 1 Then
                                coda_atr1 = coda_atr1 & Mid(buffer_inesadec, 625, Len(buffer_inesadec) - 624)
                            Else
                                coda_atr1 = Mid(buffer_inesadec, 625, Len(buffer_inesadec) - 624)
                            End If
                            indice_coda_atr1 = 1
                        End If

                    End If
                    ' Same split at 924 characters. Lengths exactly equal to a boundary come only
                    ' from the exact sizes handled above, so the open ranges leave no gap.
                    If Len(buffer_inesadec) > 924 And Len(buffer_inesadec) < 2426 Then
                        buffer_in = Mid(buffer_inesadec, 1, 924)

                        If vg_config_campi = 0 Or vg_config_campi = 2 And C_Mask1.MaskedTextBox1.Text < 5 Or vg_config_campi = 3 And C_Mask1.MaskedTextBox1.Text < 7 Then
                            If indice_coda_atr = 1 Then
                                coda_atr = coda_atr & Mid(buffer_inesadec, 925, Len(buffer_inesadec) - 924)
                            Else
                                coda_atr = Mid(buffer_inesadec, 925, Len(buffer_inesadec) - 924)
                            End If
                            indice_coda_atr = 1
                        Else
                            If indice_coda_atr1 = 1 Then
                                coda_atr1 = coda_atr1 & Mid(buffer_inesadec, 925, Len(buffer_inesadec) - 924)
                            Else
                                coda_atr1 = Mid(buffer_inesadec, 925, Len(buffer_inesadec) - 924)
                            End If
                            indice_coda_atr1 = 1
                        End If
                    End If
                    ' Anything past 2426 characters keeps the first 2426 and stores the rest the
                    ' same way.
                    If Len(buffer_inesadec) > 2426 Then
                        buffer_in = Mid(buffer_inesadec, 1, 2426)

                        If vg_config_campi = 0 Or vg_config_campi = 2 And C_Mask1.MaskedTextBox1.Text < 5 Or vg_config_campi = 3 And C_Mask1.MaskedTextBox1.Text < 7 Then
                            If indice_coda_atr = 1 Then
                                coda_atr = coda_atr & Mid(buffer_inesadec, 2427, Len(buffer_inesadec) - 2426)
                            Else
                                coda_atr = Mid(buffer_inesadec, 2427, Len(buffer_inesadec) - 2426)
                            End If
                            indice_coda_atr = 1
                        Else
                            If indice_coda_atr1 = 1 Then
                                coda_atr1 = coda_atr1 & Mid(buffer_inesadec, 2427, Len(buffer_inesadec) - 2426)
                            Else
                                coda_atr1 = Mid(buffer_inesadec, 2427, Len(buffer_inesadec) - 2426)
                            End If
                            indice_coda_atr1 = 1
                        End If

                    End If
                End If
                ' A message is accepted only when its length is a known size, its first byte is
                ' 0x11 and its last byte is 0x04. Type 2 is 624 characters, type 1 is 924 and type
                ' 3 is 2426. A reply shorter than 624 characters leaves buffer_in empty and ends
                ' in message 6.
                Dim tipo_messaggio_ricevuto As Integer = 0
                If Len(buffer_in) = 624 And Mid(buffer_in, 1, 2) = "11" And Mid(buffer_in, 623, 2) = "04" Then
                    tipo_messaggio_ricevuto = 2
                End If
                If Len(buffer_in) = 924 And Mid(buffer_in, 1, 2) = "11" And Mid(buffer_in, 923, 2) = "04" Then
                    tipo_messaggio_ricevuto = 1
                End If
                If Len(buffer_in) = 2426 And Mid(buffer_in, 1, 2) = "11" And Mid(buffer_in, 2425, 2) = "04" Then
                    tipo_messaggio_ricevuto = 3
                End If


                If tipo_messaggio_ricevuto = 1 Or tipo_messaggio_ricevuto = 2 Or tipo_messaggio_ricevuto = 3 Then
                    epmenu.SetText(Resources.Master.Resources.stringhe.DC_Risult_msg5 & Val(C_Mask1.MaskedTextBox1.Text) & "-" & Val(C_Mask2.MaskedTextBox1.Text))
                    epmenu.Setlog(Resources.Master.Resources.stringhe.DC_Risult_msg5 & Val(C_Mask1.MaskedTextBox1.Text) & "-" & Val(C_Mask2.MaskedTextBox1.Text))
                    ' Storage runs first and the list refresh second, so the new squad already
                    ' shows as acquired.
                    aggiorno_risultati(buffer_in, tipo_messaggio_ricevuto)
                    agg_risultati()
                Else
                    epmenu.SetText(Resources.Master.Resources.stringhe.DC_Risult_msg6)
                    epmenu.Setlog(Resources.Master.Resources.stringhe.DC_Risult_msg6)
                End If

            Else
                epmenu.SetText(Resources.Master.Resources.stringhe.DC_Risult_msg7)
                epmenu.Setlog(Resources.Master.Resources.stringhe.DC_Risult_msg7)
            End If
            ' One-second pause before the controls come back; flag_oncomm is then cleared.
            Threading.Thread.Sleep(1000)
            abilit_com()
            flag_oncomm = 0
        End If
    End Sub
    ''' <summary>
    ''' Decodes a hex reply (two characters per byte, 1-based Mid positions) into six shooter
    ''' positions of one squad and stores them. Type 3 messages also carry performance records that
    ''' are decoded into macchine; types 1 and 2 fill only the targets.
    ''' </summary>
    Private Sub aggiorno_risultati(ByVal buffer_in As String, ByVal flag_tipo_ris As Integer)

        Dim parametri_scrittura As New U_OpenDB.parametri_operate_db
        Dim parametri_scrittura1 As New U_OpenDB.parametri_operate_db
        Dim ds_query_tab As DataTable

        ' The squad comes from the reply, not from C_Mask2. Character 8 is the low hex digit of
        ' byte 4 and character 10 that of byte 5, so ASCII digits 0x31 0x32 give 1*10 + 2 = 12.
        Dim batteria_ris As Integer = Mid(buffer_in, 10, 1) + 10 * Mid(buffer_in, 8, 1)
        ' Defaults used when no tab_ep_nomi row matches: serie '0', every pettorale 0, gara 0 and
        ' squadra 9999.
        Dim serie_del_campo As String = "0"
        Dim array_pettorali(6) As Integer
        Dim codice_gara As Integer = 0
        Dim desgara As String = ""
        ' Discipline code is byte 311, parsed from its two hex digits, just before the closing
        ' byte of a 624-character message; '4D' gives 77.
        Dim codice_disciplina As Integer = Convert.ToInt32(Mid(buffer_in, 621, 2), 16)

        Dim cod_class_SQSF As String = ""
        Dim squadra As Integer = 9999

        For k = 1 To 6
            array_pettorali(k) = 0
        Next k

        ' Names for this field and squad; only the first row is read. The field is the typed
        ' number and the squad the decoded one.
        ds_query_tab = U_OpenDB.GetTable("SELECT * FROM tab_ep_nomi WHERE n_campo=" & Val(C_Mask1.MaskedTextBox1.Text) & " and batteria = " & batteria_ris)

        If ds_query_tab.Rows.Count > 0 Then
            If Not IsDBNull(ds_query_tab.Rows(0)("desgara")) Then
                desgara = ds_query_tab.Rows(0)("desgara")
            End If
            If Not IsDBNull(ds_query_tab.Rows(0)("gara")) Then
                codice_gara = CInt(ds_query_tab.Rows(0)("gara"))
            End If
            If Not IsDBNull(ds_query_tab.Rows(0)("serie")) Then
                serie_del_campo = ds_query_tab.Rows(0)("serie")
            End If

            If Not IsDBNull(ds_query_tab.Rows(0)("pettorale1")) Then
                array_pettorali(1) = CInt(ds_query_tab.Rows(0)("pettorale1"))
            End If
            If Not IsDBNull(ds_query_tab.Rows(0)("pettorale2")) Then
                array_pettorali(2) = CInt(ds_query_tab.Rows(0)("pettorale2"))
            End If
            If Not IsDBNull(ds_query_tab.Rows(0)("pettorale3")) Then
                array_pettorali(3) = CInt(ds_query_tab.Rows(0)("pettorale3"))
            End If
            If Not IsDBNull(ds_query_tab.Rows(0)("pettorale4")) Then
                array_pettorali(4) = CInt(ds_query_tab.Rows(0)("pettorale4"))
            End If
            If Not IsDBNull(ds_query_tab.Rows(0)("pettorale5")) Then
                array_pettorali(5) = CInt(ds_query_tab.Rows(0)("pettorale5"))
            End If
            If Not IsDBNull(ds_query_tab.Rows(0)("pettorale6")) Then
                array_pettorali(6) = CInt(ds_query_tab.Rows(0)("pettorale6"))
            End If

            If Not IsDBNull(ds_query_tab.Rows(0)("squadra")) Then
                squadra = CInt(ds_query_tab.Rows(0)("squadra"))
            End If

            ' cod_class_SQSF is filled only for serie SQ or SF, each from its own column.
            If serie_del_campo = "SQ" Then
                If Not IsDBNull(ds_query_tab.Rows(0)("cod_class_SQ")) Then
                    cod_class_SQSF = ds_query_tab.Rows(0)("cod_class_SQ")
                End If
            End If
            If serie_del_campo = "SF" Then
                If Not IsDBNull(ds_query_tab.Rows(0)("cod_class_SF")) Then
                    cod_class_SQSF = ds_query_tab.Rows(0)("cod_class_SF")
                End If
            End If


        End If

        ' Text values are placed inside single quotes in the SQL with embedded quotes doubled, so
        ' a'b becomes a''b.
        Dim desgara_sql As String = desgara.Replace("'", "''")
        Dim serie_sql As String = serie_del_campo.Replace("'", "''")
        Dim cod_class_sql As String = cod_class_SQSF.Replace("'", "''")

        ' Positions 1 to 6 each take a 102-character (51-byte) block starting at character 11.
        For chiave_cat_tiro = 1 To 6
            Dim piattelli_vuota As String
            Dim macchine_vuota As String
            Dim delay_vuota As String
            Dim rt1_vuota As String
            Dim rt2_vuota As String
            ' Each position starts from the Module1 templates, so marks from the previous position
            ' never carry over. The Mid statement only overwrites characters and never lengthens
            ' the string.
            piattelli_vuota = Module1.piattelli_vuota
            macchine_vuota = Module1.macchine_vuota
            delay_vuota = Module1.delay_vuota
            rt1_vuota = Module1.rt_vuota
            rt2_vuota = Module1.rt_vuota

            Dim chiave_1 As Integer = 1
            Dim chiave_2 As Integer = 1

            ' chiave_2 runs 1, 3, ..., 99, so 50 bytes are read per position and chiave_1 is the
            ' target index 1-50; position 2, target 1 reads characters 113-114. Bytes 0x30, 0x31
            ' and 0x32 (ASCII '0', '1', '2') set that target, and any other byte leaves the
            ' template character.
            Do
                If Mid(buffer_in, 10 + chiave_2 + (chiave_cat_tiro - 1) * 102, 2) = "30" Then
                    Mid(piattelli_vuota, chiave_1, 1) = "0"
                End If
                If Mid(buffer_in, 10 + chiave_2 + (chiave_cat_tiro - 1) * 102, 2) = "31" Then
                    Mid(piattelli_vuota, chiave_1, 1) = "1"
                End If
                If Mid(buffer_in, 10 + chiave_2 + (chiave_cat_tiro - 1) * 102, 2) = "32" Then
                    Mid(piattelli_vuota, chiave_1, 1) = "2"
                End If

                chiave_1 = chiave_1 + 1
                chiave_2 = chiave_2 + 2

            Loop While chiave_2 <= 100
            ' Only type 3 messages carry the performance area: 150 bytes per position from
            ' character 625, read as 25 records of 6 bytes (12 characters each). Position 6 ends
            ' at character 2424, just before the closing 0x04.
            If flag_tipo_ris = 3 Then
                Dim chiave_prest As Integer = 1
                For chiave_b_tot = (625 + (chiave_cat_tiro - 1) * 300) To 625 + (chiave_cat_tiro - 1) * 300 + 300 - 2 Step 12
                    ' The first three bytes of each record feed calcolo_performances as val_b,
                    ' val_tB and val_pt; the other three are not read.
                    Dim val_b As Integer = (Val("&h" & Mid(buffer_in, chiave_b_tot, 2)))
                    Dim val_tB As Integer = (Val("&h" & Mid(buffer_in, chiave_b_tot + 2, 2)))
                    ' Strips bits 7 through 3, leaving 0-7. The steps for 2 and 1 then turn 0-3
                    ' into 0 and 4-7 into 1-4. Trace for 0x2D (45): 45→13→5→3→2.
                    If val_tB >= 128 Then
                        val_tB = val_tB - 128
                    End If
                    If val_tB >= 64 Then
                        val_tB = val_tB - 64
                    End If
                    If val_tB >= 32 Then
                        val_tB = val_tB - 32
                    End If
                    If val_tB >= 16 Then
                        val_tB = val_tB - 16
                    End If
                    If val_tB >= 8 Then
                        val_tB = val_tB - 8
                    End If
                    If val_tB >= 2 Then
                        val_tB = val_tB - 2
                    End If
                    If val_tB >= 1 Then
                        val_tB = val_tB - 1
                    End If
                    Dim val_pt As Integer = (Val("&h" & Mid(buffer_in, chiave_b_tot + 4, 2)))
                    ' The result is split on ';'. Exactly two parts go into macchine as two
                    ' characters each; any other shape writes '00' '00'.
                    Dim str_perf As String = calcolo_performances(codice_disciplina, val_pt, val_tB, val_b)

                    Dim s_stringa() As String
                    s_stringa = Split(str_perf, ";")
                    If s_stringa.Length = 2 Then
                        ' Record n writes at characters 4n-3 and 4n-1: record 1 at 1 and 3, record
                        ' 2 at 5 and 7, record 25 at 97 and 99.
                        Mid(macchine_vuota, chiave_prest + 3 * (chiave_prest - 1), 2) = s_stringa(0)
                        Mid(macchine_vuota, chiave_prest + 3 * (chiave_prest - 1) + 2, 2) = s_stringa(1)
                    Else
                        Mid(macchine_vuota, chiave_prest + 3 * (chiave_prest - 1), 2) = "00"
                        Mid(macchine_vuota, chiave_prest + 3 * (chiave_prest - 1) + 2, 2) = "00"
                    End If
                    chiave_prest = chiave_prest + 1
                Next chiave_b_tot
            End If

            ' Upsert keyed on field, decoded squad and position: the row is updated if it exists
            ' and inserted otherwise. flag=1 is what ricerca_risultati_acquisiti counts as
            ' acquired.
            ds_query_tab = U_OpenDB.GetTable("SELECT * FROM tab_ep_risultati WHERE n_campo=" & Val(C_Mask1.MaskedTextBox1.Text) & " and batteria = " & batteria_ris & " AND posizione= " & chiave_cat_tiro)



            If ds_query_tab.Rows.Count > 0 Then

                parametri_scrittura.query_operate = "UPDATE tab_ep_risultati SET piattelli='" & piattelli_vuota & "', macchine='" & macchine_vuota & "', pettorale=" & array_pettorali(chiave_cat_tiro) & ", disciplina=" & codice_disciplina & ", desgara='" & desgara_sql & "', gara=" & codice_gara & ", flag=" & 1 & ", delay='" & delay_vuota & "', rt1='" & rt1_vuota & "', rt2='" & rt2_vuota & "'" & " WHERE n_campo=" & Val(C_Mask1.MaskedTextBox1.Text) & " AND batteria=" & batteria_ris & " AND posizione=" & chiave_cat_tiro
                U_OpenDB.operate_db_multi(parametri_scrittura)
            Else
                ' The three insert forms differ only in which classification column, if any,
                ' receives cod_class_SQSF.
                If serie_del_campo = "SQ" Then
                    parametri_scrittura1.query_operate = "INSERT INTO tab_ep_risultati (n_campo, batteria, pettorale, posizione, piattelli, macchine, delay, rt1, rt2, disciplina, flag, desgara, gara, cod_class_SQ, squadra_F) values (" & Val(C_Mask1.MaskedTextBox1.Text) & ", " & batteria_ris & ", " & array_pettorali(chiave_cat_tiro) & ", " & chiave_cat_tiro & ", '" & piattelli_vuota & "', '" & macchine_vuota & "', '" & delay_vuota & "', '" & rt1_vuota & "', '" & rt2_vuota & "', " & codice_disciplina & ", " & 1 & ", '" & desgara_sql & "', " & codice_gara & ",'" & cod_class_sql & "'," & squadra & ")"
                End If
                If serie_del_campo = "SF" Then
                    parametri_scrittura1.query_operate = "INSERT INTO tab_ep_risultati (n_campo, batteria, pettorale, posizione, piattelli, macchine, delay, rt1, rt2, disciplina, flag, desgara, gara, cod_class_SF, squadra_F) values (" & Val(C_Mask1.MaskedTextBox1.Text) & ", " & batteria_ris & ", " & array_pettorali(chiave_cat_tiro) & ", " & chiave_cat_tiro & ", '" & piattelli_vuota & "', '" & macchine_vuota & "', '" & delay_vuota & "', '" & rt1_vuota & "', '" & rt2_vuota & "', " & codice_disciplina & ", " & 1 & ", '" & desgara_sql & "', " & codice_gara & ",'" & cod_class_sql & "'," & squadra & ")"
                End If
                If serie_del_campo <> "SQ" And serie_del_campo <> "SF" Then
                    parametri_scrittura1.query_operate = "INSERT INTO tab_ep_risultati (n_campo, batteria, pettorale, posizione, piattelli, macchine, delay, rt1, rt2, disciplina, flag, desgara, gara, squadra_F) values (" & Val(C_Mask1.MaskedTextBox1.Text) & ", " & batteria_ris & ", " & array_pettorali(chiave_cat_tiro) & ", " & chiave_cat_tiro & ", '" & piattelli_vuota & "', '" & macchine_vuota & "', '" & delay_vuota & "', '" & rt1_vuota & "', '" & rt2_vuota & "', " & codice_disciplina & ", " & 1 & ", '" & desgara_sql & "', " & codice_gara & "," & squadra & ")"
                End If

                U_OpenDB.operate_db_multi(parametri_scrittura1)
            End If

            ' Competition tables are written only when tab_ep_nomi supplied a gara and
            ' vg_gestigare is 0.
            If codice_gara > 0 And vg_gestigare = 0 Then
                Dim k As Integer = 0
                ' The total is the number of '1' targets among the first 50; 23 hits give 23.
                For j As Integer = 1 To Len(piattelli_vuota)
                    If j > 50 Then
                        Exit For
                    End If

                    If Mid(piattelli_vuota, j, 1) = 1 Then
                        k = k + 1
                    End If
                Next j
                ' SQ and SF totals carry a leading '+', so 23 is stored as '+23'; other series
                ' store '23'.
                Dim totale_conv_check = "+" & k
                Dim totale_conv_nocheck As String
                Dim ds_query_tab1 As DataTable
                If serie_del_campo = "SF" Or serie_del_campo = "SQ" Then
                    totale_conv_nocheck = totale_conv_check
                Else
                    totale_conv_nocheck = k
                End If
                Dim elenco1 As DataRow()

                ' ds_risultati holds competition results in memory. The first row matching gara,
                ' pettorale and serie is updated; otherwise a new row is added.
                elenco1 = ds_risultati.Select("gara=" & codice_gara & " AND pettorale=" & array_pettorali(chiave_cat_tiro) & " AND serie='" & serie_sql & "'")

                If elenco1.Length > 0 Then
                    elenco1(0)("totale") = totale_conv_nocheck
                    elenco1(0)("piattelli") = piattelli_vuota
                    elenco1(0)("macchine") = macchine_vuota
                    elenco1(0)("codice_disciplina") = codice_disciplina
                    elenco1(0)("flag") = 1
                    elenco1(0)("flag_perf") = 1

                    ' AcceptChanges leaves no pending changes in ds_risultati; the database itself
                    ' is written by the SQL below.
                    ds_risultati.AcceptChanges()
                Else
                    Dim nuovaRiga As DataRow
                    nuovaRiga = ds_risultati.NewRow()
                    nuovaRiga("gara") = codice_gara
                    nuovaRiga("pettorale") = array_pettorali(chiave_cat_tiro)
                    nuovaRiga("serie") = serie_del_campo
                    nuovaRiga("totale") = totale_conv_nocheck
                    nuovaRiga("piattelli") = piattelli_vuota
                    nuovaRiga("macchine") = macchine_vuota
                    nuovaRiga("delay") = delay_vuota
                    nuovaRiga("rt1") = rt1_vuota
                    nuovaRiga("rt2") = rt2_vuota
                    nuovaRiga("codice_disciplina") = codice_disciplina
                    nuovaRiga("flag") = 1
                    nuovaRiga("flag_perf") = 1
                    If serie_del_campo = "SQ" Then
                        nuovaRiga("cod_class_SQ") = cod_class_SQSF
                    End If
                    If serie_del_campo = "SF" Then
                        nuovaRiga("cod_class_SF") = cod_class_SQSF
                    End If
                    nuovaRiga("squadra_F") = squadra
                    ds_risultati.Rows.Add(nuovaRiga)

                    ds_risultati.AcceptChanges()
                End If


                ' Same upsert against tab_risultati, keyed on gara, pettorale and serie.
                ds_query_tab1 = U_OpenDB.GetTable("SELECT * FROM tab_risultati WHERE gara=" & codice_gara & " AND pettorale=" & array_pettorali(chiave_cat_tiro) & "AND serie='" & serie_sql & "'")

                If ds_query_tab1.Rows.Count > 0 Then
                    parametri_scrittura.query_operate = "UPDATE tab_risultati SET flag= " & 1 & ", flag_perf= " & 1 & ", totale='" & totale_conv_nocheck & "', piattelli='" & piattelli_vuota & "', macchine='" & macchine_vuota & "', codice_disciplina=" & codice_disciplina & " WHERE gara=" & codice_gara & " AND pettorale=" & array_pettorali(chiave_cat_tiro) & "AND serie='" & serie_sql & "'"
                    U_OpenDB.operate_db_multi(parametri_scrittura)
                Else
                    If serie_del_campo = "SQ" Then
                        parametri_scrittura1.query_operate = "INSERT INTO tab_risultati (gara, pettorale, serie, totale, piattelli, macchine, delay, rt1, rt2, codice_disciplina, flag, flag_perf, cod_class_SQ, squadra_F) values (" & codice_gara & ", " & array_pettorali(chiave_cat_tiro) & ", '" & serie_sql & "', '" & totale_conv_nocheck & "', '" & piattelli_vuota & "', '" & macchine_vuota & "', '" & delay_vuota & "', '" & rt1_vuota & "', '" & rt2_vuota & "', " & codice_disciplina & ", " & 1 & ", " & 1 & ",'" & cod_class_sql & "'," & squadra & ")"
                    End If
                    If serie_del_campo = "SF" Then
                        parametri_scrittura1.query_operate = "INSERT INTO tab_risultati (gara, pettorale, serie, totale, piattelli, macchine, delay, rt1, rt2, codice_disciplina, flag, flag_perf, cod_class_SF, squadra_F) values (" & codice_gara & ", " & array_pettorali(chiave_cat_tiro) & ", '" & serie_sql & "', '" & totale_conv_nocheck & "', '" & piattelli_vuota & "', '" & macchine_vuota & "', '" & delay_vuota & "', '" & rt1_vuota & "', '" & rt2_vuota & "', " & codice_disciplina & ", " & 1 & ", " & 1 & ",'" & cod_class_sql & "'," & squadra & ")"
                    End If
                    If serie_del_campo <> "SQ" And serie_del_campo <> "SF" Then
                        parametri_scrittura1.query_operate = "INSERT INTO tab_risultati (gara, pettorale, serie, totale, piattelli, macchine, delay, rt1, rt2, codice_disciplina, flag, flag_perf, squadra_F) values (" & codice_gara & ", " & array_pettorali(chiave_cat_tiro) & ", '" & serie_sql & "', '" & totale_conv_nocheck & "', '" & piattelli_vuota & "', '" & macchine_vuota & "', '" & delay_vuota & "', '" & rt1_vuota & "', '" & rt2_vuota & "', " & codice_disciplina & ", " & 1 & ", " & 1 & "," & squadra & ")"
                    End If
                    U_OpenDB.operate_db_multi(parametri_scrittura1)
                End If
            End If

            ' Disciplines 77, 78 and 95 also rebuild the tab_tiri_doppi row with a delete followed
            ' by an insert. It is keyed on the typed field and on the squad typed in C_Mask2, not
            ' the decoded squad.
            If codice_disciplina = 78 Or codice_disciplina = 95 Or codice_disciplina = 77 Then
                parametri_scrittura.query_operate = "DELETE tab_tiri_doppi WHERE campo=" & Val(C_Mask1.MaskedTextBox1.Text) & " AND batteria=" & Val(C_Mask2.MaskedTextBox1.Text) & " AND posizione=" & chiave_cat_tiro
                U_OpenDB.operate_db_multi(parametri_scrittura)
                ' Twenty-five slots start at '0'; a slot becomes '1' when its target is not '2'.
                Dim tiri_doppi_no_dati As String = "0000000000000000000000000"
                ' Discipline 77 maps eight fixed targets to eight slots: 2→2, 5→4, 8→6, 13→10,
                ' 16→12, 18→13, 20→14 and 22→15. All other slots stay '0'.
                If codice_disciplina = 77 Then
                    If Mid(piattelli_vuota, 2, 1) <> 2 Then
                        Mid(tiri_doppi_no_dati, 2, 1) = 1
                    End If
                    If Mid(piattelli_vuota, 5, 1) <> 2 Then
                        Mid(tiri_doppi_no_dati, 4, 1) = 1
                    End If
                    If Mid(piattelli_vuota, 8, 1) <> 2 Then
                        Mid(tiri_doppi_no_dati, 6, 1) = 1
                    End If
                    If Mid(piattelli_vuota, 13, 1) <> 2 Then
                        Mid(tiri_doppi_no_dati, 10, 1) = 1
                    End If
                    If Mid(piattelli_vuota, 16, 1) <> 2 Then
                        Mid(tiri_doppi_no_dati, 12, 1) = 1
                    End If
                    If Mid(piattelli_vuota, 18, 1) <> 2 Then
                        Mid(tiri_doppi_no_dati, 13, 1) = 1
                    End If
                    If Mid(piattelli_vuota, 20, 1) <> 2 Then
                        Mid(tiri_doppi_no_dati, 14, 1) = 1
                    End If
                    If Mid(piattelli_vuota, 22, 1) <> 2 Then
                        Mid(tiri_doppi_no_dati, 15, 1) = 1
                    End If
                Else

                    ' Other disciplines check target 2k-1 for slot k, that is targets 1, 3, ...,
                    ' 49. If target 3 is '1', slot 2 becomes '1'; if it is '2', slot 2 stays '0'.
                    For k = 1 To 25
                        If Mid(piattelli_vuota, (k - 1) * 2 + 1, 1) <> 2 Then
                            Mid(tiri_doppi_no_dati, k, 1) = 1
                        End If
                    Next k
                End If
                parametri_scrittura1.query_operate = "INSERT INTO tab_tiri_doppi (campo, batteria, posizione, doppi) values (" & Val(C_Mask1.MaskedTextBox1.Text) & ", " & Val(C_Mask2.MaskedTextBox1.Text) & ", " & chiave_cat_tiro & ", " & "'" & tiri_doppi_no_dati & "')"
                U_OpenDB.operate_db_multi(parametri_scrittura1)
            End If


        Next chiave_cat_tiro
        ' Refreshes the display masks for the field just stored, and the full-graphic boards
        ' showing this field and squad as a final.
        U_OpenDB.aggiorno_maschere(Val(C_Mask1.MaskedTextBox1.Text), 0)
        GestioneFgs.aggiorna_FGS_tiro(Val(C_Mask1.MaskedTextBox1.Text), batteria_ris, 0)


    End Sub
    ''' <summary>
    ''' After an acquisition the acquired-results group shows the field just asked for.
    ''' </summary>
    Function agg_risultati()
        ' Does nothing unless vg_gestigare is 2, the only case in which Load shows the grid.
        If vg_gestigare = 2 Then
            n_campo = Val(C_Mask1.MaskedTextBox1.Text)
            ricerca_risultati_acquisiti()
        End If
        Return Nothing
    End Function
    Function analisi_disciplina()

    End Function
    Private Sub aggiorna_da_nomi()


    End Sub
    ''' <summary>
    ''' Lists squads 1 to 42 of field n_campo, marking those whose results are stored in
    ''' tab_ep_risultati (flag = 1), as F_DC_Squadre lists the squads sent.
    ''' </summary>
    Private Sub ricerca_risultati_acquisiti()
        Dim dsRisultato As New DataTable
        ' The caption names the field being listed.
        GroupBox1.Text = Resources.Master.Resources.stringhe.DC_Risult_load1 & " - " & Resources.Master.Resources.stringhe.Generic_Campo & " " & n_campo
        ' A squad with at least one flag=1 row for this field counts as acquired.
        dsRisultato = GetTable("SELECT DISTINCT batteria FROM tab_ep_risultati WHERE flag=1 AND n_campo=" & n_campo)

        Dim d_t_squadre As New DataTable
        ' batteria is typed Int32, so the Select below compares numbers rather than text.
        d_t_squadre.Columns.Add("batteria", Type.GetType("System.Int32"))
        d_t_squadre.Columns.Add("acquisito_sino")

        ' All 42 squads start as not acquired; the matches are relabelled next.
        For i = 1 To 42
            Dim myRow As DataRow = d_t_squadre.NewRow
            myRow("batteria") = i
            myRow("acquisito_sino") = Resources.Master.Resources.stringhe.DC_Squadre_msg4
            d_t_squadre.Rows.Add(myRow)
            d_t_squadre.AcceptChanges()
        Next

        For riga_ris = 0 To dsRisultato.Rows.Count - 1
            ' Squad numbers outside 1-42 find no row and are skipped.
            Dim row_trovate As DataRow() = d_t_squadre.Select("batteria=" & dsRisultato.Rows(riga_ris).Item("batteria"))
            If row_trovate.Length > 0 Then
                row_trovate(0).Item("acquisito_sino") = Resources.Master.Resources.stringhe.DC_Squadre_msg5
            End If
        Next

        ' Binding the new table replaces the previous list.
        DataGridView3.DataSource = d_t_squadre

        ' Acquired rows are recognised by their label text, then their cells are deselected and
        ' tinted aquamarine.
        For Each row As DataGridViewRow In DataGridView3.Rows
            If row.Cells(1).Value = Resources.Master.Resources.stringhe.DC_Squadre_msg5 Then
                row.Cells(0).Selected = False
                row.Cells(1).Selected = False
                row.Cells(0).Style.BackColor = Color.Aquamarine
                row.Cells(1).Style.BackColor = Color.Aquamarine
            End If
        Next
        DataGridView3.Refresh()
    End Sub
    Private Sub Button7_Click(sender As Object, e As EventArgs) Handles Button7.Click
        ' The left arrow stops at field 1.
        If n_campo > 1 Then
            n_campo = n_campo - 1
            ricerca_risultati_acquisiti()
        End If
    End Sub

    Private Sub Button8_Click(sender As Object, e As EventArgs) Handles Button8.Click
        ' The right arrow stops at field 8.
        If n_campo < 8 Then
            n_campo = n_campo + 1
            ricerca_risultati_acquisiti()
        End If
    End Sub
    ''' <summary>
    ''' Each carico_campo routine sets a fixed field, 1 to 9, and redraws the list; each
    ''' CommandN_Click below calls one of them.
    ''' </summary>
    Private Sub carico_campo1()
        n_campo = 1
        ricerca_risultati_acquisiti()
    End Sub
    Private Sub carico_campo2()
        n_campo = 2
        ricerca_risultati_acquisiti()
    End Sub
    Private Sub carico_campo3()
        n_campo = 3
        ricerca_risultati_acquisiti()
    End Sub
    Private Sub carico_campo4()
        n_campo = 4
        ricerca_risultati_acquisiti()
    End Sub
    Private Sub carico_campo5()
        n_campo = 5
        ricerca_risultati_acquisiti()
    End Sub
    Private Sub carico_campo6()
        n_campo = 6
        ricerca_risultati_acquisiti()
    End Sub
    Private Sub carico_campo7()
        n_campo = 7
        ricerca_risultati_acquisiti()
    End Sub
    Private Sub carico_campo8()
        n_campo = 8
        ricerca_risultati_acquisiti()
    End Sub
    Private Sub carico_campo9()
        n_campo = 9
        ricerca_risultati_acquisiti()
    End Sub
    Private Sub Command17_Click()
        carico_campo1()
    End Sub

    Private Sub Command16_Click()
        carico_campo2()
    End Sub

    Private Sub Command11_Click()
        carico_campo3()
    End Sub

    Private Sub Command4_Click()
        carico_campo4()
    End Sub

    Private Sub Command6_Click()
        carico_campo5()
    End Sub

    Private Sub Command7_Click()
        carico_campo6()
    End Sub

    Private Sub Command8_Click()
        carico_campo7()
    End Sub

    Private Sub Command9_Click()
        carico_campo8()
    End Sub

    Private Sub Command12_Click()
        carico_campo9()
    End Sub

    Private Sub MSFlexGrid1_dblClick()

    End Sub
    ''' <summary>
    ''' Paired with disabilit_com: every exit from Button1_Click after disabilit_com comes through
    ''' here.
    ''' </summary>
    Private Sub abilit_com()
        Button1.Enabled = True
        Button7.Enabled = True
        Button8.Enabled = True
    End Sub
    Private Sub disabilit_com()
        Button1.Enabled = False
        Button7.Enabled = False
        Button8.Enabled = False
    End Sub

    ''' <summary>
    ''' Opens the help file at this form's topic, with the same language rule as Load; nothing
    ''' happens if the file is absent.
    ''' </summary>
    Private Sub Button4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button4.Click
        If vg_lingua = 1 Then
            If System.IO.File.Exists(IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory & "\Help\MultiPullHelp-ITA.chm")) Then
                Dim np As String = TopicIds_ita.HelpTopicIds_ita.IDH_TOPIC_RISULTATI_3
                Help.ShowHelp(Me, System.IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory & "\Help\MultiPullHelp-ITA.chm"), HelpNavigator.TopicId, np)
            End If
        Else
            If System.IO.File.Exists(IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory & "\Help\MultiPullHelp-ENG.chm")) Then
                Dim np As String = TopicIds_eng.HelpTopicIds_eng.IDH_TOPIC_RESULTS_3
                Help.ShowHelp(Me, System.IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory & "\Help\MultiPullHelp-ENG.chm"), HelpNavigator.TopicId, np)
            End If
        End If
    End Sub

    ''' <summary>
    ''' Turns back on the main timer stopped in Load, then disposes the form.
    ''' </summary>
    Private Sub F_DC_Risultati_FormClosing(sender As System.Object, e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        epmenu.Timer1.Enabled = True
        MyBase.Dispose()
    End Sub

    Private Sub Label2_Click(sender As System.Object, e As System.EventArgs) Handles Label2.Click

    End Sub

    Private Sub C_Mask1_Load(sender As System.Object, e As System.EventArgs) Handles C_Mask1.Load

    End Sub

    Private Sub C_Mask2_Load(sender As System.Object, e As System.EventArgs) Handles C_Mask2.Load

    End Sub

    Private Sub Label1_Click(sender As System.Object, e As System.EventArgs) Handles Label1.Click

    End Sub
End Class
