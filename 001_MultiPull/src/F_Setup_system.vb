' Runs the system-setup window. Load copies global settings into the controls: serial ports, baud
' rate, field layout, network monitor addresses, SIUS link and per-board options. The user edits
' them, and the save buttons copy them back to the globals and persist them through ConfigHelper.
' The radio buttons and CheckBox7 set vg_config_campi: 0 is the 6-field layout, 1 or 11 the
' 12-field USB layout, 2 the 4+4 layout and 3 the 6+6 layout. That value decides which port
' controls are visible and how Button2 reaches the concentrator. Button2 sends a setup start byte
' either over the mesh/USB route with a polled wait, or over one or two serial ports followed by a
' reset and an ACK/NACK check. disabilit_com and abilit_com lock and unlock the controls around
' that exchange, and the main form's Timer1 stays off from Load until FormClosing.
Imports Multi_Pull
Imports System.IO
Imports System.IO.Ports
Imports log4net
Namespace Global.Multi_Pull
Public Class F_Setup_system
    ''' <summary>
    ''' Selects which half of the twelve C_Combo_Setup_Tab controls is visible: 0 shows tabs 1 to 6
    ''' and 1 shows tabs 7 to 12. Only Button8_Click changes it, and only aggiorno_vista reads it.
    ''' </summary>
    Private vista_12 As Integer = 0 'variabile per settare la form per la m.version dl12pr
    ''' <summary>
    ''' References to the caller's serial port objects, not copies, so the Close and Open calls in
    ''' Button3_Click change the ports the rest of the program uses. DC1 is used for serial channel
    ''' 1 and DC2 for channel 2.
    ''' </summary>
    Private _serialportDC1 As System.IO.Ports.SerialPort
    Private _serialportDC2 As System.IO.Ports.SerialPort

    ''' <summary>
    ''' Per-board display settings read by load_tab_monitor_config. Saving builds a fresh list
    ''' instead of updating this one, so after a save this field still holds what was read at load
    ''' time.
    ''' </summary>
    Private _tab_monitor_cfg As List(Of tab_monitor_cfg)

    ''' <summary>
    ''' Logger used only by the two tab-monitor configuration methods, which log exceptions here
    ''' instead of letting them reach the user.
    ''' </summary>
    Private ReadOnly log As ILog = LogManager.GetLogger(GetType(F_Setup_system))

    ''' <summary>
    ''' Stores the two port references and does nothing else with them. Nothing is opened or
    ''' configured until the user presses Button3 or Button2.
    ''' </summary>
    Public Sub New(ByVal SerialportDC1 As System.IO.Ports.SerialPort, ByVal SerialportDC21 As System.IO.Ports.SerialPort)
        ' This call is required by the designer.
        InitializeComponent()
        ' Add any initialization after the InitializeComponent() call.
        _serialportDC1 = SerialportDC1
        _serialportDC2 = SerialportDC21
    End Sub

    ''' <summary>
    ''' Fills the window from the globals. Labels and help come first, then the port and baud
    ''' choices, the layout radio buttons, the monitor address boxes, the per-tab values, the
    ''' manual/auto locking and finally the local IPv4 list for SIUS.
    ''' </summary>
    Private Sub F_Setup_system_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim appo1 As Integer
        Dim topic_ita As TopicIds_ita.HelpTopicIds_ita
        Dim topic_eng As TopicIds_eng.HelpTopicIds_eng

        ' This must stay paired with the re-enable in F_Setup_system_FormClosing. If the form
        ' could close without that handler running, the main form's timer would stay stopped.
        epmenu.Timer1.Enabled = False 'disabilito il timer della form principale così evito che durante le comunicazioni con il conc. lo gestisca la form 1
        Me.Icon = My.Resources.cerchi_new
        Me.Text = Resources.Master.Resources.stringhe.epmenu_ImpostazionidiSistema
        ' The help image is generated at the button's current size, so resizing Button5 in the
        ' designer needs no matching change here.
        Button5.Image = Generiche_Tutte.Immagine_Pulsante_Help(Button5.Width, Button5.Height)
        GroupBox1.Text = Resources.Master.Resources.stringhe.F_Setup_load18
        GroupBox5.Text = Resources.Master.Resources.stringhe.F_Setup_load20
        GroupBox6.Text = Resources.Master.Resources.stringhe.F_Setup_load21
        GroupBox2.Text = Resources.Master.Resources.stringhe.F_Setup_load19
        Label1.Text = Resources.Master.Resources.stringhe.F_Setup_load22 + " 1"
        Label16.Text = Resources.Master.Resources.stringhe.F_Setup_load22 + " 2"
        Label11.Text = Resources.Master.Resources.stringhe.F_Setup_load23
        Label19.Text = Resources.Master.Resources.stringhe.F_Setup_load48
        Label20.Text = Resources.Master.Resources.stringhe.F_Setup_load49 + " 1"
        Label21.Text = Resources.Master.Resources.stringhe.F_Setup_load49 + " 2"
        ' Radio captions are built as resource prefix, field count, then the "fields" word. For
        ' example, RadioButton3 reads as F_Setup_load26 followed by " 4+4 " and Generic_Campi.
        RadioButton1.Text = Resources.Master.Resources.stringhe.F_Setup_load25 + " 6 " + Resources.Master.Resources.stringhe.Generic_Campi
        RadioButton2.Text = Resources.Master.Resources.stringhe.F_Setup_load25 + " 12 " + Resources.Master.Resources.stringhe.Generic_Campi + " - USB"
        RadioButton3.Text = Resources.Master.Resources.stringhe.F_Setup_load26 + " 4+4 " + Resources.Master.Resources.stringhe.Generic_Campi
        RadioButton6.Text = Resources.Master.Resources.stringhe.F_Setup_load26 + " 6+6 " + Resources.Master.Resources.stringhe.Generic_Campi
        Button2.Text = Resources.Master.Resources.stringhe.Generic_Salva
        Button4.Text = Resources.Master.Resources.stringhe.Generic_Salva
        Button3.Text = Resources.Master.Resources.stringhe.F_Setup_load46
        CheckBox7.Text = Resources.Master.Resources.stringhe.Generic_Versione + " >=9"
        ' Tooltips are attached only when vg_tools is exactly 1. With any other value the controls
        ' have no tooltip at all, not empty ones.
        If vg_tools = 1 Then
            ToolTip1.SetToolTip(RadioButton1, Resources.Master.Resources.stringhe.F_Setup_load28)
            ToolTip1.SetToolTip(RadioButton2, Resources.Master.Resources.stringhe.F_Setup_load29)
            ToolTip1.SetToolTip(RadioButton3, Resources.Master.Resources.stringhe.F_Setup_load30)
            ToolTip1.SetToolTip(RadioButton6, Resources.Master.Resources.stringhe.F_Setup_load300)
            ToolTip1.SetToolTip(ComboBox1, Resources.Master.Resources.stringhe.F_Setup_load31)
            ToolTip1.SetToolTip(ComboBox3, Resources.Master.Resources.stringhe.F_Setup_load32)
            ToolTip1.SetToolTip(ComboBox2, Resources.Master.Resources.stringhe.F_Setup_load33)
            ToolTip1.SetToolTip(TextBox1, Resources.Master.Resources.stringhe.F_Setup_load35 + " :1")
            ToolTip1.SetToolTip(TextBox2, Resources.Master.Resources.stringhe.F_Setup_load35 + " :2")
            ToolTip1.SetToolTip(TextBox3, Resources.Master.Resources.stringhe.F_Setup_load35 + " :3")
            ToolTip1.SetToolTip(TextBox4, Resources.Master.Resources.stringhe.F_Setup_load35 + " :4")
            ToolTip1.SetToolTip(TextBox5, Resources.Master.Resources.stringhe.F_Setup_load35 + " :5")
            ToolTip1.SetToolTip(TextBox6, Resources.Master.Resources.stringhe.F_Setup_load35 + " :6")
            ToolTip1.SetToolTip(TextBox7, Resources.Master.Resources.stringhe.F_Setup_load50)
            ToolTip1.SetToolTip(TextBox8, Resources.Master.Resources.stringhe.F_Setup_load50)
            ToolTip1.SetToolTip(TextBox9, Resources.Master.Resources.stringhe.F_Setup_load50)
            ToolTip1.SetToolTip(TextBox10, Resources.Master.Resources.stringhe.F_Setup_load50)
            ToolTip1.SetToolTip(TextBox11, Resources.Master.Resources.stringhe.F_Setup_load50)
            ToolTip1.SetToolTip(TextBox12, Resources.Master.Resources.stringhe.F_Setup_load50)
            ToolTip1.SetToolTip(TextBox13, Resources.Master.Resources.stringhe.F_Setup_load51)
            ToolTip1.SetToolTip(TextBox14, Resources.Master.Resources.stringhe.F_Setup_load51)
            ToolTip1.SetToolTip(TextBox15, Resources.Master.Resources.stringhe.F_Setup_load51)
            ToolTip1.SetToolTip(TextBox16, Resources.Master.Resources.stringhe.F_Setup_load51)
            ToolTip1.SetToolTip(TextBox17, Resources.Master.Resources.stringhe.F_Setup_load51)
            ToolTip1.SetToolTip(TextBox18, Resources.Master.Resources.stringhe.F_Setup_load51)
            ToolTip1.SetToolTip(C_Mask1, Resources.Master.Resources.stringhe.F_Setup_load40)
            ToolTip1.SetToolTip(Button1, Resources.Master.Resources.stringhe.F_Setup_load41)
            ToolTip1.SetToolTip(C_Combo_Setup_Tab1, Resources.Master.Resources.stringhe.F_Setup_load42)
            ToolTip1.SetToolTip(C_Combo_Setup_Tab2, Resources.Master.Resources.stringhe.F_Setup_load42)
            ToolTip1.SetToolTip(C_Combo_Setup_Tab3, Resources.Master.Resources.stringhe.F_Setup_load42)
            ToolTip1.SetToolTip(C_Combo_Setup_Tab4, Resources.Master.Resources.stringhe.F_Setup_load42)
            ToolTip1.SetToolTip(C_Combo_Setup_Tab5, Resources.Master.Resources.stringhe.F_Setup_load42)
            ToolTip1.SetToolTip(C_Combo_Setup_Tab6, Resources.Master.Resources.stringhe.F_Setup_load42)
            ToolTip1.SetToolTip(C_Combo_Setup_Tab7, Resources.Master.Resources.stringhe.F_Setup_load42)
            ToolTip1.SetToolTip(C_Combo_Setup_Tab8, Resources.Master.Resources.stringhe.F_Setup_load42)
            ToolTip1.SetToolTip(C_Combo_Setup_Tab9, Resources.Master.Resources.stringhe.F_Setup_load42)
            ToolTip1.SetToolTip(C_Combo_Setup_Tab10, Resources.Master.Resources.stringhe.F_Setup_load42)
            ToolTip1.SetToolTip(C_Combo_Setup_Tab11, Resources.Master.Resources.stringhe.F_Setup_load42)
            ToolTip1.SetToolTip(C_Combo_Setup_Tab12, Resources.Master.Resources.stringhe.F_Setup_load42)
            ToolTip1.SetToolTip(Button2, Resources.Master.Resources.stringhe.F_Setup_load43)
        End If
        ' Only vg_lingua = 1 selects the Italian help file; every other value falls to English.
        ' Context help (F1) is wired only if the chosen .chm exists, otherwise HelpProvider1 stays
        ' unconfigured.
        Select Case vg_lingua
            Case Is = 1
                If File.Exists( _
                            Path.Combine(AppDomain.CurrentDomain.BaseDirectory + "\Help\MultiPullHelp-ITA.chm") _
                        ) Then
                    Me.HelpProvider1.HelpNamespace = _
                        Path.Combine(AppDomain.CurrentDomain.BaseDirectory + "\Help\MultiPullHelp-ITA.chm")
                    Me.HelpProvider1.SetHelpNavigator(Me, HelpNavigator.TopicId)
                    topic_ita = TopicIds_ita.HelpTopicIds_ita.IDH_TOPIC_IMPOSTAZIONI_SISTEMA 'HELP_IMPOSTAZIONI_SISTEMA
                    Me.HelpProvider1.SetHelpKeyword(Me, topic_ita)
                End If
            Case Else
                If File.Exists( _
                    Path.Combine(AppDomain.CurrentDomain.BaseDirectory + "\Help\MultiPullHelp-ENG.chm") _
                        ) Then
                    Me.HelpProvider1.HelpNamespace = _
                        Path.Combine(AppDomain.CurrentDomain.BaseDirectory + "\Help\MultiPullHelp-ENG.chm")
                    Me.HelpProvider1.SetHelpNavigator(Me, HelpNavigator.TopicId)
                    topic_eng = TopicIds_eng.HelpTopicIds_eng.IDH_TOPIC_SYSTEM_SETUP 'HELP_SYSTEM_SETUP
                    Me.HelpProvider1.SetHelpKeyword(Me, topic_eng)
                End If
        End Select

        ' The bar stays hidden until one of the delay or ACK/NACK helpers in Button2_Click is
        ' handed ProgressBar1.
        ProgressBar1.Visible = False

        ' Selects each baud item in turn until it equals vg_baud1, with the comparison done by
        ' late-bound conversion. With items 9600, 19200, 38400 and vg_baud1 = 19200, the loop
        ' stops at index 1. If nothing matches, the last item stays selected after the loop.
        If vg_baud1 > 0 Then
            For appo1 = 0 To ComboBox2.Items.Count - 1
                ComboBox2.SelectedItem = ComboBox2.Items(appo1)

                If vg_baud1 = ComboBox2.SelectedItem Then
                    Exit For
                End If

            Next
        Else
            ' With no stored baud rate (zero or negative), the last list entry becomes the
            ' default.
            ComboBox2.SelectedIndex = ComboBox2.Items.Count - 1
        End If

        ' Until Button3 rescans the machine's ports, each port combo holds a single entry: the
        ' stored port or "PORT CLOSED". The user therefore cannot pick another port without
        ' pressing Button3 first.
        ComboBox1.Items.Clear()
        ComboBox3.Items.Clear()
        ' Port numbers are kept as integers and rebuilt into names here. For example, vg_porta1 =
        ' 7 shows as "COM7", and 0 or less shows as "PORT CLOSED".
        If vg_porta1 > 0 Then
            ComboBox1.Items.Add("COM" & vg_porta1)
        Else
            ComboBox1.Items.Add("PORT CLOSED")
        End If
        If vg_porta2 > 0 Then
            ComboBox3.Items.Add("COM" & vg_porta2)
        Else
            ComboBox3.Items.Add("PORT CLOSED")
        End If
        ' Each combo has exactly one item at this point, so this selects it.
        ComboBox1.SelectedIndex = ComboBox1.Items.Count - 1
        ComboBox3.SelectedIndex = ComboBox3.Items.Count - 1


        ' Code 11 is the USB layout with CheckBox7 ticked. Any other code, including 1, leaves the
        ' box clear, so 1 and 11 share RadioButton2 and differ only by this box.
        If vg_config_campi = 11 Then
            CheckBox7.Checked = True
        Else
            CheckBox7.Checked = False
        End If


        ' Setting Checked raises the CheckedChanged handlers below. They call aggiorno_CD for the
        ' checked button, recompute vg_config_campi from the controls, and push the stored per-tab
        ' values back into the tab controls. A code outside 0 to 3 and 11 leaves the radio buttons
        ' as the designer set them.
        Select Case vg_config_campi
            Case Is = 0
                RadioButton1.Checked = True
                RadioButton2.Checked = False
                RadioButton3.Checked = False
                RadioButton6.Checked = False
            Case Is = 1, Is = 11
                RadioButton1.Checked = False
                RadioButton2.Checked = True
                RadioButton3.Checked = False
                RadioButton6.Checked = False
            Case Is = 2
                RadioButton1.Checked = False
                RadioButton2.Checked = False
                RadioButton3.Checked = True
                RadioButton6.Checked = False
            Case Is = 3
                RadioButton1.Checked = False
                RadioButton2.Checked = False
                RadioButton3.Checked = False
                RadioButton6.Checked = True
        End Select

        ' All monitor boxes and labels are forced visible on every load, whatever state the
        ' designer left them in.
        Button4.Visible = True
        TextBox1.Visible = True
        TextBox2.Visible = True
        TextBox3.Visible = True
        TextBox4.Visible = True
        TextBox5.Visible = True
        TextBox6.Visible = True
        TextBox7.Visible = True
        TextBox8.Visible = True
        TextBox9.Visible = True
        TextBox10.Visible = True
        TextBox11.Visible = True
        TextBox12.Visible = True
        TextBox13.Visible = True
        TextBox14.Visible = True
        TextBox15.Visible = True
        TextBox16.Visible = True
        TextBox17.Visible = True
        TextBox18.Visible = True
        Label12.Visible = True
        Label13.Visible = True
        Label14.Visible = True
        Label15.Visible = True
        Label17.Visible = True
        Label18.Visible = True
        Label19.Visible = True
        Label20.Visible = True
        Label21.Visible = True
        ' TextBox1 to 6 take vg_mon_rete1 to 6. TextBox7 to 12 take the ...11 to ...61 values, and
        ' TextBox13 to 18 the ...12 to ...62 values. Button2_Click and Button4_Click write the
        ' same 18 globals back in the same order.
        TextBox1.Text = vg_mon_rete1
        TextBox2.Text = vg_mon_rete2
        TextBox3.Text = vg_mon_rete3
        TextBox4.Text = vg_mon_rete4
        TextBox5.Text = vg_mon_rete5
        TextBox6.Text = vg_mon_rete6

        TextBox7.Text = vg_mon_rete11
        TextBox8.Text = vg_mon_rete21
        TextBox9.Text = vg_mon_rete31
        TextBox10.Text = vg_mon_rete41
        TextBox11.Text = vg_mon_rete51
        TextBox12.Text = vg_mon_rete61

        TextBox13.Text = vg_mon_rete12
        TextBox14.Text = vg_mon_rete22
        TextBox15.Text = vg_mon_rete32
        TextBox16.Text = vg_mon_rete42
        TextBox17.Text = vg_mon_rete52
        TextBox18.Text = vg_mon_rete62

        ' The board options are read before the tabs are filled and SIUS is enabled. abilito_sius
        ' also writes Button1's caption from vg_sius_connect, so it must run after the static
        ' captions above.
        Call load_tab_monitor_config()

        Call aggiorna_tutti_tab()
        Call abilito_sius()

        ' With vg_result_man_auto = 0 the port group and each tab's ComboBox3, Label2 and two
        ' radio buttons are disabled, while the rest of each tab stays usable. Any other value
        ' enables them all. abilit_com repeats the same rule after a transfer.
        If vg_result_man_auto = 0 Then
            GroupBox1.Enabled = False
            C_Combo_Setup_Tab1.ComboBox3.Enabled = False
            C_Combo_Setup_Tab1.Label2.Enabled = False
            C_Combo_Setup_Tab1.RadioButton1.Enabled = False
            C_Combo_Setup_Tab1.RadioButton2.Enabled = False
            C_Combo_Setup_Tab2.ComboBox3.Enabled = False
            C_Combo_Setup_Tab2.Label2.Enabled = False
            C_Combo_Setup_Tab2.RadioButton1.Enabled = False
            C_Combo_Setup_Tab2.RadioButton2.Enabled = False
            C_Combo_Setup_Tab3.ComboBox3.Enabled = False
            C_Combo_Setup_Tab3.Label2.Enabled = False
            C_Combo_Setup_Tab3.RadioButton1.Enabled = False
            C_Combo_Setup_Tab3.RadioButton2.Enabled = False
            C_Combo_Setup_Tab4.ComboBox3.Enabled = False
            C_Combo_Setup_Tab4.Label2.Enabled = False
            C_Combo_Setup_Tab4.RadioButton1.Enabled = False
            C_Combo_Setup_Tab4.RadioButton2.Enabled = False
            C_Combo_Setup_Tab5.ComboBox3.Enabled = False
            C_Combo_Setup_Tab5.Label2.Enabled = False
            C_Combo_Setup_Tab5.RadioButton1.Enabled = False
            C_Combo_Setup_Tab5.RadioButton2.Enabled = False
            C_Combo_Setup_Tab6.ComboBox3.Enabled = False
            C_Combo_Setup_Tab6.Label2.Enabled = False
            C_Combo_Setup_Tab6.RadioButton1.Enabled = False
            C_Combo_Setup_Tab6.RadioButton2.Enabled = False
            C_Combo_Setup_Tab7.ComboBox3.Enabled = False
            C_Combo_Setup_Tab7.Label2.Enabled = False
            C_Combo_Setup_Tab7.RadioButton1.Enabled = False
            C_Combo_Setup_Tab7.RadioButton2.Enabled = False
            C_Combo_Setup_Tab8.ComboBox3.Enabled = False
            C_Combo_Setup_Tab8.Label2.Enabled = False
            C_Combo_Setup_Tab8.RadioButton1.Enabled = False
            C_Combo_Setup_Tab8.RadioButton2.Enabled = False
            C_Combo_Setup_Tab9.ComboBox3.Enabled = False
            C_Combo_Setup_Tab9.Label2.Enabled = False
            C_Combo_Setup_Tab9.RadioButton1.Enabled = False
            C_Combo_Setup_Tab9.RadioButton2.Enabled = False
            C_Combo_Setup_Tab10.ComboBox3.Enabled = False
            C_Combo_Setup_Tab10.Label2.Enabled = False
            C_Combo_Setup_Tab10.RadioButton1.Enabled = False
            C_Combo_Setup_Tab10.RadioButton2.Enabled = False
            C_Combo_Setup_Tab11.ComboBox3.Enabled = False
            C_Combo_Setup_Tab11.Label2.Enabled = False
            C_Combo_Setup_Tab11.RadioButton1.Enabled = False
            C_Combo_Setup_Tab11.RadioButton2.Enabled = False
            C_Combo_Setup_Tab12.ComboBox3.Enabled = False
            C_Combo_Setup_Tab12.Label2.Enabled = False
            C_Combo_Setup_Tab12.RadioButton1.Enabled = False
            C_Combo_Setup_Tab12.RadioButton2.Enabled = False
        Else
            GroupBox1.Enabled = True
            C_Combo_Setup_Tab1.ComboBox3.Enabled = True
            C_Combo_Setup_Tab1.Label2.Enabled = True
            C_Combo_Setup_Tab1.RadioButton1.Enabled = True
            C_Combo_Setup_Tab1.RadioButton2.Enabled = True
            C_Combo_Setup_Tab2.ComboBox3.Enabled = True
            C_Combo_Setup_Tab2.Label2.Enabled = True
            C_Combo_Setup_Tab2.RadioButton1.Enabled = True
            C_Combo_Setup_Tab2.RadioButton2.Enabled = True
            C_Combo_Setup_Tab3.ComboBox3.Enabled = True
            C_Combo_Setup_Tab3.Label2.Enabled = True
            C_Combo_Setup_Tab3.RadioButton1.Enabled = True
            C_Combo_Setup_Tab3.RadioButton2.Enabled = True
            C_Combo_Setup_Tab4.ComboBox3.Enabled = True
            C_Combo_Setup_Tab4.Label2.Enabled = True
            C_Combo_Setup_Tab4.RadioButton1.Enabled = True
            C_Combo_Setup_Tab4.RadioButton2.Enabled = True
            C_Combo_Setup_Tab5.ComboBox3.Enabled = True
            C_Combo_Setup_Tab5.Label2.Enabled = True
            C_Combo_Setup_Tab5.RadioButton1.Enabled = True
            C_Combo_Setup_Tab5.RadioButton2.Enabled = True
            C_Combo_Setup_Tab6.ComboBox3.Enabled = True
            C_Combo_Setup_Tab6.Label2.Enabled = True
            C_Combo_Setup_Tab6.RadioButton1.Enabled = True
            C_Combo_Setup_Tab6.RadioButton2.Enabled = True
            C_Combo_Setup_Tab7.ComboBox3.Enabled = True
            C_Combo_Setup_Tab7.Label2.Enabled = True
            C_Combo_Setup_Tab7.RadioButton1.Enabled = True
            C_Combo_Setup_Tab7.RadioButton2.Enabled = True
            C_Combo_Setup_Tab8.ComboBox3.Enabled = True
            C_Combo_Setup_Tab8.Label2.Enabled = True
            C_Combo_Setup_Tab8.RadioButton1.Enabled = True
            C_Combo_Setup_Tab8.RadioButton2.Enabled = True
            C_Combo_Setup_Tab9.ComboBox3.Enabled = True
            C_Combo_Setup_Tab9.Label2.Enabled = True
            C_Combo_Setup_Tab9.RadioButton1.Enabled = True
            C_Combo_Setup_Tab9.RadioButton2.Enabled = True
            C_Combo_Setup_Tab10.ComboBox3.Enabled = True
            C_Combo_Setup_Tab10.Label2.Enabled = True
            C_Combo_Setup_Tab10.RadioButton1.Enabled = True
            C_Combo_Setup_Tab10.RadioButton2.Enabled = True
            C_Combo_Setup_Tab11.ComboBox3.Enabled = True
            C_Combo_Setup_Tab11.Label2.Enabled = True
            C_Combo_Setup_Tab11.RadioButton1.Enabled = True
            C_Combo_Setup_Tab11.RadioButton2.Enabled = True
            C_Combo_Setup_Tab12.ComboBox3.Enabled = True
            C_Combo_Setup_Tab12.Label2.Enabled = True
            C_Combo_Setup_Tab12.RadioButton1.Enabled = True
            C_Combo_Setup_Tab12.RadioButton2.Enabled = True
        End If

        ' Applies the current vista_12 half and decides from vg_n_campi whether the toggle button
        ' is offered.
        Call aggiorno_vista()

        'enumera gli ip disponibili nel combo ip per gestire sius
        Dim hostname = System.Net.Dns.GetHostName
        ' Resolves this machine's own host name to list its addresses. A DNS failure here would
        ' throw out of Load, because there is no Try around it.
        Dim hostinfo = System.Net.Dns.GetHostEntry(hostname)
        Dim ipaddresses = hostinfo.AddressList
        Dim appo As Integer

        ComboBox4.Items.Clear()
        For appo = 0 To ipaddresses.Length - 1
            ' Only IPv4 addresses are listed; IPv6 entries from the same host entry are skipped.
            If ipaddresses(appo).AddressFamily = _
                System.Net.Sockets.AddressFamily.InterNetwork Then
                ' Each entry is stored with the " IP: " prefix, and Button1_Click copies
                ' ComboBox4.Text into vg_sius_ip as it stands, prefix included.
                ComboBox4.Items.Add(String.Format(" IP: {0}", ipaddresses(appo).ToString))
            End If
        Next
        ' If no IPv4 address was found, the combo stays empty with nothing selected, and
        ' vg_sius_ip would be saved as empty text.
        If ComboBox4.Items.Count > 0 Then ComboBox4.SelectedIndex = 0

    End Sub

    ''' <summary>
    ''' Reads the per-board list through ConfigHelper and shows two things from it: each board's
    ''' is8xx flag, and the language index. Any exception, such as a null list or an empty one, is
    ''' logged and the remaining controls keep their designer values.
    ''' </summary>
    Private Sub load_tab_monitor_config()

        Try
            ' carica le configurazioni dei tabelloni
            _tab_monitor_cfg = ConfigHelper.getTabMonitorCfg()
            ' setup interfaccia tabellone

            _tab_monitor_cfg.ForEach(Sub(m As tab_monitor_cfg)
                                         ' The checkbox order is reversed from the board numbers
                                         ' for boards 1 to 4 (CheckBox6 to CheckBox3) and then
                                         ' runs forward for 5 and 6 (CheckBox1, CheckBox2).
                                         ' save_tab_monitor_config uses the same mapping.
                                         ' IdMonitor values outside 1 to 6 are ignored.
                                         Select Case m.IdMonitor
                                             Case 1 : Me.CheckBox6.Checked = m.is8xx
                                             Case 2 : Me.CheckBox5.Checked = m.is8xx
                                             Case 3 : Me.CheckBox4.Checked = m.is8xx
                                             Case 4 : Me.CheckBox3.Checked = m.is8xx
                                             Case 5 : Me.CheckBox1.Checked = m.is8xx
                                             Case 6 : Me.CheckBox2.Checked = m.is8xx
                                         End Select
                                     End Sub)

            ' The 2 is only a starting value; the next line always replaces it or throws. Only the
            ' first distinct IdLingua is used. For example, if every board has IdLingua 1, the
            ' list is {1} and ComboBox5 shows index 1. An empty configuration makes (0) throw, and
            ' the catch logs it with ComboBox5 left unchanged.
            Dim idx_lingua = 2
            idx_lingua = (From m In _tab_monitor_cfg Select m.IdLingua).Distinct.ToList()(0)
            ' An index outside ComboBox5's item range throws here and is caught by the same
            ' handler below.
            Me.ComboBox5.SelectedIndex = idx_lingua

        Catch ex As Exception
            log.Error(ex)
        End Try

    End Sub

    ''' <summary>
    ''' Rebuilds the board list from the screen and hands it to ConfigHelper.setTabMonitorCfg. On an
    ''' exception the error is logged and nothing is saved, because the set call is the last step in
    ''' the Try.
    ''' </summary>
    Private Sub save_tab_monitor_config()

        Dim lista_cfg As List(Of tab_monitor_cfg) = New List(Of tab_monitor_cfg)

        Try
            ' Always writes exactly six entries, numbered 1 to 6, whatever the list held when it
            ' was loaded.
            For i As Integer = 1 To 6
                Dim tmp As tab_monitor_cfg = New tab_monitor_cfg()
                Select Case i
                    ' A ticked box stores the text "8.XX" in Versione and a clear box stores an
                    ' empty string. IIf evaluates both branches, which is harmless here because
                    ' both are constants.
                    Case 1 : tmp.Versione = IIf(Me.CheckBox6.Checked, "8.XX", "")
                    Case 2 : tmp.Versione = IIf(Me.CheckBox5.Checked, "8.XX", "")
                    Case 3 : tmp.Versione = IIf(Me.CheckBox4.Checked, "8.XX", "")
                    Case 4 : tmp.Versione = IIf(Me.CheckBox3.Checked, "8.XX", "")
                    Case 5 : tmp.Versione = IIf(Me.CheckBox1.Checked, "8.XX", "")
                    Case 6 : tmp.Versione = IIf(Me.CheckBox2.Checked, "8.XX", "")
                End Select
                ' Every board gets the same language, ComboBox5's current index, which matches how
                ' the load side reads only one distinct value.
                tmp.IdLingua = ComboBox5.SelectedIndex
                tmp.IdMonitor = i
                lista_cfg.Add(tmp)
            Next

            ConfigHelper.setTabMonitorCfg(lista_cfg)

        Catch ex As Exception
            log.Error(ex)
        End Try

    End Sub


    ''' <summary>
    ''' Shows the port controls that fit a layout. 0 shows port 1 with baud and the rescan button. 1
    ''' (USB) hides all serial controls and shows only CheckBox7. Any other value adds port 2 for
    ''' the dual layouts.
    ''' </summary>
    Private Sub aggiorno_CD(ByVal radiob_selezionato As Integer)
        Select Case radiob_selezionato
            Case Is = 0

                CheckBox7.Visible = False
                Label1.Visible = True
                ComboBox1.Visible = True
                Label2.Visible = True
                ComboBox2.Visible = True
                Label16.Visible = False
                ComboBox3.Visible = False
                Button3.Visible = True
            ' USB mode needs no serial ports, so the rescan button is hidden too, and
            ' Button3_Click cannot be reached.
            Case Is = 1

                CheckBox7.Visible = True
                Label1.Visible = False
                ComboBox1.Visible = False
                Label2.Visible = False
                ComboBox2.Visible = False
                Label16.Visible = False
                ComboBox3.Visible = False
                Button3.Visible = False
            ' Codes 2 and 3 both arrive here, as do any unexpected codes, all treated as the
            ' two-port layout.
            Case Else
                CheckBox7.Visible = False
                Label1.Visible = True
                ComboBox1.Visible = True
                Label2.Visible = True
                ComboBox2.Visible = True
                Label16.Visible = True
                ComboBox3.Visible = True
                Button3.Visible = True
        End Select
    End Sub

    ''' <summary>
    ''' Shows one half of the twelve tab controls according to vista_12, then offers the
    ''' half-switching button only when vg_n_campi is above 3.
    ''' </summary>
    Private Sub aggiorno_vista()
        If vista_12 = 0 Then
            C_Combo_Setup_Tab1.Visible = True
            C_Combo_Setup_Tab2.Visible = True
            C_Combo_Setup_Tab3.Visible = True
            C_Combo_Setup_Tab4.Visible = True
            C_Combo_Setup_Tab5.Visible = True
            C_Combo_Setup_Tab6.Visible = True
            C_Combo_Setup_Tab7.Visible = False
            C_Combo_Setup_Tab8.Visible = False
            C_Combo_Setup_Tab9.Visible = False
            C_Combo_Setup_Tab10.Visible = False
            C_Combo_Setup_Tab11.Visible = False
            C_Combo_Setup_Tab12.Visible = False
        Else
            C_Combo_Setup_Tab1.Visible = False
            C_Combo_Setup_Tab2.Visible = False
            C_Combo_Setup_Tab3.Visible = False
            C_Combo_Setup_Tab4.Visible = False
            C_Combo_Setup_Tab5.Visible = False
            C_Combo_Setup_Tab6.Visible = False
            C_Combo_Setup_Tab7.Visible = True
            C_Combo_Setup_Tab8.Visible = True
            C_Combo_Setup_Tab9.Visible = True
            C_Combo_Setup_Tab10.Visible = True
            C_Combo_Setup_Tab11.Visible = True
            C_Combo_Setup_Tab12.Visible = True
        End If

        ' With vg_n_campi at 3 or below, Button8 is hidden, so the user stays on whichever half
        ' vista_12 currently selects.
        If vg_n_campi > 3 Then
            Button8.Visible = True
        Else
            Button8.Visible = False
        End If

    End Sub
    ''' <summary>
    ''' Flips vista_12 between 0 and 1 and redraws. Hidden tabs keep their values, so Button2_Click
    ''' still reads all twelve.
    ''' </summary>
    Private Sub Button8_Click(ByVal sender As Object, ByVal e As EventArgs) Handles Button8.Click
        If vista_12 = 0 Then
            vista_12 = 1
        Else
            vista_12 = 0
        End If

        aggiorno_vista()
    End Sub
    ''' <summary>
    ''' Toggles the SIUS connection. The current state is read from Button1's caption, so that
    ''' caption must stay in sync with vg_sius_connect, which abilito_sius ensures on load. The SIUS
    ''' section of the configuration is saved on both connect and disconnect.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click

        ' The caption equals F_Setup_load27 when disconnected. Pressing it then stores the port
        ' and local address, locks the port mask and switches the caption to F_Setup_msg2.
        If Button1.Text = Resources.Master.Resources.stringhe.F_Setup_load27 Then
            C_Mask1.Enabled = False
            Button1.Text = Resources.Master.Resources.stringhe.F_Setup_msg2
            vg_sius_port = C_Mask1.MaskedTextBox1.Text
            vg_sius_connect = 1
            ' The stored address is the combo text, so it carries the " IP: " prefix added in
            ' Load.
            vg_sius_ip = ComboBox4.Text
        Else
            Button1.Text = Resources.Master.Resources.stringhe.F_Setup_load27
            C_Mask1.Enabled = True
            ' Disconnecting clears only the flag; the stored port and address stay in the globals
            ' and are saved as they are.
            vg_sius_connect = 0

        End If

        'aggiorna la configurazione di sius
        ConfigHelper.aggiorna_tab_cfg(ConfigHelper.HT_cfg_SIUS)


    End Sub

    ''' <summary>
    ''' Closes both serial ports, lists the machine's current COM ports in both combos with "PORT
    ''' CLOSED" last, and tries to reopen port 1 with the stored settings. Port 2 is left closed;
    ''' only its selection is restored.
    ''' </summary>
    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        Dim appo As Integer
        Dim tutte_le_seriali As String()

        ' Both ports are closed first so the port-1 reopen below cannot fail because the object is
        ' still open with older settings.
        If _serialportDC1.IsOpen Then
            _serialportDC1.Close()
        End If
        If _serialportDC2.IsOpen Then
            _serialportDC2.Close()
        End If

        tutte_le_seriali = SerialPort.GetPortNames
        ComboBox1.Items.Clear()
        ComboBox3.Items.Clear()
        For appo = 0 To tutte_le_seriali.Count - 1
            ComboBox1.Items.Add(tutte_le_seriali(appo))
            ComboBox3.Items.Add(tutte_le_seriali(appo))
        Next

        ' "PORT CLOSED" is always the last item, so selecting Items.Count - 1, or a search loop
        ' that ends without a match, lands on it.
        ComboBox1.Items.Add("PORT CLOSED")
        ComboBox3.Items.Add("PORT CLOSED")
        ' If the stored port can no longer be opened (missing, or in use), the catch clears
        ' vg_porta1. The selection below then falls to "PORT CLOSED", and the next Button2 save
        ' will store port 0.
        If vg_porta1 > 0 Then
            _serialportDC1.BaudRate = vg_baud1
            _serialportDC1.PortName = "COM" & vg_porta1
            Try
                _serialportDC1.Open()
            Catch ex As Exception
                _serialportDC1.Close()
                vg_porta1 = 0
            End Try
        End If

        ' Selects items in turn until the combo text equals the stored name. With ports {COM1,
        ' COM3} and vg_porta1 = 3, the items are COM1, COM3, PORT CLOSED and the loop stops at
        ' index 1. If the port is no longer present, the loop ends on "PORT CLOSED".
        If vg_porta1 > 0 Then

            For appo = 0 To ComboBox1.Items.Count - 1
                ComboBox1.SelectedItem = ComboBox1.Items(appo)

                If ("COM" & vg_porta1) = ComboBox1.Text Then
                    Exit For
                End If

            Next
        Else
            ComboBox1.SelectedIndex = ComboBox1.Items.Count - 1
        End If

        ' The baud list is not rebuilt, only reselected. With no stored rate, the current
        ' selection is kept, unlike in Load, which forces the last item.
        If vg_baud1 > 0 Then
            For appo = 0 To ComboBox2.Items.Count - 1
                ComboBox2.SelectedItem = ComboBox2.Items(appo)

                If vg_baud1 = ComboBox2.SelectedItem Then
                    Exit For
                End If

            Next


        End If

        ' Port 2 is restored only if it is set and differs from port 1; otherwise "PORT CLOSED" is
        ' shown. This keeps the same rule that Button2_Click applies when saving. And binds both
        ' comparisons without short-circuit, which is harmless here.
        If vg_porta2 > 0 And vg_porta2 <> vg_porta1 Then
            For appo = 0 To ComboBox3.Items.Count - 1
                ComboBox3.SelectedItem = ComboBox3.Items(appo)

                If ("COM" & vg_porta2) = ComboBox3.Text Then
                    Exit For
                End If

            Next
        Else
            ComboBox3.SelectedIndex = ComboBox3.Items.Count - 1
        End If

    End Sub

    ''' <summary>
    ''' Saves only the network monitor addresses and the per-board options, with no concentrator
    ''' exchange. It writes the same 18 globals as Button2_Click, then the board list, then the
    ''' monitor section of the configuration.
    ''' </summary>
    Private Sub Button4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button4.Click

        vg_mon_rete1 = TextBox1.Text
        vg_mon_rete2 = TextBox2.Text
        vg_mon_rete3 = TextBox3.Text
        vg_mon_rete4 = TextBox4.Text
        vg_mon_rete5 = TextBox5.Text
        vg_mon_rete6 = TextBox6.Text

        vg_mon_rete11 = TextBox7.Text
        vg_mon_rete21 = TextBox8.Text
        vg_mon_rete31 = TextBox9.Text
        vg_mon_rete41 = TextBox10.Text
        vg_mon_rete51 = TextBox11.Text
        vg_mon_rete61 = TextBox12.Text

        vg_mon_rete12 = TextBox13.Text
        vg_mon_rete22 = TextBox14.Text
        vg_mon_rete32 = TextBox15.Text
        vg_mon_rete42 = TextBox16.Text
        vg_mon_rete52 = TextBox17.Text
        vg_mon_rete62 = TextBox18.Text

        save_tab_monitor_config()

        'salvataggio dati monitor
        ConfigHelper.aggiorna_tab_cfg(ConfigHelper.HT_cfg_monsala)


    End Sub

    ''' <summary>
    ''' Saves the whole screen and sends the configuration to the concentrator. It recomputes the
    ''' layout code, copies addresses and the twelve tabs' values into the globals, then takes the
    ''' USB branch (codes 1 and 11) or the serial branch. Controls stay locked between disabilit_com
    ''' and abilit_com.
    ''' </summary>
    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        Dim res As Integer

        ' The layout code is recomputed from the radio buttons and CheckBox7 first, because the
        ' branch choice below depends on it.
        Call aggiorna_vg_config_per_wifi()

        vg_mon_rete1 = TextBox1.Text
        vg_mon_rete2 = TextBox2.Text
        vg_mon_rete3 = TextBox3.Text
        vg_mon_rete4 = TextBox4.Text
        vg_mon_rete5 = TextBox5.Text
        vg_mon_rete6 = TextBox6.Text

        vg_mon_rete11 = TextBox7.Text
        vg_mon_rete21 = TextBox8.Text
        vg_mon_rete31 = TextBox9.Text
        vg_mon_rete41 = TextBox10.Text
        vg_mon_rete51 = TextBox11.Text
        vg_mon_rete61 = TextBox12.Text

        vg_mon_rete12 = TextBox13.Text
        vg_mon_rete22 = TextBox14.Text
        vg_mon_rete32 = TextBox15.Text
        vg_mon_rete42 = TextBox16.Text
        vg_mon_rete52 = TextBox17.Text
        vg_mon_rete62 = TextBox18.Text

        ' All twelve tabs are read, including the hidden half. Every field's TabCorrente,
        ' NomeCampo to NomeCampo4 and sempre are saved even when only six fields are shown.
        vg_campo1 = C_Combo_Setup_Tab1.TabCorrente
        vg_campo2 = C_Combo_Setup_Tab2.TabCorrente
        vg_campo3 = C_Combo_Setup_Tab3.TabCorrente
        vg_campo4 = C_Combo_Setup_Tab4.TabCorrente
        vg_campo5 = C_Combo_Setup_Tab5.TabCorrente
        vg_campo6 = C_Combo_Setup_Tab6.TabCorrente

        vg_campo7 = C_Combo_Setup_Tab7.TabCorrente
        vg_campo8 = C_Combo_Setup_Tab8.TabCorrente
        vg_campo9 = C_Combo_Setup_Tab9.TabCorrente
        vg_campo10 = C_Combo_Setup_Tab10.TabCorrente
        vg_campo11 = C_Combo_Setup_Tab11.TabCorrente
        vg_campo12 = C_Combo_Setup_Tab12.TabCorrente

        vg_nome_campo1 = C_Combo_Setup_Tab1.NomeCampo
        vg_nome_campo2 = C_Combo_Setup_Tab2.NomeCampo
        vg_nome_campo3 = C_Combo_Setup_Tab3.NomeCampo
        vg_nome_campo4 = C_Combo_Setup_Tab4.NomeCampo
        vg_nome_campo5 = C_Combo_Setup_Tab5.NomeCampo
        vg_nome_campo6 = C_Combo_Setup_Tab6.NomeCampo

        vg_nome_campo7 = C_Combo_Setup_Tab7.NomeCampo
        vg_nome_campo8 = C_Combo_Setup_Tab8.NomeCampo
        vg_nome_campo9 = C_Combo_Setup_Tab9.NomeCampo
        ' Tabs 10 to 12 store their NomeCampo in vg_nome_campo100, 110 and 120, because
        ' vg_nome_campo11, 12 and so on already hold the NomeCampo1 and NomeCampo2 values of tab
        ' 1. aggiorna_tutti_tab reads the same names, so both lists must change together.
        vg_nome_campo100 = C_Combo_Setup_Tab10.NomeCampo
        vg_nome_campo110 = C_Combo_Setup_Tab11.NomeCampo
        vg_nome_campo120 = C_Combo_Setup_Tab12.NomeCampo

        vg_nome_campo11 = C_Combo_Setup_Tab1.NomeCampo1
        vg_nome_campo21 = C_Combo_Setup_Tab2.NomeCampo1
        vg_nome_campo31 = C_Combo_Setup_Tab3.NomeCampo1
        vg_nome_campo41 = C_Combo_Setup_Tab4.NomeCampo1
        vg_nome_campo51 = C_Combo_Setup_Tab5.NomeCampo1
        vg_nome_campo61 = C_Combo_Setup_Tab6.NomeCampo1

        vg_nome_campo71 = C_Combo_Setup_Tab7.NomeCampo1
        vg_nome_campo81 = C_Combo_Setup_Tab8.NomeCampo1
        vg_nome_campo91 = C_Combo_Setup_Tab9.NomeCampo1
        vg_nome_campo101 = C_Combo_Setup_Tab10.NomeCampo1
        vg_nome_campo111 = C_Combo_Setup_Tab11.NomeCampo1
        vg_nome_campo121 = C_Combo_Setup_Tab12.NomeCampo1

        vg_nome_campo12 = C_Combo_Setup_Tab1.NomeCampo2
        vg_nome_campo22 = C_Combo_Setup_Tab2.NomeCampo2
        vg_nome_campo32 = C_Combo_Setup_Tab3.NomeCampo2
        vg_nome_campo42 = C_Combo_Setup_Tab4.NomeCampo2
        vg_nome_campo52 = C_Combo_Setup_Tab5.NomeCampo2
        vg_nome_campo62 = C_Combo_Setup_Tab6.NomeCampo2

        vg_nome_campo72 = C_Combo_Setup_Tab7.NomeCampo2
        vg_nome_campo82 = C_Combo_Setup_Tab8.NomeCampo2
        vg_nome_campo92 = C_Combo_Setup_Tab9.NomeCampo2
        vg_nome_campo102 = C_Combo_Setup_Tab10.NomeCampo2
        vg_nome_campo112 = C_Combo_Setup_Tab11.NomeCampo2
        vg_nome_campo122 = C_Combo_Setup_Tab12.NomeCampo2

        vg_nome_campo13 = C_Combo_Setup_Tab1.NomeCampo3
        vg_nome_campo23 = C_Combo_Setup_Tab2.NomeCampo3
        vg_nome_campo33 = C_Combo_Setup_Tab3.NomeCampo3
        vg_nome_campo43 = C_Combo_Setup_Tab4.NomeCampo3
        vg_nome_campo53 = C_Combo_Setup_Tab5.NomeCampo3
        vg_nome_campo63 = C_Combo_Setup_Tab6.NomeCampo3

        vg_nome_campo73 = C_Combo_Setup_Tab7.NomeCampo3
        vg_nome_campo83 = C_Combo_Setup_Tab8.NomeCampo3
        vg_nome_campo93 = C_Combo_Setup_Tab9.NomeCampo3
        vg_nome_campo103 = C_Combo_Setup_Tab10.NomeCampo3
        vg_nome_campo113 = C_Combo_Setup_Tab11.NomeCampo3
        vg_nome_campo123 = C_Combo_Setup_Tab12.NomeCampo3

        vg_nome_campo14 = C_Combo_Setup_Tab1.NomeCampo4
        vg_nome_campo24 = C_Combo_Setup_Tab2.NomeCampo4
        vg_nome_campo34 = C_Combo_Setup_Tab3.NomeCampo4
        vg_nome_campo44 = C_Combo_Setup_Tab4.NomeCampo4
        vg_nome_campo54 = C_Combo_Setup_Tab5.NomeCampo4
        vg_nome_campo64 = C_Combo_Setup_Tab6.NomeCampo4

        vg_nome_campo74 = C_Combo_Setup_Tab7.NomeCampo4
        vg_nome_campo84 = C_Combo_Setup_Tab8.NomeCampo4
        vg_nome_campo94 = C_Combo_Setup_Tab9.NomeCampo4
        vg_nome_campo104 = C_Combo_Setup_Tab10.NomeCampo4
        vg_nome_campo114 = C_Combo_Setup_Tab11.NomeCampo4
        vg_nome_campo124 = C_Combo_Setup_Tab12.NomeCampo4


        vg_sempre1 = C_Combo_Setup_Tab1.sempre
        vg_sempre2 = C_Combo_Setup_Tab2.sempre
        vg_sempre3 = C_Combo_Setup_Tab3.sempre
        vg_sempre4 = C_Combo_Setup_Tab4.sempre
        vg_sempre5 = C_Combo_Setup_Tab5.sempre
        vg_sempre6 = C_Combo_Setup_Tab6.sempre

        vg_sempre7 = C_Combo_Setup_Tab7.sempre
        vg_sempre8 = C_Combo_Setup_Tab8.sempre
        vg_sempre9 = C_Combo_Setup_Tab9.sempre
        vg_sempre10 = C_Combo_Setup_Tab10.sempre
        vg_sempre11 = C_Combo_Setup_Tab11.sempre
        vg_sempre12 = C_Combo_Setup_Tab12.sempre

        flag_para = 1
        ' USB layouts skip the serial ports entirely. Both port numbers are cleared and saved as 0
        ' before anything is sent, so a later switch back to serial starts with "PORT CLOSED".
        If vg_config_campi = 1 Or vg_config_campi = 11 Then
            vg_porta1 = 0
            vg_porta2 = 0
            ConfigHelper.aggiorna_tab_cfg(ConfigHelper.HT_cfg_system)
            Call disabilit_com()
            'invia il comando di setting tramite usb
            epmenu.USB_timer.Interval = 100
            epmenu.USB_timer.Enabled = True
            epmenu.USB_timer.Start()
            ' The flag is cleared before sending, so a value left from an earlier exchange cannot
            ' end the wait at once.
            flag_scambio_concentratore = 0
            ' Sends a single byte of value 2, the STX that the timeout message below names, over
            ' the mesh link.
            RMCmesh.sendMesh(New Byte() {2})
            Beep()
            res = 0
            ' Polls about every 10 ms and calls DoEvents so queued events can run and set the
            ' flag. After 400 polls (at least 4 seconds) the flag is forced to 99, which means no
            ' response. Any positive value set elsewhere ends the wait sooner.
            Do Until flag_scambio_concentratore > 0
                Threading.Thread.Sleep(10)
                System.Windows.Forms.Application.DoEvents()
                res = res + 1
                If res > 400 Then
                    flag_scambio_concentratore = 99
                End If
            Loop

            ' 99 is a timeout, 1 is an answered STX that goes on to the reset, and any other
            ' positive value is reported as a communication error.
            Select Case flag_scambio_concentratore
                Case Is = 99
                    ' errore di trasmissione non utile instist
                    epmenu.SetText(Resources.Master.Resources.stringhe.Com_noresponse + " STX")
                    epmenu.Setlog(Resources.Master.Resources.stringhe.Com_noresponse + " STX")
                Case Is = 1
                    ' The flag is cleared again so the next check reflects only the reply to the
                    ' USB reset.
                    flag_scambio_concentratore = 0
                    epmenu.invia_reset_usb(1)
                    ' U_Delay.crea_barra_delay is given ProgressBar1 and a 2000 ms delay. DoEvents
                    ' then lets pending updates of the flag run before it is read.
                    Dim par_delay As New U_Delay.parametri_delay 'delay fisso 2 secondo per finire setup canali
                    par_delay.delay = 2000
                    U_Delay.crea_barra_delay(ProgressBar1, par_delay)
                    Application.DoEvents()
                    ' After the reset, 1 reports success, 2 reports a rejected configuration, and
                    ' anything else, including a flag still at 0, is reported as no response to
                    ' CONFIG.
                    Select Case flag_scambio_concentratore
                        Case Is = 1
                            epmenu.SetText("CONFIGURATION OK")
                            epmenu.Setlog("CONFIGURATION OK")
                        Case Is = 2
                            epmenu.SetText("CONFIGURATION NO OK")
                            epmenu.Setlog("CONFIGURATION NO OK")
                        Case Else
                            epmenu.SetText(Resources.Master.Resources.stringhe.Com_noresponse + " CONFIG")
                            epmenu.Setlog(Resources.Master.Resources.stringhe.Com_noresponse + " CONFIG")
                    End Select
                Case Else ' errore di trasmissione non utile instist
                    epmenu.SetText(Resources.Master.Resources.stringhe.Com_errore)
                    epmenu.Setlog(Resources.Master.Resources.stringhe.Com_errore)
            End Select
            Call abilit_com()

            ' The USB branch ends here, so none of the serial handling below runs. This branch
            ' also leaves flag_oncomm untouched, unlike the serial branch.
            Exit Sub
        End If

        ' Takes the port number from names of the form COMn. "COM5" has length 4, so Mid(appo, 4,
        ' 1) gives "5". "COM12" takes two characters from position 4 and gives "12". Only up to
        ' two digits after "COM" are read, and the text is converted implicitly into the integer
        ' global.
        appo = ComboBox1.SelectedItem.ToString()

        If appo = "PORT CLOSED" Then
            vg_porta1 = 0
        Else
            If Len(appo) = 4 Then
                vg_porta1 = Mid(appo, 4, 1)
            Else
                vg_porta1 = Mid(appo, 4, 2)

            End If

        End If

        appo = ComboBox3.SelectedItem.ToString()

        If appo = "PORT CLOSED" Then
            vg_porta2 = 0

        Else
            If Len(appo) = 4 Then
                vg_porta2 = Mid(appo, 4, 1)
            Else
                vg_porta2 = Mid(appo, 4, 2)
            End If


        End If


        ' The baud rate is taken as the selected item; an empty selection makes the conversion
        ' fail here.
        vg_baud1 = ComboBox2.SelectedItem
        ' Two channels may not share a port. If both combos name the same port, port 2 is cleared
        ' and its combo moved to "PORT CLOSED" before saving. For example, COM3 and COM3 are saved
        ' as 3 and 0.
        If vg_porta2 = vg_porta1 Then
            vg_porta2 = 0
            ComboBox3.SelectedIndex = ComboBox3.Items.Count - 1
        End If

        ' The system section is persisted before any transfer, so the new port and layout settings
        ' are kept even if the concentrator does not answer.
        ConfigHelper.aggiorna_tab_cfg(ConfigHelper.HT_cfg_system)
        'procedura di spedizione di setup
        stringa = Chr(2)
        Call disabilit_com()
        ' The exchange helper receives the message, the channel number (1 here) and both port
        ' objects, and reports its outcome through flag_scambio_concentratore. A value of 1 means
        ' the STX was answered.
        Dim parametri_scambio_scambio_conc As New U_Scambio_Conc_new.parametri_scambio_conc_new
        'invio setup
        parametri_scambio_scambio_conc.msg_da_spedire = stringa
        parametri_scambio_scambio_conc.n_seriale_1_o_2 = 1
        Dim seriale_scambio As New U_Scambio_Conc_new.seriali
        seriale_scambio.seriale1 = _serialportDC1
        seriale_scambio.seriale2 = _serialportDC2
        U_Scambio_Conc_new.scambio_conc_new(parametri_scambio_scambio_conc, seriale_scambio)

        ' The reset and the ACK/NACK check happen only after a successful STX. On any other flag
        ' value this channel gets no reset, and no message is shown from this method.
        If flag_scambio_concentratore = 1 Then
            'procedura di spedizione di reset
            epmenu.invia_reset(1, parametri_scambio_scambio_conc)
            Dim parametri_ACK_NACK As New U_analizza_ack_nack.Parametri_ACK_NACK
            ' The ACK/NACK check gets a 15000 ms limit, the two texts to show for a positive or
            ' negative reply, the channel number and ProgressBar1 to show the wait.
            parametri_ACK_NACK.m_delay = 15000
            parametri_ACK_NACK.messaggio_positivo = "CONFIGURATION OK"
            parametri_ACK_NACK.messaggio_negativo = "CONFIGURATION NO-OK"
            parametri_ACK_NACK.n_seriale_1_o_2 = 1
            parametri_ACK_NACK.barra_delay = Me.ProgressBar1
            'analizzo esito
            Dim seriale_tab As New U_analizza_ack_nack.seriali_analizza
            seriale_tab.seriale1 = _serialportDC1
            seriale_tab.seriale2 = _serialportDC2
            U_analizza_ack_nack.analizza_ack_nack(parametri_ACK_NACK, seriale_tab)

        End If

        ' The two-port layouts (codes 2 and 3) repeat the STX, reset and ACK/NACK sequence on
        ' channel 2. The channel-1 result does not block this, because flag_scambio_concentratore
        ' is set afresh by the second exchange.
        If vg_config_campi = 2 Or vg_config_campi = 3 Then
            stringa = Chr(2)
            Dim parametri_scambio_scambio_conc_2 As New U_Scambio_Conc_new.parametri_scambio_conc_new
            parametri_scambio_scambio_conc_2.msg_da_spedire = stringa
            parametri_scambio_scambio_conc_2.n_seriale_1_o_2 = 2
            Dim seriale_scambio_2 As New U_Scambio_Conc_new.seriali
            seriale_scambio_2.seriale1 = _serialportDC1
            seriale_scambio_2.seriale2 = _serialportDC2
            U_Scambio_Conc_new.scambio_conc_new(parametri_scambio_scambio_conc_2, seriale_scambio_2)

            If flag_scambio_concentratore = 1 Then
                'procedura di spedizione di reset
                epmenu.invia_reset(1, parametri_scambio_scambio_conc_2)
                Dim parametri_ACK_NACK As New U_analizza_ack_nack.Parametri_ACK_NACK
                parametri_ACK_NACK.m_delay = 15000
                parametri_ACK_NACK.messaggio_positivo = "CONFIGURATION OK"
                parametri_ACK_NACK.messaggio_negativo = "CONFIGURATION NO-OK"
                parametri_ACK_NACK.n_seriale_1_o_2 = 2
                parametri_ACK_NACK.barra_delay = Me.ProgressBar1
                'analizzo esito
                Dim seriale_tab As New U_analizza_ack_nack.seriali_analizza
                seriale_tab.seriale1 = _serialportDC1
                seriale_tab.seriale2 = _serialportDC2
                U_analizza_ack_nack.analizza_ack_nack(parametri_ACK_NACK, seriale_tab)

            End If

        End If

        ' Controls are unlocked and the communication flag cleared only at the end of the serial
        ' branch. Any exception thrown earlier in it would leave the form with its controls
        ' locked.
        flag_para = 1
        Call abilit_com()
        flag_oncomm = 0

    End Sub

    ''' <summary>
    ''' CheckedChanged fires both on the button being unchecked and on the one being checked.
    ''' aggiorno_CD runs only for the checked one, but the layout code and the twelve tab controls
    ''' are refreshed on both events. That refresh reloads the tabs from the saved globals, which
    ''' discards unsaved edits in them.
    ''' </summary>
    Private Sub RadioButton1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButton1.CheckedChanged

        If RadioButton1.Checked = True Then

            Call aggiorno_CD(0)
        End If

        Call aggiorna_vg_config_per_wifi()
        Call aggiorna_tutti_tab()

    End Sub

    Private Sub RadioButton2_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButton2.CheckedChanged
        If RadioButton2.Checked = True Then
            Call aggiorno_CD(1)
        End If

        Call aggiorna_vg_config_per_wifi()
        Call aggiorna_tutti_tab()

    End Sub
    Private Sub RadioButton3_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButton3.CheckedChanged
        If RadioButton3.Checked = True Then
            Call aggiorno_CD(2)
        End If

        Call aggiorna_vg_config_per_wifi()
        Call aggiorna_tutti_tab()

    End Sub

    ''' <summary>
    ''' The 6+6 layout shares the two-port control set with 4+4; only the code written by
    ''' aggiorna_vg_config_per_wifi differs (3 instead of 2).
    ''' </summary>
    Private Sub RadioButton6_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButton6.CheckedChanged
        If RadioButton6.Checked = True Then
            Call aggiorno_CD(2)
        End If

        Call aggiorna_vg_config_per_wifi()
        Call aggiorna_tutti_tab()

    End Sub

    '*********************************************************************************************
    ' Nome             : Sub aggiorna_vg_config_per_wifi()
    ' Descrizione      : Controllo e setto la vg_config_campi in funzione della configurazione selezionata
    ' Input            : Nessuno
    ' Output           : Nessuno
    '**********************************************************************************************
    Private Sub aggiorna_vg_config_per_wifi()

        '*********************************************************************************************
        'aggiorno la vg_config_campi 
        '*********************************************************************************************
        If RadioButton1.Checked = True Then
            ' Each checked button overwrites the code. If no radio button is checked,
            ' vg_config_campi keeps whatever value it had.
            vg_config_campi = 0
        End If

        If RadioButton2.Checked = True Then
            ' RadioButton2 with CheckBox7 clear gives 1; ticked, it gives 11, matching the load
            ' rule that shows the box ticked only for 11.
            If CheckBox7.Checked = False Then
                vg_config_campi = 1
            Else
                vg_config_campi = 11
            End If
        End If

        If RadioButton3.Checked = True Then
            vg_config_campi = 2
        End If

        If RadioButton6.Checked = True Then
            vg_config_campi = 3
        End If


    End Sub
    ''' <summary>
    ''' Ticking or clearing the version box updates the code at once, but only while RadioButton2 is
    ''' checked. With another layout checked, the call rewrites the same code it already had.
    ''' </summary>
    Private Sub CheckBox7_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox7.CheckedChanged
        Call aggiorna_vg_config_per_wifi()

    End Sub

    ''' <summary>
    ''' Pushes the per-field globals into all twelve tab controls and then has each one rebuild its
    ''' combo. The globals are the source of truth: calling this discards anything edited on the
    ''' tabs but not yet saved by Button2_Click.
    ''' </summary>
    Private Sub aggiorna_tutti_tab()
        C_Combo_Setup_Tab1.TabCorrente = vg_campo1
        C_Combo_Setup_Tab2.TabCorrente = vg_campo2
        C_Combo_Setup_Tab3.TabCorrente = vg_campo3
        C_Combo_Setup_Tab4.TabCorrente = vg_campo4
        C_Combo_Setup_Tab5.TabCorrente = vg_campo5
        C_Combo_Setup_Tab6.TabCorrente = vg_campo6

        C_Combo_Setup_Tab7.TabCorrente = vg_campo7
        C_Combo_Setup_Tab8.TabCorrente = vg_campo8
        C_Combo_Setup_Tab9.TabCorrente = vg_campo9
        C_Combo_Setup_Tab10.TabCorrente = vg_campo10
        C_Combo_Setup_Tab11.TabCorrente = vg_campo11
        C_Combo_Setup_Tab12.TabCorrente = vg_campo12

        C_Combo_Setup_Tab1.NomeCampo = vg_nome_campo1
        C_Combo_Setup_Tab2.NomeCampo = vg_nome_campo2
        C_Combo_Setup_Tab3.NomeCampo = vg_nome_campo3
        C_Combo_Setup_Tab4.NomeCampo = vg_nome_campo4
        C_Combo_Setup_Tab5.NomeCampo = vg_nome_campo5
        C_Combo_Setup_Tab6.NomeCampo = vg_nome_campo6

        C_Combo_Setup_Tab7.NomeCampo = vg_nome_campo7
        C_Combo_Setup_Tab8.NomeCampo = vg_nome_campo8
        C_Combo_Setup_Tab9.NomeCampo = vg_nome_campo9
        C_Combo_Setup_Tab10.NomeCampo = vg_nome_campo100
        C_Combo_Setup_Tab11.NomeCampo = vg_nome_campo110
        C_Combo_Setup_Tab12.NomeCampo = vg_nome_campo120

        C_Combo_Setup_Tab1.NomeCampo1 = vg_nome_campo11
        C_Combo_Setup_Tab2.NomeCampo1 = vg_nome_campo21
        C_Combo_Setup_Tab3.NomeCampo1 = vg_nome_campo31
        C_Combo_Setup_Tab4.NomeCampo1 = vg_nome_campo41
        C_Combo_Setup_Tab5.NomeCampo1 = vg_nome_campo51
        C_Combo_Setup_Tab6.NomeCampo1 = vg_nome_campo61

        C_Combo_Setup_Tab7.NomeCampo1 = vg_nome_campo71
        C_Combo_Setup_Tab8.NomeCampo1 = vg_nome_campo81
        C_Combo_Setup_Tab9.NomeCampo1 = vg_nome_campo91
        C_Combo_Setup_Tab10.NomeCampo1 = vg_nome_campo101
        C_Combo_Setup_Tab11.NomeCampo1 = vg_nome_campo111
        C_Combo_Setup_Tab12.NomeCampo1 = vg_nome_campo121

        C_Combo_Setup_Tab1.NomeCampo2 = vg_nome_campo12
        C_Combo_Setup_Tab2.NomeCampo2 = vg_nome_campo22
        C_Combo_Setup_Tab3.NomeCampo2 = vg_nome_campo32
        C_Combo_Setup_Tab4.NomeCampo2 = vg_nome_campo42
        C_Combo_Setup_Tab5.NomeCampo2 = vg_nome_campo52
        C_Combo_Setup_Tab6.NomeCampo2 = vg_nome_campo62

        C_Combo_Setup_Tab7.NomeCampo2 = vg_nome_campo72
        C_Combo_Setup_Tab8.NomeCampo2 = vg_nome_campo82
        C_Combo_Setup_Tab9.NomeCampo2 = vg_nome_campo92
        C_Combo_Setup_Tab10.NomeCampo2 = vg_nome_campo102
        C_Combo_Setup_Tab11.NomeCampo2 = vg_nome_campo112
        C_Combo_Setup_Tab12.NomeCampo2 = vg_nome_campo122

        C_Combo_Setup_Tab1.NomeCampo3 = vg_nome_campo13
        C_Combo_Setup_Tab2.NomeCampo3 = vg_nome_campo23
        C_Combo_Setup_Tab3.NomeCampo3 = vg_nome_campo33
        C_Combo_Setup_Tab4.NomeCampo3 = vg_nome_campo43
        C_Combo_Setup_Tab5.NomeCampo3 = vg_nome_campo53
        C_Combo_Setup_Tab6.NomeCampo3 = vg_nome_campo63

        C_Combo_Setup_Tab7.NomeCampo3 = vg_nome_campo73
        C_Combo_Setup_Tab8.NomeCampo3 = vg_nome_campo83
        C_Combo_Setup_Tab9.NomeCampo3 = vg_nome_campo93
        C_Combo_Setup_Tab10.NomeCampo3 = vg_nome_campo103
        C_Combo_Setup_Tab11.NomeCampo3 = vg_nome_campo113
        C_Combo_Setup_Tab12.NomeCampo3 = vg_nome_campo123

        C_Combo_Setup_Tab1.NomeCampo4 = vg_nome_campo14
        C_Combo_Setup_Tab2.NomeCampo4 = vg_nome_campo24
        C_Combo_Setup_Tab3.NomeCampo4 = vg_nome_campo34
        C_Combo_Setup_Tab4.NomeCampo4 = vg_nome_campo44
        C_Combo_Setup_Tab5.NomeCampo4 = vg_nome_campo54
        C_Combo_Setup_Tab6.NomeCampo4 = vg_nome_campo64

        C_Combo_Setup_Tab7.NomeCampo4 = vg_nome_campo74
        C_Combo_Setup_Tab8.NomeCampo4 = vg_nome_campo84
        C_Combo_Setup_Tab9.NomeCampo4 = vg_nome_campo94
        C_Combo_Setup_Tab10.NomeCampo4 = vg_nome_campo104
        C_Combo_Setup_Tab11.NomeCampo4 = vg_nome_campo114
        C_Combo_Setup_Tab12.NomeCampo4 = vg_nome_campo124

        C_Combo_Setup_Tab1.sempre = vg_sempre1
        C_Combo_Setup_Tab2.sempre = vg_sempre2
        C_Combo_Setup_Tab3.sempre = vg_sempre3
        C_Combo_Setup_Tab4.sempre = vg_sempre4
        C_Combo_Setup_Tab5.sempre = vg_sempre5
        C_Combo_Setup_Tab6.sempre = vg_sempre6

        C_Combo_Setup_Tab7.sempre = vg_sempre7
        C_Combo_Setup_Tab8.sempre = vg_sempre8
        C_Combo_Setup_Tab9.sempre = vg_sempre9
        C_Combo_Setup_Tab10.sempre = vg_sempre10
        C_Combo_Setup_Tab11.sempre = vg_sempre11
        C_Combo_Setup_Tab12.sempre = vg_sempre12

        ' aggiorna_combo_tab is called after every property has been set, so each tab rebuilds
        ' from a complete set of values rather than a partial one.
        C_Combo_Setup_Tab1.aggiorna_combo_tab()
        C_Combo_Setup_Tab2.aggiorna_combo_tab()
        C_Combo_Setup_Tab3.aggiorna_combo_tab()
        C_Combo_Setup_Tab4.aggiorna_combo_tab()
        C_Combo_Setup_Tab5.aggiorna_combo_tab()
        C_Combo_Setup_Tab6.aggiorna_combo_tab()

        C_Combo_Setup_Tab7.aggiorna_combo_tab()
        C_Combo_Setup_Tab8.aggiorna_combo_tab()
        C_Combo_Setup_Tab9.aggiorna_combo_tab()
        C_Combo_Setup_Tab10.aggiorna_combo_tab()
        C_Combo_Setup_Tab11.aggiorna_combo_tab()
        C_Combo_Setup_Tab12.aggiorna_combo_tab()


    End Sub

    ''' <summary>
    ''' Unlocks the form after a transfer. It reapplies the manual/auto rule to the port group and
    ''' the tabs' inner controls, restores port-control visibility for the current layout code,
    ''' refreshes the SIUS section, and then re-enables the save button, the monitor group, the
    ''' first six address boxes and all twelve tabs.
    ''' </summary>
    Private Sub abilit_com()
        If vg_result_man_auto = 0 Then
            GroupBox1.Enabled = False
            C_Combo_Setup_Tab1.Enabled = True
            C_Combo_Setup_Tab1.ComboBox3.Enabled = False
            C_Combo_Setup_Tab1.Label2.Enabled = False
            C_Combo_Setup_Tab1.RadioButton1.Enabled = False
            C_Combo_Setup_Tab1.RadioButton2.Enabled = False
            C_Combo_Setup_Tab2.Enabled = True
            C_Combo_Setup_Tab2.ComboBox3.Enabled = False
            C_Combo_Setup_Tab2.Label2.Enabled = False
            C_Combo_Setup_Tab2.RadioButton1.Enabled = False
            C_Combo_Setup_Tab2.RadioButton2.Enabled = False
            C_Combo_Setup_Tab3.Enabled = True
            C_Combo_Setup_Tab3.ComboBox3.Enabled = False
            C_Combo_Setup_Tab3.Label2.Enabled = False
            C_Combo_Setup_Tab3.RadioButton1.Enabled = False
            C_Combo_Setup_Tab3.RadioButton2.Enabled = False
            C_Combo_Setup_Tab4.Enabled = True
            C_Combo_Setup_Tab4.ComboBox3.Enabled = False
            C_Combo_Setup_Tab4.Label2.Enabled = False
            C_Combo_Setup_Tab4.RadioButton1.Enabled = False
            C_Combo_Setup_Tab4.RadioButton2.Enabled = False
            C_Combo_Setup_Tab5.Enabled = True
            C_Combo_Setup_Tab5.ComboBox3.Enabled = False
            C_Combo_Setup_Tab5.Label2.Enabled = False
            C_Combo_Setup_Tab5.RadioButton1.Enabled = False
            C_Combo_Setup_Tab5.RadioButton2.Enabled = False
            C_Combo_Setup_Tab6.Enabled = True
            C_Combo_Setup_Tab6.ComboBox3.Enabled = False
            C_Combo_Setup_Tab6.Label2.Enabled = False
            C_Combo_Setup_Tab6.RadioButton1.Enabled = False
            C_Combo_Setup_Tab6.RadioButton2.Enabled = False
            C_Combo_Setup_Tab7.Enabled = True
            C_Combo_Setup_Tab7.ComboBox3.Enabled = False
            C_Combo_Setup_Tab7.Label2.Enabled = False
            C_Combo_Setup_Tab7.RadioButton1.Enabled = False
            C_Combo_Setup_Tab7.RadioButton2.Enabled = False
            C_Combo_Setup_Tab8.Enabled = True
            C_Combo_Setup_Tab8.ComboBox3.Enabled = False
            C_Combo_Setup_Tab8.Label2.Enabled = False
            C_Combo_Setup_Tab8.RadioButton1.Enabled = False
            C_Combo_Setup_Tab8.RadioButton2.Enabled = False
            C_Combo_Setup_Tab9.Enabled = True
            C_Combo_Setup_Tab9.ComboBox3.Enabled = False
            C_Combo_Setup_Tab9.Label2.Enabled = False
            C_Combo_Setup_Tab9.RadioButton1.Enabled = False
            C_Combo_Setup_Tab9.RadioButton2.Enabled = False
            C_Combo_Setup_Tab10.Enabled = True
            C_Combo_Setup_Tab10.ComboBox3.Enabled = False
            C_Combo_Setup_Tab10.Label2.Enabled = False
            C_Combo_Setup_Tab10.RadioButton1.Enabled = False
            C_Combo_Setup_Tab10.RadioButton2.Enabled = False
            C_Combo_Setup_Tab11.Enabled = True
            C_Combo_Setup_Tab11.ComboBox3.Enabled = False
            C_Combo_Setup_Tab11.Label2.Enabled = False
            C_Combo_Setup_Tab11.RadioButton1.Enabled = False
            C_Combo_Setup_Tab11.RadioButton2.Enabled = False
            C_Combo_Setup_Tab12.Enabled = True
            C_Combo_Setup_Tab12.ComboBox3.Enabled = False
            C_Combo_Setup_Tab12.Label2.Enabled = False
            C_Combo_Setup_Tab12.RadioButton1.Enabled = False
            C_Combo_Setup_Tab12.RadioButton2.Enabled = False
        Else
            GroupBox1.Enabled = True

            ' Only codes 0, 1, 11, 2 and 3 restore visibility. Any other value leaves the port
            ' controls as they were before the transfer.
            Select Case vg_config_campi
                Case Is = 0
                    Call aggiorno_CD(0)
                Case Is = 1
                    Call aggiorno_CD(1)
                Case Is = 11
                    Call aggiorno_CD(1)
                Case Is = 2
                    Call aggiorno_CD(2)
                Case Is = 3
                    Call aggiorno_CD(2)
            End Select
        End If


        '*********************************************************************************************
        'abilito SIUS
        '*********************************************************************************************

        Call abilito_sius()

        ' These lines run after abilito_sius and enable GroupBox2 in every case, whatever
        ' vg_gestigare decided just above.
        Button2.Enabled = True
        GroupBox2.Enabled = True
        GroupBox5.Enabled = True
        TextBox1.Enabled = True
        TextBox2.Enabled = True
        TextBox3.Enabled = True
        TextBox4.Enabled = True
        TextBox5.Enabled = True
        TextBox6.Enabled = True
        Label12.Enabled = True
        Label13.Enabled = True
        Label14.Enabled = True
        Label15.Enabled = True
        Label17.Enabled = True
        Label18.Enabled = True
        C_Combo_Setup_Tab1.Enabled = True
        C_Combo_Setup_Tab2.Enabled = True
        C_Combo_Setup_Tab3.Enabled = True
        C_Combo_Setup_Tab4.Enabled = True
        C_Combo_Setup_Tab5.Enabled = True
        C_Combo_Setup_Tab6.Enabled = True

        C_Combo_Setup_Tab7.Enabled = True
        C_Combo_Setup_Tab8.Enabled = True
        C_Combo_Setup_Tab9.Enabled = True
        C_Combo_Setup_Tab10.Enabled = True
        C_Combo_Setup_Tab11.Enabled = True
        C_Combo_Setup_Tab12.Enabled = True

    End Sub


    ''' <summary>
    ''' Enables the SIUS controls when vg_gestigare is below 2 and disables them otherwise. The port
    ''' mask stays editable only while not connected, and Button1's caption is written from
    ''' vg_sius_connect, which is the state Button1_Click later reads back from the caption.
    ''' </summary>
    Private Sub abilito_sius()
        '*********************************************************************************************
        'abilito SIUS
        '*********************************************************************************************
        If vg_gestigare < 2 Then
            GroupBox2.Enabled = True
            GroupBox6.Enabled = True
            If vg_sius_connect = 0 Then C_Mask1.Enabled = True
            Label11.Enabled = True
            Button1.Enabled = True
            ComboBox4.Enabled = True
            ' The stored SIUS port is written back into the mask every time this runs, replacing
            ' any unsaved text typed by the user.
            C_Mask1.MaskedTextBox1.Text = vg_sius_port
            If vg_sius_connect = 1 Then
                Button1.Text = Resources.Master.Resources.stringhe.F_Setup_msg2
            Else
                Button1.Text = Resources.Master.Resources.stringhe.F_Setup_load27
            End If
        Else
            GroupBox2.Enabled = False
            GroupBox6.Enabled = False
            C_Mask1.Enabled = False
            Label11.Enabled = False
            Button1.Enabled = False
            ComboBox4.Enabled = False
            ' When SIUS is not allowed, the mask text is reset but vg_sius_port itself is left
            ' unchanged.
            C_Mask1.ResetText()
        End If

    End Sub
    ''' <summary>
    ''' Locks every control that could start another save, rescan or SIUS change while a
    ''' concentrator exchange is running, because the wait loops pump events with DoEvents. TextBox7
    ''' to 18 and Button3 are not part of this set.
    ''' </summary>
    Private Sub disabilit_com()

        Button2.Enabled = False
        C_Combo_Setup_Tab1.Enabled = False
        C_Combo_Setup_Tab2.Enabled = False
        C_Combo_Setup_Tab3.Enabled = False
        C_Combo_Setup_Tab4.Enabled = False
        C_Combo_Setup_Tab5.Enabled = False
        C_Combo_Setup_Tab6.Enabled = False

        C_Combo_Setup_Tab7.Enabled = False
        C_Combo_Setup_Tab8.Enabled = False
        C_Combo_Setup_Tab9.Enabled = False
        C_Combo_Setup_Tab10.Enabled = False
        C_Combo_Setup_Tab11.Enabled = False
        C_Combo_Setup_Tab12.Enabled = False

        GroupBox1.Enabled = False

        GroupBox2.Enabled = False
        TextBox1.Enabled = False
        TextBox2.Enabled = False
        TextBox3.Enabled = False
        TextBox4.Enabled = False
        TextBox5.Enabled = False
        TextBox6.Enabled = False
        Label12.Enabled = False
        Label13.Enabled = False
        Label14.Enabled = False
        Label15.Enabled = False

        Label17.Enabled = False
        Label18.Enabled = False
        C_Mask1.Enabled = False
        Label11.Enabled = False

        ComboBox4.Enabled = False
        Button1.Enabled = False
        GroupBox5.Enabled = False
        GroupBox6.Enabled = False

    End Sub

    ''' <summary>
    ''' Opens the help file for the current language at topic "120" when the file exists; if it is
    ''' missing, nothing happens. help_page is a String, so the integer 120 is converted to text
    ''' before being passed as the topic.
    ''' </summary>
    Private Sub Button5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button5.Click
        Dim help_page As String
        'non modificare help_page = pagina dell'helpHTML
        If vg_lingua = 1 Then
            If File.Exists( _
                            Path.Combine(AppDomain.CurrentDomain.BaseDirectory + "\Help\MultiPullHelp-ITA.chm") _
                        ) Then

                help_page = 120 'pagina dell'helpHTML
                Help.ShowHelp(Me, Path.Combine(AppDomain.CurrentDomain.BaseDirectory + "\Help\MultiPullHelp-ITA.chm"), HelpNavigator.TopicId, help_page)

            End If
        Else
            If File.Exists( _
                        Path.Combine(AppDomain.CurrentDomain.BaseDirectory + "\Help\MultiPullHelp-ENG.chm") _
                        ) Then

                help_page = 120 'pagina dell'helpHTML
                Help.ShowHelp(Me, Path.Combine(AppDomain.CurrentDomain.BaseDirectory + "\Help\MultiPullHelp-ENG.chm"), HelpNavigator.TopicId, help_page)

            End If
        End If

    End Sub

    ''' <summary>
    ''' Restarts the main form's timer that Load stopped, then disposes this form, so each opening
    ''' of the setup window needs a new instance.
    ''' </summary>
    Private Sub F_Setup_system_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        epmenu.Timer1.Enabled = True 'riattivo il timer della form principale

        Me.Dispose()


    End Sub

End Class
End Namespace
