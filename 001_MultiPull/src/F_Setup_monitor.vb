' Windows Forms dialog for setting scroll speed, pauses, fixed rows and font size of the ranking
' monitors, plus a local preview of row fonts and colours. Picking a monitor in ComboBox1 decides
' which panel is shown. Monitors whose entry in the monitor configuration list has is8xx set use
' uwp_control: their settings are stored per classification in tab_monitor and sent to the monitor
' as JSON. Other monitors use vb6_control: their settings are read from and written to Access
' databases on the monitor's network share. getSpeedForOneValue and getSpeedForTwoValue convert
' between the single speed slider and the stored pause plus pixel-jump pair.
Imports System.ComponentModel
Imports System.Drawing.Text
Imports System.Linq
Imports log4net
Imports MultiPullObjectModelSpotLight
Imports Newtonsoft.Json

Public Class F_Setup_monitor

    ''' <summary>
    ''' Monitor configuration records, loaded once in the constructor; setSelected8xxMonitor looks
    ''' up a record by IdMonitor to read its is8xx flag.
    ''' </summary>
    Private _tab_monitor_cfg As List(Of tab_monitor_cfg)
    ''' <summary>
    ''' True when the selected monitor uses the JSON/uwp panel. It decides which branch
    ''' Button2_Click takes and which panel is visible.
    ''' </summary>
    Private _isSelectedMonitor8xx As Boolean = False
    ''' <summary>
    ''' Filled with default values on Load. ReadConfigMonitor8xx and the save handlers declare their
    ''' own local of the same name, so their reads and writes do not touch this field.
    ''' </summary>
    Private mon_config As UwpMonConfig
    ''' <summary>
    ''' Monitor number (1 to 6) taken from the selected combo entry. It is used in the tab_monitor
    ''' queries and the update in SaveConfigMonitor8xx, and it keeps its previous value when the
    ''' entry does not match a known monitor.
    ''' </summary>
    Private selected_mon8xx_number As Integer


    Shared ReadOnly log As ILog = LogManager.GetLogger(GetType(F_Setup_monitor))

    ''' <summary>
    ''' Loads the monitor configuration list before the form is shown, so it is available when Load
    ''' first selects a monitor.
    ''' </summary>
    Public Sub New()

        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        _tab_monitor_cfg = ConfigHelper.getTabMonitorCfg()
    End Sub

    ''' <summary>
    ''' Sets up help and localized captions, lists the monitors that have a network address, selects
    ''' the first one and puts default values in the vb6 panel controls.
    ''' </summary>
    Private Sub F_Setup_monitor_vb6_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Me.Icon = My.Resources.cerchi_new
        Button4.Image = Generiche_Tutte.Immagine_Pulsante_Help(Button4.Width, Button4.Height)

        'Just for default offset_speed and pause
        mon_config = New UwpMonConfig()
        ' Pause values are in milliseconds, the same unit the uwp panel divides by 1000 to show
        ' seconds.
        mon_config.FixedRows = 3
        mon_config.FontSize = 12
        mon_config.OffsetscrollJump = 1
        mon_config.Pausa_fin = 5000
        mon_config.Pausa_fissa = 1000
        mon_config.Pausa_ini = 5000


        ' Language 1 links the Italian help file and any other value links the English one. If the
        ' file is missing, no help is attached to the form.
        Select Case vg_lingua
            Case 1
                Dim fileCHM As String = System.IO.Path.Combine((New String() {System.AppDomain.CurrentDomain.BaseDirectory + "\Help\" + "MultiPullHelp-ITA.chm"}))
                If System.IO.File.Exists(fileCHM) = True Then
                    HelpProvider1.HelpNamespace = System.IO.Path.Combine((New String() {System.AppDomain.CurrentDomain.BaseDirectory + "\Help\" + "MultiPullHelp-ITA.chm"}))

                    Me.HelpProvider1.SetHelpNavigator(Me, HelpNavigator.TopicId)
                    Dim IDH As TopicIds_ita.HelpTopicIds_ita = TopicIds_ita.HelpTopicIds_ita.IDH_TOPIC_SETUP_MONITOR_DI_CLASSIFICA

                    ' The enum value is passed as an integer topic id, so F1 opens that topic
                    ' directly.
                    Me.HelpProvider1.SetHelpKeyword(Me, CInt(IDH))
                End If
            Case Else
                Dim fileCHM As String = System.IO.Path.Combine((New String() {System.AppDomain.CurrentDomain.BaseDirectory + "\Help\" + "MultiPullHelp-ENG.chm"}))
                If System.IO.File.Exists(fileCHM) = True Then
                    HelpProvider1.HelpNamespace = System.IO.Path.Combine((New String() {System.AppDomain.CurrentDomain.BaseDirectory + "\Help\" + "MultiPullHelp-ENG.chm"}))

                    Me.HelpProvider1.SetHelpNavigator(Me, HelpNavigator.TopicId)
                    Dim IDH As TopicIds_eng.HelpTopicIds_eng = TopicIds_eng.HelpTopicIds_eng.IDH_TOPIC_SETUP_CLASSIFICATION_MONITORS

                    Me.HelpProvider1.SetHelpKeyword(Me, CInt(IDH))
                End If
        End Select


        ' Captions come from the shared string resources. Both panels reuse the same scroll and
        ' pause strings for their own labels.
        Label1.Text = Resources.Master.Resources.stringhe.epmenu_MonitorsdiClassifica '"Monitores de classificação"
        Label2.Text = Resources.Master.Resources.stringhe.mon_setup_scroll ' "Velocità di scorrimento"
        Label3.Text = Resources.Master.Resources.stringhe.mon_setup_pausa  '"Pausa tra 2 Classifiche"
        Label5.Text = Resources.Master.Resources.stringhe.mon_setup_pausa_ini
        Label8.Text = Resources.Master.Resources.stringhe.mon_setup_pausa_fin
        Label9.Text = Resources.Master.Resources.stringhe.mon_setup_tir_fissi '"Tiratori in primo piano "
        Button2.Text = Resources.Master.Resources.stringhe.mon_leggo
        Button1.Text = Resources.Master.Resources.stringhe.Generic_Salva

        Label22.Text = Resources.Master.Resources.stringhe.mon_setup_scroll '"Velocità di scorrimento"
        Label21.Text = Resources.Master.Resources.stringhe.mon_setup_pausa_ini
        Label18.Text = Resources.Master.Resources.stringhe.mon_setup_pausa_fin
        Label17.Text = Resources.Master.Resources.stringhe.mon_setup_tir_fissi '"Tiratori in primo piano "
        Button3.Text = Resources.Master.Resources.stringhe.Generic_Salva

        Label16.Text = Resources.Master.Resources.stringhe.F_Setup_monitor_uwp_Label10
        Label15.Text = Resources.Master.Resources.stringhe.F_Setup_monitor_uwp_Label11
        Label14.Text = Resources.Master.Resources.stringhe.F_Setup_monitor_uwp_Label14
        Label13.Text = Resources.Master.Resources.stringhe.F_Setup_monitor_uwp_Label13
        Label12.Text = Resources.Master.Resources.stringhe.F_Setup_monitor_uwp_Label12
        GroupBox1.Text = Resources.Master.Resources.stringhe.Generic_Caratteri + " / " + Resources.Master.Resources.stringhe.mon_colori
        Label23.Text = "1°  - " + Resources.Master.Resources.stringhe.Generic_Tiratore

        Label25.Text = "2°  - " + Resources.Master.Resources.stringhe.Generic_Tiratore
        Label26.Text = "3°  - " + Resources.Master.Resources.stringhe.Generic_Tiratore
        Label24.Text = "4°  - " + Resources.Master.Resources.stringhe.Generic_Tiratore
        Label28.Text = "5°  - " + Resources.Master.Resources.stringhe.Generic_Tiratore
        Label29.Text = "6°  - " + Resources.Master.Resources.stringhe.Generic_Tiratore
        Label30.Text = "7°  - " + Resources.Master.Resources.stringhe.Generic_Tiratori
        Label31.Text = "8°  - " + Resources.Master.Resources.stringhe.Generic_Tiratori
        Label32.Text = "9°  - " + Resources.Master.Resources.stringhe.Generic_Tiratori
        Label33.Text = "10° - " + Resources.Master.Resources.stringhe.Generic_Tiratori

        Button6.Text = Resources.Master.Resources.stringhe.mon_forecolor
        Button7.Text = Resources.Master.Resources.stringhe.mon_forecolor
        Button10.Text = Resources.Master.Resources.stringhe.mon_forecolor
        Button5.Text = Resources.Master.Resources.stringhe.mon_backcolor
        Button8.Text = Resources.Master.Resources.stringhe.mon_backcolor
        ' The two background buttons are numbered because rows 7 to 10 alternate between two
        ' backgrounds (see Button11_Click and Button13_Click).
        Button11.Text = Resources.Master.Resources.stringhe.mon_backcolor + " 1"
        Button13.Text = Resources.Master.Resources.stringhe.mon_backcolor + " 2"
        Button9.Text = Resources.Master.Resources.stringhe.mon_font
        Button12.Text = Resources.Master.Resources.stringhe.Generic_Preset

        ' Each entry is "Monitor <n>[a|b] - <address>", and later code relies on this format. The
        ' address after the dash is the host used for connections, and the first nine characters
        ' select the monitor number.
        ComboBox1.Items.Clear()

        ' Only monitors with a non-empty address are listed, so the list can be empty. In that
        ' case nothing is selected and neither panel is initialised.
        If vg_mon_rete1 <> "" Then
            ComboBox1.Items.Add("Monitor 1 - " & vg_mon_rete1)
        End If

        If vg_mon_rete11 <> "" Then
            ComboBox1.Items.Add("Monitor 1a - " & vg_mon_rete11)
        End If

        If vg_mon_rete12 <> "" Then
            ComboBox1.Items.Add("Monitor 1b - " & vg_mon_rete12)
        End If
        If vg_mon_rete2 <> "" Then
            ComboBox1.Items.Add("Monitor 2 - " & vg_mon_rete2)
        End If

        If vg_mon_rete21 <> "" Then
            ComboBox1.Items.Add("Monitor 2a - " & vg_mon_rete21)
        End If

        If vg_mon_rete22 <> "" Then
            ComboBox1.Items.Add("Monitor 2b - " & vg_mon_rete22)
        End If
        If vg_mon_rete3 <> "" Then
            ComboBox1.Items.Add("Monitor 3 - " & vg_mon_rete3)
        End If

        If vg_mon_rete31 <> "" Then
            ComboBox1.Items.Add("Monitor 3a - " & vg_mon_rete31)
        End If

        If vg_mon_rete32 <> "" Then
            ComboBox1.Items.Add("Monitor 3b - " & vg_mon_rete32)
        End If
        If vg_mon_rete4 <> "" Then
            ComboBox1.Items.Add("Monitor 4 - " & vg_mon_rete4)
        End If

        If vg_mon_rete41 <> "" Then
            ComboBox1.Items.Add("Monitor 4a - " & vg_mon_rete41)
        End If

        If vg_mon_rete42 <> "" Then
            ComboBox1.Items.Add("Monitor 4b - " & vg_mon_rete42)
        End If
        If vg_mon_rete5 <> "" Then
            ComboBox1.Items.Add("Monitor 5 - " & vg_mon_rete5)
        End If

        If vg_mon_rete51 <> "" Then
            ComboBox1.Items.Add("Monitor 5a - " & vg_mon_rete51)
        End If

        If vg_mon_rete52 <> "" Then
            ComboBox1.Items.Add("Monitor 5b - " & vg_mon_rete52)
        End If

        If vg_mon_rete6 <> "" Then
            ComboBox1.Items.Add("Monitor 6 - " & vg_mon_rete6)
        End If

        If vg_mon_rete61 <> "" Then
            ComboBox1.Items.Add("Monitor 6a - " & vg_mon_rete61)
        End If

        If vg_mon_rete62 <> "" Then
            ComboBox1.Items.Add("Monitor 6b - " & vg_mon_rete62)
        End If

        If ComboBox1.Items.Count > 0 Then
            ' Changing SelectedIndex from -1 to 0 already raises SelectedIndexChanged, which calls
            ' setSelected8xxMonitor. The explicit call below therefore runs the selection logic a
            ' second time.
            ComboBox1.SelectedIndex = 0
            setSelected8xxMonitor()

            ' These are the vb6 panel defaults, the same values aggiorno_situazione falls back to
            ' when a monitor returns no config row. They are set even when the uwp panel is the
            ' visible one.
            TrackBar1.Value = 10

            MaskedTextBox1.Text = 30

            MaskedTextBox2.Text = 10

            MaskedTextBox3.Text = 5

            MaskedTextBox4.Text = 6
        End If

    End Sub

    ''' <summary>
    ''' Maps the stored pause and pixel-jump pair back to a slider position 1..10 by switching on
    ''' their sum. The ten pairs produced by getSpeedForOneValue give ten distinct sums. For
    ''' example, 500 + 4 = 504 returns 8, and 700 + 1 = 701 returns 4.
    ''' </summary>
    Private Function getSpeedForTwoValue(ByVal pausa_fissa As Integer, ByVal pixelJump As Integer) As Integer
        Select Case pausa_fissa + pixelJump
            Case 1001
                Return 1
            Case 901
                Return 2
            Case 801
                Return 3
            Case 701
                Return 4
            Case 601
                Return 5
            Case 501
                Return 6
            Case 502
                Return 7
            Case 504
                Return 8
            Case 508
                Return 9
            Case 516
                Return 10
        End Select
        ' Any sum not in the table, such as a pair written by other means or an all-zero record,
        ' shows the middle position 5.
        Return 5
    End Function

    ''' <summary>
    ''' Inverse of getSpeedForTwoValue. Positions 1 to 6 lower the pause by 100 from 1000 to 500
    ''' with a 1-pixel jump. Positions 7 to 10 keep a 500 pause and double the jump: 2, 4, 8, 16.
    ''' For example, 9 gives 500 and 8.
    ''' </summary>
    Private Sub getSpeedForOneValue(ByVal oneValue As Integer, ByRef pausa_fissa As Integer, ByRef pixelJump As Integer)
        ' A value outside 1..10 matches no case, so both ByRef arguments keep whatever the caller
        ' passed in.
        Select Case oneValue
            Case 1
                pausa_fissa = 1000
                pixelJump = 1
                Exit Select
            Case 2
                pausa_fissa = 900
                pixelJump = 1
                Exit Select
            Case 3
                pausa_fissa = 800
                pixelJump = 1
                Exit Select
            Case 4
                pausa_fissa = 700
                pixelJump = 1
                Exit Select
            Case 5
                pausa_fissa = 600
                pixelJump = 1
                Exit Select
            Case 6
                pausa_fissa = 500
                pixelJump = 1
                Exit Select
            Case 7
                pausa_fissa = 500
                pixelJump = 2
                Exit Select
            Case 8
                pausa_fissa = 500
                pixelJump = 4
                Exit Select
            Case 9
                pausa_fissa = 500
                pixelJump = 8
                Exit Select
            Case 10
                pausa_fissa = 500
                pixelJump = 16
                Exit Select
        End Select
    End Sub

    ''' <summary>
    ''' Works out from the selected combo entry whether that monitor uses the uwp panel, shows the
    ''' matching panel and, for uwp monitors, loads the classification list and settings.
    ''' </summary>
    Private Sub setSelected8xxMonitor()
        Try

            ' SelectedIndex must be valid here. If nothing is selected, the index lookup throws
            ' and the Catch falls back to the vb6 panel.
            Dim selectedValue As String = CType(ComboBox1.Items(ComboBox1.SelectedIndex), String)


            If String.IsNullOrEmpty(selectedValue) Then
                selectedValue = ""
            End If
            ' The first nine characters hold the monitor number, so "Monitor 2b - host" gives
            ' "MONITOR 2" and the a/b variants share monitor 2's configuration. A string shorter
            ' than nine characters throws, and the Catch handles it.
            Dim monitorsubstr As String = selectedValue.Substring(0, 9).ToUpper()
            Select Case monitorsubstr
                Case "MONITOR 1"
                    ' FirstOrDefault returns Nothing when no configuration record has this
                    ' IdMonitor. Reading is8xx then throws, and the Catch shows the vb6 panel.
                    _isSelectedMonitor8xx = (From m In _tab_monitor_cfg Where m.IdMonitor = 1).FirstOrDefault().is8xx
                    selected_mon8xx_number = 1
                Case "MONITOR 2"
                    _isSelectedMonitor8xx = _tab_monitor_cfg.Where(Function(m) m.IdMonitor = 2).FirstOrDefault().is8xx
                    selected_mon8xx_number = 2
                Case "MONITOR 3"
                    _isSelectedMonitor8xx = (From m In _tab_monitor_cfg Where m.IdMonitor = 3).FirstOrDefault().is8xx
                    selected_mon8xx_number = 3
                Case "MONITOR 4"
                    _isSelectedMonitor8xx = (From m In _tab_monitor_cfg Where m.IdMonitor = 4).FirstOrDefault().is8xx
                    selected_mon8xx_number = 4
                Case "MONITOR 5"
                    _isSelectedMonitor8xx = (From m In _tab_monitor_cfg Where m.IdMonitor = 5).FirstOrDefault().is8xx
                    selected_mon8xx_number = 5
                Case "MONITOR 6"
                    _isSelectedMonitor8xx = (From m In _tab_monitor_cfg Where m.IdMonitor = 6).FirstOrDefault().is8xx
                    selected_mon8xx_number = 6
                ' Unknown prefixes leave selected_mon8xx_number at its last value.
                Case Else
                    _isSelectedMonitor8xx = False
            End Select
            ' For uwp monitors Button2 is disabled, so values come only from tab_monitor through
            ' ReadConfigMonitor8xx. For vb6 monitors Button2 reads the live values from the
            ' monitor.
            If _isSelectedMonitor8xx Then
                Me.uwp_control.Visible = True
                Me.vb6_control.Visible = False
                Me.Button2.Enabled = False
                ' Phase 1 rebinds the classification combo for the newly selected monitor before
                ' reading its settings.
                ReadConfigMonitor8xx(1)
                Me.uwp_control.PerformLayout()
            Else
                Me.uwp_control.Visible = False
                Me.vb6_control.Visible = True
                Me.Button2.Enabled = True
                Me.vb6_control.PerformLayout()
            End If
        Catch ex As Exception
            ' On any failure the form falls back to the vb6 panel and logs the exception.
            _isSelectedMonitor8xx = False
            Me.uwp_control.Visible = False
            Me.vb6_control.Visible = True
            log.Error(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Fills the uwp panel from the tab_monitor row for the selected monitor, current race and
    ''' selected classification. Phase 1 also rebinds the classification list. Phase 2, raised by a
    ''' classification change, only rereads. Every exception is logged and leaves the controls as
    ''' they were.
    ''' </summary>
    Private Sub ReadConfigMonitor8xx(ByVal fase As Integer)
        Try
            Select Case fase
                Case 1
                    ' Keeps only classifications assigned to this monitor, comparing the Monitor
                    ' field as a string with the monitor number, for example "3".
                    Dim classList As List(Of header_classifica_conf) = (From m In GestioneClassifiche.getClassificheConfGaraContextList(False) Where m.Monitor = Convert.ToString(selected_mon8xx_number)).ToList()
                    ' Clearing the DataSource first forces a full rebind. Assigning the new list
                    ' selects its first item and raises SelectedIndexChanged, which already runs
                    ' phase 2 before this phase continues.
                    ClassSelectionComboBox.DataSource = Nothing
                    ClassSelectionComboBox.DataSource = classList
                    ClassSelectionComboBox.DisplayMember = "Gruppo"

                    ' With an empty list SelectedItem is Nothing. Reading Gruppo then throws, and
                    ' the error is only logged.
                    Dim card_class_conf_selected As header_classifica_conf = CType(ClassSelectionComboBox.SelectedItem, header_classifica_conf)
                    ' The row is identified by monitor, race, group name, group code and category.
                    ' Text values go through SqlTextLiteral so embedded quotes are doubled, and
                    ' only the first matching row is used.
                    Dim tb_mon As DataTable = GetTable("SELECT * FROM tab_monitor where monitor = " & selected_mon8xx_number & " and gara = " & vg_gara_sel & " and gruppo = '" & SqlTextLiteral(card_class_conf_selected.Gruppo) & "' and cod_gruppo = " & card_class_conf_selected.Cod_class & " and cat = '" & SqlTextLiteral(card_class_conf_selected.Criterio) & "'")
                    If tb_mon.Rows.Count > 0 Then
                        ' A local that shadows the field of the same name. The values read here go
                        ' only to the controls.
                        Dim mon_config As UwpMonConfig = New UwpMonConfig()
                        mon_config.FixedRows = tb_mon.Rows(0)("mcfg_fixedRows")
                        mon_config.OffsetscrollJump = tb_mon.Rows(0)("mcfg_offsetscrollJump")
                        mon_config.Pausa_ini = tb_mon.Rows(0)("mcfg_pausa_ini")
                        mon_config.Pausa_fin = tb_mon.Rows(0)("mcfg_pausa_fin")
                        mon_config.Pausa_fissa = tb_mon.Rows(0)("mcfg_pausa_fissa")
                        mon_config.FontSize = tb_mon.Rows(0)("mcfg_fontSize")

                        ' A stored pair that is not in the table shows speed 5. A value outside a
                        ' TrackBar's range throws and is caught by the outer handler.
                        TrackBar3.Value = getSpeedForTwoValue(mon_config.Pausa_fissa, mon_config.OffsetscrollJump)
                        ' A font size of 0 is shown as 12, the same default Load puts in the
                        ' field.
                        TrackBar2.Value = IIf(mon_config.FontSize = 0, 12, mon_config.FontSize)

                        ' Stored milliseconds are shown in seconds, for example 5000 becomes "5".
                        ' A value such as 2500 gives a fractional "2.5" in the masked box.
                        MaskedTextBox7.Text = mon_config.Pausa_ini / 1000
                        MaskedTextBox6.Text = mon_config.Pausa_fin / 1000
                        MaskedTextBox5.Text = mon_config.FixedRows
                    End If

                ' Same read as phase 1, but against the classification already selected in the
                ' bound combo.
                Case 2
                    Dim card_class_conf_selected As header_classifica_conf = CType(ClassSelectionComboBox.SelectedItem, header_classifica_conf)
                    Dim tb_mon As DataTable = GetTable("SELECT * FROM tab_monitor where monitor = " & selected_mon8xx_number & " and gara = " & vg_gara_sel & " and gruppo = '" & SqlTextLiteral(card_class_conf_selected.Gruppo) & "' and cod_gruppo = " & card_class_conf_selected.Cod_class & " and cat = '" & SqlTextLiteral(card_class_conf_selected.Criterio) & "'")
                    If tb_mon.Rows.Count > 0 Then
                        Dim mon_config As UwpMonConfig = New UwpMonConfig()
                        mon_config.FixedRows = tb_mon.Rows(0)("mcfg_fixedRows")
                        mon_config.OffsetscrollJump = tb_mon.Rows(0)("mcfg_offsetscrollJump")
                        mon_config.Pausa_ini = tb_mon.Rows(0)("mcfg_pausa_ini")
                        mon_config.Pausa_fin = tb_mon.Rows(0)("mcfg_pausa_fin")
                        mon_config.Pausa_fissa = tb_mon.Rows(0)("mcfg_pausa_fissa")
                        mon_config.FontSize = tb_mon.Rows(0)("mcfg_fontSize")

                        TrackBar3.Value = getSpeedForTwoValue(mon_config.Pausa_fissa, mon_config.OffsetscrollJump)
                        TrackBar2.Value = IIf(mon_config.FontSize = 0, 12, mon_config.FontSize)

                        MaskedTextBox7.Text = mon_config.Pausa_ini / 1000
                        MaskedTextBox6.Text = mon_config.Pausa_fin / 1000
                        MaskedTextBox5.Text = mon_config.FixedRows
                    End If
            End Select

        Catch ex As Exception

            log.Error(ex)

        End Try

    End Sub

    ''' <summary>
    ''' Writes the uwp panel values into the tab_monitor row of the selected monitor, race and
    ''' classification. This handler and Button3_Click both handle Button3.Click, so one click both
    ''' saves to the database and sends the settings to the monitor.
    ''' </summary>
    Private Sub SaveConfigMonitor8xx(sender As Object, e As System.EventArgs) Handles Button3.Click
        Try
            Dim card_class_conf_selected As header_classifica_conf = CType(ClassSelectionComboBox.SelectedItem, header_classifica_conf)
            Dim base_query As String = "update tab_monitor set mcfg_fixedRows = {0},mcfg_offsetscrollJump = {1},mcfg_pausa_ini = {2},mcfg_pausa_fin = {3},mcfg_pausa_fissa = {4},mcfg_fontSize = {5} where gara = {6} and monitor = {7} and gruppo = '{8}' and cod_gruppo = {9} and cat = '{10}'"
            Dim mon_config As UwpMonConfig = New UwpMonConfig()
            ' Text values are converted implicitly. Seconds become milliseconds, so "5" is stored
            ' as 5000. Empty or non-numeric text throws, and the exception is only logged.
            mon_config.FixedRows = MaskedTextBox5.Text
            mon_config.Pausa_ini = MaskedTextBox7.Text * 1000
            mon_config.Pausa_fin = MaskedTextBox6.Text * 1000
            mon_config.FontSize = TrackBar2.Value
            ' Properties passed ByRef are copied back after the call. Slider position 8 sets
            ' Pausa_fissa to 500 and OffsetscrollJump to 4.
            getSpeedForOneValue(TrackBar3.Value, mon_config.Pausa_fissa, mon_config.OffsetscrollJump)
            Dim params As New U_OpenDB.parametri_operate_db
            ' The WHERE clause uses the same five keys as the read in ReadConfigMonitor8xx. If no
            ' row matches, the update changes nothing and no row is created.
            params.query_operate = String.Format(base_query, _
                                                 mon_config.FixedRows, _
                                                 mon_config.OffsetscrollJump, _
                                                 mon_config.Pausa_ini, _
                                                 mon_config.Pausa_fin, _
                                                 mon_config.Pausa_fissa, _
                                                 mon_config.FontSize, _
                                                 vg_gara_sel, _
                                                 selected_mon8xx_number, _
                                                 SqlTextLiteral(card_class_conf_selected.Gruppo), _
                                                 card_class_conf_selected.Cod_class, _
                                                 SqlTextLiteral(card_class_conf_selected.Criterio))

            operate_db_multi(params)
        Catch ex As Exception
            log.Error(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Doubles single quotes so a value can sit inside a quoted SQL text literal. For example,
    ''' O'Neil becomes O''Neil, and Nothing becomes an empty string.
    ''' </summary>
    Private Shared Function SqlTextLiteral(ByVal value As String) As String
        If value Is Nothing Then
            Return String.Empty
        End If
        Return value.Replace("'", "''")
    End Function

    ''' <summary>
    ''' Reads the current settings from the selected monitor into the panel that matches its kind.
    ''' </summary>
    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        'Read Situation from Mesabox
        If _isSelectedMonitor8xx Then
            aggiorno_situazione_uwp(ComboBox1.SelectedItem)
        Else
            aggiorno_situazione(ComboBox1.SelectedItem)
        End If
    End Sub

    ''' <summary>
    ''' Reads scroll and pause settings from the config table of the monitor whose host follows the
    ''' dash in the combo entry, and puts them in the vb6 panel. If no row is returned, it reports a
    ''' connection error and restores the defaults.
    ''' </summary>
    Private Sub aggiorno_situazione(ByVal item_sel As String)
        Dim appo As String()
        ' "Monitor 2 - SRV" splits into "Monitor 2 " and " SRV". A host containing a dash gives
        ' more than two parts, and the method then does nothing.
        appo = Split(Trim(item_sel), "-")
        If appo.Length = 2 Then
            If appo(1) <> "" Then
                If appo(1) <> "" Then
                    ' The trimmed host is passed to GetTableCLASS, which selects the monitor-side
                    ' database the config query runs against.
                    Dim conf_monitor As DataTable = GetTableCLASS("SELECT * FROM config", Trim(appo(1)))
                    If conf_monitor.Rows.Count > 0 Then
                        TrackBar1.Value = conf_monitor.Rows(0)("scroll")
                        MaskedTextBox1.Text = conf_monitor.Rows(0)("pausa_fissa")
                        MaskedTextBox2.Text = conf_monitor.Rows(0)("pausa_ini")
                        MaskedTextBox3.Text = conf_monitor.Rows(0)("pausa_fin")
                        ' The fixed-rows box is always reset to 6, because the monitor config row
                        ' supplies no value for it.
                        MaskedTextBox4.Text = 6
                    Else

                        ' The message uses the part before the dash, which is the monitor label,
                        ' not the host.
                        epmenu.SetText(Resources.Master.Resources.stringhe.epmenu_connnook & (appo(0)))
                        epmenu.Setlog(Resources.Master.Resources.stringhe.epmenu_connnook & (appo(0)))
                        TrackBar1.Value = 10
                        MaskedTextBox1.Text = 30

                        MaskedTextBox2.Text = 10

                        MaskedTextBox3.Text = 5

                        MaskedTextBox4.Text = 6
                    End If
                End If

            End If
        End If
    End Sub

    ''' <summary>
    ''' Writes the vb6 panel settings and the eight column codes for the current race day into the
    ''' Config table of both Access databases on the selected monitor's share.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click

        Dim appo As String()
        appo = Split(Trim(ComboBox1.SelectedItem), "-")
        If appo.Length = 2 Then
            Dim risys As String
            risys = Trim(appo(1))
            If risys <> "" Then


                ' campo is indexed from 1 to 8, and element 0 is never filled.
                Dim j As Integer, giorno As Integer, tb_gare_giorni As DataTable, campo(8) As String
                giorno = 1
                ' The race day number defaults to 1 when tab_gare_giorni has no row for the
                ' selected race and the current date value vg_ddg.
                tb_gare_giorni = GetTable("SELECT * FROM tab_gare_giorni WHERE gara=" & vg_gara_sel & " AND data_num='" & vg_ddg & "'")
                If tb_gare_giorni.Rows.Count > 0 Then
                    giorno = tb_gare_giorni.Rows(0)("giorno")
                End If
                For j = 1 To 8
                    ' Only the first three characters of each column name for that day are stored.
                    campo(j) = Mid(GestioneClassifiche.nome_campo(j, giorno), 1, 3)
                Next
                Dim sSQL_insert As String
                ' Numeric fields use Val, so non-numeric text becomes 0. Every Config row with
                ' lingua greater than 0 receives the same values.
                sSQL_insert = "UPDATE [Config] SET [scroll]=" & TrackBar1.Value & ", [pausa_fissa]=" & Val(MaskedTextBox1.Text) & ", [pausa_ini]=" & Val(MaskedTextBox2.Text) & ", [pausa_fin]=" & Val(MaskedTextBox3.Text) & ", [campo1]=?, [campo2]=?, [campo3]=?, [campo4]=?, [campo5]=?, [campo6]=?, [campo7]=?, [campo8]=? WHERE [lingua] >" & 0

                Dim myCNN1 As System.Data.OleDb.OleDbConnection
                Dim myCMD1 As System.Data.OleDb.OleDbCommand
                ' The database is reached through the UNC share classifiche on the monitor host,
                ' with the Jet OLE DB provider.
                myCNN1 = New System.Data.OleDb.OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=\\" & risys & "\classifiche\EPCLASS.Mdb;Persist Security Info=True")
                myCMD1 = New System.Data.OleDb.OleDbCommand
                Try
                    myCNN1.Open()
                    With myCMD1
                        .CommandText = sSQL_insert
                        .Connection = myCNN1
                        For j = 1 To 8
                            ' OLE DB binds "?" placeholders by position, not by name, so the
                            ' parameters must be added in campo1 to campo8 order.
                            .Parameters.AddWithValue("@campo" & j, campo(j))
                        Next
                    End With
                    myCMD1.ExecuteNonQuery()
                Catch ex As Exception
                    MessageBox.Show(ex.Message)
                Finally
                    ' Each database has its own Try, so a failure on the first one is shown in a
                    ' message box and the second update still runs.
                    If myCNN1 IsNot Nothing And myCNN1.State = ConnectionState.Open Then
                        myCNN1.Close()
                        myCNN1.Dispose()
                    End If
                End Try

                '-------------SECONDARIO-------------
                Dim myCNN2 As System.Data.OleDb.OleDbConnection
                Dim myCMD2 As System.Data.OleDb.OleDbCommand
                ' The same update is applied to oriEPCLASS.Mdb in the same folder.
                myCNN2 = New System.Data.OleDb.OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=\\" & risys & "\classifiche\oriEPCLASS.Mdb;Persist Security Info=True")
                myCMD2 = New System.Data.OleDb.OleDbCommand
                Try
                    myCNN2.Open()
                    With myCMD2
                        .CommandText = sSQL_insert
                        .Connection = myCNN2
                        For j = 1 To 8
                            .Parameters.AddWithValue("@campo" & j, campo(j))
                        Next
                    End With
                    myCMD2.ExecuteNonQuery()
                Catch ex As Exception
                    MessageBox.Show(ex.Message)
                Finally
                    If myCNN2 IsNot Nothing And myCNN2.State = ConnectionState.Open Then
                        myCNN2.Close()
                        myCNN2.Dispose()
                    End If
                End Try

            End If
        End If
    End Sub

    ''' <summary>
    ''' Opens the help topic for this form in the help file that matches vg_lingua. If the file is
    ''' missing, nothing happens.
    ''' </summary>
    Private Sub Button4_Click(sender As Object, e As EventArgs) Handles Button4.Click

        Select Case vg_lingua
            Case 1
                Dim fileCHM As String = System.IO.Path.Combine((New String() {System.AppDomain.CurrentDomain.BaseDirectory + "\Help\" + "MultiPullHelp-ITA.chm"}))
                If System.IO.File.Exists(fileCHM) = True Then
                    Dim IDH = TopicIds_ita.HelpTopicIds_ita.IDH_TOPIC_SETUP_MONITOR_DI_CLASSIFICA
                    Help.ShowHelp(Me, System.IO.Path.Combine((New String() {System.AppDomain.CurrentDomain.BaseDirectory + "\Help\" + "MultiPullHelp-ITA.chm"})), _
                                      HelpNavigator.TopicId, _
                                      CType(IDH, String))
                End If
            Case Else
                Dim fileCHM As String = System.IO.Path.Combine((New String() {System.AppDomain.CurrentDomain.BaseDirectory + "\Help\" + "MultiPullHelp-ENG.chm"}))
                If System.IO.File.Exists(fileCHM) = True Then
                    Dim IDH = TopicIds_eng.HelpTopicIds_eng.IDH_TOPIC_SETUP_CLASSIFICATION_MONITORS
                    Help.ShowHelp(Me, System.IO.Path.Combine((New String() {System.AppDomain.CurrentDomain.BaseDirectory + "\Help\" + "MultiPullHelp-ENG.chm"})), _
                                      HelpNavigator.TopicId, _
                                      CType(IDH, String))
                End If
        End Select

    End Sub

    ''' <summary>
    ''' Serializes the uwp panel values and sends them to the selected monitor's host. It runs on
    ''' the same click as SaveConfigMonitor8xx.
    ''' </summary>
    Private Sub Button3_Click(sender As Object, e As EventArgs) Handles Button3.Click
        Dim appo As String()
        appo = Split(Trim(ComboBox1.SelectedItem), "-")
        If appo.Length = 2 Then
            Dim mon_config As UwpMonConfig = New UwpMonConfig()
            mon_config.FixedRows = MaskedTextBox5.Text
            mon_config.Pausa_ini = MaskedTextBox7.Text * 1000
            mon_config.Pausa_fin = MaskedTextBox6.Text * 1000
            mon_config.FontSize = TrackBar2.Value
            getSpeedForOneValue(TrackBar3.Value, mon_config.Pausa_fissa, mon_config.OffsetscrollJump)
            ' The JSON carries pauses in milliseconds and the speed as the pause and pixel-jump
            ' pair, for example slider 10 gives 500 and 16.
            Dim value As String = JsonConvert.SerializeObject(mon_config)

            Try
                ' The last three arguments match those used by aggiorno_situazione_uwp, except
                ' that the boolean is False here.
                Dim result As String = GestioneClassifiche.ConnectAndSendUWP(Trim(appo(1)), value, False, 2345, 2000)

                ' The code comments label "01" as timeout and "02" as a generic error. "00" is
                ' logged as success, and any other result is not logged.
                Select Case result
                    Case "00"
                        log.Debug("Classifica  inviata con successo al monitor :" & Trim(appo(1)))
                    Case "01" 'Timeout
                        log.Error("Monitor " & Trim(appo(1)) & " non raggiungibile - Timeout")

                    Case "02" 'Generico
                        log.Error("Monitor " & Trim(appo(1)) & " non raggiungibile - Errori Generici")
                End Select

            Catch ex As Exception
                log.Error(ex)
            End Try

        End If
    End Sub

    ''' <summary>
    ''' Asks the selected monitor for its current settings by sending a hello object, then shows the
    ''' JSON reply in the uwp panel.
    ''' </summary>
    Private Sub aggiorno_situazione_uwp(ByVal item_sel As String)
        Dim appo As String()
        appo = Split(Trim(item_sel), "-")
        If appo.Length = 2 Then
            If appo(1) <> "" Then
                Dim result As String = ""

                ' The send call sits outside the Try, so an exception it throws is not caught
                ' here.
                result = GestioneClassifiche.ConnectAndSendUWP(Trim(appo(1)), JsonConvert.SerializeObject(New UwpModelConfigHello), True, 2345, 2000)
                Try
                    ' Replies longer than two characters are treated as a UwpMonConfig JSON
                    ' document, and two-character replies as status codes. A reply that is not
                    ' valid JSON, or a Nothing result, ends in the Catch message box.
                    If result.Length > 2 Then
                        Dim tmp As UwpMonConfig = JsonConvert.DeserializeObject(Of UwpMonConfig)(result)
                        TrackBar3.Value = getSpeedForTwoValue(tmp.Pausa_fissa, tmp.OffsetscrollJump)
                        TrackBar2.Value = IIf(tmp.FontSize = 0, 12, tmp.FontSize)
                        MaskedTextBox7.Text = tmp.Pausa_ini / 1000
                        MaskedTextBox6.Text = tmp.Pausa_fin / 1000
                        MaskedTextBox5.Text = tmp.FixedRows
                    Else
                        ' "00" and any other short reply show nothing.
                        Select Case result
                            Case "01" 'Timeout
                                MsgBox("Timeout di connessione al monitor")
                            Case "02" 'Generico
                                MsgBox("Errori generici")
                        End Select
                    End If

                Catch ex As Exception
                    MsgBox(ex.Message)
                End Try

            End If
        End If
    End Sub

    ''' <summary>
    ''' Each monitor selection reruns panel selection, which for uwp monitors also reloads
    ''' classifications and settings.
    ''' </summary>
    Private Sub ComboBox1_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ComboBox1.SelectedIndexChanged
        setSelected8xxMonitor()
    End Sub

    ''' <summary>
    ''' Also raised when phase 1 rebinds the DataSource, so a classification change always rereads
    ''' its settings.
    ''' </summary>
    Private Sub ClassSelectionComboBox_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ClassSelectionComboBox.SelectedIndexChanged
        ReadConfigMonitor8xx(2)
    End Sub

    ''' <summary>
    ''' The dialog starts from the first row label's font and colour. The chosen font is applied to
    ''' all ten preview labels, and only its name is shown in Label27; the chosen colour is not
    ''' applied.
    ''' </summary>
    Private Sub Button9_Click_1(sender As Object, e As EventArgs) Handles Button9.Click
        FontDialog1.ShowColor = True
        FontDialog1.Font = Label23.Font
        FontDialog1.Color = Label23.ForeColor

        'Apply new font to label
        If FontDialog1.ShowDialog() <> DialogResult.Cancel Then
            Label23.Font = FontDialog1.Font
            Label25.Font = FontDialog1.Font
            Label26.Font = FontDialog1.Font
            Label24.Font = FontDialog1.Font
            Label28.Font = FontDialog1.Font
            Label29.Font = FontDialog1.Font
            Label30.Font = FontDialog1.Font
            Label31.Font = FontDialog1.Font
            Label32.Font = FontDialog1.Font
            Label33.Font = FontDialog1.Font
            Label27.Text = FontDialog1.Font.Name
        End If
    End Sub

    ''' <summary>
    ''' Foreground colour for preview rows 1 to 3.
    ''' </summary>
    Private Sub Button6_Click_1(sender As Object, e As EventArgs) Handles Button6.Click
        If ColorDialog1.ShowDialog() = DialogResult.OK Then
            'tab1-3
            Label23.ForeColor = ColorDialog1.Color
            Label25.ForeColor = ColorDialog1.Color
            Label26.ForeColor = ColorDialog1.Color
        End If
    End Sub

    ''' <summary>
    ''' Background colour for preview rows 1 to 3.
    ''' </summary>
    Private Sub Button5_Click_1(sender As Object, e As EventArgs) Handles Button5.Click
        If ColorDialog1.ShowDialog() = DialogResult.OK Then
            'tab1-3
            Label23.BackColor = ColorDialog1.Color
            Label25.BackColor = ColorDialog1.Color
            Label26.BackColor = ColorDialog1.Color
        End If
    End Sub

    ''' <summary>
    ''' Foreground colour for preview rows 4 to 6.
    ''' </summary>
    Private Sub Button7_Click(sender As Object, e As EventArgs) Handles Button7.Click
        If ColorDialog1.ShowDialog() = DialogResult.OK Then
            'tab4-6
            Label24.ForeColor = ColorDialog1.Color
            Label28.ForeColor = ColorDialog1.Color
            Label29.ForeColor = ColorDialog1.Color
        End If
    End Sub

    ''' <summary>
    ''' Background colour for preview rows 4 to 6.
    ''' </summary>
    Private Sub Button8_Click(sender As Object, e As EventArgs) Handles Button8.Click
        If ColorDialog1.ShowDialog() = DialogResult.OK Then
            'tab4-6
            Label24.BackColor = ColorDialog1.Color
            Label28.BackColor = ColorDialog1.Color
            Label29.BackColor = ColorDialog1.Color
        End If
    End Sub

    ''' <summary>
    ''' One foreground colour for all of rows 7 to 10.
    ''' </summary>
    Private Sub Button10_Click(sender As Object, e As EventArgs) Handles Button10.Click
        If ColorDialog1.ShowDialog() = DialogResult.OK Then
            'tab7-10
            Label30.ForeColor = ColorDialog1.Color
            Label31.ForeColor = ColorDialog1.Color
            Label32.ForeColor = ColorDialog1.Color
            Label33.ForeColor = ColorDialog1.Color
        End If
    End Sub

    ''' <summary>
    ''' First alternating background, used for rows 7 and 9.
    ''' </summary>
    Private Sub Button11_Click(sender As Object, e As EventArgs) Handles Button11.Click
        If ColorDialog1.ShowDialog() = DialogResult.OK Then
            'tab7-10
            Label30.BackColor = ColorDialog1.Color
            Label32.BackColor = ColorDialog1.Color
        End If
    End Sub

    ''' <summary>
    ''' Second alternating background, used for rows 8 and 10.
    ''' </summary>
    Private Sub Button13_Click(sender As Object, e As EventArgs) Handles Button13.Click
        If ColorDialog1.ShowDialog() = DialogResult.OK Then
            'tab7-10
            Label31.BackColor = ColorDialog1.Color
            Label33.BackColor = ColorDialog1.Color
        End If
    End Sub

    ''' <summary>
    ''' Resets every preview row to the preset: regular Arial at 10 points, black text, and one
    ''' background per band.
    ''' </summary>
    Private Sub Button12_Click(sender As Object, e As EventArgs) Handles Button12.Click
        Label27.Text = "Arial"
        Label23.Font = New Font("Arial", 10, System.Drawing.FontStyle.Regular)
        Label25.Font = New Font("Arial", 10, System.Drawing.FontStyle.Regular)
        Label26.Font = New Font("Arial", 10, System.Drawing.FontStyle.Regular)
        Label24.Font = New Font("Arial", 10, System.Drawing.FontStyle.Regular)
        Label28.Font = New Font("Arial", 10, System.Drawing.FontStyle.Regular)
        Label29.Font = New Font("Arial", 10, System.Drawing.FontStyle.Regular)
        Label30.Font = New Font("Arial", 10, System.Drawing.FontStyle.Regular)
        Label31.Font = New Font("Arial", 10, System.Drawing.FontStyle.Regular)
        Label32.Font = New Font("Arial", 10, System.Drawing.FontStyle.Regular)
        Label33.Font = New Font("Arial", 10, System.Drawing.FontStyle.Regular)

        'Apply color to label
        Label23.ForeColor = Color.Black
        Label25.ForeColor = Color.Black
        Label26.ForeColor = Color.Black
        Label24.ForeColor = Color.Black
        Label28.ForeColor = Color.Black
        Label29.ForeColor = Color.Black
        Label30.ForeColor = Color.Black
        Label31.ForeColor = Color.Black
        Label32.ForeColor = Color.Black
        Label33.ForeColor = Color.Black

        ' Rows 1 to 3 and 4 to 6 each share one background, and rows 7 to 10 alternate between
        ' two, matching the split between Button11 and Button13.
        Label23.BackColor = EstraiColore_daHex("#FF46FB46")
        Label25.BackColor = EstraiColore_daHex("#FF46FB46")
        Label26.BackColor = EstraiColore_daHex("#FF46FB46")
        Label24.BackColor = EstraiColore_daHex("#FF98FB98")
        Label28.BackColor = EstraiColore_daHex("#FF98FB98")
        Label29.BackColor = EstraiColore_daHex("#FF98FB98")
        Label30.BackColor = EstraiColore_daHex("#FFE7FEE7")
        Label31.BackColor = EstraiColore_daHex("#FFFFFFFF")
        Label32.BackColor = EstraiColore_daHex("#FFE7FEE7")
        Label33.BackColor = EstraiColore_daHex("#FFFFFFFF")

    End Sub

    ''' <summary>
    ''' Turns an "#AARRGGBB" string into a Color, with white as the fallback.
    ''' </summary>
    Function EstraiColore_daHex(ByVal hex As String)
        Dim colore As Color = Color.White
        Try

            hex = hex.Replace("#", String.Empty) 'remove # 
            ' Only exactly eight hex digits after removing "#" are parsed. Any other length, or a
            ' non-hex digit that makes Convert throw, returns white.
            If hex.Length = 8 Then
                Dim a As UInt32 = Convert.ToUInt32(hex.Substring(0, 2), 16)
                Dim r As UInt32 = Convert.ToUInt32(hex.Substring(2, 2), 16)
                Dim g As UInt32 = Convert.ToUInt32(hex.Substring(4, 2), 16)
                Dim b As UInt32 = Convert.ToUInt32(hex.Substring(6, 2), 16)
                colore = Color.FromArgb(colore.A, Integer.Parse(r), Integer.Parse(g), Integer.Parse(b))
            End If

        Catch ex As Exception

        End Try
        Return colore

    End Function

    ''' <summary>
    ''' Disposes the form as it closes, releasing its controls and dialogs.
    ''' </summary>
    Private Sub F_Setup_monitor_vb6_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        Me.Dispose()
    End Sub

End Class
