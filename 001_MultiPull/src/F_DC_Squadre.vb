' Lets the user send team names for a chosen field and battery through epmenu, and shows which of
' 42 batteries are recorded as sent for one field at a time. Load pauses epmenu.Timer1, sets texts
' and help, and fills the grid. Button7 and Button8 step the shown field between 1 and 8 and
' refill the grid. Button1 checks the input, sends with the buttons disabled, refreshes the grid
' when flag_scambio_concentratore is 1, then analyses the pending ATR queue of the matching
' concentrator. FormClosing saves the automatic setting and restarts the timer.
Imports System.IO.Ports
Public Class F_DC_Squadre
    ''' <summary>
    ''' Field shown in the grid; it starts at 1 and only Button7 and Button8 change it, keeping it
    ''' within 1 to 8.
    ''' </summary>
    Private n_campo As Integer = 1
    Private _serialportDC1 As SerialPort
    Private _serialportDC2 As SerialPort
    ''' <summary>
    ''' Keeps the two serial ports handed in by the caller once the designer controls exist.
    ''' </summary>
    Public Sub New(SerialportDC1 As SerialPort, ByVal SerialportDC21 As SerialPort)

        InitializeComponent()
        _serialportDC1 = SerialportDC1
        _serialportDC2 = SerialportDC21

    End Sub
    Private Sub F_DC_Squadre_Load(sender As Object, e As EventArgs) Handles Me.Load

        ' Paired with FormClosing, which turns the timer back on.
        epmenu.Timer1.Enabled = False
        Me.Text = "Data Concentrator - " & Resources.Master.Resources.stringhe.Generic_Squadre
        Me.Icon = My.Resources.cerchi_new
        Button4.Image = Immagine_Pulsante_Help(Button4.Width, Button4.Height)

        Label1.Text = "N. " & Resources.Master.Resources.stringhe.Generic_Campo & ":"
        Label2.Text = "N. " & Resources.Master.Resources.stringhe.Generic_Batteria & ":"
        Button1.Text = Resources.Master.Resources.stringhe.Generic_Invio
        CheckBox1.Text = Resources.Master.Resources.stringhe.Generic_Automatico & ":"
        ' Tooltips are set only when vg_tools is 1.
        If vg_tools = 1 Then
            ToolTip1.SetToolTip(C_Mask1, Resources.Master.Resources.stringhe.DC_Risult_load2)
            ToolTip1.SetToolTip(C_Mask2, Resources.Master.Resources.stringhe.DC_Risult_load3)
            ToolTip1.SetToolTip(Button1, Resources.Master.Resources.stringhe.DC_Risult_load4)
            ToolTip1.SetToolTip(GroupBox1, Resources.Master.Resources.stringhe.DC_Squadre_msg1)
            ToolTip1.SetToolTip(CheckBox1, Resources.Master.Resources.stringhe.DC_Squadre_msg2)
            ToolTip1.SetToolTip(Button7, Resources.Master.Resources.stringhe.DC_Risult_load6)
            ToolTip1.SetToolTip(Button8, Resources.Master.Resources.stringhe.DC_Risult_load6)
        End If

        ' A vg_lingua of 1 selects the Italian help file and topic, and any other value selects
        ' English; F1 help is wired only when that .chm exists under Help in the application
        ' folder.
        Select Case vg_lingua
            Case 1
                If IO.File.Exists(IO.Path.Combine(New String() {AppDomain.CurrentDomain.BaseDirectory & "\Help\MultiPullHelp-ITA.chm"})) Then
                    HelpProvider1.HelpNamespace = IO.Path.Combine(New String() {AppDomain.CurrentDomain.BaseDirectory & "\Help\MultiPullHelp-ITA.chm"})
                    HelpProvider1.SetHelpNavigator(Me, HelpNavigator.TopicId)
                    Dim ID_help As TopicIds_ita.HelpTopicIds_ita = TopicIds_ita.HelpTopicIds_ita.IDH_TOPIC_SQUADRE_2
                    HelpProvider1.SetHelpKeyword(Me, CType(ID_help, String))
                End If
            Case Else
                'ENG
                If IO.File.Exists(IO.Path.Combine(New String() {AppDomain.CurrentDomain.BaseDirectory & "\Help\MultiPullHelp-ENG.chm"})) Then
                    HelpProvider1.HelpNamespace = IO.Path.Combine(New String() {AppDomain.CurrentDomain.BaseDirectory & "\Help\MultiPullHelp-ENG.chm"})
                    HelpProvider1.SetHelpNavigator(Me, HelpNavigator.TopicId)
                    Dim ID_help As TopicIds_eng.HelpTopicIds_eng = TopicIds_eng.HelpTopicIds_eng.IDH_TOPIC_SQUADS_2
                    HelpProvider1.SetHelpKeyword(Me, CType(ID_help, String))
                End If
        End Select

        DataGridView3.Columns.Clear()
        ' Names, headers and widths are semicolon lists that pair up by position: batteria gets 50
        ' and inviato_sino gets 80.
        crea_colonne(DataGridView3, 1, "batteria;inviato_sino", Resources.Master.Resources.stringhe.Generic_Batteria & ";" & Resources.Master.Resources.stringhe.intest_inviata, "50;80", 1)

        estrai_squadre_inviate()

        ' Any value other than 0 checks the box; FormClosing stores 2 for checked.
        If vg_squadre_man_auto = 0 Then
            CheckBox1.Checked = False
        Else
            CheckBox1.Checked = True
        End If
        If C_Mask1.MaskedTextBox1.CanSelect Then
            C_Mask1.MaskedTextBox1.Select()
        End If

    End Sub

    ''' <summary>
    ''' Builds one row per battery with the "not sent" text, then overwrites it with the "sent" text
    ''' for every stored row of n_campo whose inviato is 1, binds the table and colours the sent
    ''' rows.
    ''' </summary>
    Private Sub estrai_squadre_inviate()
        Dim dsRisultato As New DataTable
        GroupBox1.Text = Resources.Master.Resources.stringhe.DC_Squadre_msg3 & n_campo
        ' n_campo is an Integer, so the filter is always a plain number.
        dsRisultato = GetTable("SELECT * FROM tab_squadre_inviate WHERE campo=" & n_campo)

        Dim d_t_squadre As New DataTable
        d_t_squadre.Columns.Add("batteria", Type.GetType("System.Int32"))
        d_t_squadre.Columns.Add("inviato_sino")

        ' Batteries are fixed at 42, the same ceiling Button1_Click enforces.
        For i = 1 To 42
            Dim myRow As DataRow = d_t_squadre.NewRow
            myRow("batteria") = i
            myRow("inviato_sino") = Resources.Master.Resources.stringhe.DC_Squadre_msg4
            d_t_squadre.Rows.Add(myRow)
            d_t_squadre.AcceptChanges()
        Next

        If dsRisultato.Rows.Count > 0 Then
            For riga_ris = 0 To dsRisultato.Rows.Count - 1
                ' A stored battery outside 1 to 42 matches no row and is skipped; only the first
                ' match is updated.
                Dim row_trovate As DataRow() = d_t_squadre.Select("batteria=" & dsRisultato.Rows(riga_ris).Item("batteria"))
                If row_trovate.Length > 0 Then
                    If dsRisultato.Rows(riga_ris).Item("inviato") = 1 Then
                        'inviato
                        row_trovate(0).Item("inviato_sino") = Resources.Master.Resources.stringhe.DC_Squadre_msg5
                    End If
                End If
            Next
        End If

        DataGridView3.DataSource = d_t_squadre

        ' Rows are recognised by their displayed "sent" text, not by the inviato value.
        Dim FileName_ As String = Resources.Master.Resources.stringhe.DC_Squadre_msg5

        ' For example, if battery 3 of field 2 has inviato 1, row 3 shows the msg5 text, so both
        ' its cells are deselected and painted aquamarine.
        For Each row As DataGridViewRow In DataGridView3.Rows

            ' if there is a match
            If row.Cells(1).Value = FileName_ Then
                row.Cells(0).Selected = False
                row.Cells(1).Selected = False
                'colora la cella
                row.Cells(0).Style.BackColor = Color.Aquamarine
                row.Cells(1).Style.BackColor = Color.Aquamarine
            End If
        Next
        DataGridView3.Refresh()


    End Sub
    Private Sub Button7_Click(sender As Object, e As EventArgs) Handles Button7.Click
        ' Stops at field 1.
        If n_campo > 1 Then
            n_campo = n_campo - 1
            estrai_squadre_inviate()
        End If
    End Sub

    Private Sub Button8_Click(sender As Object, e As EventArgs) Handles Button8.Click
        ' Stops at field 8, even though Button1_Click accepts higher fields in some
        ' configurations.
        If n_campo < 8 Then
            n_campo = n_campo + 1
            estrai_squadre_inviate()
        End If
    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click

        ' While an ATR analysis is flagged as running, the click is ignored.
        If flag_analizza_atr = 1 Then
            'attendi che risulti libera la coda dei messaggi
            Exit Sub
        End If

        ' In automatic mode the button only closes the form, and FormClosing then stores mode 2.
        If CheckBox1.Checked Then
            Close()
            Exit Sub
        End If

        Dim campo As Integer
        Dim batteria As Integer

        ' Or evaluates both parses; if either text is not an integer, msg1 is shown and focus
        ' returns to the field box.
        If (Not Integer.TryParse(C_Mask1.MaskedTextBox1.Text, campo)) _
            Or (Not Integer.TryParse(C_Mask2.MaskedTextBox1.Text, batteria)) Then
            MsgBox(Resources.Master.Resources.stringhe.DC_Risult_msg1, 64, "Multi-Pull")
            If C_Mask1.MaskedTextBox1.CanSelect Then
                C_Mask1.MaskedTextBox1.Select()
            End If
            Exit Sub
        End If

        ' The field ceiling depends on vg_config_campi: 6 for 0, 8 for 2, and 12 for 1, 3 or 11.
        ' Field 0 is always rejected, and other configurations get no ceiling.
        If (vg_config_campi = 0 And campo > 6) Or _
            (vg_config_campi = 2 And campo > 8) Or _
            ((vg_config_campi = 3 Or vg_config_campi = 1 Or vg_config_campi = 11) And campo > 12) Or _
            campo = 0 Then
            MsgBox(Resources.Master.Resources.stringhe.DC_Risult_msg2, 64, "Multi-Pull")
            If C_Mask1.MaskedTextBox1.CanSelect Then
                C_Mask1.MaskedTextBox1.Select()
            End If
            Exit Sub
        End If

        ' Battery must be 1 to 42.
        If batteria > 42 Or batteria = 0 Then
            MsgBox(Resources.Master.Resources.stringhe.DC_Risult_msg3, 64, "Multi-Pull")
            If C_Mask1.MaskedTextBox1.CanSelect Then
                C_Mask1.MaskedTextBox1.Select()
            End If
            Exit Sub
        End If

        ' The form is dimmed while sending and restored to full opacity at the end.
        Me.Opacity = 0.7
        ' Order matters: the names are prepared, the buttons are locked, and then the send runs,
        ' so no second click or field change happens mid-send.
        epmenu.preparo_invio_nomi(campo, batteria, "manuale")

        disabilit_com()

        epmenu.invia_nomi()

        ' The grid is reloaded only when flag_scambio_concentratore is 1.
        If flag_scambio_concentratore = 1 Then
            estrai_squadre_inviate()
        End If

        Dim campo_conc As Integer
        ' Configurations 1 and 11 skip the queue step. Otherwise configuration 0 always uses
        ' concentrator 1, configuration 2 uses 1 for fields 1 to 4, and configuration 3 uses 1 for
        ' fields 1 to 6; the rest use 2. For example, configuration 3 with field 9 drains
        ' coda_atr1.
        If vg_config_campi <> 1 And vg_config_campi <> 11 Then
            If vg_config_campi = 0 Or (vg_config_campi = 2 And campo < 5) Or (vg_config_campi = 3 And campo < 7) Then
                campo_conc = 1
            Else
                campo_conc = 2
            End If

            If campo_conc = 1 Then
                ' After analysis the queue and its index are reset, so the same data is not
                ' analysed again.
                If Len(coda_atr) > 0 Then
                    epmenu.analizza_atr(coda_atr, campo_conc)
                    coda_atr = ""
                    indice_coda_atr = 0
                End If
            Else
                If Len(coda_atr1) > 0 Then
                    ' The second concentrator's queue and index are handled the same way.
                    epmenu.analizza_atr(coda_atr1, campo_conc)
                    coda_atr1 = ""
                    indice_coda_atr1 = 0
                End If
            End If

        End If

        ' The buttons and flag_oncomm are restored on every path that reached the send.
        abilit_com()
        flag_oncomm = 0

        ' Any exception from the opacity change is swallowed, so the click handler ends quietly.
        Try
            Me.Opacity = 1.0
        Catch ex As Exception

        End Try

    End Sub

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
    ''' Opens the same help topic that Load wires to F1, chosen by vg_lingua in the same way.
    ''' </summary>
    Private Sub Button4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button4.Click
        If vg_lingua = 1 Then
            'ITA
            If IO.File.Exists(IO.Path.Combine(New String() {AppDomain.CurrentDomain.BaseDirectory & "\Help\MultiPullHelp-ITA.chm"})) Then
                Dim ID_help As String
                ID_help = TopicIds_ita.HelpTopicIds_ita.IDH_TOPIC_SQUADRE_2
                Help.ShowHelp(Me, IO.Path.Combine(New String() {AppDomain.CurrentDomain.BaseDirectory & "\Help\MultiPullHelp-ITA.chm"}), HelpNavigator.TopicId, ID_help)
            End If

        Else
            'ENG
            If IO.File.Exists(IO.Path.Combine(New String() {AppDomain.CurrentDomain.BaseDirectory & "\Help\MultiPullHelp-ENG.chm"})) Then
                Dim ID_help As String
                ID_help = TopicIds_eng.HelpTopicIds_eng.IDH_TOPIC_SQUADS_2
                Help.ShowHelp(Me, IO.Path.Combine(New String() {AppDomain.CurrentDomain.BaseDirectory & "\Help\MultiPullHelp-ENG.chm"}), HelpNavigator.TopicId, ID_help)
            End If
        End If
    End Sub

    Private Sub F_DC_Squadre_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing

        ' A checked box stores 2 and an unchecked one stores 0; Load reads any nonzero value back
        ' as checked.
        If CheckBox1.Checked Then
            vg_squadre_man_auto = 2
        Else
            vg_squadre_man_auto = 0
        End If
        'aggiorna tab_cfg
        Call aggiorna_tab_cfg(HT_cfg_batterie_correnti)
        ' Undoes the pause made in Load.
        epmenu.Timer1.Enabled = True
        Dispose()
    End Sub
End Class
