' Sets up the team-forming window when it opens. It translates its captions, links the help file
' and fills the race list from dt_gare_ddg. It then reads the selected race's rotation and
' compaction settings and fits the grid layout to the discipline and race type. Last, it loads
' entrants and teams and checks that the race days add up to the expected number of series. The
' order of steps matters: each step reads shared fields set by the one before. compatta_fitasc is
' read from the database before the discipline override clears it, and numero_di_serie is worked
' out before controllo_serie compares the day totals against it.
Imports System.IO
Partial Public Class F_G_FormaSquadre_Fitasc
    Inherits System.Windows.Forms.Form

    Private Sub F_G_FormaSquadre_Fitasc_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load

        ' Stops the main menu's timer while this form is open; nothing in this file turns it back
        ' on.
        epmenu.Timer1.Enabled = False

        ProgressBar1.Visible = False

        Me.Text = Resources.Master.Resources.stringhe.epmenu_FormazioneSquadre
        Me.Icon = My.Resources.cerchi_new

        Button12.Image = Immagine_Pulsante_Help(Button12.Width, Button12.Height)

        GroupBox1.Text = Resources.Master.Resources.stringhe.Generic_Gara
        Label1.Text = Resources.Master.Resources.stringhe.Generic_Descrizione
        Label2.Text = Resources.Master.Resources.stringhe.Generic_Serie
        GroupBox2.Text = Resources.Master.Resources.stringhe.F_G_FormaSquadre_load1
        GroupBox3.Text = Resources.Master.Resources.stringhe.Generic_Sorteggio_sorte
        Label4.Text = Resources.Master.Resources.stringhe.Generic_Iscritti + ":"
        Label8.Text = Resources.Master.Resources.stringhe.F_G_FormaSquadre_load2 + ":"
        Label9.Text = Resources.Master.Resources.stringhe.F_G_FormaSquadre_load3 + ":"
        Button1.Text = Resources.Master.Resources.stringhe.Generic_Cancella
        GroupBox4.Text = Resources.Master.Resources.stringhe.Generic_Squadre
        Label10.Text = Resources.Master.Resources.stringhe.F_G_FormaSquadre_load4

        ' Picks Label11's caption by display mode; a vg_flag_vis value outside the listed cases
        ' leaves the designer caption unchanged.
        Select Case vg_flag_vis
            Case 0, 2, 10, 12
                Label11.Text = Resources.Master.Resources.stringhe.F_G_FormaSquadre_load5 + ":"
            Case 1, 11
                Label11.Text = Resources.Master.Resources.stringhe.F_G_FormaSquadre_load6 + ":"
            Case 3, 13
                Label11.Text = Resources.Master.Resources.stringhe.F_G_FormaSquadre_load7 + ":"
        End Select

        Label13.Text = Resources.Master.Resources.stringhe.F_G_FormaSquadre_load8 + ":"
        Button11.Text = Resources.Master.Resources.stringhe.F_G_FormaSquadre_load9 + ".."
        Label12.Text = Resources.Master.Resources.stringhe.F_G_FormaSquadre_load10 + ":"

        ' Tooltips are attached only when vg_tools is 1; otherwise the controls get none.
        If vg_tools = 1 Then
            ToolTip1.SetToolTip(Button3, Resources.Master.Resources.stringhe.F_G_Class_load10)
            ToolTip1.SetToolTip(Button4, Resources.Master.Resources.stringhe.F_G_Class_load10)
            ToolTip1.SetToolTip(ComboBox1, Resources.Master.Resources.stringhe.F_G_Class_load11)
            ToolTip1.SetToolTip(GroupBox2, Resources.Master.Resources.stringhe.F_G_FormaSquadre_load12)
            ToolTip1.SetToolTip(Button1, Resources.Master.Resources.stringhe.F_G_FormaSquadre_load13)
            ToolTip1.SetToolTip(Button7, Resources.Master.Resources.stringhe.F_G_FormaSquadre_load14)
            ToolTip1.SetToolTip(Button8, Resources.Master.Resources.stringhe.F_G_FormaSquadre_load14)
            ToolTip1.SetToolTip(Button5, Resources.Master.Resources.stringhe.F_G_FormaSquadre_load14)
            ToolTip1.SetToolTip(Button6, Resources.Master.Resources.stringhe.F_G_FormaSquadre_load14)
            ToolTip1.SetToolTip(Button9, Resources.Master.Resources.stringhe.F_G_FormaSquadre_load15)
            ToolTip1.SetToolTip(Button10, Resources.Master.Resources.stringhe.F_G_FormaSquadre_load16)
            ToolTip1.SetToolTip(Button11, Resources.Master.Resources.stringhe.F_G_FormaSquadre_load17)
            ToolTip1.SetToolTip(Label5, Resources.Master.Resources.stringhe.F_G_FormaSquadre_load18)
            ToolTip1.SetToolTip(Label6, Resources.Master.Resources.stringhe.F_G_FormaSquadre_load19)
            ToolTip1.SetToolTip(Label7, Resources.Master.Resources.stringhe.F_G_FormaSquadre_load20)
        End If

        ' Language 1 uses the Italian help file and any other value uses the English one; if the
        ' chosen file is not found in the Help folder, F1 help is simply not wired for this form.
        Select Case vg_lingua
            Case 1
                ' controllo se esiste il file di Help
                If File.Exists(Path.Combine(System.AppDomain.CurrentDomain.BaseDirectory & "\Help\MultiPullHelp-ITA.chm")) Then
                    HelpProvider1.HelpNamespace = Path.Combine(System.AppDomain.CurrentDomain.BaseDirectory & "\Help\MultiPullHelp-ITA.chm")
                    HelpProvider1.SetHelpNavigator(Me, HelpNavigator.TopicId)

                    Dim hi As TopicIds_ita.HelpTopicIds_ita
                    hi = TopicIds_ita.HelpTopicIds_ita.IDH_TOPIC_SQUADRE_1
                    HelpProvider1.SetHelpKeyword(Me, hi)
                End If
            Case Else
                ' controllo se esiste il file di Help
                If File.Exists(Path.Combine(System.AppDomain.CurrentDomain.BaseDirectory & "\Help\MultiPullHelp-ENG.chm")) Then
                    HelpProvider1.HelpNamespace = Path.Combine(System.AppDomain.CurrentDomain.BaseDirectory & "\Help\MultiPullHelp-ENG.chm")
                    HelpProvider1.SetHelpNavigator(Me, HelpNavigator.TopicId)

                    Dim hi As TopicIds_eng.HelpTopicIds_eng
                    hi = TopicIds_eng.HelpTopicIds_eng.IDH_TOPIC_SQUADS_1
                    HelpProvider1.SetHelpKeyword(Me, hi)
                End If
        End Select

        ComboBox1.Items.Clear()

        ' Each race becomes one "gara - desgara" entry in the same order as the table rows, so a
        ' row index equals the combo index. The entry whose gara equals vg_gara_sel is selected;
        ' if several match, the last one wins, and if none match, nothing is selected.
        If dt_gare_ddg.Rows.Count > 0 Then

            For nr = 0 To dt_gare_ddg.Rows.Count - 1
                ComboBox1.Items.Add(dt_gare_ddg.Rows(nr).Item("gara") & " - " & dt_gare_ddg.Rows(nr).Item("desgara"))
                If dt_gare_ddg.Rows(nr).Item("gara") = vg_gara_sel Then
                    ComboBox1.SelectedIndex = nr
                End If
            Next

        Else
            ComboBox1.Items.Add(Resources.Master.Resources.stringhe.DC_Squadre_msg4 + " " + Resources.Master.Resources.stringhe.Generic_Gara)
            ComboBox1.SelectedIndex = 0
            Dim msgbox_ok As New U_MsgBox_ok(Resources.Master.Resources.stringhe.epmenu_msgattenzione, 3, Resources.Master.Resources.stringhe.F_G_Class_msg1, "")
            msgbox_ok.ShowDialog()
            Me.BeginInvoke(New MethodInvoker(AddressOf Close))
        End If

        ' Must run before the discipline check below, which may override the compatta_fitasc value
        ' loaded here.
        aggiorno_rotazione()

        ' For these six disciplines compaction is always off, whatever the race record says.
        If vg_discipline_atene = nome_disciplina(3) Or vg_discipline_atene = nome_disciplina(5) Or vg_discipline_atene = nome_disciplina(6) Or vg_discipline_atene = nome_disciplina(7) Or vg_discipline_atene = nome_disciplina(9) Or vg_discipline_atene = nome_disciplina(15) Then
            compatta_fitasc = 0
        End If

        aggiorno_form_con_gara_sel()

        ' The starting bib offset is taken from the races form after the layout and teams are
        ' loaded.
        bib_start = F_G_Gare_Fitasc.offset_bib()

    End Sub

    ''' <summary>
    ''' Loads rotazione_fitasc and compatta_fitasc for the selected race, treating a NULL column as
    ''' 0. If no race row exists, both fields keep their previous values.
    ''' </summary>
    Private Sub aggiorno_rotazione()

        Dim DadLoadConf As DataTable
        DadLoadConf = GetTable("SELECT rotazione_fitasc, compatta_fitasc FROM tab_gare WHERE ID=" & vg_gara_sel)
        If DadLoadConf.Rows.Count > 0 Then

            If Not IsDBNull(DadLoadConf.Rows(0).Item("rotazione_fitasc")) Then
                rotazione_fitasc = DadLoadConf.Rows(0).Item("rotazione_fitasc")
            Else
                rotazione_fitasc = 0
            End If

            If Not IsDBNull(DadLoadConf.Rows(0).Item("compatta_fitasc")) Then
                compatta_fitasc = DadLoadConf.Rows(0).Item("compatta_fitasc")
            Else
                compatta_fitasc = 0
            End If

        End If

    End Sub

    Private Sub aggiorno_form_con_gara_sel()

        ' Disciplines 9 and 15 use only the first three team grids: the other labels and grids are
        ' hidden and grids 11 to 13 are stretched to 220 by 550 with a vertical scrollbar.
        If vg_discipline_atene = nome_disciplina(9) Or vg_discipline_atene = nome_disciplina(15) Then
            Label17.Visible = 0
            Label18.Visible = 0
            Label19.Visible = 0
            Label20.Visible = 0
            Label21.Visible = 0
            Label22.Visible = 0
            Label23.Visible = 0
            Label24.Visible = 0
            Label25.Visible = 0
            Label54.Visible = 0
            Label55.Visible = 0
            Label56.Visible = 0
            Label57.Visible = 0
            Label58.Visible = 0
            Label59.Visible = 0
            Label60.Visible = 0
            Label61.Visible = 0
            Label62.Visible = 0
            DataGridView14.Visible = 0
            DataGridView15.Visible = 0
            DataGridView16.Visible = 0
            DataGridView17.Visible = 0
            DataGridView18.Visible = 0
            DataGridView19.Visible = 0
            DataGridView20.Visible = 0
            DataGridView21.Visible = 0
            DataGridView22.Visible = 0

            DataGridView11.Size = New Point(220, 550)
            DataGridView12.Size = New Point(220, 550)
            DataGridView13.Size = New Point(220, 550)

            DataGridView11.ScrollBars = ScrollBars.Vertical
            DataGridView12.ScrollBars = ScrollBars.Vertical
            DataGridView13.ScrollBars = ScrollBars.Vertical


            ' Race type 1 shows the morning/afternoon selector, which defaults to morning (index
            ' 0); other types hide it together with its labels.
            If vg_tipo_gara = 1 Then
                ComboBox2.Visible = True
                Label14.Visible = True
                Label15.Visible = True
                Label16.Visible = True

                ComboBox2.Items.Clear()
                ComboBox2.Items.Add(Resources.Master.Resources.stringhe.Generic_Mattino)
                ComboBox2.Items.Add(Resources.Master.Resources.stringhe.Generic_Pomeriggio)
                ComboBox2.SelectedIndex = 0
            Else
                ComboBox2.Visible = False
                Label14.Visible = False
                Label15.Visible = False
                Label16.Visible = False
            End If

        Else


            ' For the other disciplines only Label14 to Label25 follow the race type. Grids 14 to
            ' 22 and Label54 to Label62 keep whatever visibility they already have.
            If vg_tipo_gara = 1 Then

                ComboBox2.Visible = True
                Label14.Visible = True
                Label15.Visible = True
                Label16.Visible = True
                Label17.Visible = True
                Label18.Visible = True
                Label19.Visible = True
                Label20.Visible = True
                Label21.Visible = True
                Label22.Visible = True
                Label23.Visible = True
                Label24.Visible = True
                Label25.Visible = True

                ComboBox2.Items.Clear()
                ComboBox2.Items.Add(Resources.Master.Resources.stringhe.Generic_Mattino)
                ComboBox2.Items.Add(Resources.Master.Resources.stringhe.Generic_Pomeriggio)
                ComboBox2.SelectedIndex = 0

            Else

                ComboBox2.Visible = False
                Label14.Visible = False
                Label15.Visible = False
                Label16.Visible = False
                Label17.Visible = False
                Label18.Visible = False
                Label19.Visible = False
                Label20.Visible = False
                Label21.Visible = False
                Label22.Visible = False
                Label23.Visible = False
                Label24.Visible = False
                Label25.Visible = False

            End If

        End If


        carico_da_iscrivere()

        ' Resets the grid counter to 1 before carico_squadre runs.
        n_squadra_su_griglie = 1

        carico_squadre()

        ' Int drops the fraction, so 100 targets at 25 per series gives 4 series, and 75 at 20
        ' gives 3.
        numero_di_serie = Int(vg_n_piatt_serie / vg_n_piatt_ind)

        ' Default values for the three mask inputs, set on every refresh and overwriting any
        ' earlier entry.
        C_Mask1.MaskedTextBox1.Text = 3
        C_Mask3.MaskedTextBox1.Text = 2
        C_Mask2.MaskedTextBox1.Text = 1

        ' Needs numero_di_serie from the line above to be already worked out.
        controllo_serie()

    End Sub

    ''' <summary>
    ''' Checks the race-day setup and shows the result on Button11: red text and a visible Label26
    ''' mean an error, black text and a hidden label mean no error. If the race has no day rows,
    ''' both controls keep their current state.
    ''' </summary>
    Private Sub controllo_serie()

        Dim dt_gara_giorni As DataTable
        dt_gara_giorni = GetTable("SELECT * FROM tab_gare_giorni WHERE gara=" & vg_gara_sel & " ORDER BY giorno")

        If dt_gara_giorni.Rows.Count > 0 Then

            Dim errati As Integer = 0
            Dim serie_inserite As Integer = 0


            ' Only the first day's serie_giorno_diversi is read. Any nonzero value sets the flag
            ' and skips every check, so the setup counts as valid. A NULL value leaves
            ' flag_serie_giorno_diversi unchanged and the checks run.
            If Not IsDBNull(dt_gara_giorni.Rows(0).Item("serie_giorno_diversi")) Then
                If dt_gara_giorni.Rows(0).Item("serie_giorno_diversi") = 0 Then
                    flag_serie_giorno_diversi = 0
                Else
                    flag_serie_giorno_diversi = 1
                    GoTo Fine
                End If
            End If

            ' Adds up the series of all days, skipping NULL values. For example, days with 2 and 1
            ' series give 3, which does not match an expected 4 and marks an error.
            For ng = 0 To dt_gara_giorni.Rows.Count - 1
                If Not IsDBNull(dt_gara_giorni.Rows(ng).Item("serie")) Then serie_inserite = serie_inserite + dt_gara_giorni.Rows(ng).Item("serie")
            Next

            If serie_inserite <> numero_di_serie Then
                errati = 1
                GoTo Fine
            Else
                ' For these four disciplines, each day's six rotation slots must hold six
                ' different values. The condition compares all 15 pairs, and one repeat on any day
                ' marks an error and stops the scan.
                If vg_discipline_atene = nome_disciplina(3) Or vg_discipline_atene = nome_disciplina(5) Or vg_discipline_atene = nome_disciplina(6) Or vg_discipline_atene = nome_disciplina(7) Then
                    For ng = 0 To dt_gara_giorni.Rows.Count - 1
                        If (dt_gara_giorni.Rows(ng).Item("rot1") = dt_gara_giorni.Rows(ng).Item("rot2")) Or (dt_gara_giorni.Rows(ng).Item("rot1") = dt_gara_giorni.Rows(ng).Item("rot3")) Or (dt_gara_giorni.Rows(ng).Item("rot1") = dt_gara_giorni.Rows(ng).Item("rot4")) Or (dt_gara_giorni.Rows(ng).Item("rot1") = dt_gara_giorni.Rows(ng).Item("rot5")) Or (dt_gara_giorni.Rows(ng).Item("rot1") = dt_gara_giorni.Rows(ng).Item("rot6")) Or (dt_gara_giorni.Rows(ng).Item("rot2") = dt_gara_giorni.Rows(ng).Item("rot3")) Or (dt_gara_giorni.Rows(ng).Item("rot2") = dt_gara_giorni.Rows(ng).Item("rot4")) Or (dt_gara_giorni.Rows(ng).Item("rot2") = dt_gara_giorni.Rows(ng).Item("rot5")) Or (dt_gara_giorni.Rows(ng).Item("rot2") = dt_gara_giorni.Rows(ng).Item("rot6")) Or (dt_gara_giorni.Rows(ng).Item("rot3") = dt_gara_giorni.Rows(ng).Item("rot4")) Or (dt_gara_giorni.Rows(ng).Item("rot3") = dt_gara_giorni.Rows(ng).Item("rot5")) Or (dt_gara_giorni.Rows(ng).Item("rot3") = dt_gara_giorni.Rows(ng).Item("rot6")) Or (dt_gara_giorni.Rows(ng).Item("rot4") = dt_gara_giorni.Rows(ng).Item("rot5")) Or (dt_gara_giorni.Rows(ng).Item("rot4") = dt_gara_giorni.Rows(ng).Item("rot6")) Or (dt_gara_giorni.Rows(ng).Item("rot5") = dt_gara_giorni.Rows(ng).Item("rot6")) Then
                            errati = 1
                            Exit For
                        End If
                    Next
                End If
            End If

' Both GoTo jumps land here. The serie_giorno_diversi jump arrives with errati still 0, and the
' series-total jump arrives with errati set to 1.
Fine:

            If errati = 0 Then
                Button11.ForeColor = Color.Black
                Label26.Visible = 0
            Else
                Button11.ForeColor = Color.Red
                Label26.Visible = 1
            End If

        End If

    End Sub

End Class
