' Builds the registration screen for the selected competition. On load it translates the captions
' and tooltips, picks a help file and topic from the language and competition mode, and fills the
' competition list from dt_gare_ddg. It then loads eight criteria lookup tables, finds the day
' number for vg_ddg, fills the status list and calls aggiorno_form_con_gara_sel to refresh the
' rest. That refresh clears the entry fields, sets up the time-slot controls, derives the series
' count and the highest closed team number, then reloads criteria, entrants and the team grid. The
' team grid has three layouts chosen by vg_tipo_team and vg_flag_vis. Button14 and Button15 step
' backward and forward through team classifications in the national layout, or through
' n_team_internaz when vg_flag_vis is 3 or 13, and re-check the entrant against the shown team
' through verifico_appartenenza_team.
Imports System.IO
Imports System.Data.OleDb

Partial Public Class F_G_Tiratori_Fitasc
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Reset to 0 on every refresh and set to 2 only when vg_tipo_gara is 2, just before
    ''' aggiorna_criteri runs.
    ''' </summary>
    Private vista_criteri As Integer
    ''' <summary>
    ''' Whole number of individual groups in a series, computed in aggiorno_form_con_gara_sel; Int
    ''' drops the fraction, so 25 and 10 give 2.
    ''' </summary>
    Private numero_di_serie As Integer
    ''' <summary>
    ''' Nine slots, 0 to 8. Slots 1 to 8 are passed to verifico_appartenenza_team, and slot 3 is the
    ''' criterio used in the guest-team query. Slot 0 is not read in this file.
    ''' </summary>
    Private criterio_tiratore(8) As String
    ''' <summary>
    ''' Holds the single tab_gare_mixteam row when vg_tipo_team is 1, or the team list shown in the
    ''' grid when vg_flag_vis is 3 or 13.
    ''' </summary>
    Private dt_team As DataTable
    ''' <summary>
    ''' Classifications with it = 1 for the selected competition; the step buttons walk through its
    ''' rows.
    ''' </summary>
    Private dt_class_team As DataTable
    ''' <summary>
    ''' Position in dt_class_team. The step buttons wrap it around, so it stays between 0 and Count
    ''' - 1 whenever the table has rows.
    ''' </summary>
    Private indice_class_team As Integer
    ''' <summary>
    ''' One lookup table per tipo_criterio code, in the order CAT, QUA, NOC, SP1, SP2, SP3, CLU,
    ''' YER, each sorted by criterio.
    ''' </summary>
    Private dt_criterio1 As DataTable
    Private dt_criterio2 As DataTable
    Private dt_criterio3 As DataTable
    Private dt_criterio4 As DataTable
    Private dt_criterio5 As DataTable
    Private dt_criterio6 As DataTable
    Private dt_criterio7 As DataTable
    Private dt_criterio8 As DataTable
    ''' <summary>
    ''' cod_class of the classification on display. It changes only when a matching
    ''' tab_gare_classifiche_tipo row exists, so otherwise it keeps its last value.
    ''' </summary>
    Private codice_class As Integer
    ''' <summary>
    ''' Passed to label10_abbrev by both step buttons before membership is re-checked.
    ''' </summary>
    Private team_speciale As String
    ''' <summary>
    ''' 0 when the classification type has tipo_team 0, otherwise 1; it matches the fixed or open
    ''' caption shown in Label39.
    ''' </summary>
    Private tipo_team As Integer
    ''' <summary>
    ''' Highest squadra among closed series-1 teams. It is left unchanged when no team matches.
    ''' </summary>
    Private n_squadra_su_griglie As Integer
    ''' <summary>
    ''' Day number whose data_num equals vg_ddg; it stays at its default of 0 when no day matches.
    ''' </summary>
    Private giorno_scorrere As Integer
    ''' <summary>
    ''' Team number stepped in international mode. Button15 raises it only when a row for the next
    ''' number exists, and Button14 never lowers it below 1.
    ''' </summary>
    Private n_team_internaz As Integer
    ''' <summary>
    ''' Offset returned by F_G_Gare_Fitasc.offset_bib, read after the form has been refreshed.
    ''' </summary>
    Private bib_start As Integer
    ''' <summary>
    ''' Set to 1 for vg_flag_vis values 0, 1, 2, 10, 11 and 12, otherwise overwritten by
    ''' verifico_appartenenza_team. A value of 0 clears Label10.
    ''' </summary>
    Private flag_inserisci_team As Integer

    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents ComboBox1 As System.Windows.Forms.ComboBox
    Friend WithEvents Label38 As System.Windows.Forms.Label
    Friend WithEvents CheckBox2 As System.Windows.Forms.CheckBox
    Friend WithEvents Label36 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents DataGridView3 As System.Windows.Forms.DataGridView
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Button11 As System.Windows.Forms.Button
    Friend WithEvents Button6 As System.Windows.Forms.Button
    Friend WithEvents Button5 As System.Windows.Forms.Button
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents C_Mask3 As Multi_Pull.C_Mask
    Friend WithEvents C_Mask2 As Multi_Pull.C_Mask
    Friend WithEvents C_Mask1 As Multi_Pull.C_Mask
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents ComboBox2 As System.Windows.Forms.ComboBox
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents C_Mask6 As Multi_Pull.C_Mask
    Friend WithEvents C_Mask5 As Multi_Pull.C_Mask
    Friend WithEvents C_Mask4 As Multi_Pull.C_Mask
    Friend WithEvents GroupBox4 As System.Windows.Forms.GroupBox
    Friend WithEvents Label25 As System.Windows.Forms.Label
    Friend WithEvents Label24 As System.Windows.Forms.Label
    Friend WithEvents Label23 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label32 As System.Windows.Forms.Label
    Friend WithEvents Button7 As System.Windows.Forms.Button
    Friend WithEvents Label40 As System.Windows.Forms.Label
    Friend WithEvents Button9 As System.Windows.Forms.Button
    Friend WithEvents Button12 As System.Windows.Forms.Button
    Friend WithEvents Button13 As System.Windows.Forms.Button
    Friend WithEvents Label39 As System.Windows.Forms.Label
    Friend WithEvents Button14 As System.Windows.Forms.Button
    Friend WithEvents Button15 As System.Windows.Forms.Button
    Friend WithEvents HelpProvider1 As System.Windows.Forms.HelpProvider
    Friend WithEvents Label43 As Label
    Friend WithEvents Label2 As Label
    Friend WithEvents Label44 As Label
    Friend WithEvents Button4 As Button
    Friend WithEvents ComboBox3 As ComboBox
    Friend WithEvents PictureBox12 As PictureBox
    Friend WithEvents PictureBox11 As PictureBox
    Friend WithEvents PictureBox10 As PictureBox
    Friend WithEvents PictureBox9 As PictureBox
    Friend WithEvents TextBox1 As TextBox
    Friend WithEvents TextBox2 As TextBox
    Friend WithEvents TextBox4 As TextBox
    Friend WithEvents Label26 As Label
    Friend WithEvents GroupBox5 As GroupBox
    Friend WithEvents CheckBox1 As CheckBox
    Friend WithEvents Button18 As Button
    Friend WithEvents Label27 As Label

    ''' <summary>
    ''' Load runs in this order: captions, tooltips, help, competition list, lookup tables, day
    ''' number, status list, then the full refresh and the bib offset.
    ''' </summary>
    Private Sub F_G_Tiratori_Fitasc_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' The menu timer is stopped as soon as this form starts loading.
        epmenu.Timer1.Enabled = False

        Me.Text = Resources.Master.Resources.stringhe.Generic_Iscrizioni
        Me.Icon = My.Resources.cerchi_new

        GroupBox1.Text = Resources.Master.Resources.stringhe.Generic_Gara
        Label1.Text = Resources.Master.Resources.stringhe.Generic_Descrizione

        GroupBox2.Text = Resources.Master.Resources.stringhe.Generic_Elencoiscritti
        GroupBox3.Text = Resources.Master.Resources.stringhe.Generic_Iscrizione
        Label4.Text = Resources.Master.Resources.stringhe.Generic_Cognome
        Label9.Text = Resources.Master.Resources.stringhe.Generic_Nome
        Label11.Text = Resources.Master.Resources.stringhe.Generic_Licenza
        Label17.Text = Resources.Master.Resources.stringhe.Generic_Iscrizione
        CheckBox2.Text = Resources.Master.Resources.stringhe.Generic_ReIscrizione
        Label38.Text = Resources.Master.Resources.stringhe.Generic_Datadinascita
        Label21.Text = Resources.Master.Resources.stringhe.F_G_Gare_load8
        Label20.Text = Resources.Master.Resources.stringhe.F_G_Gare_load9
        Label19.Text = Resources.Master.Resources.stringhe.F_G_Gare_load10
        Label18.Text = Resources.Master.Resources.stringhe.Generic_Cellulare

        GroupBox5.Text = Resources.Master.Resources.stringhe.Generic_Datieconomici
        Label36.Text = Resources.Master.Resources.stringhe.Generic_Pagamenti

        Button2.Text = Resources.Master.Resources.stringhe.Generic_Archivio
        Button5.Text = Resources.Master.Resources.stringhe.Generic_Nuovo & " " & Resources.Master.Resources.stringhe.Generic_Tiratore
        Button6.Text = Resources.Master.Resources.stringhe.Generic_Salva
        Button7.Text = Resources.Master.Resources.stringhe.F_G_Risultati_load9
        Button9.Text = Resources.Master.Resources.stringhe.Generic_Ricevuta
        Button12.Text = Resources.Master.Resources.stringhe.F_G_Tiratori_load1
        Label22.Text = Resources.Master.Resources.stringhe.Generic_Orario
        Label3.Text = Resources.Master.Resources.stringhe.Generic_Iscrittialmattino
        Label23.Text = Resources.Master.Resources.stringhe.Generic_Iscrittialpomeriggio
        Label32.Text = Resources.Master.Resources.stringhe.Generic_Iscritti
        Label40.Text = Resources.Master.Resources.stringhe.Generic_CodiceFed

        GroupBox4.Text = Resources.Master.Resources.stringhe.F_G_FormaSquadre_msg15
        Label2.Text = Resources.Master.Resources.stringhe.Generic_Squadra & ":"
        Label43.Text = Resources.Master.Resources.stringhe.Generic_Pedana & ":"
        Button4.Text = Resources.Master.Resources.stringhe.epmenu_Impostazioni
        Label44.Text = Resources.Master.Resources.stringhe.Generic_Pettorale

        Label26.Text = Resources.Master.Resources.stringhe.Generic_Tot

        CheckBox1.Text = Resources.Master.Resources.stringhe.socioclub
        Label27.Text = Resources.Master.Resources.stringhe.Generic_Totale & ":"


        '-------------------------------------------------
        'ToolTip
        '-------------------------------------------------
        If vg_tools = 1 Then
            ' Tooltips are attached only when vg_tools is 1. TextBox4 gets two SetToolTip calls,
            ' and the later one replaces this one.
            ToolTip1.SetToolTip(Label44, Resources.Master.Resources.stringhe.F_C_Report53)
            ToolTip1.SetToolTip(TextBox1, Resources.Master.Resources.stringhe.F_G_Tiratori_load2)
            ToolTip1.SetToolTip(TextBox2, Resources.Master.Resources.stringhe.F_G_Tiratori_load3)
            ToolTip1.SetToolTip(TextBox4, Resources.Master.Resources.stringhe.F_G_Tiratori_load4)
            ToolTip1.SetToolTip(C_Mask4.MaskedTextBox1, Resources.Master.Resources.stringhe.F_G_Tiratori_load5)
            ToolTip1.SetToolTip(C_Mask5.MaskedTextBox1, Resources.Master.Resources.stringhe.F_G_Tiratori_load6)
            ToolTip1.SetToolTip(C_Mask6.MaskedTextBox1, Resources.Master.Resources.stringhe.F_G_Tiratori_load7)
            ToolTip1.SetToolTip(Button5, Resources.Master.Resources.stringhe.F_G_Tiratori_load8)
            ToolTip1.SetToolTip(Button13, Resources.Master.Resources.stringhe.F_G_Tiratori_load9)
            ToolTip1.SetToolTip(Button6, Resources.Master.Resources.stringhe.F_G_Tiratori_load10)
            ToolTip1.SetToolTip(CheckBox2, Resources.Master.Resources.stringhe.F_G_Tiratori_load11)
            ToolTip1.SetToolTip(C_Mask1.MaskedTextBox1, Resources.Master.Resources.stringhe.F_G_Tiratori_load12)
            ToolTip1.SetToolTip(C_Mask2.MaskedTextBox1, Resources.Master.Resources.stringhe.F_G_Tiratori_load13)
            ToolTip1.SetToolTip(C_Mask3.MaskedTextBox1, Resources.Master.Resources.stringhe.F_G_Tiratori_load14)
            ToolTip1.SetToolTip(Button11, Resources.Master.Resources.stringhe.F_G_Tiratori_load16)
            ToolTip1.SetToolTip(Button1, Resources.Master.Resources.stringhe.F_G_Tiratori_load17)
            ToolTip1.SetToolTip(Button2, Resources.Master.Resources.stringhe.F_G_Tiratori_load18)
            ToolTip1.SetToolTip(Button7, Resources.Master.Resources.stringhe.F_G_Tiratori_load19)
            ToolTip1.SetToolTip(Button9, Resources.Master.Resources.stringhe.F_G_Tiratori_load20)
            ToolTip1.SetToolTip(Button12, Resources.Master.Resources.stringhe.F_G_Tiratori_load21)
            ToolTip1.SetToolTip(ComboBox1, Resources.Master.Resources.stringhe.F_G_Class_load11)
            ToolTip1.SetToolTip(GroupBox2, Resources.Master.Resources.stringhe.F_G_Tiratori_load22)
            ToolTip1.SetToolTip(DataGridView3, Resources.Master.Resources.stringhe.F_G_Tiratori_load24)

            ToolTip1.SetToolTip(TextBox4, Resources.Master.Resources.stringhe.F_G_Tiratori_load26)
            ToolTip1.SetToolTip(ComboBox2, Resources.Master.Resources.stringhe.F_G_Tiratori_load27)
            ToolTip1.SetToolTip(Button4, Resources.Master.Resources.stringhe.giudici_scorrere)
            ToolTip1.SetToolTip(PictureBox9, Resources.Master.Resources.stringhe.Generic_Statino)
            ToolTip1.SetToolTip(PictureBox10, Resources.Master.Resources.stringhe.Generic_Statino)
            ToolTip1.SetToolTip(PictureBox11, Resources.Master.Resources.stringhe.Generic_Statino)
            ToolTip1.SetToolTip(PictureBox12, Resources.Master.Resources.stringhe.Generic_Statino)
            ToolTip1.SetToolTip(Label26, Resources.Master.Resources.stringhe.F_C_Report11)
        End If


        ' The help button image is drawn at the button's current size, so it depends on the layout
        ' set before Load.
        Button18.Image = Immagine_Pulsante_Help(Button18.Width, Button18.Height)

        '--------------------------------------------------------
        'Carico Riferimenti Help On Line - Lingua Italiana
        '--------------------------------------------------------
        Select Case vg_lingua
            Case 1
                ' BaseDirectory is joined to the relative path by string concatenation, so
                ' Path.Combine gets a single argument and returns it as is. Help is wired only if
                ' the file exists. Modes 3 and 13 are checked first, then vg_tipo_gara 2, and any
                ' other case falls back to the draw topic.
                If System.IO.File.Exists(Path.Combine(AppDomain.CurrentDomain.BaseDirectory & "\Help\MultiPullHelp-ITA.chm")) Then
                    HelpProvider1.HelpNamespace = Path.Combine(AppDomain.CurrentDomain.BaseDirectory & "\Help\MultiPullHelp-ITA.chm")
                    HelpProvider1.SetHelpNavigator(Me, HelpNavigator.TopicId)
                    If vg_flag_vis = 3 Or vg_flag_vis = 13 Then
                        HelpProvider1.SetHelpKeyword(Me, TopicIds_ita.HelpTopicIds_ita.IDH_TOPIC_GARE_INTERNAZIONALI_1)
                    ElseIf vg_tipo_gara = 2 Then
                        HelpProvider1.SetHelpKeyword(Me, TopicIds_ita.HelpTopicIds_ita.IDH_TOPIC_GARE_NAZIONALI_A_SCORRERE)
                    Else
                        HelpProvider1.SetHelpKeyword(Me, TopicIds_ita.HelpTopicIds_ita.IDH_TOPIC_GARE_NAZIONALI_A_SORTEGGIO)
                    End If
                End If
                '--------------------------------------------------------
                'Carico Riferimenti Help On Line - Lingua Inglese
                '--------------------------------------------------------
            Case Else
                ' Every language value other than 1 uses the English help file, with the same
                ' topic choice.
                If System.IO.File.Exists(Path.Combine(AppDomain.CurrentDomain.BaseDirectory & "\Help\MultiPullHelp-ENG.chm")) Then
                    HelpProvider1.HelpNamespace = Path.Combine(AppDomain.CurrentDomain.BaseDirectory & "\Help\MultiPullHelp-ENG.chm")
                    HelpProvider1.SetHelpNavigator(Me, HelpNavigator.TopicId)
                    If vg_flag_vis = 3 Or vg_flag_vis = 13 Then
                        HelpProvider1.SetHelpKeyword(Me, TopicIds_eng.HelpTopicIds_eng.IDH_TOPIC_INTERNATIONAL_COMPETITION_1)
                    ElseIf vg_tipo_gara = 2 Then
                        HelpProvider1.SetHelpKeyword(Me, TopicIds_eng.HelpTopicIds_eng.IDH_TOPIC_NATIONAL_COMPETITION_WITHOUT_DRAW)
                    Else
                        HelpProvider1.SetHelpKeyword(Me, TopicIds_eng.HelpTopicIds_eng.IDH_TOPIC_NATIONAL_COMPETITION_WITH_DRAW)
                    End If
                End If
        End Select

        ComboBox1.Items.Clear()

        ' Each row appears as "gara - desgara", and the row whose gara equals vg_gara_sel is
        ' selected. If none matches, nothing is selected.
        If dt_gare_ddg.Rows.Count > 0 Then
            For i As Integer = 0 To dt_gare_ddg.Rows.Count - 1
                ComboBox1.Items.Add(dt_gare_ddg.Rows(i).Item("gara") & " - " & dt_gare_ddg.Rows(i).Item("desgara"))
                If dt_gare_ddg.Rows(i).Item("gara") = vg_gara_sel Then
                    ComboBox1.SelectedIndex = i
                End If
            Next
        Else
            ' With no competition rows, a single placeholder item is shown, a warning follows, and
            ' Close is queued through BeginInvoke so it runs after Load returns. The rest of Load
            ' still executes before the form closes.
            ComboBox1.Items.Add(Resources.Master.Resources.stringhe.DC_Squadre_msg4 & " " & Resources.Master.Resources.stringhe.Generic_Gara)
            ComboBox1.SelectedIndex = 0

            'msg attenzione non ci sono giorni di gare inseriti per questa gara
            Dim openfrm As New U_MsgBox_ok(Resources.Master.Resources.stringhe.epmenu_msgattenzione _
                                          , 3 _
                                          , Resources.Master.Resources.stringhe.F_G_Class_msg1 _
                                          , "")
            ' The message box is modal, so the form closes only after the user closes it.
            openfrm.ShowDialog()
            Me.BeginInvoke(New MethodInvoker(AddressOf Close))
        End If


        '--------------------------------------
        'carico combo boxes
        '--------------------------------------
        dt_criterio1 = GetTable("SELECT criterio, descrizione FROM tab_gare_criteri WHERE tipo_criterio= 'CAT' ORDER BY criterio ASC")
        ' All eight queries share one shape and differ only in the tipo_criterio code.
        dt_criterio2 = GetTable("SELECT criterio, descrizione FROM tab_gare_criteri WHERE tipo_criterio='QUA' ORDER BY criterio ASC")
        dt_criterio3 = GetTable("SELECT criterio, descrizione FROM tab_gare_criteri WHERE tipo_criterio='NOC' ORDER BY criterio ASC")
        dt_criterio4 = GetTable("SELECT criterio, descrizione FROM tab_gare_criteri WHERE tipo_criterio='SP1' ORDER BY criterio ASC")
        dt_criterio5 = GetTable("SELECT criterio, descrizione FROM tab_gare_criteri WHERE tipo_criterio='SP2' ORDER BY criterio ASC")
        dt_criterio6 = GetTable("SELECT criterio, descrizione FROM tab_gare_criteri WHERE tipo_criterio='SP3' ORDER BY criterio ASC")
        dt_criterio7 = GetTable("SELECT criterio, descrizione FROM tab_gare_criteri WHERE tipo_criterio='CLU' ORDER BY criterio ASC")
        dt_criterio8 = GetTable("SELECT criterio, descrizione FROM tab_gare_criteri WHERE tipo_criterio='YER' ORDER BY criterio ASC")

        Dim dt_giorni As DataTable

        ' Days of the selected competition, ordered by day number.
        dt_giorni = GetTable("SELECT * FROM tab_gare_giorni WHERE gara = " & vg_gara_sel & " ORDER BY giorno")

        If dt_giorni.Rows.Count > 0 Then
            Dim righe() As DataRow
            ' data_num is compared as quoted text with vg_ddg. Only the first match is used, and
            ' giorno_scorrere is untouched if nothing matches.
            righe = dt_giorni.Select("data_num='" & vg_ddg & "'")
            If righe.Length > 0 Then
                giorno_scorrere = righe(0)("giorno")
            End If
        End If

        '------------------
        'TITOLARE
        '------------------

        ComboBox3.Items.Clear()

        ' Status choices in a fixed order; index 0 is the default for every new entry.
        ComboBox3.Items.Add(Resources.Master.Resources.stringhe.Generic_Normale)
        ComboBox3.Items.Add("FILLER")
        ComboBox3.Items.Add("DNF - Did not Finish")
        ComboBox3.Items.Add("DNS - Did not Start")
        ComboBox3.Items.Add("DSQ - Disqualified")
        ComboBox3.Items.Add("Ranking")
        ComboBox3.SelectedIndex = 0

        ' Runs after the lookup tables and giorno_scorrere are set, and loads everything else for
        ' vg_gara_sel.
        aggiorno_form_con_gara_sel()

        ' Read last, after the refresh, from the F_G_Gare_Fitasc form class.
        bib_start = F_G_Gare_Fitasc.offset_bib()

    End Sub

    ''' <summary>
    ''' Full refresh for vg_gara_sel. It clears the entry, rebuilds the time-slot controls, derives
    ''' vista_criteri, n_squadra_su_griglie and numero_di_serie, then reloads criteria, entrants and
    ''' teams in that order.
    ''' </summary>
    Private Sub aggiorno_form_con_gara_sel()

        'pulisco i campi della nuova iscrizione
        pulisci_nuova_iscrizione()
        ' Rebuilding the time-slot items also resets the choice to the first slot.
        aggiorno_orario()

        vista_criteri = 0

        ' Only when vg_tipo_gara is 2: closed teams of series 1 are copied to a new table and
        ' sorted by squadra descending, so the first row holds the highest number. For example,
        ' teams 3, 7 and 5 give 7.
        If vg_tipo_gara = 2 Then
            vista_criteri = 2
            Dim esiste_squadra_serie1() As DataRow
            ' serie is matched as the text '1', while gara and scorrere_chiusa are matched as
            ' numbers.
            esiste_squadra_serie1 = ds_squadre.Select("gara=" & vg_gara_sel & " And serie='" & 1 & "' AND scorrere_chiusa=" & 1)
            If esiste_squadra_serie1.Length > 0 Then
                Dim tabella_app As DataTable = esiste_squadra_serie1.CopyToDataTable
                Dim view As DataView = tabella_app.DefaultView
                view.Sort = "squadra DESC"
                Dim tabella_ordinata As DataTable = view.ToTable

                If tabella_ordinata.Rows.Count > 0 Then
                    n_squadra_su_griglie = tabella_ordinata.Rows(0).Item("squadra")
                End If
            End If
        End If

        ' For example, 50 and 25 give 2. The result is truncated, not rounded.
        numero_di_serie = Int(vg_n_piatt_serie / vg_n_piatt_ind)

        aggiorna_criteri()

        carico_iscritti()

        carico_team_gara()

        ' These vg_flag_vis values force team insertion on; other values keep the previous flag.
        If vg_flag_vis = 0 Or vg_flag_vis = 10 _
       Or vg_flag_vis = 1 Or vg_flag_vis = 11 _
       Or vg_flag_vis = 2 Or vg_flag_vis = 12 Then
            flag_inserisci_team = 1
        End If

    End Sub

    ''' <summary>
    ''' Rebuilds DataGridView3 in one of three layouts. vg_tipo_team 1 shows a mixed team,
    ''' vg_flag_vis 3 or 13 shows the competition's team list, and any other case shows the national
    ''' special teams of one classification.
    ''' </summary>
    Private Sub carico_team_gara()

        ' Columns are cleared first so the layout from a previous competition does not remain.
        DataGridView3.Columns.Clear()
        DataGridView3.Refresh()

        '-------------------------------
        'Carico Team Gara
        '-------------------------------
        If vg_tipo_team = 1 Then

            ' The mixed team is stored as one row with two attribute pairs. Each pair becomes its
            ' own grid row, so the grid shows two rows, or none when no row exists for
            ' vg_cod_team.
            crea_colonne(DataGridView3, 1, "cod_attributo;descrizione", Resources.Master.Resources.stringhe.intest_cod &
                    ";" & Resources.Master.Resources.stringhe.Generic_Descrizione, "65;180", 1)

            Dim dt As New DataTable
            dt.Columns.Add("cod_attributo")
            dt.Columns.Add("descrizione")

            dt_team = GetTable("SELECT * FROM tab_gare_mixteam WHERE cod_team= " & vg_cod_team)

            If dt_team.Rows.Count > 0 Then
                Dim rowI As DataRow
                rowI = dt.NewRow
                rowI.Item("cod_attributo") = dt_team.Rows(0).Item("cod_attributo1")
                rowI.Item("descrizione") = dt_team.Rows(0).Item("descrizione1")
                dt.Rows.Add(rowI)
                dt.AcceptChanges()
                rowI = dt.NewRow
                rowI.Item("cod_attributo") = dt_team.Rows(0).Item("cod_attributo2")
                rowI.Item("descrizione") = dt_team.Rows(0).Item("descrizione2")
                dt.Rows.Add(rowI)
                dt.AcceptChanges()
            End If

            DataGridView3.DataSource = dt

        Else
            ' The team list is bound directly, and the grid shows its two columns.
            If vg_flag_vis = 3 Or vg_flag_vis = 13 Then
                crea_colonne(DataGridView3, 1, "cod_attributo;descrizione", Resources.Master.Resources.stringhe.intest_cod & ";" & Resources.Master.Resources.stringhe.Generic_Team, "65;180", 1)
                dt_team = GetTable("SELECT cod_attributo, descrizione FROM tab_gare_team WHERE cod_team= " & vg_cod_team)
                DataGridView3.DataSource = dt_team
            Else
                'carichiamo team nazionali - Italiani di categoria
                crea_colonne(DataGridView3, 0, "descrizione", Resources.Master.Resources.stringhe.Generic_Team, "245", 1)
                'carico tutte le classifiche
                dt_class_team = GetTable("SELECT * FROM tab_gare_classifica WHERE gara= " & vg_gara_sel _
                & " AND it= " & 1)
                ' The classification index restarts at the first row each time teams are reloaded.
                indice_class_team = 0
                aggiorno_team_nazionali()
            End If
        End If


    End Sub


    ''' <summary>
    ''' Shows the classification at indice_class_team. If its type row exists, Label39 reads "fixed
    ''' or open - gruppo", both step buttons appear, and the grid is bound to the distinct
    ''' special-team names for that cod_class. If the type row or the classification list is empty,
    ''' the label is cleared and the buttons are hidden, but the grid keeps its previous source.
    ''' </summary>
    Private Sub aggiorno_team_nazionali()

        If dt_class_team.Rows.Count > 0 Then
            Dim dt_flag As DataTable
            dt_flag = GetTable("SELECT * FROM tab_gare_classifiche_tipo WHERE cod_class= " & dt_class_team.Rows(indice_class_team).Item("cod_class"))
            If dt_flag.Rows.Count > 0 Then
                codice_class = dt_class_team.Rows(indice_class_team).Item("cod_class")
                If dt_flag.Rows(0).Item("tipo_team") = 0 Then
                    Label39.Text = Resources.Master.Resources.stringhe.Generic_TeamFisso
                    tipo_team = 0
                Else
                    Label39.Text = Resources.Master.Resources.stringhe.Generic_TeamOpen
                    tipo_team = 1
                End If
                Label39.Text = Label39.Text & " - " & dt_flag.Rows(0).Item("gruppo")
                Button14.Visible = True
                Button15.Visible = True

                Dim dt_team_spe As DataTable
                dt_team_spe = GetTable("SELECT DISTINCT descrizione FROM tab_gare_team_speciali WHERE gara= " & vg_gara_sel & " AND cod_class=" & codice_class & " ORDER BY descrizione ASC")
                DataGridView3.DataSource = dt_team_spe
                ' The grid is enabled when names exist but is not disabled here when the list is
                ' empty.
                If dt_team_spe.Rows.Count > 0 Then DataGridView3.Enabled = True
            Else
                Label39.Text = ""
                Button14.Visible = False
                Button15.Visible = False
            End If

        Else
            Label39.Text = ""
            Button14.Visible = False
            Button15.Visible = False
        End If

    End Sub

    ''' <summary>
    ''' Steps forward. In vg_flag_vis 3 or 13 it checks tab_gare_criterio_speciale for team
    ''' n_team_internaz + 1 with criterio_tiratore(3), doubling apostrophes inside the quotes, and
    ''' moves only if that team exists; from 2, with a row for 3, it moves to 3. Otherwise it moves
    ''' to the next classification and wraps at the end: with 4 rows, index 3 becomes 0. If a
    ''' surname is entered, membership is then re-checked.
    ''' </summary>
    Private Sub Button15_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button15.Click

        ' --------------
        ' GUESTY Start
        ' --------------

        If vg_flag_vis = 3 Or vg_flag_vis = 13 Then
            'We have to discover with which number the next guesty team compose
            Dim dt_guest As DataTable = GetTable(
                                                   "SELECT * FROM tab_gare_criterio_speciale " &
                                                   "WHERE gara = " & vg_gara_sel &
                                                   " AND criterio='" & Replace(criterio_tiratore(3), "'", "''") & "'" &
                                                   " AND n_team=" & n_team_internaz + 1)

            ' Without a row for the next number, the counter and the display stay as they are.
            If dt_guest.Rows.Count > 0 Then
                n_team_internaz += 1
                aggiorna_team_internaz(criterio_tiratore(3), 1)
            End If

        Else

            ' --------------
            ' GUESTY End
            ' --------------

            If dt_class_team.Rows.Count > 0 Then
                ' This step runs before the membership check, so codice_class already refers to
                ' the newly shown classification.
                indice_class_team = indice_class_team + 1
                If indice_class_team > dt_class_team.Rows.Count - 1 Then indice_class_team = 0
                aggiorno_team_nazionali()
            End If

            If TextBox1.Text <> "" Then

                label10_abbrev(team_speciale)
                flag_inserisci_team = verifico_appartenenza_team(codice_class, criterio_tiratore(1), criterio_tiratore(2), criterio_tiratore(3), _
                criterio_tiratore(4), criterio_tiratore(5), criterio_tiratore(6), criterio_tiratore(7), criterio_tiratore(8))
                ' When the entrant does not belong to the shown team, the team caption is cleared.
                If flag_inserisci_team = 0 Then Label10.Text = ""

            End If

        End If


    End Sub

    ''' <summary>
    ''' Steps backward, mirroring Button15. In international mode the counter drops only while above
    ''' 1, yet the display is refreshed on every click. In national mode index 0 wraps to the last
    ''' row, so with 4 rows 0 becomes 3.
    ''' </summary>
    Private Sub Button14_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button14.Click


        If vg_flag_vis = 3 Or vg_flag_vis = 13 Then
            'We have to discover with which number the next guesty team compose
            If n_team_internaz > 1 Then
                n_team_internaz -= 1
            End If
            aggiorna_team_internaz(criterio_tiratore(3), 1)

        Else

            ' Nothing moves when there are no classifications, but the membership check below
            ' still runs if a surname is present.
            If dt_class_team.Rows.Count > 0 Then
                If indice_class_team = 0 Then
                    indice_class_team = dt_class_team.Rows.Count - 1
                Else
                    indice_class_team = indice_class_team - 1
                End If
                aggiorno_team_nazionali()
            End If

            If TextBox1.Text <> "" Then
                'verifico se abbinare o meno tiratore a squadra
                label10_abbrev(team_speciale)
                flag_inserisci_team = verifico_appartenenza_team(codice_class, criterio_tiratore(1), criterio_tiratore(2), criterio_tiratore(3), _
                criterio_tiratore(4), criterio_tiratore(5), criterio_tiratore(6), criterio_tiratore(7), criterio_tiratore(8))
                If flag_inserisci_team = 0 Then Label10.Text = ""
            End If

        End If

    End Sub

    ''' <summary>
    ''' Time slots apply only when vg_tipo_gara is 1. The morning and afternoon choice is rebuilt
    ''' with morning selected, and the morning and afternoon count labels are shown. For any other
    ''' type all of these controls are hidden.
    ''' </summary>
    Private Sub aggiorno_orario()

        If vg_tipo_gara = 1 Then
            Label22.Visible = True
            ComboBox2.Visible = True
            ComboBox2.Items.Clear()
            ComboBox2.Items.Add(Resources.Master.Resources.stringhe.Generic_Mattino)
            ComboBox2.Items.Add(Resources.Master.Resources.stringhe.Generic_Pomeriggio)
            ComboBox2.SelectedIndex = 0

            Label3.Visible = True
            Label23.Visible = True
            Label24.Visible = True
            Label25.Visible = True
        Else
            Label22.Visible = False
            ComboBox2.Visible = False
            Label3.Visible = False
            Label23.Visible = False
            Label24.Visible = False
            Label25.Visible = False
        End If

    End Sub

End Class
