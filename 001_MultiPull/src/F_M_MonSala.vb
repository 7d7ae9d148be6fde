' Dialog that asks the concentrator to show names, results or both for one field on a monitor.
' Button1_Click turns the typed field number into a two-digit code and a serial line number based
' on the global vg_config_campi. It packs them into a five-byte frame and passes it to
' invia_monpc. invia_monpc sends an STX first and sends the frame only when the shared
' flag_scambio_concentratore reports 1. It uses the mesh link for configurations 1 and 11 and one
' of the two constructor ports otherwise. Load stops epmenu.Timer1 and FormClosing restarts it, so
' the two must stay paired.
Imports System.IO.Ports


Public Class F_M_MonSala
    ''' <summary>
    ''' The two concentrator lines; this form never opens them, it only writes to them and passes
    ''' them to the exchange helpers.
    ''' </summary>
    Private _serialportDC1 As SerialPort
    Private _serialportDC2 As SerialPort
    Public Sub New(ByVal SerialportDC1 As SerialPort, SerialportDC21 As SerialPort)

        ' Chiamata richiesta dalla finestra di progettazione.
        InitializeComponent()
        _serialportDC1 = SerialportDC1
        _serialportDC2 = SerialportDC21

    End Sub
    Private Sub F_M_MonSala_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        ' epmenu.Timer1 is stopped while this dialog is open and turned back on in FormClosing.
        epmenu.Timer1.Enabled = False
        ' ProgressBar1 serves as the wait bar that invia_monpc hands to crea_barra_delay and
        ' analizza_ack_nack.
        ProgressBar1.Visible = False
        Me.Icon = My.Resources.cerchi_new


        '-------------Traduzione form----------------
        RadioButton10.Text = Resources.Master.Resources.stringhe.generic_utility
        CheckBox3.Text = Resources.Master.Resources.stringhe.Generic_Nomi
        CheckBox12.Text = Resources.Master.Resources.stringhe.Generic_Risultati
        '------------------------------------------

    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click


        Dim tmp_n As Integer
        Dim cmd As String
        Dim l_invio As Integer = 0
        Dim t_i As Integer
        Dim comando_ok As Integer
        Dim n_seriale As Integer = 1

        tmp_n = 1
        cmd = C_Mask2.MaskedTextBox1.Text

        comando_ok = 0

        ' Each configuration accepts its own field range; any other vg_config_campi, or text that
        ' Val reads as out of range or non-numeric (Val gives 0), leaves comando_ok at 0 and shows
        ' the message below.
        Select Case vg_config_campi
            Case 0
                ' Fields 1 to 6 on a single line, e.g. 3 becomes "03".
                If Val(C_Mask2.MaskedTextBox1.Text) > 0 And Val(C_Mask2.MaskedTextBox1.Text) < 7 Then
                    cmd = "0" & C_Mask2.MaskedTextBox1.Text
                    comando_ok = 1
                End If
            Case 1, 11
                If Val(C_Mask2.MaskedTextBox1.Text) > 0 And Val(C_Mask2.MaskedTextBox1.Text) < 13 Then
                    comando_ok = 1
                    ' The text is compared numerically; 1 to 9 get a leading 0, and 10 to 12
                    ' become "1" followed by the text minus 10, so 12 gives "1" & 2 = "12".
                    If C_Mask2.MaskedTextBox1.Text < 10 Then
                        cmd = "0" & C_Mask2.MaskedTextBox1.Text
                    Else
                        cmd = "1" & C_Mask2.MaskedTextBox1.Text - 10
                    End If
                End If
            Case 2

                If Val(C_Mask2.MaskedTextBox1.Text) > 0 And Val(C_Mask2.MaskedTextBox1.Text) < 9 Then
                    comando_ok = 1
                    ' Fields above 4 are announced on the second serial line.
                    If C_Mask2.MaskedTextBox1.Text > 4 Then
                        tmp_n = 2
                    End If
                    cmd = "0" & C_Mask2.MaskedTextBox1.Text
                End If
            Case 3
                If Val(C_Mask2.MaskedTextBox1.Text) > 0 And Val(C_Mask2.MaskedTextBox1.Text) < 13 Then
                    comando_ok = 1
                    If C_Mask2.MaskedTextBox1.Text > 6 Then
                        tmp_n = 2
                    End If
                    If C_Mask2.MaskedTextBox1.Text < 7 Then
                        cmd = "0" & C_Mask2.MaskedTextBox1.Text
                    Else
                        cmd = "0" & C_Mask2.MaskedTextBox1.Text - 7
                    End If
                End If

        End Select


        If comando_ok = 0 Then
            MsgBox(Resources.Master.Resources.stringhe.Generic_Seleziona)
            Exit Sub

        End If

        Dim tmp_cmdmesh(10) As Byte

        t_i = 0
        ' Only the utility option builds a frame; with RadioButton10 unchecked nothing is sent.
        If RadioButton10.Checked = True Then
            If Me.CheckBox3.Checked = False And Me.CheckBox12.Checked = False Then
                MsgBox(Resources.Master.Resources.stringhe.Generic_Seleziona)
                Exit Sub
            Else
                If Me.CheckBox3.Checked = True Or Me.CheckBox12.Checked = True Then
                    ReDim tmp_cmdmesh(5)
                    ' Frame layout: byte 23, a selector (58 for names and results, 52 for names
                    ' only, 56 for results only), the two code digits, then 4.
                    tmp_cmdmesh(0) = 23
                    If Me.CheckBox3.Checked = True And Me.CheckBox12.Checked = True Then tmp_cmdmesh(1) = 58
                    If Me.CheckBox3.Checked = True And Me.CheckBox12.Checked = False Then tmp_cmdmesh(1) = 52
                    If Me.CheckBox3.Checked = False And Me.CheckBox12.Checked = True Then tmp_cmdmesh(1) = 56

                    ' Assigning a one-character string to a Byte converts the digit to its numeric
                    ' value, so "0" becomes byte 0, not its character code.
                    tmp_cmdmesh(2) = Mid(cmd, 1, 1)
                    tmp_cmdmesh(3) = Mid(cmd, 2, 1)
                    tmp_cmdmesh(4) = 4

                    ' t_i is the number of bytes invia_monpc writes, counted from index 0.
                    t_i = 5
                    invia_monpc(tmp_cmdmesh, t_i, tmp_n)
                End If
            End If
        End If

    End Sub
    ''' <summary>
    ''' Sends cmd(0) to cmd(l_invio - 1) after an STX handshake; n_seriale selects the port only in
    ''' the serial branch, the mesh branch ignores it.
    ''' </summary>
    Private Sub invia_monpc(ByVal cmd() As Byte, ByVal l_invio As Integer, ByVal n_seriale As Integer)



        Dim delay As Integer
        ' Invio Cmd


        If l_invio > 0 Then    'se l_invio = 0 non c'era nessu comando ok
            If vg_config_campi = 1 Or vg_config_campi = 11 Then
                ' flag_scambio_concentratore is shared state set outside this form; it is cleared
                ' before each send so an earlier reply cannot be taken for this one.
                flag_scambio_concentratore = 0
                Dim CMDappo(0) As Byte

                CMDappo(0) = 2 'STX
                RMCmesh.sendMesh(CMDappo)   'cmd attivo monitor
                Beep()

                ' Polls every 10 ms while pumping messages; after more than 400 passes (about 4
                ' seconds plus DoEvents time) it forces 99 to mark a timeout.
                Dim maxDelay As Integer = 0
                Do While flag_scambio_concentratore <= 0
                    System.Threading.Thread.Sleep(10)
                    Application.DoEvents()
                    maxDelay += 1
                    If maxDelay > 400 Then flag_scambio_concentratore = 99
                Loop

                ' 1 means the STX was accepted; any value other than 1 or 99 is reported as a
                ' generic communication error.
                Select Case flag_scambio_concentratore
                    Case 99
                        epmenu.SetText(Resources.Master.Resources.stringhe.Com_noresponse & " STX")
                        epmenu.Setlog(Resources.Master.Resources.stringhe.Com_noresponse & " STX")
                    Case 1
                        flag_scambio_concentratore = 0
                        RMCmesh.sendMesh(cmd)
                        Dim parametri_delay_appo As New parametri_delay
                        parametri_delay_appo.delay = 2000
                        ' The flag is read once crea_barra_delay returns from its 2000 delay: 1 is
                        ' OK, 2 is NO OK, anything else is no response.
                        crea_barra_delay(ProgressBar1, parametri_delay_appo) 'crea output e attiva bottoni
                        Application.DoEvents()
                        Select Case flag_scambio_concentratore
                            Case 1
                                epmenu.SetText("MONITOR OK")
                                epmenu.Setlog("MONITOR OK")
                            Case 2
                                epmenu.SetText("MONITOR NO OK")
                                epmenu.Setlog("MONITOR NO OK")
                            Case Else
                                epmenu.SetText(Resources.Master.Resources.stringhe.Com_noresponse & " MONITOR")

                                epmenu.Setlog(Resources.Master.Resources.stringhe.Com_noresponse & " MONITOR")
                        End Select
                    Case Else
                        epmenu.SetText(Resources.Master.Resources.stringhe.Com_errore)
                        epmenu.Setlog(Resources.Master.Resources.stringhe.Com_errore)
                End Select
            Else
                Dim tmp_stringa As String
                Dim Par_scambio_conc_new_monito As New parametri_scambio_conc_new
                Dim serialiDC As New seriali  'struttura numeri seriali
                ' scambio_conc_new sends the STX on line n_seriale and reports the outcome through
                ' the same shared flag.
                tmp_stringa = Chr(&H2) 'stx
                Par_scambio_conc_new_monito.msg_da_spedire = tmp_stringa
                Par_scambio_conc_new_monito.n_seriale_1_o_2 = n_seriale
                serialiDC.seriale1 = _serialportDC1
                serialiDC.seriale2 = _serialportDC2

                scambio_conc_new(Par_scambio_conc_new_monito, serialiDC)
                If flag_scambio_concentratore = 1 Then
                    ' The command goes on the line the STX went to.
                    If n_seriale = 1 Then

                        _serialportDC1.Write(cmd, 0, l_invio)

                    Else

                        _serialportDC2.Write(cmd, 0, l_invio)

                    End If
                    ' analizza_ack_nack waits for the reply on the same line, with m_delay 20000
                    ' on this path, and reports using the two messages set below.
                    Dim tmp_par_analizza_ack_nack As New Parametri_ACK_NACK

                    tmp_par_analizza_ack_nack.m_delay = 20000
                    If vg_config_campi = 1 Or vg_config_campi = 11 Then tmp_par_analizza_ack_nack.m_delay = 2000

                    tmp_par_analizza_ack_nack.messaggio_positivo = "MONITOR OK"
                    tmp_par_analizza_ack_nack.messaggio_negativo = "MONITOR NO-OK"
                    ' The answer is read on the line the command went to.
                    tmp_par_analizza_ack_nack.n_seriale_1_o_2 = n_seriale
                    tmp_par_analizza_ack_nack.barra_delay = ProgressBar1
                    Dim serialiDC2 As New seriali_analizza
                    serialiDC2.seriale1 = _serialportDC1
                    serialiDC2.seriale2 = _serialportDC2
                    analizza_ack_nack(tmp_par_analizza_ack_nack, serialiDC2) 'invia STX : attende ACK,EOT o NACK



                End If
            End If

        End If

    End Sub

    Private Sub F_M_MonSala_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        ' Restarts the timer stopped in Load; after Dispose this instance cannot be shown again.
        epmenu.Timer1.Enabled = True
        Me.Dispose()
    End Sub
End Class
