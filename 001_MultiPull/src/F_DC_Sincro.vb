' Lets the operator tell a data concentrator which battery is now current on a given field, then
' moves the results already stored for that field to the new battery. Button1_Click checks the two
' input boxes and runs a two-step exchange. A single STX byte goes first, then a CR-framed field
' and battery message, sent either over the mesh link or over one of the two serial ports handed
' to the constructor. After a confirming dialog it calls risincronizzo_risultati, records the
' battery in the matching vg_batteria_corrente global, saves the configuration and refreshes the
' grids. The main form's Timer1 is stopped while this form is open and restarted when it closes.
Imports System.IO.Ports
Imports System.IO
Imports Resources.Master.Resources
''' <summary>
''' The two ports are used only on the serial path; the mesh path (configurations 1 and 11) sends
''' through RMCmesh and never touches them.
''' </summary>
Public Class F_DC_Sincro
    ''' <summary>
    ''' Port used for configuration 0, for fields 1-4 in configuration 2 and for fields 1-6 in
    ''' configuration 3.
    ''' </summary>
    Dim _serialportDC1 As SerialPort
    ''' <summary>
    ''' Port used for the fields above those limits in configurations 2 and 3, e.g. field 6 in
    ''' configuration 2.
    ''' </summary>
    Dim _serialportDC2 As SerialPort

    ''' <summary>
    ''' Only stores the two ports; nothing here opens them, so on the serial path they must already
    ''' be open when Button1 is clicked, or the Write calls below fail.
    ''' </summary>
    Public Sub New(ByVal SerialportDC1 As SerialPort, ByVal SerialportDC21 As SerialPort)

        Me.InitializeComponent()

        _serialportDC1 = SerialportDC1
        _serialportDC2 = SerialportDC21

    End Sub

    Private Sub F_DC_Sincro_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load

        ' The main form's Timer1 is switched off for as long as this form is open and switched
        ' back on in FormClosing, so the two handlers have to stay paired.
        epmenu.Timer1.Enabled = False
        Me.Text = "Data Concentrator - " & stringhe.epmenu_Sincro
        Me.Icon = My.Resources.Resources.cerchi_new
        Button4.Image = Immagine_Pulsante_Help(Button4.Width, Button4.Height)
        Label1.Text = "N. " & stringhe.Generic_Campo & ":"
        Label2.Text = "N. " & stringhe.Generic_Batteria & ":"
        Button1.Text = stringhe.Generic_Invio



        ' Tooltips on the two input boxes and the send button are added only when vg_tools is 1.
        If vg_tools = 1 Then
            ToolTip1.SetToolTip(C_Mask1, stringhe.DC_Risult_load2)
            ToolTip1.SetToolTip(C_Mask2, stringhe.DC_Risult_load3)
            ToolTip1.SetToolTip(Button1, stringhe.DC_Risult_load4)
        End If

        ' vg_lingua 1 selects the Italian help file; every other value falls back to the English
        ' one.
        Select Case vg_lingua

            Case 1


                ' F1 help is bound only if the file is present, so a missing file just leaves the
                ' form without context help.
                If System.IO.File.Exists(Path.Combine(AppDomain.CurrentDomain.BaseDirectory & "\Help\MultiPullHelp-ITA.chm")) Then


                    HelpProvider1.HelpNamespace = Path.Combine(System.AppDomain.CurrentDomain.BaseDirectory & "\Help\MultiPullHelp-ITA.chm")

                    HelpProvider1.SetHelpNavigator(Me, HelpNavigator.TopicId)
                    ' The topic enum value becomes the help keyword, which HelpNavigator.TopicId
                    ' uses to open that topic when F1 is pressed.
                    Dim IDH_TOPIC_SINCRO_1 As TopicIds_ita.HelpTopicIds_ita = TopicIds_ita.HelpTopicIds_ita.IDH_TOPIC_SINCRO_1
                    Me.HelpProvider1.SetHelpKeyword(Me, IDH_TOPIC_SINCRO_1)

                End If

            Case Else


                If System.IO.File.Exists(Path.Combine(AppDomain.CurrentDomain.BaseDirectory & "\Help\MultiPullHelp-ENG.chm")) Then


                    HelpProvider1.HelpNamespace = Path.Combine(System.AppDomain.CurrentDomain.BaseDirectory & "\Help\MultiPullHelp-ENG.chm")

                    HelpProvider1.SetHelpNavigator(Me, HelpNavigator.TopicId)
                    Dim IDH_TOPIC_SINCRO As TopicIds_eng.HelpTopicIds_eng = TopicIds_eng.HelpTopicIds_eng.IDH_TOPIC_SYNCRO
                    Me.HelpProvider1.SetHelpKeyword(Me, IDH_TOPIC_SINCRO)


                End If

        End Select


    End Sub

    ''' <summary>
    ''' Runs the whole sync: validate, disable the button, exchange with the concentrator, then on
    ''' success ask, move the results, store the current battery and re-enable. No Exit Sub follows
    ''' disabilit_com, so every path that gets past validation ends at abilit_com.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click

        ' While flag_analizza_atr is 1 the click is ignored, before any validation or port use.
        If flag_analizza_atr = 1 Then
            Exit Sub
        End If

        ' Empty or zero in either box is rejected; Val of text with no leading digits is 0, so
        ' such text is rejected as well.
        If Val(C_Mask1.MaskedTextBox1.Text) = 0 Or C_Mask1.MaskedTextBox1.Text = "" Or Val(C_Mask2.MaskedTextBox1.Text) = 0 Or C_Mask2.MaskedTextBox1.Text = "" Then
            MsgBox(stringhe.DC_Risult_msg1, MsgBoxStyle.OkOnly Or MsgBoxStyle.Information, "Multi-Pull")
            If C_Mask1.MaskedTextBox1.CanSelect = True Then C_Mask1.MaskedTextBox1.Select()
            Exit Sub
        End If

        ' The upper limit on the field depends on the layout: 6 for configuration 0, 8 for
        ' configuration 2, 12 for configurations 1, 3 and 11. Any other configuration value gets
        ' no upper check here.
        If (vg_config_campi = 0 And Val(C_Mask1.MaskedTextBox1.Text) > 6) Or (vg_config_campi = 2 And Val(C_Mask1.MaskedTextBox1.Text) > 8) Or ((vg_config_campi = 3 Or vg_config_campi = 1 Or vg_config_campi = 11) And Val(C_Mask1.MaskedTextBox1.Text) > 12) Then
            MsgBox(stringhe.DC_Risult_msg2, MsgBoxStyle.OkOnly Or MsgBoxStyle.Information, "Multi-Pull")
            If C_Mask1.MaskedTextBox1.CanSelect = True Then C_Mask1.MaskedTextBox1.Select()
            Exit Sub
        End If

        ' Battery numbers above 42 are rejected; focus still goes back to the field box.
        If Val(C_Mask2.MaskedTextBox1.Text) > 42 Then
            MsgBox(stringhe.DC_Risult_msg3, MsgBoxStyle.OkOnly Or MsgBoxStyle.Information, "Multi-Pull")
            If C_Mask1.MaskedTextBox1.CanSelect = True Then C_Mask1.MaskedTextBox1.Select()
            Exit Sub
        End If


        Dim msg_da_inviare As String
        ' Starts as the single STX character; the serial path sends it through scambio_conc_new as
        ' the first step, and the frame built later replaces it.
        msg_da_inviare = (Chr(2))
        Dim randomIndex As Integer

        ' Disabled before the waits below call DoEvents, so a second click cannot start a nested
        ' exchange while this one is still pending.
        disabilit_com()
        ' Set back to 1 first, so only this exchange's confirmed sincro below leaves it at 0.
        appo_num = 1

        ' Mesh path: STX and the sync frame both go through RMCmesh.sendMesh, and each answer is
        ' awaited in flag_scambio_concentratore.
        If vg_config_campi = 1 Or vg_config_campi = 11 Then

            ' Cleared before sending so a value left over from an earlier exchange cannot end the
            ' wait below at once.
            flag_scambio_concentratore = 0

            Dim msg(0) As Byte


            ' One byte of value 2 (STX) opens the exchange.
            msg(0) = 2
            RMCmesh.sendMesh(msg)
            Beep()

            randomIndex = 0

            ' The loop itself only reads the flag; other code must set it while DoEvents pumps
            ' messages. Each pass sleeps 10 ms, and after 401 passes (about 4 s plus message
            ' handling) it forces 99 as a timeout marker.
            Do While Not (flag_scambio_concentratore > 0)
                Threading.Thread.Sleep(10)
                Application.DoEvents()
                randomIndex = randomIndex + 1
                If randomIndex > 400 Then
                    flag_scambio_concentratore = 99
                End If
            Loop

            ' 1 means the concentrator answered the STX; 99 is the local timeout; any other value
            ' counts as a communication error. appo_num stays 1 in both failure cases.
            Select Case flag_scambio_concentratore

                Case 99

                    ' Timeout on the STX step is shown on the main form and written to its log.
                    epmenu.SetText(stringhe.Com_noresponse & " STX")
                    epmenu.Setlog(stringhe.Com_noresponse & " STX")


                Case 1

                    ' Cleared again so the second wait reacts only to the answer to the sync
                    ' frame, not to the STX answer just read.
                    flag_scambio_concentratore = 0

                    Dim A2 As String
                    ' A2 is a String holding Val's number, so Len gives its digit count for the
                    ' padding below.
                    A2 = Val(C_Mask1.MaskedTextBox1.Text)
                    If vg_config_campi = 2 And A2 > 4 Then
                        A2 = A2 - 4
                    End If
                    If vg_config_campi = 3 And A2 > 6 Then
                        A2 = A2 - 6
                    End If

                    Dim A1 As String
                    A1 = Val(C_Mask2.MaskedTextBox1.Text)
                    ' Pads the battery to two digits: 7 becomes "07", 42 stays "42".
                    If Len(A1) < 2 Then
                        A1 = "0" & A1
                    End If

                    ' BYTE 0
                    msg_da_inviare = Space(6)

                    ' Frame is CR, two-digit field, two-digit battery, EOT. Field 3 with battery 7
                    ' gives CR "03" "07" EOT, six characters.
                    If Len(A2) < 2 Then
                        ' BYTE 4
                        msg_da_inviare = Chr(13) & "0" & A2 & A1 & Chr(4)
                    Else
                        ' Two-digit fields go in unchanged: field 12 with battery 5 gives CR "12"
                        ' "05" EOT.
                        msg_da_inviare = Chr(13) & A2 & A1 & Chr(4)
                    End If


                    Dim buffer() As Byte
                    ' The frame holds only control characters and digits, so each character
                    ' becomes exactly one byte.
                    buffer = System.Text.Encoding.ASCII.GetBytes(msg_da_inviare)

                    RMCmesh.sendMesh(buffer)

                    randomIndex = 0

                    ' Same 10 ms poll and the same timeout as the STX wait.
                    Do While Not (flag_scambio_concentratore > 0)
                        Threading.Thread.Sleep(10)
                        Application.DoEvents()
                        randomIndex = randomIndex + 1
                        If randomIndex > 400 Then
                            flag_scambio_concentratore = 99
                        End If
                    Loop

                    ' Here 1 is a confirmed sync and the only case that sets appo_num to 0; 2 is
                    ' an explicit refusal; anything else, including the 99 timeout, is reported as
                    ' no answer.
                    Select Case flag_scambio_concentratore

                        Case 1

                            epmenu.SetText("SINCRO OK")
                            epmenu.Setlog("SINCRO OK")
                            appo_num = 0

                        Case 2

                            epmenu.SetText("SINCRO NO OK")
                            epmenu.Setlog("SINCRO NO OK")
                            appo_num = 1

                        Case Else

                            epmenu.SetText(stringhe.Com_noresponse & " SINCRO")
                            epmenu.Setlog(stringhe.Com_noresponse & " SINCRO")
                            appo_num = 1

                    End Select

                Case Else

                    ' Any answer to STX other than 1 or the timeout is logged as a communication
                    ' error.
                    epmenu.SetText(stringhe.Com_errore)
                    epmenu.Setlog(stringhe.Com_errore)
                    appo_num = 1

            End Select


        Else ' Fine ramo per la configurazione mesh


            ' Serial path: scambio_conc_new sends the STX message on the chosen port and reports
            ' the outcome in flag_scambio_concentratore, like the mesh wait above.
            Dim parametri_msg As New parametri_scambio_conc_new

            parametri_msg.msg_da_spedire = msg_da_inviare

            ' Port 1 serves configurations 0, 1 and 11, fields 1-4 in configuration 2 and fields
            ' 1-6 in configuration 3; port 2 serves the rest. The Text < 5 test converts the box
            ' text to a number before comparing.
            If vg_config_campi = 0 Or vg_config_campi = 1 Or vg_config_campi = 11 Or (vg_config_campi = 2 And C_Mask1.MaskedTextBox1.Text < 5) Or (vg_config_campi = 3 And C_Mask1.MaskedTextBox1.Text < 7) Then
                parametri_msg.n_seriale_1_o_2 = 1
            Else
                parametri_msg.n_seriale_1_o_2 = 2
            End If

            Dim ser As New seriali
            ser.seriale1 = _serialportDC1
            ser.seriale2 = _serialportDC2

            ' Both ports are handed over; n_seriale_1_o_2 tells which one to use.
            scambio_conc_new(parametri_msg, ser)

            ' The sync frame is sent only after the STX step reported 1; with any other value
            ' nothing more is sent and appo_num is not changed in this branch.
            If flag_scambio_concentratore = 1 Then

                Dim A2 As String
                ' Fields on port 2 are counted again from 1: field 6 in configuration 2 becomes 2,
                ' field 9 in configuration 3 becomes 3, so the frame carries the position of the
                ' field on its own port.
                A2 = Val(C_Mask1.MaskedTextBox1.Text)
                If vg_config_campi = 2 And A2 > 4 Then
                    A2 = A2 - 4
                End If
                If vg_config_campi = 3 And A2 > 6 Then
                    A2 = A2 - 6
                End If

                Dim A1 As String
                A1 = Val(C_Mask2.MaskedTextBox1.Text)
                If Len(A1) < 2 Then
                    A1 = "0" & A1
                End If

                ' BYTE 0
                msg_da_inviare = Space(6)

                ' Same frame as on the mesh path: configuration 3, field 9, battery 12 gives CR
                ' "03" "12" EOT, written to port 2.
                If Len(A2) < 2 Then
                    ' BYTE 4
                    msg_da_inviare = Chr(13) & "0" & A2 & A1 & Chr(4)
                Else
                    msg_da_inviare = Chr(13) & A2 & A1 & Chr(4)
                End If


                ' Same port choice as for the STX step; configurations 1 and 11 never reach this
                ' branch, so leaving them out here changes nothing.
                If vg_config_campi = 0 Or (vg_config_campi = 2 And C_Mask1.MaskedTextBox1.Text < 5) Or (vg_config_campi = 3 And C_Mask1.MaskedTextBox1.Text < 7) Then
                    _serialportDC1.Write(msg_da_inviare)
                Else
                    _serialportDC2.Write(msg_da_inviare)
                End If


                ' Analizzo la risposta e la visualizzo


                Dim m_par_ack_nack_1 As New Parametri_ACK_NACK

                ' Reply settings for analizza_ack_nack: a delay value of 2000, the texts for a
                ' positive and a negative reply, the same port number as the write above and the
                ' main form's progress bar.
                m_par_ack_nack_1.m_delay = 2000
                m_par_ack_nack_1.messaggio_positivo = "SINCRO OK"
                m_par_ack_nack_1.messaggio_negativo = "SINCRO NO-OK"

                If vg_config_campi = 0 Or (vg_config_campi = 2 And C_Mask1.MaskedTextBox1.Text < 5) Or (vg_config_campi = 3 And C_Mask1.MaskedTextBox1.Text < 7) Then
                    m_par_ack_nack_1.n_seriale_1_o_2 = 1
                Else
                    m_par_ack_nack_1.n_seriale_1_o_2 = 2
                End If

                m_par_ack_nack_1.barra_delay = epmenu.ProgressBar1

                Dim seriali_par As New seriali_analizza
                seriali_par.seriale1 = _serialportDC1
                seriali_par.seriale2 = _serialportDC2

                ' appo_num is not set by this branch itself; whatever value it holds after this
                ' call decides whether the results are moved below.
                analizza_ack_nack(m_par_ack_nack_1, seriali_par)

            End If


        End If 'FINE VARIANTE MESH/ZIGBEE

        ' Only a sync that left appo_num at 0 goes on to the dialog and the move of results.
        If appo_num = 0 Then
            ' Modal yes/no dialog; appo_num is tested again once it closes, so the move runs only
            ' if it is still 0 at that point.
            Dim msg_sino As New U_MsgBox_sino(stringhe.epmenu_msgrichiesta, 3, stringhe.sincro_risultati, "", stringhe.DC_Squadre_msg5, stringhe.DC_Squadre_msg4)
            msg_sino.ShowDialog()
            ' Repaints this form after the dialog closes, before the database work starts.
            Me.Refresh()

            If appo_num = 0 Then
                ' Val results go into Integer parameters; both boxes already passed the range
                ' checks above.
                risincronizzo_risultati(Val(C_Mask1.MaskedTextBox1.Text), Val(C_Mask2.MaskedTextBox1.Text))
            End If

            ' Records the new battery in the global for this field even when the dialog stopped
            ' the move; after a move it repeats what risincronizzo_risultati already set. Only
            ' fields 1-12 have a global.
            Select Case Val(C_Mask1.MaskedTextBox1.Text)

                Case 1

                    vg_batteria_corrente1 = Val(C_Mask2.MaskedTextBox1.Text)

                Case 2

                    vg_batteria_corrente2 = Val(C_Mask2.MaskedTextBox1.Text)

                Case 3

                    vg_batteria_corrente3 = Val(C_Mask2.MaskedTextBox1.Text)

                Case 4

                    vg_batteria_corrente4 = Val(C_Mask2.MaskedTextBox1.Text)

                Case 5

                    vg_batteria_corrente5 = Val(C_Mask2.MaskedTextBox1.Text)

                Case 6

                    vg_batteria_corrente6 = Val(C_Mask2.MaskedTextBox1.Text)

                Case 7

                    vg_batteria_corrente7 = Val(C_Mask2.MaskedTextBox1.Text)

                Case 8

                    vg_batteria_corrente8 = Val(C_Mask2.MaskedTextBox1.Text)

                Case 9

                    vg_batteria_corrente9 = Val(C_Mask2.MaskedTextBox1.Text)

                Case 10

                    vg_batteria_corrente10 = Val(C_Mask2.MaskedTextBox1.Text)

                Case 11

                    vg_batteria_corrente11 = Val(C_Mask2.MaskedTextBox1.Text)

                Case 12

                    vg_batteria_corrente12 = Val(C_Mask2.MaskedTextBox1.Text)

            End Select


            ' Saves the current-battery settings and redraws the grids so the new battery shows
            ' up.
            ConfigHelper.aggiorna_tab_cfg(ConfigHelper.HT_cfg_batterie_correnti)
            aggiorno_griglie(1)

        End If

        ' Re-enables Button1 on every path that passed validation, success or failure.
        abilit_com()
        flag_oncomm = 0


    End Sub

    ''' <summary>
    ''' Moves the stored data of one field from its previous current battery to batteria and
    ''' rebuilds the result rows of the shooters of both batteries.
    ''' </summary>
    Private Sub risincronizzo_risultati(ByVal campo As Integer, ByVal batteria As Integer)

        Dim batteria_precedente As Integer
        ' Swaps in the new battery and keeps the old one; a campo outside 1-12 leaves
        ' batteria_precedente at 0.
        Select Case campo

            Case 1

                batteria_precedente = vg_batteria_corrente1
                vg_batteria_corrente1 = batteria

            Case 2

                batteria_precedente = vg_batteria_corrente2
                vg_batteria_corrente2 = batteria

            Case 3

                batteria_precedente = vg_batteria_corrente3
                vg_batteria_corrente3 = batteria

            Case 4

                batteria_precedente = vg_batteria_corrente4
                vg_batteria_corrente4 = batteria

            Case 5

                batteria_precedente = vg_batteria_corrente5
                vg_batteria_corrente5 = batteria

            Case 6

                batteria_precedente = vg_batteria_corrente6
                vg_batteria_corrente6 = batteria

            Case 7

                batteria_precedente = vg_batteria_corrente7
                vg_batteria_corrente7 = batteria

            Case 8

                batteria_precedente = vg_batteria_corrente8
                vg_batteria_corrente8 = batteria

            Case 9

                batteria_precedente = vg_batteria_corrente9
                vg_batteria_corrente9 = batteria

            Case 10

                batteria_precedente = vg_batteria_corrente10
                vg_batteria_corrente10 = batteria

            Case 11

                batteria_precedente = vg_batteria_corrente11
                vg_batteria_corrente11 = batteria

            Case 12

                batteria_precedente = vg_batteria_corrente12
                vg_batteria_corrente12 = batteria

        End Select


        Dim A As New parametri_operate_db
        Dim B As New parametri_operate_db
        Dim C As New parametri_operate_db

        ' Six reads, one per position 1-6, of the old battery's rows. They must happen before the
        ' UPDATE below, because once the battery has changed no row carries batteria_precedente
        ' any more.
        Dim tabella_risultati_1 As DataTable = GetTable("SELECT * FROM tab_ep_risultati WHERE n_campo=" & campo & " AND batteria=" & batteria_precedente & " AND posizione=" & 1)

        Dim tabella_risultati_2 As DataTable = GetTable("SELECT * FROM tab_ep_risultati WHERE n_campo=" & campo & " AND batteria=" & batteria_precedente & " AND posizione=" & 2)

        Dim tabella_risultati_3 As DataTable = GetTable("SELECT * FROM tab_ep_risultati WHERE n_campo=" & campo & " AND batteria=" & batteria_precedente & " AND posizione=" & 3)

        Dim tabella_risultati_4 As DataTable = GetTable("SELECT * FROM tab_ep_risultati WHERE n_campo=" & campo & " AND batteria=" & batteria_precedente & " AND posizione=" & 4)

        Dim tabella_risultati_5 As DataTable = GetTable("SELECT * FROM tab_ep_risultati WHERE n_campo=" & campo & " AND batteria=" & batteria_precedente & " AND posizione=" & 5)

        Dim tabella_risultati_6 As DataTable = GetTable("SELECT * FROM tab_ep_risultati WHERE n_campo=" & campo & " AND batteria=" & batteria_precedente & " AND posizione=" & 6)


        'cancello il risultato nella tab_risultati_EP nel caso ci fosse già...se c'è è l'ultimo tiratore inserito altrimenti no

        C.query_operate = "DELETE tab_ep_risultati WHERE n_campo =" & campo & " AND batteria = " & batteria
        ' Rows already stored under the new battery are removed first, so after the UPDATE the new
        ' battery holds only the rows moved from the old one, with no duplicates per position. When
        ' the battery is unchanged those rows are the ones to move, so they stay.
        If batteria <> batteria_precedente Then operate_db_multi(C)

        ' Moves every row of the old battery on this field to the new one and sets flag to 1; with
        ' an unchanged battery it only sets flag.
        B.query_operate = "UPDATE tab_ep_risultati SET flag= " & 1 & ", batteria=" & batteria & " WHERE n_campo =" & campo & " AND batteria = " & batteria_precedente
        operate_db_multi(B)


        ' Shooters registered for the old and for the new battery on this field; only Rows(0) of
        ' each is used below.
        Dim tabella_utente_1 As DataTable = GetTable("SELECT * FROM tab_ep_nomi WHERE n_campo=" & campo & " AND batteria=" & batteria_precedente)

        Dim tabella_utente_2 As DataTable = GetTable("SELECT * FROM tab_ep_nomi WHERE n_campo=" & campo & " AND batteria=" & batteria)

        'cancello il risultato utente nella tab_risultati
        If tabella_utente_1.Rows.Count > 0 Then


            ' Index 0 stays unused; slots 1-6 hold pettorale1 to pettorale6, with 0 for an empty
            ' slot.
            Dim pett(6) As Integer


            For i As Integer = 1 To 6

                If Not IsDBNull(tabella_utente_1.Rows(0)("pettorale" & i)) Then
                    pett(i) = tabella_utente_1.Rows(0)("pettorale" & i)
                Else
                    pett(i) = 0
                End If
            Next

            ' Deletes each shooter's stored results for the gara and serie of the names row; an
            ' empty slot still runs a DELETE with pettorale 0.
            For i As Integer = 1 To 6


                C.query_operate = "DELETE FROM tab_risultati WHERE gara =" & tabella_utente_1.Rows(0)("gara") & " AND pettorale=" & pett(i) & " AND serie='" & tabella_utente_1(0).Item("serie") & "'"
                operate_db_multi(C)

            Next i


            'aggiorno solo se inserito...e solo se non lavoro in modalità gara mista perchè in quel caso viene aggiornato il DB giù...
            'cancello le righe utente nella tabella dei risultati solo se il pettorale selezionato è presente in griglia
            Dim indice As Integer

            ' Walks the grid table backwards so removing a row does not shift the rows still to
            ' check. The grid match also requires gara to equal vg_gara_sel, while the DELETE
            ' above used the gara from the names row.
            For indice = ds_risultati.Rows.Count - 1 To 0 Step -1

                If (ds_risultati.Rows(indice)("pettorale") = pett(1) Or ds_risultati.Rows(indice)("pettorale") = pett(2) Or ds_risultati.Rows(indice)("pettorale") = pett(3) Or ds_risultati.Rows(indice)("pettorale") = pett(4) Or ds_risultati.Rows(indice)("pettorale") = pett(5) Or ds_risultati.Rows(indice)("pettorale") = pett(6)) And ds_risultati.Rows(indice)("serie") = tabella_utente_1.Rows(0)("serie") And ds_risultati.Rows(indice)("gara") = vg_gara_sel Then
                    ds_risultati.Rows(indice).Delete()
                    ' AcceptChanges right after Delete takes the row out of the table at once,
                    ' keeping the backward index valid; it also accepts every other pending change
                    ' in ds_risultati.
                    ds_risultati.AcceptChanges()
                End If

            Next indice

        End If

        ' Same cleanup for the shooters of the new battery, whose results are then rebuilt from
        ' the rows moved over from the old battery.
        If tabella_utente_2.Rows.Count > 0 Then


            Dim pett(6) As Integer


            For i As Integer = 1 To 6

                If Not IsDBNull(tabella_utente_2.Rows(0)("pettorale" & i)) Then
                    pett(i) = tabella_utente_2.Rows(0)("pettorale" & i)
                Else
                    pett(i) = 0
                End If
            Next

            For i As Integer = 1 To 6


                C.query_operate = "DELETE FROM tab_risultati WHERE gara =" & tabella_utente_2.Rows(0)("gara") & " AND pettorale=" & pett(i) & " AND serie='" & tabella_utente_2(0).Item("serie") & "'"
                operate_db_multi(C)

            Next i


            'aggiorno solo se inserito...e solo se non lavoro in modalità gara mista perchè in quel caso viene aggiornato il DB giù...
            'cancello le righe utente nella tabella dei risultati solo se il pettorale selezionato è presente in griglia
            Dim indice As Integer

            For indice = ds_risultati.Rows.Count - 1 To 0 Step -1

                If (ds_risultati.Rows(indice)("pettorale") = pett(1) Or ds_risultati.Rows(indice)("pettorale") = pett(2) Or ds_risultati.Rows(indice)("pettorale") = pett(3) Or ds_risultati.Rows(indice)("pettorale") = pett(4) Or ds_risultati.Rows(indice)("pettorale") = pett(5) Or ds_risultati.Rows(indice)("pettorale") = pett(6)) And ds_risultati.Rows(indice)("serie") = tabella_utente_2(0).Item("serie") And ds_risultati.Rows(indice)("gara") = vg_gara_sel Then
                    ds_risultati.Rows(indice).Delete()
                    ds_risultati.AcceptChanges()
                End If

            Next indice

            ' A null squadra_F is passed on as 0.
            Dim squadra_F As Integer = 0
            If Not IsDBNull(tabella_utente_2.Rows(0)("squadra_F")) Then squadra_F = tabella_utente_2.Rows(0)("squadra_F")


            ' Position 1 of the moved data; the blocks for positions 2-6 repeat the same steps
            ' with their own table. Each uses only Rows(0), with the gara and serie from the new
            ' battery's names row and the pettorale from the result row.
            If tabella_risultati_1.Rows.Count > 0 Then


                'inserisco l'ultimo risultato inserito in gara.
                Dim piattelli As String
                Dim macchine As String
                Dim delay As String
                Dim rt1 As String
                Dim rt2 As String

                ' Null columns fall back to the *_vuota defaults, so inserisci_risultati gets a
                ' value for every text argument.
                If Not IsDBNull(tabella_risultati_1.Rows(0)("piattelli")) Then
                    piattelli = tabella_risultati_1.Rows(0)("piattelli")
                Else
                    piattelli = piattelli_vuota
                End If

                If Not IsDBNull(tabella_risultati_1.Rows(0)("macchine")) Then
                    macchine = tabella_risultati_1.Rows(0)("macchine")
                Else
                    macchine = macchine_vuota
                End If

                If Not IsDBNull(tabella_risultati_1.Rows(0)("delay")) Then
                    delay = tabella_risultati_1.Rows(0)("delay")
                Else
                    delay = delay_vuota
                End If

                If Not IsDBNull(tabella_risultati_1.Rows(0)("RT1")) Then
                    rt1 = tabella_risultati_1.Rows(0)("RT1")
                Else
                    rt1 = rt_vuota
                End If

                If Not IsDBNull(tabella_risultati_1.Rows(0)("RT2")) Then
                    rt2 = tabella_risultati_1.Rows(0)("RT2")
                Else
                    rt2 = rt_vuota
                End If
                Dim results1 As String = ""
                Dim parziale As String = "normale"
                Dim piattelli_in As Integer = 0
                Dim point_in_serie As String
                Dim aaa As Integer
                ' Counts the characters equal to 1 in piattelli: "1101" gives 3, so point_in_serie
                ' becomes "3".
                For aaa = 1 To Len(piattelli)
                    If Mid$(piattelli, aaa, 1) = 1 Then piattelli_in = piattelli_in + 1
                Next aaa
                point_in_serie = piattelli_in

                ' For serie SQ or SF the row is written as a shoot-off: the class code comes from
                ' cod_class_sq or cod_class_sf and the points get a plus sign, so "1101" gives
                ' "+3".
                If tabella_utente_2(0).Item("serie") = "SQ" Or tabella_utente_2(0).Item("serie") = "SF" Then

                    If tabella_utente_2(0).Item("serie") = "SQ" Then
                        If Not IsDBNull(tabella_risultati_1.Rows(0)("cod_class_sq")) Then
                            results1 = tabella_risultati_1.Rows(0)("cod_class_sq")
                        End If
                    Else
                        If Not IsDBNull(tabella_risultati_1.Rows(0)("cod_class_sf")) Then
                            results1 = tabella_risultati_1.Rows(0)("cod_class_sf")
                        End If
                    End If

                    parziale = "Shoot-off"
                    point_in_serie = "+" & piattelli_in

                End If

                ' Writes the rebuilt row; outside SQ and SF results1 stays empty and parziale
                ' stays "normale".
                GenericRisultati.getF_G_Risultati_Fitasc.inserisci_risultati(tabella_utente_2.Rows(0)("gara"), tabella_risultati_1.Rows(0)("pettorale"), tabella_utente_2.Rows(0)("serie"), piattelli, macchine, delay, rt1, rt2, tabella_risultati_1.Rows(0)("disciplina"), 0, 0, parziale, point_in_serie, 1, results1, squadra_F)

            End If

            ' Position 2, same steps as position 1 with tabella_risultati_2.
            If tabella_risultati_2.Rows.Count > 0 Then


                'inserisco l'ultimo risultato inserito in gara.
                Dim piattelli As String
                Dim macchine As String
                Dim delay As String
                Dim rt1 As String
                Dim rt2 As String

                If Not IsDBNull(tabella_risultati_2.Rows(0)("piattelli")) Then
                    piattelli = tabella_risultati_2.Rows(0)("piattelli")
                Else
                    piattelli = piattelli_vuota
                End If

                If Not IsDBNull(tabella_risultati_2.Rows(0)("macchine")) Then
                    macchine = tabella_risultati_2.Rows(0)("macchine")
                Else
                    macchine = macchine_vuota
                End If

                If Not IsDBNull(tabella_risultati_2.Rows(0)("delay")) Then
                    delay = tabella_risultati_2.Rows(0)("delay")
                Else
                    delay = delay_vuota
                End If

                If Not IsDBNull(tabella_risultati_2.Rows(0)("RT1")) Then
                    rt1 = tabella_risultati_2.Rows(0)("RT1")
                Else
                    rt1 = rt_vuota
                End If

                If Not IsDBNull(tabella_risultati_2.Rows(0)("RT2")) Then
                    rt2 = tabella_risultati_2.Rows(0)("RT2")
                Else
                    rt2 = rt_vuota
                End If

                'RECUPERO il risultato
                Dim results1 As String = ""
                Dim parziale As String = "normale"
                Dim piattelli_in As Integer = 0

                Dim point_in_serie As String
                Dim aaa As Integer
                ' Same count of 1 characters as for position 1.
                For aaa = 1 To Len(piattelli)
                    If Mid$(piattelli, aaa, 1) = 1 Then piattelli_in = piattelli_in + 1
                Next aaa
                point_in_serie = piattelli_in


                If tabella_utente_2(0).Item("serie") = "SQ" Or tabella_utente_2(0).Item("serie") = "SF" Then

                    If tabella_utente_2(0).Item("serie") = "SQ" Then
                        If Not IsDBNull(tabella_risultati_2.Rows(0)("cod_class_sq")) Then
                            results1 = tabella_risultati_2.Rows(0)("cod_class_sq")
                        End If
                    Else
                        If Not IsDBNull(tabella_risultati_2.Rows(0)("cod_class_sf")) Then
                            results1 = tabella_risultati_2.Rows(0)("cod_class_sf")
                        End If
                    End If

                    parziale = "Shoot-off"
                    point_in_serie = "+" & piattelli_in

                End If

                GenericRisultati.getF_G_Risultati_Fitasc.inserisci_risultati(tabella_utente_2.Rows(0)("gara"), tabella_risultati_2.Rows(0)("pettorale"), tabella_utente_2.Rows(0)("serie"), piattelli, macchine, delay, rt1, rt2, tabella_risultati_2.Rows(0)("disciplina"), 0, 0, parziale, point_in_serie, 1, results1, squadra_F)


            End If

            ' Position 3, same steps with tabella_risultati_3.
            If tabella_risultati_3.Rows.Count > 0 Then


                'inserisco l'ultimo risultato inserito in gara.
                Dim piattelli As String
                Dim macchine As String
                Dim delay As String
                Dim rt1 As String
                Dim rt2 As String

                If Not IsDBNull(tabella_risultati_3.Rows(0)("piattelli")) Then
                    piattelli = tabella_risultati_3.Rows(0)("piattelli")
                Else
                    piattelli = piattelli_vuota
                End If

                If Not IsDBNull(tabella_risultati_3.Rows(0)("macchine")) Then
                    macchine = tabella_risultati_3.Rows(0)("macchine")
                Else
                    macchine = macchine_vuota
                End If

                If Not IsDBNull(tabella_risultati_3.Rows(0)("delay")) Then
                    delay = tabella_risultati_3.Rows(0)("delay")
                Else
                    delay = delay_vuota
                End If

                If Not IsDBNull(tabella_risultati_3.Rows(0)("RT1")) Then
                    rt1 = tabella_risultati_3.Rows(0)("RT1")
                Else
                    rt1 = rt_vuota
                End If

                If Not IsDBNull(tabella_risultati_3.Rows(0)("RT2")) Then
                    rt2 = tabella_risultati_3.Rows(0)("RT2")
                Else
                    rt2 = rt_vuota
                End If

                'RECUPERO il risultato
                Dim results1 As String = ""
                Dim parziale As String = "normale"
                Dim piattelli_in As Integer = 0

                Dim point_in_serie As String
                Dim aaa As Integer
                For aaa = 1 To Len(piattelli)
                    If Mid$(piattelli, aaa, 1) = 1 Then piattelli_in = piattelli_in + 1
                Next aaa
                point_in_serie = piattelli_in

                If tabella_utente_2(0).Item("serie") = "SQ" Or tabella_utente_2(0).Item("serie") = "SF" Then

                    If tabella_utente_2(0).Item("serie") = "SQ" Then
                        If Not IsDBNull(tabella_risultati_3.Rows(0)("cod_class_sq")) Then
                            results1 = tabella_risultati_3.Rows(0)("cod_class_sq")
                        End If
                    Else
                        If Not IsDBNull(tabella_risultati_3.Rows(0)("cod_class_sf")) Then
                            results1 = tabella_risultati_3.Rows(0)("cod_class_sf")
                        End If
                    End If

                    parziale = "Shoot-off"
                    point_in_serie = "+" & piattelli_in

                End If

                GenericRisultati.getF_G_Risultati_Fitasc.inserisci_risultati(tabella_utente_2.Rows(0)("gara"), tabella_risultati_3.Rows(0)("pettorale"), tabella_utente_2.Rows(0)("serie"), piattelli, macchine, delay, rt1, rt2, tabella_risultati_3.Rows(0)("disciplina"), 0, 0, parziale, point_in_serie, 1, results1, squadra_F)

            End If

            ' Position 4, same steps with tabella_risultati_4.
            If tabella_risultati_4.Rows.Count > 0 Then

                'inserisco l'ultimo risultato inserito in gara.
                Dim piattelli As String
                Dim macchine As String
                Dim delay As String
                Dim rt1 As String
                Dim rt2 As String

                If Not IsDBNull(tabella_risultati_4.Rows(0)("piattelli")) Then
                    piattelli = tabella_risultati_4.Rows(0)("piattelli")
                Else
                    piattelli = piattelli_vuota
                End If

                If Not IsDBNull(tabella_risultati_4.Rows(0)("macchine")) Then
                    macchine = tabella_risultati_4.Rows(0)("macchine")
                Else
                    macchine = macchine_vuota
                End If

                If Not IsDBNull(tabella_risultati_4.Rows(0)("delay")) Then
                    delay = tabella_risultati_4.Rows(0)("delay")
                Else
                    delay = delay_vuota
                End If

                If Not IsDBNull(tabella_risultati_4.Rows(0)("RT1")) Then
                    rt1 = tabella_risultati_4.Rows(0)("RT1")
                Else
                    rt1 = rt_vuota
                End If

                If Not IsDBNull(tabella_risultati_4.Rows(0)("RT2")) Then
                    rt2 = tabella_risultati_4.Rows(0)("RT2")
                Else
                    rt2 = rt_vuota
                End If


                'RECUPERO il risultato
                Dim results1 As String = ""
                Dim parziale As String = "normale"
                Dim piattelli_in As Integer = 0

                Dim point_in_serie As String
                Dim aaa As Integer
                For aaa = 1 To Len(piattelli)
                    If Mid$(piattelli, aaa, 1) = 1 Then piattelli_in = piattelli_in + 1
                Next aaa
                point_in_serie = piattelli_in


                If tabella_utente_2(0).Item("serie") = "SQ" Or tabella_utente_2(0).Item("serie") = "SF" Then

                    If tabella_utente_2(0).Item("serie") = "SQ" Then
                        If Not IsDBNull(tabella_risultati_4.Rows(0)("cod_class_sq")) Then
                            results1 = tabella_risultati_4.Rows(0)("cod_class_sq")
                        End If
                    Else
                        If Not IsDBNull(tabella_risultati_4.Rows(0)("cod_class_sf")) Then
                            results1 = tabella_risultati_4.Rows(0)("cod_class_sf")
                        End If
                    End If

                    parziale = "Shoot-off"
                    point_in_serie = "+" & piattelli_in

                End If

                GenericRisultati.getF_G_Risultati_Fitasc.inserisci_risultati(tabella_utente_2.Rows(0)("gara"), tabella_risultati_4.Rows(0)("pettorale"), tabella_utente_2.Rows(0)("serie"), piattelli, macchine, delay, rt1, rt2, tabella_risultati_4.Rows(0)("disciplina"), 0, 0, parziale, point_in_serie, 1, results1, squadra_F)


            End If

            ' Position 5, same steps with tabella_risultati_5.
            If tabella_risultati_5.Rows.Count > 0 Then


                'inserisco l'ultimo risultato inserito in gara.
                Dim piattelli As String
                Dim macchine As String
                Dim delay As String
                Dim rt1 As String
                Dim rt2 As String

                If Not IsDBNull(tabella_risultati_5.Rows(0)("piattelli")) Then
                    piattelli = tabella_risultati_5.Rows(0)("piattelli")
                Else
                    piattelli = piattelli_vuota
                End If

                If Not IsDBNull(tabella_risultati_5.Rows(0)("macchine")) Then
                    macchine = tabella_risultati_5.Rows(0)("macchine")
                Else
                    macchine = macchine_vuota
                End If

                If Not IsDBNull(tabella_risultati_5.Rows(0)("delay")) Then
                    delay = tabella_risultati_5.Rows(0)("delay")
                Else
                    delay = delay_vuota
                End If

                If Not IsDBNull(tabella_risultati_5.Rows(0)("RT1")) Then
                    rt1 = tabella_risultati_5.Rows(0)("RT1")
                Else
                    rt1 = rt_vuota
                End If

                If Not IsDBNull(tabella_risultati_5.Rows(0)("RT2")) Then
                    rt2 = tabella_risultati_5.Rows(0)("RT2")
                Else
                    rt2 = rt_vuota
                End If


                'RECUPERO il risultato
                Dim results1 As String = ""
                Dim parziale As String = "normale"
                Dim piattelli_in As Integer = 0
                Dim point_in_serie As String
                Dim aaa As Integer
                For aaa = 1 To Len(piattelli)
                    If Mid$(piattelli, aaa, 1) = 1 Then piattelli_in = piattelli_in + 1
                Next aaa
                point_in_serie = piattelli_in

                If tabella_utente_2(0).Item("serie") = "SQ" Or tabella_utente_2(0).Item("serie") = "SF" Then

                    If tabella_utente_2(0).Item("serie") = "SQ" Then
                        If Not IsDBNull(tabella_risultati_5.Rows(0)("cod_class_sq")) Then
                            results1 = tabella_risultati_5.Rows(0)("cod_class_sq")
                        End If
                    Else
                        If Not IsDBNull(tabella_risultati_5.Rows(0)("cod_class_sf")) Then
                            results1 = tabella_risultati_5.Rows(0)("cod_class_sf")
                        End If
                    End If

                    parziale = "Shoot-off"
                    point_in_serie = "+" & piattelli_in

                End If

                GenericRisultati.getF_G_Risultati_Fitasc.inserisci_risultati(tabella_utente_2.Rows(0)("gara"), tabella_risultati_5.Rows(0)("pettorale"), tabella_utente_2.Rows(0)("serie"), piattelli, macchine, delay, rt1, rt2, tabella_risultati_5.Rows(0)("disciplina"), 0, 0, parziale, point_in_serie, 1, results1, squadra_F)

            End If

            ' Position 6, same steps with tabella_risultati_6.
            If tabella_risultati_6.Rows.Count > 0 Then


                'inserisco l'ultimo risultato inserito in gara.
                Dim piattelli As String
                Dim macchine As String
                Dim delay As String
                Dim rt1 As String
                Dim rt2 As String

                If Not IsDBNull(tabella_risultati_6.Rows(0)("piattelli")) Then
                    piattelli = tabella_risultati_6.Rows(0)("piattelli")
                Else
                    piattelli = piattelli_vuota
                End If

                If Not IsDBNull(tabella_risultati_6.Rows(0)("macchine")) Then
                    macchine = tabella_risultati_6.Rows(0)("macchine")
                Else
                    macchine = macchine_vuota
                End If

                If Not IsDBNull(tabella_risultati_6.Rows(0)("delay")) Then
                    delay = tabella_risultati_6.Rows(0)("delay")
                Else
                    delay = delay_vuota
                End If

                If Not IsDBNull(tabella_risultati_6.Rows(0)("RT1")) Then
                    rt1 = tabella_risultati_6.Rows(0)("RT1")
                Else
                    rt1 = rt_vuota
                End If

                If Not IsDBNull(tabella_risultati_6.Rows(0)("RT2")) Then
                    rt2 = tabella_risultati_6.Rows(0)("RT2")
                Else
                    rt2 = rt_vuota
                End If


                'RECUPERO il risultato
                Dim results1 As String = ""
                Dim parziale As String = "normale"
                Dim piattelli_in As Integer = 0

                Dim point_in_serie As String
                Dim aaa As Integer
                For aaa = 1 To Len(piattelli)
                    If Mid$(piattelli, aaa, 1) = 1 Then piattelli_in = piattelli_in + 1
                Next aaa
                point_in_serie = piattelli_in

                If tabella_utente_2(0).Item("serie") = "SQ" Or tabella_utente_2(0).Item("serie") = "SF" Then

                    If tabella_utente_2(0).Item("serie") = "SQ" Then
                        If Not IsDBNull(tabella_risultati_6.Rows(0)("cod_class_sq")) Then
                            results1 = tabella_risultati_6.Rows(0)("cod_class_sq")
                        End If
                    Else
                        If Not IsDBNull(tabella_risultati_6.Rows(0)("cod_class_sf")) Then
                            results1 = tabella_risultati_6.Rows(0)("cod_class_sf")
                        End If
                    End If

                    parziale = "Shoot-off"
                    point_in_serie = "+" & piattelli_in

                End If

                GenericRisultati.getF_G_Risultati_Fitasc.inserisci_risultati(tabella_utente_2.Rows(0)("gara"), tabella_risultati_6.Rows(0)("pettorale"), tabella_utente_2.Rows(0)("serie"), piattelli, macchine, delay, rt1, rt2, tabella_risultati_6.Rows(0)("disciplina"), 0, 0, parziale, point_in_serie, 1, results1, squadra_F)

            End If

        End If

        ' Saves the current-battery setting changed at the top of this method, even when neither
        ' names row was found.
        ConfigHelper.aggiorna_tab_cfg(ConfigHelper.HT_cfg_batterie_correnti)

    End Sub

    ''' <summary>
    ''' Paired with disabilit_com; called once at the end of each exchange.
    ''' </summary>
    Private Sub abilit_com()

        Button1.Enabled = True

    End Sub

    Private Sub disabilit_com()

        Button1.Enabled = False

    End Sub

    ''' <summary>
    ''' Opens the sync topic directly in the help file for the current language and does nothing if
    ''' that file is missing.
    ''' </summary>
    Private Sub Button4_Click(sender As Object, e As EventArgs) Handles Button4.Click

        If vg_lingua = 1 Then

            If System.IO.File.Exists(Path.Combine(AppDomain.CurrentDomain.BaseDirectory & "\Help\MultiPullHelp-ITA.chm")) Then
                ' The topic enum value is turned into a String before being passed as the topic
                ' for HelpNavigator.TopicId.
                Dim IDH_TOPIC_SINCRO As String = TopicIds_ita.HelpTopicIds_ita.IDH_TOPIC_SINCRO_1
                Help.ShowHelp(Me, Path.Combine(AppDomain.CurrentDomain.BaseDirectory & "\Help\MultiPullHelp-ITA.chm"), HelpNavigator.TopicId, IDH_TOPIC_SINCRO)

            End If

        Else

            If System.IO.File.Exists(Path.Combine(AppDomain.CurrentDomain.BaseDirectory & "\Help\MultiPullHelp-ENG.chm")) Then
                Dim IDH_TOPIC_SINCRO As String = TopicIds_eng.HelpTopicIds_eng.IDH_TOPIC_SYNCRO
                Help.ShowHelp(Me, Path.Combine(AppDomain.CurrentDomain.BaseDirectory & "\Help\MultiPullHelp-ENG.chm"), HelpNavigator.TopicId, IDH_TOPIC_SINCRO)

            End If

        End If

    End Sub

    ''' <summary>
    ''' Restarts the main form's Timer1 stopped in Load, then disposes this form, so a new instance
    ''' is needed to open it again.
    ''' </summary>
    Private Sub F_DC_Sincro_FormClosing(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles MyBase.FormClosing

        epmenu.Timer1.Enabled = True

        Me.Dispose()

    End Sub

End Class
