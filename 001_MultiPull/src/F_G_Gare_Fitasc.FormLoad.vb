' Runs once when the competition setup form loads and prepares it before it is first shown. It
' puts an image on the help button, stops epmenu's timer and clears flag_activate. It fills menus,
' labels and group titles from the localized string resources and loads menu icons from the
' Miscellaneus folder. Then it adds tooltips when vg_tools is 1, sets the prize checkbox and
' points the help provider at the language's help file. It builds the four grid layouts and the
' dt_giorni columns, then fills the form and starts a new competition when no existing ones were
' found.
Imports System.IO

Partial Public Class F_G_Gare_Fitasc
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' The Load event fires once per form instance. That is why the dt_giorni columns below can be
    ''' added here without checking whether they already exist.
    ''' </summary>
    Private Sub F_G_Gare_Fitasc_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        ' The help image is drawn at the button's current width and height, so resizing Button1 in
        ' the designer changes the image size.
        Button1.Image = Immagine_Pulsante_Help(Button1.Width, Button1.Height)

        ' Stops Timer1 on epmenu. Nothing in this handler turns it back on.
        epmenu.Timer1.Enabled = False
        ' The riempimento_form test near the end reads this flag. Unless a call made in between
        ' sets it again, that test passes.
        flag_activate = 0

        Me.Text = Resources.Master.Resources.stringhe.Generic_Gare
        Me.Icon = My.Resources.cerchi_new
        ' These icon loads are not checked with File.Exists. If a file is missing, Image.FromFile
        ' throws and the rest of Load does not run. Path.Combine gets one already concatenated
        ' string, so the path is correct only because BaseDirectory ends with a separator.
        WizardToolStripMenuItem.Image = Image.FromFile(Path.Combine(AppDomain.CurrentDomain.BaseDirectory & "Miscellaneus/cappello trasparenza.png"))
        IndividualiToolStripMenuItem.Image = Image.FromFile(Path.Combine(AppDomain.CurrentDomain.BaseDirectory & "Miscellaneus/competition_classification.ico"))
        TeamToolStripMenuItem.Image = Image.FromFile(Path.Combine(AppDomain.CurrentDomain.BaseDirectory & "Miscellaneus/competition_classification.ico"))
        StandardToolStripMenuItem.Image = Image.FromFile(Path.Combine(AppDomain.CurrentDomain.BaseDirectory & "Miscellaneus/competition_classification.ico"))
        ClassaltreToolStripMenuItem.Image = Image.FromFile(Path.Combine(AppDomain.CurrentDomain.BaseDirectory & "Miscellaneus/special class.ico"))
        ReservedPricesToolStripMenuItem.Image = Image.FromFile(Path.Combine(AppDomain.CurrentDomain.BaseDirectory & "Miscellaneus/denaro.jpg"))
        StandardToolStripMenuItem.Image = Image.FromFile(Path.Combine(AppDomain.CurrentDomain.BaseDirectory & "Miscellaneus/competition_classification.ico"))
        SpecialiToolStripMenuItem.Image = Image.FromFile(Path.Combine(AppDomain.CurrentDomain.BaseDirectory & "Miscellaneus/special class.ico"))

        GaraToolStripMenuItem.Text = Resources.Master.Resources.stringhe.Generic_Gara
        InternazionaleDorsaleAutomaticToolStripMenuItem.Text = Resources.Master.Resources.stringhe.Generic_Internazionale
        NazionaleCategoriaToolStripMenuItem.Text = Resources.Master.Resources.stringhe.Generic_Nazionale & " - " & Resources.Master.Resources.stringhe.Generic_Categoria
        NazionaleQualificaToolStripMenuItem.Text = Resources.Master.Resources.stringhe.Generic_Nazionale & " - " & Resources.Master.Resources.stringhe.Generic_Qualifica
        NazionaleCategoriaQualificaToolStripMenuItem.Text = Resources.Master.Resources.stringhe.Generic_Nazionale & " - " & Resources.Master.Resources.stringhe.Generic_Categoria & "/" & Resources.Master.Resources.stringhe.Generic_Qualifica
        DorsaleDaSoftwareToolStripMenuItem.Text = Resources.Master.Resources.stringhe.F_G_Gare_load1
        ' Item texts show the first start number offered: 1, 11, 101 and 1.001, where the dot is a
        ' thousands separator inside the literal. The numbers in the item names (10, 100, 1000)
        ' are not what the user sees.
        Da1ToolStripMenuItem.Text = Resources.Master.Resources.stringhe.Generic_da & " 1"
        Da10ToolStripMenuItem.Text = Resources.Master.Resources.stringhe.Generic_da & " 11"
        Da100ToolStripMenuItem.Text = Resources.Master.Resources.stringhe.Generic_da & " 101"
        Da1000ToolStripMenuItem.Text = Resources.Master.Resources.stringhe.Generic_da & " 1.001"
        DorsaleDaFederazioneToolStripMenuItem.Text = Resources.Master.Resources.stringhe.F_G_Gare_load2

        ' The same six texts go to four parallel submenu copies (no suffix, then suffixes 1/2,
        ' 1/3, 2/3 and 3/4). A wording change has to be repeated in all four blocks.
        DorsaleDaSoftwareToolStripMenuItem2.Text = Resources.Master.Resources.stringhe.F_G_Gare_load1
        Da1ToolStripMenuItem1.Text = Resources.Master.Resources.stringhe.Generic_da & " 1"
        Da10ToolStripMenuItem1.Text = Resources.Master.Resources.stringhe.Generic_da & " 11"
        Da100ToolStripMenuItem1.Text = Resources.Master.Resources.stringhe.Generic_da & " 101"
        Da1000ToolStripMenuItem1.Text = Resources.Master.Resources.stringhe.Generic_da & " 1.001"
        DorsaleDaFederazioneToolStripMenuItem2.Text = Resources.Master.Resources.stringhe.F_G_Gare_load2

        DorsaleDaSoftwareToolStripMenuItem3.Text = Resources.Master.Resources.stringhe.F_G_Gare_load1
        Da1ToolStripMenuItem2.Text = Resources.Master.Resources.stringhe.Generic_da & " 1"
        Da10ToolStripMenuItem2.Text = Resources.Master.Resources.stringhe.Generic_da & " 11"
        Da100ToolStripMenuItem2.Text = Resources.Master.Resources.stringhe.Generic_da & " 101"
        Da1000ToolStripMenuItem2.Text = Resources.Master.Resources.stringhe.Generic_da & " 1.001"
        DorsaleDaFederazioneToolStripMenuItem3.Text = Resources.Master.Resources.stringhe.F_G_Gare_load2

        DorsaleDaSoftwareToolStripMenuItem4.Text = Resources.Master.Resources.stringhe.F_G_Gare_load1
        Da1ToolStripMenuItem3.Text = Resources.Master.Resources.stringhe.Generic_da & " 1"
        Da10ToolStripMenuItem3.Text = Resources.Master.Resources.stringhe.Generic_da & " 11"
        Da100ToolStripMenuItem3.Text = Resources.Master.Resources.stringhe.Generic_da & " 101"
        Da1000ToolStripMenuItem3.Text = Resources.Master.Resources.stringhe.Generic_da & " 1.001"
        DorsaleDaFederazioneToolStripMenuItem4.Text = Resources.Master.Resources.stringhe.F_G_Gare_load2

        ' Several item names do not match the text given to them. For example,
        ' SpecialToolStripMenuItem1 gets the rifle string, TownToolStripMenuItem1 the cartridges
        ' string and RegionToolStripMenuItem1 the days string, so find items by the resource they
        ' receive.
        GareToolStripMenuItem.Text = Resources.Master.Resources.stringhe.Generic_Disciplina
        RangesToolStripMenuItem1.Text = Resources.Master.Resources.stringhe.Generic_Campi
        EconomicalToolStripMenuItem.Text = Resources.Master.Resources.stringhe.Generic_Economico
        ClassificationToolStripMenuItem1.Text = Resources.Master.Resources.stringhe.Generic_Classifiche
        IndividualiToolStripMenuItem.Text = Resources.Master.Resources.stringhe.Generic_Individuale
        TeamToolStripMenuItem.Text = Resources.Master.Resources.stringhe.Generic_Team
        ReservedPricesToolStripMenuItem.Text = Resources.Master.Resources.stringhe.reserved_prices
        ClassaltreToolStripMenuItem.Text = Resources.Master.Resources.stringhe.epmenu_ClassificheSpeciali
        TypeToolStripMenuItem1.Text = Resources.Master.Resources.stringhe.Generic_Tipologia
        CategoriesToolStripMenuItem.Text = Resources.Master.Resources.stringhe.Generic_Categoria
        QualificationToolStripMenuItem1.Text = Resources.Master.Resources.stringhe.Generic_Qualifica
        NationToolStripMenuItem.Text = Resources.Master.Resources.stringhe.Generic_Nazione
        SpecialToolStripMenuItem1.Text = Resources.Master.Resources.stringhe.Generic_Fucile
        TownToolStripMenuItem1.Text = Resources.Master.Resources.stringhe.Generic_Cartucce
        RegionToolStripMenuItem1.Text = Resources.Master.Resources.stringhe.Generic_Giorni
        ClubToolStripMenuItem1.Text = Resources.Master.Resources.stringhe.Generic_Club
        YearToolStripMenuItem1.Text = Resources.Master.Resources.stringhe.Generic_Anno
        EvaluationToolStripMenuItem.Text = Resources.Master.Resources.stringhe.F_G_Eval_load11
        SpecialiToolStripMenuItem.Text = Resources.Master.Resources.stringhe.epmenu_ClassificheSpeciali


        GroupBox5.Text = Resources.Master.Resources.stringhe.Generic_Gare
        GroupBox3.Text = Resources.Master.Resources.stringhe.F_G_Gare_load3
        Label3.Text = Resources.Master.Resources.stringhe.F_G_Gare_load4
        Label4.Text = Resources.Master.Resources.stringhe.F_G_Gare_load5
        Label5.Text = Resources.Master.Resources.stringhe.F_G_Gare_load6
        ' Label6 starts as a fixed placeholder and is not localized.
        Label6.Text = "---"
        GroupBox4.Text = Resources.Master.Resources.stringhe.F_G_Gare_load7
        Label7.Text = Resources.Master.Resources.stringhe.Generic_Giorni
        Label1.Text = Resources.Master.Resources.stringhe.F_G_Gare_load8   '1° turno
        Label8.Text = Resources.Master.Resources.stringhe.F_G_Gare_load9   '2° turno
        Label9.Text = Resources.Master.Resources.stringhe.F_G_Gare_load10  '3° turno
        ' Labels 10 to 12 carry literal round numbers beside the three localized round captions
        ' above. Adding a round needs both a new caption and a new number label.
        Label10.Text = "1"
        Label11.Text = "2"
        Label12.Text = "3"
        GroupBox1.Text = Resources.Master.Resources.stringhe.Generic_Campi
        GroupBox2.Text = Resources.Master.Resources.stringhe.Generic_Tipo
        CheckBox1.Text = Resources.Master.Resources.stringhe.Generic_MattinoPomeriggio
        CheckBox2.Text = Resources.Master.Resources.stringhe.Generic_GaraaScorrere
        GroupBox7.Text = Resources.Master.Resources.stringhe.Generic_Classifiche & " - " & Resources.Master.Resources.stringhe.Generic_Individuale
        GroupBox8.Text = Resources.Master.Resources.stringhe.Generic_Classifiche & " - " & Resources.Master.Resources.stringhe.Generic_Team
        GroupBox6.Text = Resources.Master.Resources.stringhe.Generic_Datieconomici
        Button2.Text = Resources.Master.Resources.stringhe.Generic_Nuova & " " & Resources.Master.Resources.stringhe.Generic_Gara
        Button6.Text = Resources.Master.Resources.stringhe.Generic_Copia
        CheckBox3.Text = Resources.Master.Resources.stringhe.Generic_Team & ":"
        CheckBox4.Text = Resources.Master.Resources.stringhe.premi_denaro_visibili & ":"

        ' RadioButton1 keeps the literal word "Mix" in every language. Only the team part comes
        ' from resources.
        RadioButton1.Text = "Mix " + Resources.Master.Resources.stringhe.Generic_Team + ":"
        RadioButton2.Text = Resources.Master.Resources.stringhe.Generic_Finale & " " &
                            Resources.Master.Resources.stringhe.Generic_Team + ":"

        ' Tooltips are attached only when vg_tools is 1. Otherwise the controls show none.
        If vg_tools = 1 Then
            ToolTip1.SetToolTip(TextBox1, Resources.Master.Resources.stringhe.F_G_Gare_load11)
            ' Each tooltip goes on the MaskedTextBox1 inside the C_Mask control rather than on the
            ' container, so it appears when hovering over the input itself.
            ToolTip1.SetToolTip(C_Mask1.MaskedTextBox1, Resources.Master.Resources.stringhe.F_G_Gare_load12)
            ToolTip1.SetToolTip(C_Mask2.MaskedTextBox1, Resources.Master.Resources.stringhe.F_G_Gare_load13)
            ToolTip1.SetToolTip(Label6, Resources.Master.Resources.stringhe.F_G_Gare_load14)
            ToolTip1.SetToolTip(DataGridView4, Resources.Master.Resources.stringhe.F_G_Gare_load15)
            ToolTip1.SetToolTip(C_Mask3.MaskedTextBox1, Resources.Master.Resources.stringhe.F_G_Gare_load16)
            ' C_Mask4 to C_Mask12 form three groups of three that reuse the same strings 17, 18
            ' and 19 in the same order. Keep that cycle if a group is added or reordered.
            ToolTip1.SetToolTip(C_Mask4.MaskedTextBox1, Resources.Master.Resources.stringhe.F_G_Gare_load17)
            ToolTip1.SetToolTip(C_Mask5.MaskedTextBox1, Resources.Master.Resources.stringhe.F_G_Gare_load18)
            ToolTip1.SetToolTip(C_Mask6.MaskedTextBox1, Resources.Master.Resources.stringhe.F_G_Gare_load19)
            ToolTip1.SetToolTip(C_Mask7.MaskedTextBox1, Resources.Master.Resources.stringhe.F_G_Gare_load17)
            ToolTip1.SetToolTip(C_Mask8.MaskedTextBox1, Resources.Master.Resources.stringhe.F_G_Gare_load18)
            ToolTip1.SetToolTip(C_Mask9.MaskedTextBox1, Resources.Master.Resources.stringhe.F_G_Gare_load19)
            ToolTip1.SetToolTip(C_Mask10.MaskedTextBox1, Resources.Master.Resources.stringhe.F_G_Gare_load17)
            ToolTip1.SetToolTip(C_Mask11.MaskedTextBox1, Resources.Master.Resources.stringhe.F_G_Gare_load18)
            ToolTip1.SetToolTip(C_Mask12.MaskedTextBox1, Resources.Master.Resources.stringhe.F_G_Gare_load19)
            ToolTip1.SetToolTip(Button4, Resources.Master.Resources.stringhe.F_G_Gare_load20)
            ToolTip1.SetToolTip(Button3, Resources.Master.Resources.stringhe.F_G_Gare_load21)
            ToolTip1.SetToolTip(Label2, Resources.Master.Resources.stringhe.F_G_Gare_load22)
            ToolTip1.SetToolTip(CheckBox1, Resources.Master.Resources.stringhe.F_G_Gare_load23)
            ToolTip1.SetToolTip(CheckBox2, Resources.Master.Resources.stringhe.F_G_Gare_load24)
            ToolTip1.SetToolTip(GroupBox5, Resources.Master.Resources.stringhe.F_G_Gare_load25)
            ToolTip1.SetToolTip(GroupBox7, Resources.Master.Resources.stringhe.F_G_Gare_load26)
            ToolTip1.SetToolTip(GroupBox8, Resources.Master.Resources.stringhe.F_G_Gare_load27)
            ToolTip1.SetToolTip(GroupBox6, Resources.Master.Resources.stringhe.F_G_Gare_load28)
            ToolTip1.SetToolTip(Button6, Resources.Master.Resources.stringhe.F_G_Gare_load29)
            ToolTip1.SetToolTip(Button2, Resources.Master.Resources.stringhe.F_G_Gare_load30)
            ToolTip1.SetToolTip(MenuStrip1, Resources.Master.Resources.stringhe.F_G_Gare_load31)
        End If

        ' verifico se alle gare devo visualizzare le classifiche speciali
        If vg_mostra_premi_class = 1 Then
            ' The checkbox mirrors the global vg_mostra_premi_class: 1 checks it, and any other
            ' value clears it.
            CheckBox4.Checked = True
        Else
            CheckBox4.Checked = False
        End If
        ' vg_lingua 1 selects the Italian help file. Every other value falls to the English file.
        Select Case vg_lingua
            Case 1  '  Italiano
                ' Help is wired only if the .chm exists. If it is missing, HelpProvider1 keeps no
                ' namespace for this form.
                If File.Exists(Path.Combine(AppDomain.CurrentDomain.BaseDirectory & "\Help\MultiPullHelp-ITA.chm")) Then
                    HelpProvider1.HelpNamespace = Path.Combine(AppDomain.CurrentDomain.BaseDirectory & "\Help\MultiPullHelp-ITA.chm")
                    ' TopicId navigation makes the keyword set next be read as a numeric topic id
                    ' rather than a search word.
                    HelpProvider1.SetHelpNavigator(Me, HelpNavigator.TopicId)
                    'help impostazione gara
                    Dim id As TopicIds_ita.HelpTopicIds_ita = TopicIds_ita.HelpTopicIds_ita.IDH_TOPIC_IMPOSTAZIONE_GARA
                    ' The enum value is passed where a string keyword is expected. VB's implicit
                    ' conversion turns an enum into its numeric value as text, which is the form
                    ' TopicId navigation needs.
                    HelpProvider1.SetHelpKeyword(Me, id)
                End If
            Case Else  '  Inglese
                If File.Exists(Path.Combine(AppDomain.CurrentDomain.BaseDirectory & "\Help\MultiPullHelp-ENG.chm")) Then
                    HelpProvider1.HelpNamespace = Path.Combine(AppDomain.CurrentDomain.BaseDirectory & "\Help\MultiPullHelp-ENG.chm")
                    HelpProvider1.SetHelpNavigator(Me, HelpNavigator.TopicId)
                    'help impostazione gara
                    Dim id As TopicIds_eng.HelpTopicIds_eng = TopicIds_eng.HelpTopicIds_eng.IDH_TOPIC_COMPETITION_SETUP
                    HelpProvider1.SetHelpKeyword(Me, id)
                End If
        End Select


        ' Discipline names come from nome_disciplina by index. Indices 0, 1, 2, 9 and 15 are
        ' grouped here under one logo, 3, 6 and 7 under the next, and 10 and 12 under the last.
        CompakToolStripMenuItem.Text = nome_disciplina(0)
        SportingToolStripMenuItem.Text = nome_disciplina(1)
        UTToolStripMenuItem.Text = nome_disciplina(2)
        CompakSporting2013ToolStripMenuItem.Text = nome_disciplina(9)
        HeliceToolStripMenuItem.Text = nome_disciplina(15)

        ' Unlike the icons at the top, these logos are guarded by File.Exists. A missing logo just
        ' leaves those items without an image, and loading continues.
        If File.Exists(Path.Combine(AppDomain.CurrentDomain.BaseDirectory & "/Miscellaneus/fitasc transparent.png")) Then
            CompakToolStripMenuItem.Image = Image.FromFile(Path.Combine(AppDomain.CurrentDomain.BaseDirectory & "/Miscellaneus/fitasc transparent.png"))
            CompakSporting2013ToolStripMenuItem.Image = Image.FromFile(Path.Combine(AppDomain.CurrentDomain.BaseDirectory & "/Miscellaneus/fitasc transparent.png"))
            SportingToolStripMenuItem.Image = Image.FromFile(Path.Combine(AppDomain.CurrentDomain.BaseDirectory & "/Miscellaneus/fitasc transparent.png"))
            UTToolStripMenuItem.Image = Image.FromFile(Path.Combine(AppDomain.CurrentDomain.BaseDirectory & "/Miscellaneus/fitasc transparent.png"))
            HeliceToolStripMenuItem.Image = Image.FromFile(Path.Combine(AppDomain.CurrentDomain.BaseDirectory & "/Miscellaneus/fitasc transparent.png"))
        End If

        TrapMenToolStripMenuItem.Text = nome_disciplina(3)
        DTrapNewToolStripMenuItem.Text = nome_disciplina(6)
        SkeetMenToolStripMenuItem.Text = nome_disciplina(7)
        If File.Exists(Path.Combine(AppDomain.CurrentDomain.BaseDirectory & "/Miscellaneus/issf_logo.jpg")) Then
            TrapMenToolStripMenuItem.Image = Image.FromFile(Path.Combine(AppDomain.CurrentDomain.BaseDirectory & "/Miscellaneus/issf_logo.jpg"))
            DTrapNewToolStripMenuItem.Image = Image.FromFile(Path.Combine(AppDomain.CurrentDomain.BaseDirectory & "/Miscellaneus/issf_logo.jpg"))
            SkeetMenToolStripMenuItem.Image = Image.FromFile(Path.Combine(AppDomain.CurrentDomain.BaseDirectory & "/Miscellaneus/issf_logo.jpg"))
        End If
        Trap3ToolStripMenuItem.Text = nome_disciplina(10)
        Trap5ToolStripMenuItem.Text = nome_disciplina(12)
        If File.Exists(Path.Combine(AppDomain.CurrentDomain.BaseDirectory & "/Miscellaneus/FEDECAT Logo.jpg")) Then
            Trap3ToolStripMenuItem.Image = Image.FromFile(Path.Combine(AppDomain.CurrentDomain.BaseDirectory & "/Miscellaneus/FEDECAT Logo.jpg"))
            Trap5ToolStripMenuItem.Image = Image.FromFile(Path.Combine(AppDomain.CurrentDomain.BaseDirectory & "/Miscellaneus/FEDECAT Logo.jpg"))
        End If

        ' configurazione iniziale datagrid gare
        Dim num_col As Integer = 4
        ' In all three grid setups, num_col is one less than the number of semicolon-separated
        ' entries: 4 with five names here, 6 with seven for grid 2 and 0 with one for grids 3 and
        ' 4. When adding a column, raise num_col and extend names, headers and widths together so
        ' the four stay aligned.
        Dim nome_col As String = "ID;desgara;giorni;tipo_gara_chiaro;disciplina"
        Dim intest_col As String = Resources.Master.Resources.stringhe.intest_cod & ";" & Resources.Master.Resources.stringhe.Generic_Gara & ";" & Resources.Master.Resources.stringhe.Generic_Giorni & ";" & Resources.Master.Resources.stringhe.Generic_Sorteggio & ";" & Resources.Master.Resources.stringhe.Generic_Disciplina
        ' Widths are in pixels, in the same order as the names: ID 40, desgara 160, giorni 35,
        ' tipo_gara_chiaro 45 and disciplina 190.
        Dim largh_col As String = "40;160;35;45;190"
        Dim tipo_col As Integer = 1  '0=text;1=numeric text

        ' The grid's columns are created before apro_DGV1_gare_esistenti is called to show the
        ' existing competitions in it.
        U_UtilitaGrid.crea_colonne(DataGridView1, num_col, nome_col, intest_col, largh_col, tipo_col)
        apro_DGV1_gare_esistenti()

        num_col = 6
        ' Grid 2 holds one row per shooter attribute, with the fee columns beside it.
        nome_col = "attributo;iscrizione;reiscrizione1;serviziocampo;cauzione;reintegro;finali"
        intest_col = Resources.Master.Resources.stringhe.Generic_Tiratore & ";" & Resources.Master.Resources.stringhe.Generic_Iscrizione & ";" & Resources.Master.Resources.stringhe.Generic_ReIscrizione & ";" & Resources.Master.Resources.stringhe.Generic_ServCampo & ";" & Resources.Master.Resources.stringhe.Generic_Cauzione & ";" & Resources.Master.Resources.stringhe.Generic_Reintegro & ";" & Resources.Master.Resources.stringhe.Generic_Finale
        ' The seven widths total 364 pixels. The last column is slightly wider than the five
        ' 50-pixel fee columns.
        largh_col = "60;50;50;50;50;50;64"
        tipo_col = 1 '0=text;1=numeric text

        U_UtilitaGrid.crea_colonne(DataGridView2, num_col, nome_col, intest_col, largh_col, tipo_col)

        num_col = 0
        nome_col = "gruppo"
        intest_col = Resources.Master.Resources.stringhe.Generic_Classifica
        largh_col = "230"
        tipo_col = 1  '0=text;1=numeric text

        ' Grids 3 and 4 receive an identical single-column layout from the same variables.
        ' Changing those variables before either call would affect both.
        U_UtilitaGrid.crea_colonne(DataGridView3, num_col, nome_col, intest_col, largh_col, tipo_col)
        U_UtilitaGrid.crea_colonne(DataGridView4, num_col, nome_col, intest_col, largh_col, tipo_col)

        ' Columns.Add with only a name creates String columns. The day, serial and rot1 to rot6
        ' values are therefore held as text, and readers must convert them.
        dt_giorni.Columns.Add("giorno")
        dt_giorni.Columns.Add("data_num")
        dt_giorni.Columns.Add("serie")
        dt_giorni.Columns.Add("rot1")
        dt_giorni.Columns.Add("rot2")
        dt_giorni.Columns.Add("rot3")
        dt_giorni.Columns.Add("rot4")
        dt_giorni.Columns.Add("rot5")
        dt_giorni.Columns.Add("rot6")

        ' riempimento_form runs only while flag_activate is still 0. aggiorna_wizard and
        ' label_help run in every case afterwards.
        If flag_activate = 0 Then
            riempimento_form()
        End If
        aggiorna_wizard()
        label_help()
        ' If no existing competitions were found by this point, the form starts on a new one
        ' instead of an empty selection.
        If dt_gare_esistenti.Rows.Count = 0 Then
            nuova_gara()
        End If
        ' The focus call is made only when TextBox1 can currently take focus, so a hidden or
        ' disabled box is not targeted.
        If TextBox1.CanSelect = True Then
            TextBox1.Select()
        End If
    End Sub

End Class
