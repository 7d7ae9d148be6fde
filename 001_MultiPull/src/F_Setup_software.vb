' Edits the program's global software settings (the vg_* values) in a modal-style form. Load
' copies each global into its control, pauses epmenu.Timer1 and keeps a few starting values in
' fields. On closing, every control is compared with the global it came from. Any difference sets
' flag_para, and then salva_configurazione writes the controls back into the globals and persists
' them through ConfigHelper. The three logo buttons share one OpenFileDialog, with indice telling
' FileOk which text box gets the chosen path.
Imports System.ComponentModel

Public Class F_Setup_software
    ''' <summary>
    ''' Competition manager as it stood at the end of Load; salva_configurazione compares against it
    ''' to decide whether loaded competition data must be cleared.
    ''' </summary>
    Dim vg_gestigare_vecchio As Integer
    ''' <summary>
    ''' Country text captured in Load before the country list is rebuilt; FormClosing compares
    ''' against this rather than vg_club_nazione.
    ''' </summary>
    Dim nazione_ospitante_vecchia As String
    ''' <summary>
    ''' Which logo button opened the shared file dialog: 0 club logo, 9 federation logo, 8
    ''' international federation logo.
    ''' </summary>
    Dim indice As Integer

    Private Sub F_Setup_software_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' Stopped here and re-enabled at the end of FormClosing, so the menu timer does not run
        ' while settings are being edited.
        epmenu.Timer1.Enabled = False

        Me.Icon = My.Resources.cerchi_new
        Me.Text = Resources.Master.Resources.stringhe.epmenu_ImpostazioniSoftware

        Button4.Image = Generiche_Tutte.Immagine_Pulsante_Help(Button4.Width, Button4.Height)

        GroupBox1.Text = Resources.Master.Resources.stringhe.Generic_Lingua
        GroupBox4.Text = Resources.Master.Resources.stringhe.Generic_Club
        GroupBox5.Text = Resources.Master.Resources.stringhe.F_Setup_load1
        GroupBox6.Text = Resources.Master.Resources.stringhe.F_Setup_load2
        GroupBox7.Text = Resources.Master.Resources.stringhe.Generic_Separatore
        GroupBox9.Text = Resources.Master.Resources.stringhe.F_Setup_load44
        GroupBox10.Text = Resources.Master.Resources.stringhe.Generic_Campi1

        RadioButton9.Text = Resources.Master.Resources.stringhe.Generic_Manuale & ":"
        RadioButton10.Text = Resources.Master.Resources.stringhe.Generic_Automatico & "-Multi-Pull:"

        Label1.Text = Resources.Master.Resources.stringhe.Generic_Nome & ":"
        Label2.Text = Resources.Master.Resources.stringhe.Generic_Indirizzo & ":"

        RadioButton8.Text = "Multi-Pull (FITASC/ISSF):"
        RadioButton7.Text = "Sius (ISSF):"
        RadioButton4.Text = Resources.Master.Resources.stringhe.Generic_Nazionale
        RadioButton3.Text = Resources.Master.Resources.stringhe.Generic_Virgola & ":"
        RadioButton5.Text = Resources.Master.Resources.stringhe.Generic_Punto & ":"
        RadioButton6.Text = Resources.Master.Resources.stringhe.Generic_Automatico & ":"
        RadioButton13.Text = Resources.Master.Resources.stringhe.Generic_Seleziona & ":"

        GroupBox8.Text = Resources.Master.Resources.stringhe.Generic_Valuta

        Button3.Text = Resources.Master.Resources.stringhe.Generic_Regole
        Button2.Text = "Logo Club"
        Button12.Text = "Logo Fed."
        Button1.Text = "Logo Inter. Fed."
        Label6.Text = Resources.Master.Resources.stringhe.F_Setup_load45
        CheckBox1.Text = Resources.Master.Resources.stringhe.F_Setup_load47

        GroupBox3.Text = Resources.Master.Resources.stringhe.tipo_stampante
        use_bw_printerCB.Text = Resources.Master.Resources.stringhe.F_Setup_system_use_bw_printer


        ' Tooltips are attached only when vg_tools is 1, which CheckBox2 controls.
        If vg_tools = 1 Then
            ToolTip1.SetToolTip(GroupBox1, Resources.Master.Resources.stringhe.F_Setup_load4)
            ToolTip1.SetToolTip(GroupBox4, Resources.Master.Resources.stringhe.F_Setup_load5)
            ToolTip1.SetToolTip(GroupBox5, Resources.Master.Resources.stringhe.F_Setup_load6)
            ToolTip1.SetToolTip(GroupBox6, Resources.Master.Resources.stringhe.F_Setup_load7)
            ToolTip1.SetToolTip(GroupBox7, Resources.Master.Resources.stringhe.F_Setup_load8)
            ToolTip1.SetToolTip(GroupBox9, Resources.Master.Resources.stringhe.F_Setup_load9)
            ToolTip1.SetToolTip(GroupBox8, Resources.Master.Resources.stringhe.F_Setup_load10)
            ToolTip1.SetToolTip(GroupBox10, Resources.Master.Resources.stringhe.F_Setup_load11)


            ToolTip1.SetToolTip(Button3, Resources.Master.Resources.stringhe.F_Setup_load12)
            ToolTip1.SetToolTip(Button2, Resources.Master.Resources.stringhe.F_Setup_load13)
            ToolTip1.SetToolTip(Button12, Resources.Master.Resources.stringhe.F_Setup_load13a)

        End If

        ' Only vg_lingua 1 gets the Italian help file; every other language falls back to English.
        ' The provider is configured only if the file exists, so a missing file simply leaves F1
        ' help inactive. Path.Combine on a single element returns it unchanged.
        Select Case vg_lingua
            Case 1
                If IO.File.Exists(IO.Path.Combine({AppDomain.CurrentDomain.BaseDirectory & "\Help\MultiPullHelp-ITA.chm"})) Then
                    HelpProvider1.HelpNamespace = IO.Path.Combine({AppDomain.CurrentDomain.BaseDirectory & "\Help\MultiPullHelp-ITA.chm"})
                    HelpProvider1.SetHelpNavigator(Me, HelpNavigator.TopicId)
                    Dim TopicId As TopicIds_ita.HelpTopicIds_ita
                    TopicId =
                        TopicIds_ita.HelpTopicIds_ita.IDH_TOPIC_IMPOSTAZIONI_SOFTWARE
                    HelpProvider1.SetHelpKeyword(Me, TopicId)
                End If
            Case Else
                If IO.File.Exists(IO.Path.Combine({AppDomain.CurrentDomain.BaseDirectory & "\Help\MultiPullHelp-ENG.chm"})) Then
                    HelpProvider1.HelpNamespace = IO.Path.Combine({AppDomain.CurrentDomain.BaseDirectory & "\Help\MultiPullHelp-ENG.chm"})


                    HelpProvider1.SetHelpNavigator(Me, HelpNavigator.TopicId)
                    Dim TopicId As TopicIds_eng.HelpTopicIds_eng
                    TopicId =
                        TopicIds_eng.HelpTopicIds_eng.IDH_TOPIC_SOFTWARE_SETUP
                    HelpProvider1.SetHelpKeyword(Me, TopicId)
                End If
        End Select

        ' Club fields are always filled from the globals, even when they are about to be disabled.
        TextBox1.Text = vg_club_name
        TextBox2.Text = vg_club_address
        TextBox3.Text = vg_club_logo
        TextBox13.Text = vg_club_logo_fed
        ComboBox4.Text = vg_club_nazione
        TextBox4.Text = vg_club_code

        TextBox1.Enabled = True
        TextBox2.Enabled = True
        TextBox3.Enabled = True
        TextBox13.Enabled = True
        ComboBox4.Enabled = True
        TextBox4.Enabled = True
        Label1.Enabled = True
        Label2.Enabled = True
        Button2.Enabled = True
        Button12.Enabled = True

        ' vg_club_gare 0 means the club data is edited here, shown as CheckBox1 checked with all
        ' club controls enabled. Any other value disables them. This mirrors
        ' CheckBox1_CheckedChanged, so both places must change together.
        If vg_club_gare = 0 Then
            CheckBox1.Checked = True
        Else
            CheckBox1.Checked = False
            TextBox1.Enabled = False
            TextBox2.Enabled = False
            TextBox3.Enabled = False
            TextBox13.Enabled = False
            ComboBox4.Enabled = False
            TextBox4.Enabled = False
            Label1.Enabled = False
            Label2.Enabled = False
            Button2.Enabled = False
            Button12.Enabled = False

        End If

        nazione_ospitante_vecchia = ComboBox4.Text

        ' Country list depends on language: 1 Italian, 3 French, 4 Spanish, anything else English.
        ' The loaded table goes into the shared dt_naz and must have a "codice" column.
        Select Case vg_lingua
            Case 1
                dt_naz = CsvUtil.GetTableFromCSV(IO.Path.Combine({AppDomain.CurrentDomain.BaseDirectory + "/Flags/Flags_ita.csv"}))
            Case 3
                dt_naz = CsvUtil.GetTableFromCSV(IO.Path.Combine({AppDomain.CurrentDomain.BaseDirectory + "/Flags/Flags_fra.csv"}))
            Case 4
                dt_naz = CsvUtil.GetTableFromCSV(IO.Path.Combine({AppDomain.CurrentDomain.BaseDirectory + "/Flags/Flags_esp.csv"}))
            Case Else
                dt_naz = CsvUtil.GetTableFromCSV(IO.Path.Combine({AppDomain.CurrentDomain.BaseDirectory + "/Flags/Flags_eng.csv"}))
        End Select

        ComboBox4.Items.Clear()
        ' Fills the combo with country codes and selects the row equal to vg_club_nazione. If no
        ' code matches, no row is selected by this loop.
        For i = 0 To dt_naz.Rows.Count - 1
            ComboBox4.Items.Add(dt_naz.Rows(i)("codice"))
            If dt_naz.Rows(i)("codice") = vg_club_nazione Then
                ComboBox4.SelectedIndex = i
            End If
        Next


        ' vg_lingua is 1-based and the combo index is 0-based; for example, vg_lingua 3 selects
        ' index 2, and salva_configurazione adds the 1 back.
        ComboBox1.SelectedIndex = vg_lingua - 1
        ComboBox2.Items.Clear()
        ComboBox2.Items.Add(Resources.Master.Resources.stringhe.Generic_Campi1 & ": 2")
        ComboBox2.Items.Add(Resources.Master.Resources.stringhe.Generic_Campi1 & ": 4")
        ComboBox2.Items.Add(Resources.Master.Resources.stringhe.Generic_Campi1 & ": 6 - " & Resources.Master.Resources.stringhe.Generic_Normale)
        ComboBox2.Items.Add(Resources.Master.Resources.stringhe.Generic_Campi1 & ": 6 - " & Resources.Master.Resources.stringhe.Generic_Largo)
        ComboBox2.Items.Add(Resources.Master.Resources.stringhe.Generic_Campi1 & ": 8")
        ComboBox2.Items.Add(Resources.Master.Resources.stringhe.Generic_Campi1 & ": 12")
        ' vg_n_campi is stored as a zero-based index into these six entries, for example 3 means
        ' six fields wide. Reordering or inserting items changes the meaning of stored values.
        ComboBox2.SelectedIndex = vg_n_campi

        ' This licence forces the national competition manager before vg_gestigare_vecchio is
        ' captured, so the forced value counts as the starting one and does not trigger the data
        ' reset on save.
        If LicenceType = 25 Then
            'disabilitare la scelta dell'ISSF/FITASC
            GroupBox5.Enabled = False
            vg_gestigare = 2
        End If

            ' 0 selects RadioButton8, 1 selects RadioButton7, and any other value RadioButton4;
            ' salva_configurazione and FormClosing use the same mapping.
            Select Case vg_gestigare
            Case 0 : RadioButton8.Checked = True : RadioButton7.Checked = False : RadioButton4.Checked = False
            Case 1 : RadioButton8.Checked = False : RadioButton7.Checked = True : RadioButton4.Checked = False
            Case Else : RadioButton8.Checked = False : RadioButton7.Checked = False : RadioButton4.Checked = True
        End Select


        ' vg_sep 0 maps to RadioButton3 and any other value to RadioButton5.
        If vg_sep = 0 Then
            RadioButton3.Checked = True
            RadioButton5.Checked = False
        Else
            RadioButton3.Checked = False
            RadioButton5.Checked = True
        End If

        ' vg_lett_num 0 maps to RadioButton1, any other value to RadioButton2; only RadioButton2
        ' is read back when saving.
        If vg_lett_num = 0 Then
            RadioButton2.Checked = False
            RadioButton1.Checked = True
        Else
            RadioButton2.Checked = True
            RadioButton1.Checked = False

        End If

        ' Currency is matched on the first three characters of each item. An item whose text
        ' begins with the stored three-letter code is selected. If nothing matches, the previous
        ' selection stays.
        For i = 0 To ComboBox3.Items.Count - 1
            If vg_valuta = Mid(ComboBox3.Items(i).ToString, 1, 3) Then
                ComboBox3.SelectedIndex = i
                Exit For
            End If
        Next

        ' vg_result_man_auto 0 selects manual (RadioButton9); any other value selects automatic
        ' (RadioButton10).
        If vg_result_man_auto = 0 Then
            RadioButton9.Checked = True
            RadioButton10.Checked = False
        Else
            RadioButton9.Checked = False
            RadioButton10.Checked = True
        End If

        vg_gestigare_vecchio = vg_gestigare

        Dim fileName As String = ""

        ' Image.FromFile throws if a file is missing, which ends Load early. It also keeps the
        ' file open until the image is disposed, hence the disposals in FormClosing.
        fileName = IO.Path.Combine({AppDomain.CurrentDomain.BaseDirectory, "Miscellaneus/" + "issf_logo.jpg"})
        PictureBox1.Image = Image.FromFile(fileName)

        fileName = IO.Path.Combine({AppDomain.CurrentDomain.BaseDirectory, "Miscellaneus/" + "fitasc transparent.png"})
        PictureBox2.Image = Image.FromFile(fileName)

        fileName = IO.Path.Combine({AppDomain.CurrentDomain.BaseDirectory, "Miscellaneus/" + "FEDECAT Logo.jpg"})
        PictureBox3.Image = Image.FromFile(fileName)

        PictureBox1.SizeMode = PictureBoxSizeMode.StretchImage
        PictureBox2.SizeMode = PictureBoxSizeMode.StretchImage
        PictureBox3.SizeMode = PictureBoxSizeMode.StretchImage

        TextBox5.Text = vg_club_logo_fed_intern
        ' Must run after TextBox5 is filled, because it sets the enabled state of TextBox5 and
        ' Button1 from vg_tipo_logo_fed_inter.
        abilita_logo_fed_inter()

        ' IIf returns Object, which is converted to Boolean here; any non-zero value checks the
        ' box.
        use_bw_printerCB.Checked = IIf(vg_use_bw_printer = 0, False, True)
        CheckBox2.Checked = IIf(vg_tools = 0, False, True)
    End Sub


    ''' <summary>
    ''' Copies every control back into its global and then persists the configuration. Radio groups
    ''' are read with separate If blocks, so a group with nothing checked leaves its global
    ''' unchanged.
    ''' </summary>
    Private Sub salva_configurazione()
        If CheckBox1.Checked Then
            vg_club_gare = 0
        Else
            vg_club_gare = 1
        End If

        If use_bw_printerCB.Checked Then
            vg_use_bw_printer = 1
        Else
            vg_use_bw_printer = 0
        End If

        If CheckBox2.Checked = True Then
            vg_tools = 1
        Else
            vg_tools = 0
        End If

        ' Club fields are written only when the club data is edited here (CheckBox1 checked).
        ' Otherwise the existing globals are kept.
        If vg_club_gare = 0 Then
            ' Apostrophes become spaces in both the text boxes and the saved values, for example
            ' "Club d'Oro" is stored as "Club d Oro".
            TextBox1.Text = Replace(TextBox1.Text, "'", " ")
            TextBox2.Text = Replace(TextBox2.Text, "'", " ")

            vg_club_name = TextBox1.Text
            vg_club_address = TextBox2.Text
            vg_club_logo = TextBox3.Text
            vg_club_logo_fed = TextBox13.Text
            vg_club_nazione = ComboBox4.Text
            vg_club_code = TextBox4.Text
        End If


        vg_lingua = ComboBox1.SelectedIndex + 1
        vg_n_campi = ComboBox2.SelectedIndex
        ' Keeps only the first three characters of the chosen currency text, matching how Load
        ' finds the item again.
        vg_valuta = Mid(ComboBox3.Text, 1, 3)

        If RadioButton8.Checked = True Then
            vg_gestigare = 0
        End If
        If RadioButton7.Checked = True Then
            vg_gestigare = 1
        End If
        If RadioButton4.Checked = True Then
            vg_gestigare = 2
        End If

        If RadioButton3.Checked = True Then
            vg_sep = 0
        End If
        If RadioButton5.Checked = True Then
            vg_sep = 1
        End If

        If RadioButton9.Checked = True Then
            vg_result_man_auto = 0
        End If
        If RadioButton10.Checked Then
            vg_result_man_auto = 1
        End If


        ' A different competition manager from the one at Load clears the selected competition and
        ' the shooter, team, result, order and ranking data sets. Data loaded under the previous
        ' manager is not kept.
        If vg_gestigare <> vg_gestigare_vecchio Then
            ' Changing Competition manager : RESET DATA !
            vg_gara_sel = 0
            ds_tiratori.Clear()
            ds_squadre.Clear()
            ds_risultati.Clear()
            ds_odt.Clear()
            ds_classifica.Clear()

        End If

        If RadioButton2.Checked = False Then
            vg_lett_num = 0
        Else
            vg_lett_num = 1
        End If

        ' Saved regardless of CheckBox1, unlike the other logo paths.
        vg_club_logo_fed_intern = TextBox5.Text

        ' The table handed to aggiorna_tab_cfg is chosen by vg_club_gare: HT_cfg_software_0 when
        ' club data is edited here, HT_cfg_software_1 otherwise.
        If vg_club_gare = 0 Then
            ConfigHelper.aggiorna_tab_cfg(ConfigHelper.HT_cfg_software_0())
        Else
            ConfigHelper.aggiorna_tab_cfg(ConfigHelper.HT_cfg_software_1())
        End If

    End Sub

    ''' <summary>
    ''' Each logo button sets indice before opening the shared dialog; the result only arrives
    ''' through OpenFileDialog1_FileOk, and a cancelled dialog changes nothing.
    ''' </summary>
    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        indice = 0
        Me.OpenFileDialog1.InitialDirectory = last_directory
        Me.OpenFileDialog1.FileName = ""

        Me.OpenFileDialog1.Title = "Choose Logo:"
        Me.OpenFileDialog1.Multiselect = False
        Me.OpenFileDialog1.ShowDialog()
    End Sub

    Private Sub Button12_Click(sender As Object, e As EventArgs) Handles Button12.Click
        indice = 9
        Me.OpenFileDialog1.InitialDirectory = last_directory
        Me.OpenFileDialog1.FileName = ""

        Me.OpenFileDialog1.Title = "Choose Logo:"
        Me.OpenFileDialog1.Multiselect = False
        Me.OpenFileDialog1.ShowDialog()
    End Sub


    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        indice = 8
        Me.OpenFileDialog1.InitialDirectory = last_directory
        Me.OpenFileDialog1.FileName = ""

        Me.OpenFileDialog1.Title = "Choose Logo:"
        Me.OpenFileDialog1.Multiselect = False
        Me.OpenFileDialog1.ShowDialog()

    End Sub

    Private Sub OpenFileDialog1_FileOk(sender As Object, e As CancelEventArgs) Handles OpenFileDialog1.FileOk
        ' Remembers the folder of the chosen file for the next dialog, for example a file
        ' C:\Logos\club.png leaves last_directory as C:\Logos.
        last_directory = OpenFileDialog1.FileName.Substring(0, OpenFileDialog1.FileName.LastIndexOf(IO.Path.DirectorySeparatorChar))

        ' An indice value other than 0, 9 or 8 leaves every text box unchanged.
        Select Case indice
            Case 0
                TextBox3.Text = OpenFileDialog1.FileName
            Case 9
                TextBox13.Text = OpenFileDialog1.FileName
            Case 8
                TextBox5.Text = OpenFileDialog1.FileName
        End Select
    End Sub

    Private Sub Button3_Click(sender As Object, e As EventArgs) Handles Button3.Click
        ' Opens the rules form modally; this form waits until it closes.
        F_Setup_software_Fitasc.ShowDialog()
    End Sub

    ''' <summary>
    ''' Same enable and disable set as the club block in Load. Club values are only saved while this
    ''' box is checked.
    ''' </summary>
    Private Sub CheckBox1_CheckedChanged(sender As Object, e As EventArgs) Handles CheckBox1.CheckedChanged
        If CheckBox1.Checked Then
            TextBox1.Enabled = True
            TextBox2.Enabled = True
            TextBox3.Enabled = True
            TextBox13.Enabled = True
            ComboBox4.Enabled = True
            TextBox4.Enabled = True
            Label1.Enabled = True
            Label2.Enabled = True
            Button2.Enabled = True
            Button12.Enabled = True

        Else
            TextBox1.Enabled = False
            TextBox2.Enabled = False
            TextBox3.Enabled = False
            TextBox13.Enabled = False
            ComboBox4.Enabled = False
            TextBox4.Enabled = False
            Label1.Enabled = False
            Label2.Enabled = False
            Button2.Enabled = False
            Button12.Enabled = False
        End If


    End Sub

    ''' <summary>
    ''' Opens help directly at the settings topic, Italian for vg_lingua 1 and English otherwise.
    ''' The enum topic id is converted to String for ShowHelp, and a missing help file makes the
    ''' button do nothing.
    ''' </summary>
    Private Sub Button4_Click(sender As Object, e As EventArgs) Handles Button4.Click
        If vg_lingua = 1 Then
            If IO.File.Exists(IO.Path.Combine({AppDomain.CurrentDomain.BaseDirectory + "\Help\MultiPullHelp-ITA.chm"})) Then
                Dim TopicId As String
                TopicId = TopicIds_ita.HelpTopicIds_ita.IDH_TOPIC_IMPOSTAZIONI_SOFTWARE
                Call Help.ShowHelp(Me, IO.Path.Combine({AppDomain.CurrentDomain.BaseDirectory + "\Help\MultiPullHelp-ITA.chm"}),
                                   HelpNavigator.TopicId, TopicId)
            End If
        Else
            If IO.File.Exists(IO.Path.Combine({AppDomain.CurrentDomain.BaseDirectory + "\Help\MultiPullHelp-ENG.chm"})) Then
                Dim TopicId As String
                TopicId = TopicIds_eng.HelpTopicIds_eng.IDH_TOPIC_SOFTWARE_SETUP
                Call Help.ShowHelp(Me, IO.Path.Combine({AppDomain.CurrentDomain.BaseDirectory + "\Help\MultiPullHelp-ENG.chm"}),
                                       HelpNavigator.TopicId, TopicId)
            End If
        End If
    End Sub


    ''' <summary>
    ''' Resets both radio buttons and the picker controls, then applies vg_tipo_logo_fed_inter. 0
    ''' means automatic; any other value means a user-selected file with TextBox5 and Button1
    ''' enabled.
    ''' </summary>
    Private Sub abilita_logo_fed_inter()

        ' Reset
        RadioButton6.Checked = False ' "Automatic"
        RadioButton13.Checked = False ' "User Defined"
        TextBox5.Enabled = False
        Button1.Enabled = False

        Select Case vg_tipo_logo_fed_inter
            Case 0 ' "Automatic"
                RadioButton6.Checked = True
            Case Else '"Select"
                RadioButton13.Checked = True
                TextBox5.Enabled = True
                Button1.Enabled = True
        End Select

    End Sub

    ' Change Logo Federation of International from "Select" to "Automatic"
    Private Sub RadioButton6_CheckedChanged(sender As Object, e As EventArgs) Handles RadioButton6.CheckedChanged
        ' The body ignores the new Checked value, so it runs whenever the button's state changes,
        ' including changes made from code in abilita_logo_fed_inter.
        vg_tipo_logo_fed_inter = 0
        TextBox5.Enabled = False
        Button1.Enabled = False
        flag_para = 1
    End Sub


    ' Change Logo Federation of International from "Automatic" to "Select"
    Private Sub RadioButton13_CheckedChanged(sender As Object, e As EventArgs) Handles RadioButton13.CheckedChanged
        ' Stores 3 for a user-selected logo; abilita_logo_fed_inter treats any non-zero value the
        ' same way.
        vg_tipo_logo_fed_inter = 3
        TextBox5.Enabled = True
        Button1.Enabled = True
        flag_para = 1
    End Sub

    Private Sub use_bw_printerCB_CheckedChanged(sender As Object, e As EventArgs)
        vg_use_bw_printer = IIf(use_bw_printerCB.Checked, 1, 0)
    End Sub

    Private Sub checkbox2_CheckedChanged(sender As Object, e As EventArgs)
        vg_tools = IIf(CheckBox2.Checked, 1, 0)

    End Sub

    ''' <summary>
    ''' Each check compares a control with the global or starting value it was loaded from, and any
    ''' difference sets flag_para. Club fields are compared even when they are disabled.
    ''' </summary>
    Private Sub F_Setup_software_FormClosing(sender As Object, e As FormClosingEventArgs) Handles MyBase.FormClosing

        If TextBox1.Text <> vg_club_name Then
            flag_para = 1

        End If

        If TextBox2.Text <> vg_club_address Then
            flag_para = 1

        End If

        If TextBox3.Text <> vg_club_logo Then
            flag_para = 1

        End If

        If TextBox13.Text <> vg_club_logo_fed Then
            flag_para = 1

        End If

        If TextBox5.Text <> vg_club_logo_fed_intern Then
            flag_para = 1

        End If

        If TextBox4.Text <> vg_club_code Then
            flag_para = 1

        End If

        ' Reverses the 1-based to 0-based offset used in Load.
        If ComboBox1.SelectedIndex <> vg_lingua - 1 Then
            flag_para = 1
        End If

        ' Compared with the text captured in Load, so a country change is detected even though
        ' vg_club_nazione is only updated when saving.
        If nazione_ospitante_vecchia <> ComboBox4.Text Then
            flag_para = 1
        End If

        If vg_valuta <> Mid(ComboBox3.Text, 1, 3) Then
            flag_para = 1
        End If

        If vg_n_campi <> ComboBox2.SelectedIndex Then
            flag_para = 1
        End If

        ' And binds tighter than Or, so this is true exactly when the box state and vg_club_gare
        ' disagree (checked means 0).
        If CheckBox1.Checked = True And vg_club_gare = 1 Or
        CheckBox1.Checked = False And vg_club_gare = 0 Then
            flag_para = 1
        End If

        If use_bw_printerCB.Checked = False And vg_use_bw_printer = 1 Or
            use_bw_printerCB.Checked = True And vg_use_bw_printer = 0 Then
            flag_para = 1
        End If

        If CheckBox2.Checked = False And vg_tools = 1 Or
           CheckBox2.Checked = True And vg_tools = 0 Then
            flag_para = 1
        End If

        ' Same mapping as Load: the radio button for the current manager must still be checked,
        ' otherwise the manager changed.
        Select Case vg_gestigare
            Case 0
                If RadioButton8.Checked = False Then
                    flag_para = 1
                End If
            Case 1
                If RadioButton7.Checked = False Then
                    flag_para = 1
                End If
            Case Else
                If RadioButton4.Checked = False Then
                    flag_para = 1
                End If
        End Select


        ' Only RadioButton3 is inspected: checked means vg_sep 0, so a mismatch either way counts
        ' as a change.
        If vg_sep = 0 And RadioButton3.Checked = False Or
            vg_sep = 1 And RadioButton3.Checked = True Then
            flag_para = 1
        End If

        ' RadioButton2 checked corresponds to vg_lett_num 1, matching salva_configurazione.
        If vg_lett_num = 0 And RadioButton2.Checked = True Or
            vg_lett_num = 1 And RadioButton2.Checked = False Then
            flag_para = 1
        End If

        If vg_result_man_auto = 0 And RadioButton9.Checked = False Or
           vg_result_man_auto = 1 And RadioButton9.Checked = True Then
            flag_para = 1

        End If

        If vg_result_man_auto = 0 And RadioButton9.Checked = False Or
           vg_result_man_auto = 1 And RadioButton9.Checked = True Then
            flag_para = 1
        End If

        ' flag_para may also have been set by the logo radio buttons before closing; any 1 here
        ' saves all settings, not just the changed ones.
        If flag_para = 1 Then
            salva_configurazione()
        End If

        ' Restarts the menu timer paused in Load, releases the three images so their files are no
        ' longer held open, then disposes the form.
        epmenu.Timer1.Enabled = True
        If PictureBox1.Image IsNot Nothing Then PictureBox1.Image.Dispose()
        If PictureBox2.Image IsNot Nothing Then PictureBox2.Image.Dispose()
        If PictureBox3.Image IsNot Nothing Then PictureBox3.Image.Dispose()
        Dispose()

    End Sub
End Class
