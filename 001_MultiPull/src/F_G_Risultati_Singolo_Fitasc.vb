' Shows and edits the result of one shooter in one series of the selected race, and finds the
' shooter by bib or by name. A search goes from the shooter table through the squad table to the
' order table to fill day, field, battery and squad. It then loads the stored target and machine
' strings and raises aggiorno_risultato so that a listener can draw them. disabilito_risultati
' runs before each search: it blanks the labels and strings and disables GroupBox2, and only an
' enabled GroupBox2 lets salva_risultati_singolo write. The menu timer is off while the form is
' open and is turned back on when it closes.
Imports System.IO

Public Class F_G_Risultati_Singolo_Fitasc
    ''' <summary>
    ''' Bib being searched, set from the mask on Button1; the name search also rewrites it before it
    ''' jumps back into the bib lookup.
    ''' </summary>
    Public bib_setting As Integer
    ''' <summary>
    ''' Series code used in every table filter; Load assigns the number 1, which is stored as the
    ''' text "1".
    ''' </summary>
    Public serie_setting As String
    ''' <summary>
    ''' Name typed at the last Button1 click; only Button1 fills it, and the first name filter uses
    ''' it.
    ''' </summary>
    Private nome_setting As String
    Public giorno_gara_oggi As Integer
    ''' <summary>
    ''' 0 means no discipline code chosen yet; salva_risultati_singolo fills it from the race before
    ''' saving.
    ''' </summary>
    Private codice_disciplina As Integer = 0
    ''' <summary>
    ''' Pettorale of the last shooter found by bib; salva_risultati_singolo saves under this value,
    ''' so it must belong to the shooter on screen.
    ''' </summary>
    Private memo_pettorale As Integer = 0
    ''' <summary>
    ''' State of the three-step Button2 cycle (0, 1, 2); disabilito_risultati does not reset it, so
    ''' the cycle carries on from one shooter to the next.
    ''' </summary>
    Private set_reset1 As Integer = 0
    ''' <summary>
    ''' Series text held when TextBox1 gets focus, compared on leave to decide whether to reset.
    ''' </summary>
    Private valore_ingresso As String
    ''' <summary>
    ''' Passed unchanged as the last argument of every save.
    ''' </summary>
    Private squadra_F As Integer = 9999

    Private Sub F_G_Risultati_Singolo_Fitasc_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' Paired with the re-enable in FormClosing and in the no-race branch below.
        epmenu.Timer1.Enabled = False

        Me.Text = Resources.Master.Resources.stringhe.Generic_Risultati & " - " & Resources.Master.Resources.stringhe.Generic_Tiratore

        Me.Icon = My.Resources.cerchi_new
        Button4.Image = Generiche_Tutte.Immagine_Pulsante_Help(Button4.Width, Button4.Height)

        'Scrittura dei labels
        GroupBox1.Text = Resources.Master.Resources.stringhe.Generic_Ricerca
        Label11.Text = Resources.Master.Resources.stringhe.Generic_Squadra & ":"
        Label1.Text = Resources.Master.Resources.stringhe.Generic_Serie & ":"
        Label16.Text = Resources.Master.Resources.stringhe.Generic_Giorno & ": ---"
        Label17.Text = Resources.Master.Resources.stringhe.Generic_Piattelli & ": ---"
        Label5.Text = Resources.Master.Resources.stringhe.Generic_Campo & ": ---"
        Label6.Text = Resources.Master.Resources.stringhe.Generic_Batteria & ": ---"
        Label7.Text = Resources.Master.Resources.stringhe.Generic_Gara
        GroupBox2.Text = Resources.Master.Resources.stringhe.Generic_Risultati
        Label2.Text = Resources.Master.Resources.stringhe.intest_dor
        Label18.Text = Resources.Master.Resources.stringhe.Generic_Nome
        Label8.Text = Resources.Master.Resources.stringhe.intest_dor
        Label9.Text = Resources.Master.Resources.stringhe.Generic_Cognome
        ' The column header follows vg_flag_vis the same way LabelNaz1 does in the search: 0 and
        ' 10, 1 and 11, 2 and 12, 3 and 13 share a header, and other values keep the designer
        ' text.
        Select Case vg_flag_vis
            Case 0, 10
                Label3.Text = Resources.Master.Resources.stringhe.intest_cat
            Case 1, 11
                Label3.Text = Resources.Master.Resources.stringhe.intest_qua
            Case 2, 12
                Label3.Text = Resources.Master.Resources.stringhe.intest_cq
            Case 3, 13
                Label3.Text = Resources.Master.Resources.stringhe.intest_naz
        End Select
        Label4.Text = Resources.Master.Resources.stringhe.Generic_Totale
        Button1.Text = Resources.Master.Resources.stringhe.Generic_Ricerca

        'Tooltips
        If vg_tools = 1 Then
            ToolTip1.SetToolTip(C_Mask1, Resources.Master.Resources.stringhe.F_G_Risultati_load7)
            ToolTip1.SetToolTip(TextBox1, Resources.Master.Resources.stringhe.F_G_Risultati_load2)
            ToolTip1.SetToolTip(TextBox2, Resources.Master.Resources.stringhe.F_G_Risultati_load8)
            ToolTip1.SetToolTip(GroupBox2, Resources.Master.Resources.stringhe.Generic_Risultati)
            ToolTip1.SetToolTip(Button2, Resources.Master.Resources.stringhe.F_G_Risultati_load4)
            ToolTip1.SetToolTip(Button1, Resources.Master.Resources.stringhe.F_G_Risultati_load5)
        End If

        'Gestione Help in linea
        Select Case vg_lingua
            ' The F1 key opens the topic for the current language; when the .chm file is absent,
            ' no help is wired up.
            Case 1
                If File.Exists(Path.Combine(AppDomain.CurrentDomain.BaseDirectory & "\Help\MultiPullHelp-ITA.chm")) Then
                    HelpProvider1.HelpNamespace = Path.Combine(AppDomain.CurrentDomain.BaseDirectory & "\Help\MultiPullHelp-ITA.chm")
                    HelpProvider1.SetHelpNavigator(Me, HelpNavigator.TopicId)
                    Dim iHelp As TopicIds_ita.HelpTopicIds_ita = TopicIds_ita.HelpTopicIds_ita.IDH_TOPIC_TIRATORE
                    HelpProvider1.SetHelpKeyword(Me, iHelp)
                End If
            Case Else
                If File.Exists(Path.Combine(AppDomain.CurrentDomain.BaseDirectory & "\Help\MultiPullHelp-ENG.chm")) Then
                    HelpProvider1.HelpNamespace = Path.Combine(AppDomain.CurrentDomain.BaseDirectory & "\Help\MultiPullHelp-ENG.chm")
                    HelpProvider1.SetHelpNavigator(Me, HelpNavigator.TopicId)
                    Dim iHelp As TopicIds_eng.HelpTopicIds_eng = TopicIds_eng.HelpTopicIds_eng.IDH_TOPIC_SHOOTER
                    HelpProvider1.SetHelpKeyword(Me, iHelp)
                End If
        End Select

        'visualizzo il pulsante F4
        If vg_gestigare = 0 Then
            Label171.Visible = True
        Else
            Label171.Visible = False
        End If

        ' Blanks the display and disables GroupBox2 before the first search, so nothing can be
        ' saved until a shooter is found.
        disabilito_risultati()

        ' The first search runs for bib 1 in series "1".
        bib_setting = 1
        serie_setting = 1
        C_Mask1.MaskedTextBox1.Text = bib_setting
        TextBox1.Text = serie_setting
        ComboBox1.Items.Clear()
        If dt_gare_ddg.Rows.Count > 0 Then
            ' Lists each race as "gara - desgara" and selects the one equal to vg_gara_sel; the
            ' Split in ComboBox1_SelectionChangeCommitted depends on this format.
            For icont = 0 To dt_gare_ddg.Rows.Count - 1
                ComboBox1.Items.Add(dt_gare_ddg.Rows(icont)("gara") & " - " & dt_gare_ddg.Rows(icont)("desgara"))
                If dt_gare_ddg.Rows(icont)("gara") = vg_gara_sel Then
                    ComboBox1.SelectedIndex = icont
                End If
            Next
        Else
            ' With no races the form warns and closes. Close is posted with BeginInvoke so it runs
            ' after Load returns, which means the search at the end of Load still runs first.
            ComboBox1.Items.Add(Resources.Master.Resources.stringhe.DC_Squadre_msg4 & " " & Resources.Master.Resources.stringhe.Generic_Gara)
            ComboBox1.SelectedIndex = 0
            Dim msg_1 As New U_MsgBox_ok(Resources.Master.Resources.stringhe.epmenu_msgattenzione, 3, Resources.Master.Resources.stringhe.F_G_Class_msg1, "")
            msg_1.ShowDialog()
            epmenu.Timer1.Enabled = True
            Me.BeginInvoke(New MethodInvoker(AddressOf Close))
        End If

        ricerca_squadra_serie()
    End Sub

    Private Sub ComboBox1_SelectionChangeCommitted(sender As Object, e As EventArgs) Handles ComboBox1.SelectionChangeCommitted
        Dim d_gara() As String
        ' Only the piece before the first hyphen is used, so hyphens inside the description do not
        ' matter; for "12 - Final" the piece is "12 ", trailing space included.
        d_gara = Split(ComboBox1.SelectedItem, "-")
        If d_gara(0) = vg_gara_sel Then
            Exit Sub
        End If
        vg_gara_sel = d_gara(0)
        ' setto_gara runs only when the race really changes, and the display is then blanked so
        ' that the old shooter cannot be saved into the new race.
        Call setto_gara()

        disabilito_risultati()
    End Sub

    ''' <summary>
    ''' Looks up the shooter and shows the result, falling back to a name search; the labels salto
    ''' and salto0 let the name search jump back into the bib lookup with a new bib_setting.
    ''' </summary>
    Private Sub ricerca_squadra_serie()

        ' Series SQ and SF get no lookup at all and leave the display as disabilito_risultati left
        ' it.
        If serie_setting = "SQ" Or serie_setting = "SF" Then
        Else
            Dim tcod, str As String
            Dim tp, np As Integer
            tp = 2 : tcod = ""

            ' The tabcodici entry holds four semicolon-separated fields: discipline type, code
            ' text, visible targets, and the code later handed on as codice_FO_FU.
            codice_disciplina = scelgo_codice_disciplina_con_gara(vg_discipline_atene)
            str = estraggo_dati_da_tabcodici_con_codice_disciplina(codice_disciplina)
            Dim s_d() As String = Split(str, ";")
            tipo_disciplina_form = s_d(0) : tcod = s_d(1) : n_piatti_visibili = s_d(2) : codifica_disciplina_perfo = s_d(3)
            'Serie particolari nella Fitasc - Trap (sia per "Senza Codice" che per "Con codice")
            'siccome i minori sono uguali sia alla specialità T che all'Olimpica vengono FORZATI
            'se in futuro bisogna sceglierli bisogna inserire il menu come nella Fitasc-Skeet e fare una "Select Case"
            Select Case vg_discipline_atene
                ' Example: with the discipline equal to nome_disciplina(7) and series F3, 10
                ' targets are visible; if the type is 2, np becomes 20.
                Case nome_disciplina(6)
                    If serie_setting = "F1" Then n_piatti_visibili = 25
                Case nome_disciplina(7)
                    If serie_setting = "F" Then n_piatti_visibili = 20
                    If serie_setting = "F1" Or serie_setting = "F2" Or serie_setting = "F3" Or serie_setting = "F4" Then n_piatti_visibili = 10
            End Select

            np = n_piatti_visibili
            ' Type 2 doubles the shown count, as it does in every place np is computed in this
            ' form.
            If tipo_disciplina_form = 2 Then
                np = np * 2
            End If

            Label17.Text = tcod & " / " & Resources.Master.Resources.stringhe.Generic_Piattelli & ": " & np

            ' A zero or blank bib, or a blank series, skips the bib lookup and goes straight to
            ' the name search.
            If C_Mask1.MaskedTextBox1.Text > 0 And C_Mask1.MaskedTextBox1.Text <> "" And TextBox1.Text <> "" Then
            Else
                GoTo salto0
            End If
salto:
            ' Race and bib pick the shooter; the pettorale found here keys the squad and result
            ' lookups and is kept for saving.
            Dim rowArray1() As DataRow = ds_tiratori.Select("gara=" & vg_gara_sel & " AND bib=" & bib_setting)
            If rowArray1.Length > 0 Then
                memo_pettorale = rowArray1(0)("pettorale")
                'Visualizzo Giorno - campo - batteria - piattello - squadra
                Dim rowArray2() As DataRow = ds_squadre.Select("gara=" & vg_gara_sel & " AND pettorale=" & rowArray1(0)("pettorale") & " AND serie = '" & Replace(serie_setting, "'", "''") & "'")
                If rowArray2.Length > 0 Then
                    ' The order table gives the schedule of the shooter's squad in this series.
                    Dim rowArray() As DataRow = ds_odt.Select("gara=" & vg_gara_sel & " AND squadra=" & rowArray2(0)("squadra") & " AND serie = '" & Replace(serie_setting, "'", "''") & "'")
                    If rowArray.Length > 0 Then
                        ' GroupBox2 is enabled only here, so results can be edited and saved only
                        ' when the squad also has a schedule row.
                        GroupBox2.Enabled = True
                        giorno_gara_oggi = rowArray(0)("giorno")
                        Label16.Text = Resources.Master.Resources.stringhe.Generic_Giorno & ": " & rowArray(0)("giorno")
                        Dim nome_c As String = nome_campo(rowArray(0)("campo"), giorno_gara_oggi)
                        ' vg_lett_num 0 shows the field number and any other value shows the
                        ' letter from lettera_campo, each followed by the field name for that day.
                        If vg_lett_num = 0 Then
                            Label5.Text = Resources.Master.Resources.stringhe.Generic_Campo & ": " & rowArray(0)("campo") & " /" & nome_c
                        Else
                            Dim nome_c1 As String = lettera_campo(rowArray(0)("campo"))
                            Label5.Text = Resources.Master.Resources.stringhe.Generic_Campo & ": " & nome_c1 & " /" & nome_c
                        End If
                        Label6.Text = Resources.Master.Resources.stringhe.Generic_Batteria & ": " & rowArray(0)("batteria")
                        Label11.Text = Resources.Master.Resources.stringhe.Generic_Squadra & ": " & rowArray(0)("squadra")
                    End If

                    LabelBib1.Text = rowArray1(0)("bib")
                    If rowArray1(0)("nome") <> "" Then
                        ' A ? in the stored name is shown as an apostrophe.
                        LabelNome1.Text = Replace(rowArray1(0)("nome"), "?", "'")
                    End If
                    'Visualizzo la categoria o la qualifica del tiratore
                    Select Case vg_flag_vis 'verifica se deve essere in visualizzazione categoria o qualifica
                        Case 0, 10
                            LabelNaz1.Text = rowArray1(0)("cat")
                        Case 1, 11
                            LabelNaz1.Text = rowArray1(0)("qua")
                        Case 2, 12
                            LabelNaz1.Text = rowArray1(0)("cat") & "/" & rowArray1(0)("qua")
                        Case 3, 13
                            LabelNaz1.Text = rowArray1(0)("naz")
                    End Select

                    ' Without a result row, the strings keep the empty templates that
                    ' disabilito_risultati set before the search.
                    Dim rowArray_r() As DataRow = ds_risultati.Select("gara=" & vg_gara_sel & " AND pettorale= " & rowArray1(0)("pettorale") & " AND serie= '" & Replace(serie_setting, "'", "''") & "'")
                    If rowArray_r.Length > 0 Then
                        If IsDBNull(rowArray_r(0)("piattelli")) = False Then
                            stringa_piattelli1 = rowArray_r(0)("piattelli")
                        End If
                        If IsDBNull(rowArray_r(0)("macchine")) = False Then
                            stringa_macchine1 = rowArray_r(0)("macchine")
                        End If
                        If IsDBNull(rowArray_r(0)("codice_disciplina")) = False Then
                            ' A result saved under another discipline code overrides the race
                            ' default, and its layout is reloaded so that the target count matches
                            ' the stored string.
                            If codice_disciplina <> rowArray_r(0)("codice_disciplina") Then
                                codice_disciplina = rowArray_r(0)("codice_disciplina")
                                str = estraggo_dati_da_tabcodici_con_codice_disciplina(codice_disciplina)
                                s_d = Split(str, ";")
                                tipo_disciplina_form = s_d(0) : tcod = s_d(1) : n_piatti_visibili = s_d(2) : codifica_disciplina_perfo = s_d(3)
                            End If
                        End If
                    End If

                    np = n_piatti_visibili
                    If tipo_disciplina_form = 2 Then
                        np = np * 2
                    End If

                    Label17.Text = tcod & " / " & Resources.Master.Resources.stringhe.Generic_Piattelli & ": " & np
                    ' Row 7 with the loaded strings redraws the grid; the total is counted over
                    ' n_piatti_visibili, not the doubled np.
                    aggiorno_risultati_singolo(7, n_piatti_visibili, tipo_disciplina_form, stringa_piattelli1, stringa_macchine1, codifica_disciplina_perfo)
                    Dim tot As String = calcolo_totale(stringa_piattelli1, n_piatti_visibili)
                    C_Mask3.MaskedTextBox1.Text = tot
                    ' Leaving here keeps a shooter found in a squad away from the name search; a
                    ' bib with no squad in this series falls through to salto0.
                    Exit Sub
                End If
            End If

salto0:
            If TextBox1.Text <> "" And TextBox2.Text <> "" Then
                'Cerco il nome all'interno del data tabella tiratori
                Dim rowArray_nome() As DataRow = ds_tiratori.Select("gara=" & vg_gara_sel & " AND nome=" & "'" & Replace(nome_setting, "'", "''") & "'")
                ' Exactly one match goes straight back to the bib search, unless that bib was just
                ' searched without a squad in the series. No match or several open
                ' F_G_Tiratori_db, which hands its choice back through nome_db; if that is left
                ' empty, nothing more happens.
                If rowArray_nome.Length = 1 Then
                    If bib_setting = rowArray_nome(0)("bib") Then Exit Sub
                    bib_setting = rowArray_nome(0)("bib")
                    GoTo salto
                Else
                    nome_db = TextBox2.Text
                    Dim nuovo_tiratore As New F_G_Tiratori_db(1)
                    nuovo_tiratore.ShowDialog()
                    If nome_db <> "" Then
                        'Cerco il nome all'interno del data tabella tiratori
                        Dim rowArray2() As DataRow = ds_tiratori.Select("gara=" & vg_gara_sel & " AND nome=" & "'" & Replace(nome_db, "'", "''") & "'")
                        ' Only a single match is taken; if several shooters share the chosen name,
                        ' nothing is shown.
                        If rowArray2.Length = 1 Then
                            bib_setting = rowArray2(0)("bib")
                            GoTo salto
                        End If
                    End If
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Packs the grid update into one semicolon string and raises aggiorno_risultato for a listener
    ''' to unpack. Example: riga 7, 25 targets, type 1 and code NN give
    ''' "for_ris_squad;7;&lt;targets&gt;;&lt;machines&gt;;1;25;NN;0".
    ''' </summary>
    Public Sub aggiorno_risultati_singolo(ByVal riga As Integer, ByVal n_piattelli As Integer, ByVal tipo_disciplina_1_2 As Integer, ByVal stringa_piatt_2_1_0 As String, ByVal stringa_macchine_100 As String, ByVal codice_FO_FU As String)
        Dim app As String = "for_ris_squad;" & riga & ";" & stringa_piatt_2_1_0 & ";" & stringa_macchine_100 & ";" & tipo_disciplina_1_2 & ";" & n_piattelli & ";" & codice_FO_FU & ";" & 0

        Dim e As New epmenu.AggiornaRisultatiEvArgs(app)
        RaiseEvent aggiorno_risultato(Me, e)
    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        ' The bib text is converted to Integer here.
        bib_setting = C_Mask1.MaskedTextBox1.Text
        serie_setting = TextBox1.Text
        nome_setting = TextBox2.Text
        ' The reset comes first, so a failed search leaves nothing stale or enabled on screen.
        disabilito_risultati()
        ricerca_squadra_serie()
    End Sub

    ''' <summary>
    ''' Clears the shooter labels, puts the target and machine strings back to their empty templates
    ''' and disables GroupBox2, which also blocks salva_risultati_singolo.
    ''' </summary>
    Public Sub disabilito_risultati()
        Dim tcod, str As String
        Dim tp, np As Integer
        Label16.Text = ""
        Label17.Text = ""
        Label5.Text = ""
        Label6.Text = ""
        Label11.Text = ""
        LabelNome1.Text = ""
        LabelBib1.Text = ""
        LabelNaz1.Text = ""
        codice_disciplina = 0
        stringa_piattelli1 = piattelli_vuota
        stringa_macchine1 = macchine_vuota

        tp = 2 : tcod = ""
        codice_disciplina = scelgo_codice_disciplina_con_gara(vg_discipline_atene)
        str = estraggo_dati_da_tabcodici_con_codice_disciplina(codice_disciplina)
        Dim s_d() As String = Split(str, ";")
        ' Only the type and visible count are refreshed; tcod stays empty, so Label17 reads " /
        ' ...: np" until a search fills in the code.
        tipo_disciplina_form = s_d(0) : n_piatti_visibili = s_d(2)
        'Serie particolari nella Fitasc - Trap (sia per "Senza Codice" che per "Con codice")
        'siccome i minori sono uguali sia alla specialità T che all'Olimpica vengono FORZATI
        'se in futuro bisogna sceglierli bisogna inserire il menu come nella Fitasc-Skeet e fare una "Select Case"
        Select Case vg_discipline_atene
            Case nome_disciplina(6)
                If serie_setting = "F1" Then n_piatti_visibili = 25
            Case nome_disciplina(7)
                If serie_setting = "F" Then n_piatti_visibili = 20
                If serie_setting = "F1" Or serie_setting = "F2" Or serie_setting = "F3" Or serie_setting = "F4" Then n_piatti_visibili = 10
        End Select
        np = n_piatti_visibili
        If tipo_disciplina_form = 2 Then
            np = np * 2
        End If

        Label17.Text = tcod & " / " & Resources.Master.Resources.stringhe.Generic_Piattelli & ": " & np
        ' The grid is blanked with a fixed 25 targets of type 1, whatever the discipline.
        aggiorno_risultati_singolo(7, 25, 1, piattelli_vuota, macchine_vuota, "NN")

        GroupBox2.Enabled = False

    End Sub

    ''' <summary>
    ''' Each press starts from piattelli_vuota. From state 0 it writes 1 into the first np target
    ''' positions, from 1 it writes 0, and from 2 it keeps the empty template; it then redraws,
    ''' totals and saves. With 25 visible targets and type 2, positions 1 to 50 are written.
    ''' </summary>
    Private Sub Button2_Click_1(sender As Object, e As EventArgs) Handles Button2.Click
        Dim np As Integer
        stringa_piattelli1 = piattelli_vuota
        np = n_piatti_visibili
        If tipo_disciplina_form = 2 Then
            np = np * 2
        End If
        Select Case set_reset1
            Case 0
                set_reset1 = 1
                For ic = 1 To np
                    Mid(stringa_piattelli1, ic, 1) = 1
                Next
            Case 1
                set_reset1 = 2
                For ic = 1 To np
                    Mid(stringa_piattelli1, ic, 1) = 0
                Next
            Case 2
                set_reset1 = 0
        End Select

        aggiorno_risultati_singolo(7, n_piatti_visibili, tipo_disciplina_form, stringa_piattelli1, stringa_macchine1, "NN")
        Dim tot As String = calcolo_totale(stringa_piattelli1, n_piatti_visibili)
        C_Mask3.MaskedTextBox1.Text = tot
        ' The save takes effect only when a shooter is loaded, because salva_risultati_singolo
        ' checks GroupBox2.
        salva_risultati_singolo()
    End Sub

    ''' <summary>
    ''' Saves the shown strings under memo_pettorale and serie_setting in the selected race; nothing
    ''' is written while GroupBox2 is disabled.
    ''' </summary>
    Public Sub salva_risultati_singolo()
        If GroupBox2.Enabled Then
            If codice_disciplina = 0 Then codice_disciplina = scelgo_codice_disciplina_con_gara(vg_discipline_atene)
            getF_G_Risultati_Fitasc.inserisci_risultati(vg_gara_sel, memo_pettorale, serie_setting, stringa_piattelli1, stringa_macchine1, stringa_delay1, stringa_rt11, stringa_rt21, codice_disciplina, 1, 1, "normale", 0, 1, "", squadra_F)
        End If
    End Sub

    Private Sub TextBox1_Leave(sender As Object, e As EventArgs) Handles TextBox1.Leave
        TextBox1.Text = StrConv(TextBox1.Text, VbStrConv.Uppercase)
        ' The compare is made after upper-casing, so typing f1 over F1 does not reset the display,
        ' while changing F1 to F2 does.
        If TextBox1.Text <> valore_ingresso Then
            disabilito_risultati()
        End If
    End Sub

    Private Sub TextBox2_Leave(sender As Object, e As EventArgs) Handles TextBox2.Leave
        ' Names are upper-cased before the name filters use them.
        TextBox2.Text = StrConv(TextBox2.Text, VbStrConv.Uppercase)
    End Sub

    Private Sub TextBox1_Enter(sender As Object, e As EventArgs) Handles TextBox1.Enter
        valore_ingresso = TextBox1.Text
    End Sub

    Private Sub Button4_Click(sender As Object, e As EventArgs) Handles Button4.Click
        'Gestione Help in linea
        Select Case vg_lingua
            Case 1
                If File.Exists(Path.Combine(AppDomain.CurrentDomain.BaseDirectory & "\Help\MultiPullHelp-ITA.chm")) Then
                    Dim iHelp As String = CStr(TopicIds_ita.HelpTopicIds_ita.IDH_TOPIC_TIRATORE)
                    Help.ShowHelp(Me, Path.Combine(AppDomain.CurrentDomain.BaseDirectory & "\Help\MultiPullHelp-ITA.chm"), HelpNavigator.TopicId, iHelp)
                End If
            Case Else
                If File.Exists(Path.Combine(AppDomain.CurrentDomain.BaseDirectory & "\Help\MultiPullHelp-ENG.chm")) Then
                    Dim iHelp As String = CStr(TopicIds_eng.HelpTopicIds_eng.IDH_TOPIC_SHOOTER)
                    Help.ShowHelp(Me, Path.Combine(AppDomain.CurrentDomain.BaseDirectory & "\Help\MultiPullHelp-ENG.chm"), HelpNavigator.TopicId, iHelp)
                End If
        End Select
    End Sub

    Private Sub F_G_Risultati_Singolo_Fitasc_FormClosing(sender As Object, e As FormClosingEventArgs) Handles MyBase.FormClosing
        ' Clears the flag, restores the menu timer stopped in Load and disposes the form.
        flag_aggiorna_risultati_squadra_singolo = 0
        epmenu.Timer1.Enabled = True
        Me.Dispose()
    End Sub

    ''' <summary>
    ''' Raised only by aggiorno_risultati_singolo, carrying the packed string.
    ''' </summary>
    Public Event aggiorno_risultato(ByVal sender As Object, ByVal e As epmenu.AggiornaRisultatiEvArgs)
End Class
