Imports System.IO
Imports System.Data.SqlServerCe

''' <summary>
''' Results of one squad: the six shooters of squad squadra_setting in series serie_setting, each with
''' its targets (C_Targets251..256, Tag 501..506), the hits of this series (C_Mask3..8), the total of
''' the other series (Label15, Label19..23) and the running total (Label25..30). C_Target1 and C_Mask
''' edit the rows through GenericRisultati.getF_G_Risultati_Fitasc. inserisci_risultati is the one
''' writer of tab_risultati for every results screen and for the field panels.
''' </summary>
Public Class F_G_Risultati_Fitasc
    ''' <summary>
    ''' Discipline code whose settings leggo_disciplina has loaded. ricerca_squadra replaces it only
    ''' when a result carries a different positive code, so tab_codici is read again only on a
    ''' change. salva_risultati turns 0 into the competition's default code.
    ''' </summary>
    Private codice_disciplina As Integer = 0
    ''' <summary>
    ''' Pettorale and final code of the shooter on each stand 1 to 6 of the squad shown; 0 = empty stand.
    ''' </summary>
    Private pettorali(6) As Integer
    ''' <summary>
    ''' Final code of each stand. 9999 stands for none, and filtro_risultato then does not narrow
    ''' the search by squadra_F.
    ''' </summary>
    Private squadre_F(6) As Integer
    ''' <summary>
    ''' Step of the Set/Reset button, cycling 1, 2, 0: all hits, all misses, then an empty series.
    ''' </summary>
    Private set_reset1 As Integer = 0
    ''' <summary>
    ''' Series text as it was when TextBox1 got focus. TextBox1_Leave compares against it to know
    ''' whether the series changed.
    ''' </summary>
    Private valore_ingresso As String
    ''' <summary>
    ''' The control arrays are indexed by stand 1 to 6. Element 0 is Nothing, so a stand number
    ''' indexes the array directly.
    ''' </summary>
    Private maschere(6) As C_Mask
    Private label_prec(6), label_tot(6), label_bib(6), label_nome(6), label_naz(6) As Label
    Private strisce(6) As C_Targets25

    ''' <summary>
    ''' Raised by aggiorno_risultati for each row it updates, carrying the "for_ris_squad" message.
    ''' </summary>
    Public Event aggiorno_risultato(ByVal sender As Object, ByVal e As epmenu.AggiornaRisultatiEvArgs)

    Public Sub New()
        InitializeComponent()
        ' The arrays are filled after InitializeComponent, because the controls they point to
        ' exist only from then on.
        maschere = {Nothing, C_Mask3, C_Mask4, C_Mask5, C_Mask6, C_Mask7, C_Mask8}
        label_prec = {Nothing, Label15, Label19, Label20, Label21, Label22, Label23}
        label_tot = {Nothing, Label25, Label26, Label27, Label28, Label29, Label30}
        label_bib = {Nothing, LabelBib1, LabelBib2, LabelBib3, LabelBib4, LabelBib5, LabelBib6}
        label_nome = {Nothing, LabelNome1, LabelNome2, LabelNome3, LabelNome4, LabelNome5, LabelNome6}
        label_naz = {Nothing, LabelNaz1, LabelNaz2, LabelNaz3, LabelNaz4, LabelNaz5, LabelNaz6}
        strisce = {Nothing, C_Targets251, C_Targets252, C_Targets253, C_Targets254, C_Targets255, C_Targets256}
    End Sub

    Private Sub F_G_Risultati_Fitasc_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' Stays off while the form is open. FormClosing and the no-competition path turn it back
        ' on.
        epmenu.Timer1.Enabled = False
        ' C_Target1 and C_Mask save the rows of this form while the flag is 2.
        flag_aggiorna_risultati_squadra_singolo = 2

        Me.Text = Resources.Master.Resources.stringhe.Generic_Risultati & " - " & Resources.Master.Resources.stringhe.Generic_Squadra
        Me.Icon = My.Resources.cerchi_new
        Button4.Image = Generiche_Tutte.Immagine_Pulsante_Help(Button4.Width, Button4.Height)

        GroupBox1.Text = Resources.Master.Resources.stringhe.Generic_Ricerca
        Label7.Text = Resources.Master.Resources.stringhe.Generic_Gara
        Label8.Text = Resources.Master.Resources.stringhe.Generic_Squadra & ":"
        Label1.Text = Resources.Master.Resources.stringhe.Generic_Serie & ":"
        GroupBox2.Text = Resources.Master.Resources.stringhe.Generic_Risultati
        Label2.Text = Resources.Master.Resources.stringhe.intest_dor
        Label18.Text = Resources.Master.Resources.stringhe.Generic_Nome
        ' vg_flag_vis picks which shooter attribute the third column shows: category,
        ' qualification, both, or nation. The same Select is repeated for each row in
        ' ricerca_squadra. Any value outside 0 to 3 and 10 to 13 leaves the heading as designed.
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
        Label4.Text = Resources.Master.Resources.stringhe.Generic_Serie
        Label24.Text = Resources.Master.Resources.stringhe.Generic_Totale
        Button1.Text = Resources.Master.Resources.stringhe.Generic_Ricerca

        If vg_tools = 1 Then
            ToolTip1.SetToolTip(C_Mask1, Resources.Master.Resources.stringhe.Generic_Squadra)
            ToolTip1.SetToolTip(TextBox1, Resources.Master.Resources.stringhe.F_G_Risultati_load3)
            ToolTip1.SetToolTip(Button2, Resources.Master.Resources.stringhe.F_G_Risultati_load4)
            ToolTip1.SetToolTip(Button1, Resources.Master.Resources.stringhe.F_G_Risultati_load5)
        End If

        ComboBox1.Items.Clear()
        If dt_gare_ddg.Rows.Count > 0 Then
            For icont = 0 To dt_gare_ddg.Rows.Count - 1
                ComboBox1.Items.Add(dt_gare_ddg.Rows(icont)("gara") & " - " & dt_gare_ddg.Rows(icont)("desgara"))
                ' The list item of the selected competition is selected. If none matches, no item
                ' is selected.
                If dt_gare_ddg.Rows(icont)("gara") = vg_gara_sel Then
                    ComboBox1.SelectedIndex = icont
                End If
            Next
        Else
            ' No competitions for the day: a placeholder item and a warning are shown. Close is
            ' posted with BeginInvoke, so it runs only after Load has returned.
            ComboBox1.Items.Add(Resources.Master.Resources.stringhe.DC_Squadre_msg4 & " " & Resources.Master.Resources.stringhe.Generic_Gara)
            ComboBox1.SelectedIndex = 0
            Dim msg_1 As New U_MsgBox_ok(Resources.Master.Resources.stringhe.epmenu_msgattenzione, 3, Resources.Master.Resources.stringhe.F_G_Class_msg1, "")
            msg_1.ShowDialog()
            epmenu.Timer1.Enabled = True
            Me.BeginInvoke(New MethodInvoker(AddressOf Close))
            Exit Sub
        End If

        ' The field panel sets the squad and series before raising apri_F_G_Risultati_FITASC; from the menu
        ' the last ones are shown, squad 1 series 1 at first.
        If squadra_setting = 0 Then squadra_setting = 1
        If serie_setting = "" Then serie_setting = "1"
        ' The values are shown in the search boxes before the search, so the boxes and the panel
        ' agree.
        C_Mask1.MaskedTextBox1.Text = squadra_setting
        TextBox1.Text = serie_setting
        ricerca_squadra()
    End Sub

    Private Sub ComboBox1_SelectionChangeCommitted(sender As Object, e As EventArgs) Handles ComboBox1.SelectionChangeCommitted
        ' Only the text before the first "-" is used, so a description containing a hyphen does
        ' not matter. For example, "12 - Name" gives "12 ", which compares equal to competition
        ' 12.
        Dim d_gara() As String = Split(ComboBox1.SelectedItem, "-")
        If d_gara(0) = vg_gara_sel Then Exit Sub
        vg_gara_sel = d_gara(0)
        ' The squad shown belonged to the previous competition, so the panel is cleared and the
        ' user must search again.
        ConfigHelper.setto_gara()
        disabilito_risultati_squadra()
    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        ' Val turns a blank or non-numeric squad into 0. No squad 0 is found, so the panel stays
        ' disabled.
        squadra_setting = Val(C_Mask1.MaskedTextBox1.Text)
        serie_setting = TextBox1.Text
        ricerca_squadra()
    End Sub

    Private Sub TextBox1_Enter(sender As Object, e As EventArgs) Handles TextBox1.Enter
        valore_ingresso = TextBox1.Text
    End Sub

    Private Sub TextBox1_Leave(sender As Object, e As EventArgs) Handles TextBox1.Leave
        ' The series is uppercased, so "f1" becomes "F1" and matches the final codes tested
        ' elsewhere. Any change clears the panel until the next search.
        TextBox1.Text = StrConv(TextBox1.Text, VbStrConv.Uppercase)
        If TextBox1.Text <> valore_ingresso Then disabilito_risultati_squadra()
    End Sub

    ''' <summary>
    ''' Shows squad squadra_setting, series serie_setting of competition vg_gara_sel from the in-memory
    ''' tables. With no such squad the panel stays cleared and disabled.
    ''' </summary>
    Public Sub ricerca_squadra()
        ' Clearing first means a failed search leaves nothing of the previous squad, and GroupBox2
        ' stays disabled.
        disabilito_risultati_squadra()

        ' Single quotes are doubled for the DataTable filter. The rows are sorted by stand, so
        ' stands are handled in order 1 to 6.
        Dim serie_sql As String = Replace(serie_setting, "'", "''")
        Dim righe() As DataRow = ds_squadre.Select("gara=" & vg_gara_sel & " AND squadra=" & squadra_setting & " AND serie='" & serie_sql & "'", "pedana")
        If righe.Length = 0 Then Exit Sub

        Dim odt() As DataRow = ds_odt.Select("gara=" & vg_gara_sel & " AND squadra=" & squadra_setting & " AND serie='" & serie_sql & "'")
        ' Without an order row for this squad and series, the day, field and relay labels stay
        ' blank.
        If odt.Length > 0 Then
            Label16.Text = Resources.Master.Resources.stringhe.Generic_Giorno & ": " & odt(0)("giorno")
            If vg_lett_num = 0 Then
                Label5.Text = Resources.Master.Resources.stringhe.Generic_Campo & ": " & odt(0)("campo") & " /" & nome_campo(odt(0)("campo"), odt(0)("giorno"))
            Else
                Label5.Text = Resources.Master.Resources.stringhe.Generic_Campo & ": " & lettera_campo(odt(0)("campo")) & " /" & nome_campo(odt(0)("campo"), odt(0)("giorno"))
            End If
            Label6.Text = Resources.Master.Resources.stringhe.Generic_Batteria & ": " & odt(0)("batteria")
        End If
        Label11.Text = Resources.Master.Resources.stringhe.Generic_Squadra & ": " & squadra_setting

        Dim tipo_cat As Integer = estrai_tipo_disciplina(vg_discipline_atene)
        For Each r As DataRow In righe
            Dim riga As Integer = r("pedana")
            ' Stands outside 1 to 6 have no row on the form and are skipped.
            If riga < 1 Or riga > 6 Then Continue For
            pettorali(riga) = r("pettorale")
            squadre_F(riga) = IIf(IsDBNull(r("squadra_F")), 9999, r("squadra_F"))

            Dim tir() As DataRow = ds_tiratori.Select("gara=" & vg_gara_sel & " AND pettorale=" & pettorali(riga))
            If tir.Length > 0 Then
                label_bib(riga).Text = tir(0)("bib")
                ' A "?" stored in the name is shown as an apostrophe.
                label_nome(riga).Text = Replace(tir(0)("nome").ToString, "?", "'")
                Select Case vg_flag_vis
                    Case 0, 10
                        label_naz(riga).Text = tir(0)("cat").ToString
                    Case 1, 11
                        label_naz(riga).Text = tir(0)("qua").ToString
                    Case 2, 12
                        label_naz(riga).Text = tir(0)("cat").ToString & "/" & tir(0)("qua").ToString
                    Case 3, 13
                        label_naz(riga).Text = tir(0)("naz").ToString
                End Select
            End If

            ' With no stored result, the stand starts from the empty target and machine strings.
            Dim piattelli As String = piattelli_vuota
            Dim macchine As String = macchine_vuota
            Dim ris() As DataRow = ds_risultati.Select(filtro_risultato(vg_gara_sel, pettorali(riga), serie_setting, squadre_F(riga)))
            If ris.Length > 0 Then
                If Not IsDBNull(ris(0)("piattelli")) Then piattelli = ris(0)("piattelli")
                If Not IsDBNull(ris(0)("macchine")) Then macchine = ris(0)("macchine")
                If Not IsDBNull(ris(0)("codice_disciplina")) Then
                    ' leggo_disciplina changes n_piatti_visibili and tipo_disciplina_form. They
                    ' are used for this row and for every later row.
                    If ris(0)("codice_disciplina") > 0 And ris(0)("codice_disciplina") <> codice_disciplina Then
                        codice_disciplina = ris(0)("codice_disciplina")
                        leggo_disciplina()
                    End If
                End If
            End If
            imposto_stringhe(riga, piattelli, macchine)

            ' The other numeric series of the shooter make the total before this one.
            Dim precedente As Integer = 0
            ' Only numeric series with flag 1, other than the one shown, are added. Finals and
            ' shoot-offs are left out. Example: series 1 = 23 and 2 = 24 while series 3 is shown
            ' gives 47.
            For Each altra As DataRow In ds_risultati.Select("gara=" & vg_gara_sel & " AND pettorale=" & pettorali(riga) & " AND flag=1")
                If IsNumeric(altra("serie")) And altra("serie").ToString <> serie_setting Then precedente += Val(altra("totale").ToString)
            Next
            label_prec(riga).Text = precedente
            maschere(riga).MaskedTextBox1.Text = calcolo_totale(piattelli, n_piatti_visibili)
            If serie_setting = "SF" Or serie_setting = "SQ" Then
                label_tot(riga).Text = "+" & maschere(riga).MaskedTextBox1.Text
            End If
            ' In final "F" the running total is written only when tipo_cat is 1 or 3. Otherwise
            ' label_tot keeps the blank left by the clear. Example: previous 47 and this series 22
            ' give 69.
            If serie_setting <> "F" Or (serie_setting = "F" And (tipo_cat = 1 Or tipo_cat = 3)) Then
                label_tot(riga).Text = Val(maschere(riga).MaskedTextBox1.Text) + precedente
            End If
            aggiorno_risultati(riga, n_piatti_visibili, tipo_disciplina_form, piattelli, macchine, codifica_disciplina_perfo)
        Next
        ' Match disciplines then replace the per-stand totals with side points.
        If codifica_disciplina_perfo = "MF" Or codifica_disciplina_perfo = "FT" Or codifica_disciplina_perfo = "EF" Or codifica_disciplina_perfo = "KT" Then
            aggiorno_totale_2022()
        End If
        ' The rows are enabled only here, after a squad has been found. Until then salva_risultati
        ' saves nothing.
        GroupBox2.Enabled = True
    End Sub

    ''' <summary>
    ''' Discipline type, visible targets and coding of codice_disciplina (tab_codici), with the forced
    ''' counts of the Fitasc trap finals.
    ''' </summary>
    Private Sub leggo_disciplina()
        ' Fields of the tab_codici record: 0 type, 1 name shown, 2 visible targets, 3 coding. At
        ' least four parts are needed.
        Dim s_d() As String = Split(estraggo_dati_da_tabcodici_con_codice_disciplina(codice_disciplina), ";")
        tipo_disciplina_form = s_d(0) : n_piatti_visibili = s_d(2) : codifica_disciplina_perfo = s_d(3)
        ' Finals of two disciplines force the target count by series: 25 for F1 of
        ' nome_disciplina(6); 20 for F and 10 for F1 to F4 of nome_disciplina(7).
        Select Case vg_discipline_atene
            Case nome_disciplina(6)
                If serie_setting = "F1" Then n_piatti_visibili = 25
            Case nome_disciplina(7)
                If serie_setting = "F" Then n_piatti_visibili = 20
                If serie_setting = "F1" Or serie_setting = "F2" Or serie_setting = "F3" Or serie_setting = "F4" Then n_piatti_visibili = 10
        End Select
        Dim np As Integer = n_piatti_visibili
        ' Type 2 doubles the count shown, e.g. 25 visible targets show as 50. n_piatti_visibili
        ' itself is unchanged.
        If tipo_disciplina_form = 2 Then np = np * 2
        Label17.Text = s_d(1) & " / " & Resources.Master.Resources.stringhe.Generic_Piattelli & ": " & np
    End Sub

    ''' <summary>
    ''' Writes the per-stand strings that salva_risultati, aggiorno_totale_2022 and Button2_Click
    ''' read back. A row outside 1 to 6 is ignored.
    ''' </summary>
    Private Sub imposto_stringhe(ByVal riga As Integer, ByVal piattelli As String, ByVal macchine As String)
        Select Case riga
            Case 1 : stringa_piattelli1 = piattelli : stringa_macchine1 = macchine
            Case 2 : stringa_piattelli2 = piattelli : stringa_macchine2 = macchine
            Case 3 : stringa_piattelli3 = piattelli : stringa_macchine3 = macchine
            Case 4 : stringa_piattelli4 = piattelli : stringa_macchine4 = macchine
            Case 5 : stringa_piattelli5 = piattelli : stringa_macchine5 = macchine
            Case 6 : stringa_piattelli6 = piattelli : stringa_macchine6 = macchine
        End Select
    End Sub

    ''' <summary>
    ''' Clears the six rows and disables them, so nothing is saved until a squad is found again.
    ''' </summary>
    Public Sub disabilito_risultati_squadra()
        Label16.Text = ""
        Label5.Text = ""
        Label6.Text = ""
        Label11.Text = ""
        ' The discipline goes back to the competition's default, so a code loaded from the
        ' previous squad does not carry over.
        codice_disciplina = scelgo_codice_disciplina_con_gara(vg_discipline_atene)
        leggo_disciplina()
        For riga As Integer = 1 To 6
            pettorali(riga) = 0
            squadre_F(riga) = 9999
            label_bib(riga).Text = ""
            label_nome(riga).Text = ""
            label_naz(riga).Text = ""
            label_prec(riga).Text = ""
            label_tot(riga).Text = ""
            maschere(riga).MaskedTextBox1.Text = ""
            imposto_stringhe(riga, piattelli_vuota, macchine_vuota)
            ' Each strip is reset to 25 empty targets of type 1 with code "NN", and the listeners
            ' get one message per row.
            aggiorno_risultati(riga, 25, 1, piattelli_vuota, macchine_vuota, "NN")
        Next
        GroupBox2.Enabled = False
    End Sub

    ''' <summary>
    ''' Hands the row's targets to its strip and tells the listeners, with the same message as the
    ''' single-shooter screen ("for_ris_squad;row;targets;machines;type;count;code;0"), row 1 to 6.
    ''' </summary>
    Public Sub aggiorno_risultati(ByVal riga As Integer, ByVal n_piattelli As Integer, ByVal tipo_disciplina_1_2 As Integer, ByVal stringa_piatt_2_1_0 As String, ByVal stringa_macchine_100 As String, ByVal codice_FO_FU As String)
        ' Only rows 1 to 6 have a strip, but the event is raised for any row.
        If riga >= 1 And riga <= 6 Then
            strisce(riga).riga = riga
            strisce(riga).n_piattelli = n_piattelli
            strisce(riga).tipo_disciplina = tipo_disciplina_1_2
            strisce(riga).stringa_piattelli = stringa_piatt_2_1_0
            strisce(riga).stringa_macchine = stringa_macchine_100
        End If
        ' Example for row 2, type 1, 25 targets, code "NN":
        ' "for_ris_squad;2;<targets>;<machines>;1;25;NN;0".
        Dim app As String = "for_ris_squad;" & riga & ";" & stringa_piatt_2_1_0 & ";" & stringa_macchine_100 & ";" & tipo_disciplina_1_2 & ";" & n_piattelli & ";" & codice_FO_FU & ";" & 0
        RaiseEvent aggiorno_risultato(Me, New epmenu.AggiornaRisultatiEvArgs(app))
    End Sub

    ''' <summary>
    ''' Match disciplines (MF, EF: stands 1-2 against 3-4; FT, KT: 1-3 against 4-6) score points per
    ''' series, shown on the last stand of each side as the field panel does.
    ''' </summary>
    Public Sub aggiorno_totale_2022()
        Dim id_num_serie As Integer = 5
        ' The series id passed to the point calculators is 5 for MF and FT, and 4 for EF and KT.
        If codifica_disciplina_perfo = "EF" Or codifica_disciplina_perfo = "KT" Then id_num_serie = 4
        Dim tot_a As Integer
        Dim tot_b As Integer
        For riga As Integer = 1 To 6
            ' Every total is blanked, so only the two side totals written below remain. MF and EF
            ' fill stands 2 and 4; FT and KT fill stands 3 and 6.
            label_tot(riga).Text = ""
        Next
        If codifica_disciplina_perfo = "MF" Or codifica_disciplina_perfo = "EF" Then
            calcolo_totale_punti_2(id_num_serie, stringa_piattelli1, stringa_piattelli2, stringa_piattelli3, stringa_piattelli4, tot_a, tot_b)
            Label26.Text = tot_a
            Label28.Text = tot_b
        Else
            calcolo_totale_punti_3(id_num_serie, stringa_piattelli1, stringa_piattelli2, stringa_piattelli3, stringa_piattelli4, stringa_piattelli5, stringa_piattelli6, tot_a, tot_b)
            Label27.Text = tot_a
            Label30.Text = tot_b
        End If
    End Sub

    ''' <summary>
    ''' Saves row 1 to 6 of the squad shown, from the shared result strings of that row.
    ''' </summary>
    Public Sub salva_risultati(ByVal riga As Integer)
        ' A disabled panel, a row outside 1 to 6, or an empty stand saves nothing.
        If Not GroupBox2.Enabled OrElse riga < 1 OrElse riga > 6 OrElse pettorali(riga) = 0 Then Exit Sub
        If codice_disciplina = 0 Then codice_disciplina = scelgo_codice_disciplina_con_gara(vg_discipline_atene)
        ' Choose returns its riga-th string argument, counted from 1. The result is saved as a
        ' normal series, with a shoot-off total of 0 and flag 1, so it counts in the rankings.
        inserisci_risultati(vg_gara_sel, pettorali(riga), serie_setting,
                            Choose(riga, stringa_piattelli1, stringa_piattelli2, stringa_piattelli3, stringa_piattelli4, stringa_piattelli5, stringa_piattelli6),
                            Choose(riga, stringa_macchine1, stringa_macchine2, stringa_macchine3, stringa_macchine4, stringa_macchine5, stringa_macchine6),
                            Choose(riga, stringa_delay1, stringa_delay2, stringa_delay3, stringa_delay4, stringa_delay5, stringa_delay6),
                            Choose(riga, stringa_rt11, stringa_rt12, stringa_rt13, stringa_rt14, stringa_rt15, stringa_rt16),
                            Choose(riga, stringa_rt21, stringa_rt22, stringa_rt23, stringa_rt24, stringa_rt25, stringa_rt26),
                            codice_disciplina, 1, 1, "normale", 0, 1, "", squadre_F(riga))
    End Sub

    ''' <summary>
    ''' Set/Reset: every shooter of the squad gets all hits, then all misses, then an empty series; each
    ''' step is saved.
    ''' </summary>
    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        Dim np As Integer = n_piatti_visibili
        If tipo_disciplina_form = 2 Then np = np * 2
        ' The step cycles 1, 2, 0. Example: the first click writes all "1", the second all "0",
        ' the third the empty string.
        set_reset1 = (set_reset1 + 1) Mod 3
        For riga As Integer = 1 To 6
            If pettorali(riga) = 0 Then Continue For
            Dim piattelli As String = piattelli_vuota
            ' The Mid statement overwrites the first np characters of this copy of the empty
            ' string. piattelli_vuota must hold at least np characters.
            If set_reset1 > 0 Then Mid(piattelli, 1, np) = New String(If(set_reset1 = 1, "1"c, "0"c), np)
            imposto_stringhe(riga, piattelli, Choose(riga, stringa_macchine1, stringa_macchine2, stringa_macchine3, stringa_macchine4, stringa_macchine5, stringa_macchine6))
            maschere(riga).MaskedTextBox1.Text = calcolo_totale(piattelli, n_piatti_visibili)
            ' The running total is recomputed from the previous series and the new count.
            label_tot(riga).Text = Val(label_prec(riga).Text) + Val(maschere(riga).MaskedTextBox1.Text)
            aggiorno_risultati(riga, n_piatti_visibili, tipo_disciplina_form, piattelli, Choose(riga, stringa_macchine1, stringa_macchine2, stringa_macchine3, stringa_macchine4, stringa_macchine5, stringa_macchine6), codifica_disciplina_perfo)
            ' Every occupied stand is saved at each click, so each Set/Reset step reaches
            ' tab_risultati at once.
            salva_risultati(riga)
        Next
    End Sub

    ''' <summary>
    ''' ds_risultati filter of one result. Final rounds are told apart by the final's code, as the
    ''' rankings read them.
    ''' </summary>
    Private Shared Function filtro_risultato(ByVal gara As Integer, ByVal pettorale As Integer, ByVal serie As String, ByVal squadra_F As Integer) As String
        ' Example: serie "F1" with squadra_F 3 gives "gara=5 AND pettorale=12 AND serie='F1' AND
        ' squadra_F=3". With squadra_F 9999 the last clause is left out.
        Dim filtro As String = "gara=" & gara & " AND pettorale=" & pettorale & " AND serie='" & Replace(serie, "'", "''") & "'"
        Select Case serie
            Case "F", "F1", "F2", "F3", "F4", "S1", "S2", "S3", "S4", "MB", "MG"
                If squadra_F <> 9999 Then filtro = filtro & " AND squadra_F=" & squadra_F
        End Select
        Return filtro
    End Function

    ''' <summary>
    ''' Stores one shooter's series in ds_risultati and tab_risultati (updated if present, inserted
    ''' otherwise). A normal series totals the hits among the first 50 targets ("+n" for SQ and SF); a
    ''' shoot-off keeps totale_sh and its ranking codes in cod_class_SQ/SF/SS. flag 1 makes the result
    ''' count in the rankings; 0 keeps it out until the field panel's X/V switch turns it on.
    ''' aggiorno_da_schermo and aggiorno_totali are 1 when the result is typed on a results screen and 0
    ''' when it comes from the field; nothing here depends on them.
    ''' </summary>
    Public Sub inserisci_risultati(ByVal gara As Integer, ByVal pettorale As Integer, ByVal serie As String, ByVal piattelli As String, ByVal macchine As String, ByVal delay As String, ByVal rt1 As String, ByVal rt2 As String, ByVal codice_disc As Integer, ByVal aggiorno_da_schermo As Integer, ByVal aggiorno_totali As Integer, ByVal tipo_risultato As String, ByVal totale_sh As String, ByVal flag As Integer, ByVal cod_class As String, ByVal squadra_F As Integer)
        Dim totale As String
        If tipo_risultato = "Shoot-off" Then
            totale = totale_sh
        Else
            ' calcolo_totale is given 25 here, whatever the discipline's visible target count.
            totale = calcolo_totale(piattelli, 25)
            If serie = "SQ" Or serie = "SF" Then totale = "+" & totale
        End If
        ' Only SQ, SF and SS have a ranking-code column. For any other series, cod_class is
        ' neither stored nor part of the SQL.
        Dim colonna_cod As String = ""
        Select Case serie
            Case "SQ" : colonna_cod = "cod_class_SQ"
            Case "SF" : colonna_cod = "cod_class_SF"
            Case "SS" : colonna_cod = "cod_class_SS"
        End Select

        Dim filtro As String = filtro_risultato(gara, pettorale, serie, squadra_F)
        ' The first matching row is updated. Otherwise a new row starts with the key fields.
        Dim righe() As DataRow = ds_risultati.Select(filtro)
        Dim r As DataRow
        If righe.Length > 0 Then
            r = righe(0)
        Else
            r = ds_risultati.NewRow()
            r("gara") = gara
            r("pettorale") = pettorale
            r("serie") = serie
        End If
        r("totale") = totale
        r("piattelli") = piattelli
        r("macchine") = macchine
        r("delay") = delay
        r("rt1") = rt1
        r("rt2") = rt2
        r("codice_disciplina") = codice_disc
        r("flag") = flag
        r("squadra_F") = squadra_F
        If colonna_cod <> "" Then r(colonna_cod) = cod_class
        If righe.Length = 0 Then ds_risultati.Rows.Add(r)
        ' The in-memory table keeps no pending changes. The database is written separately below.
        ds_risultati.AcceptChanges()

        Dim dove As String = " WHERE gara=@gara AND pettorale=@pettorale AND serie=@serie"
        ' The WHERE clause is narrowed by squadra_F exactly when the memory filter is, so both
        ' find the same result.
        If filtro.Contains("squadra_F") Then dove = dove & " AND squadra_F=@squadra_F"
        Dim presente As Integer
        Using cmd As New SqlCeCommand("SELECT COUNT(*) FROM tab_risultati" & dove, connessione_db)
            cmd.Parameters.AddWithValue("@gara", gara)
            cmd.Parameters.AddWithValue("@pettorale", pettorale)
            cmd.Parameters.AddWithValue("@serie", serie)
            cmd.Parameters.AddWithValue("@squadra_F", squadra_F)
            presente = CInt(cmd.ExecuteScalar())
        End Using
        Dim sql As String
        ' An existing row is updated. Otherwise all columns are inserted.
        If presente > 0 Then
            sql = "UPDATE tab_risultati SET totale=@totale, piattelli=@piattelli, macchine=@macchine, delay=@delay, rt1=@rt1, rt2=@rt2, codice_disciplina=@codice, flag=@flag, squadra_F=@squadra_F" &
                  IIf(colonna_cod <> "", ", " & colonna_cod & "=@cod_class", "") & dove
        Else
            sql = "INSERT INTO tab_risultati (gara, pettorale, serie, totale, piattelli, macchine, delay, rt1, rt2, codice_disciplina, flag, squadra_F" & IIf(colonna_cod <> "", ", " & colonna_cod, "") &
                  ") VALUES (@gara, @pettorale, @serie, @totale, @piattelli, @macchine, @delay, @rt1, @rt2, @codice, @flag, @squadra_F" & IIf(colonna_cod <> "", ", @cod_class", "") & ")"
        End If
        Using cmd As New SqlCeCommand(sql, connessione_db)
            cmd.Parameters.AddWithValue("@gara", gara)
            cmd.Parameters.AddWithValue("@pettorale", pettorale)
            cmd.Parameters.AddWithValue("@serie", serie)
            cmd.Parameters.AddWithValue("@totale", totale)
            cmd.Parameters.AddWithValue("@piattelli", piattelli)
            cmd.Parameters.AddWithValue("@macchine", macchine)
            cmd.Parameters.AddWithValue("@delay", delay)
            cmd.Parameters.AddWithValue("@rt1", rt1)
            cmd.Parameters.AddWithValue("@rt2", rt2)
            cmd.Parameters.AddWithValue("@codice", codice_disc)
            cmd.Parameters.AddWithValue("@flag", flag)
            cmd.Parameters.AddWithValue("@squadra_F", squadra_F)
            ' A Nothing ranking code is stored as an empty string.
            cmd.Parameters.AddWithValue("@cod_class", If(cod_class, ""))
            cmd.ExecuteNonQuery()
        End Using
    End Sub

    ''' <summary>
    ''' Puts a shooter on stand posizione of a squad (tab_squadre and ds_squadre), keeping the criterion,
    ''' nation and team of the shooter's series-1 squad. A shoot-off squad (SQ/SF/SS) keeps the ranking
    ''' code it was built for.
    ''' </summary>
    Public Sub inserisco_tir_squadra(ByVal posizione As Integer, ByVal pettorale As Integer, ByVal gara As Integer, ByVal squadra As Integer, ByVal serie As String, ByVal orario As Integer, ByVal tipo_finale As Integer, ByVal cod_class As String, ByVal squadra_F As Integer)
        Dim criterio As String = ""
        Dim naz As String = ""
        Dim team As String = ""
        ' Criterion, nation and team are copied from the shooter's series-1 squad. Without one,
        ' nation and team come from the shooter table and the criterion stays empty.
        Dim prima() As DataRow = ds_squadre.Select("gara=" & gara & " AND pettorale=" & pettorale & " AND serie='1'")
        If prima.Length > 0 Then
            criterio = prima(0)("criterio").ToString
            naz = prima(0)("naz").ToString
            team = prima(0)("team").ToString
        Else
            Dim tir() As DataRow = ds_tiratori.Select("gara=" & gara & " AND pettorale=" & pettorale)
            If tir.Length > 0 Then
                naz = tir(0)("naz").ToString
                team = tir(0)("team").ToString
            End If
        End If
        ' The ranking code goes only into the column that matches the series. The other two get
        ' empty strings.
        insert_squadra(gara, serie, squadra, posizione, pettorale, criterio, naz, team, orario, 0, 0, 0, tipo_finale,
                       IIf(serie = "SQ", cod_class, ""), IIf(serie = "SF", cod_class, ""), squadra_F, 0, IIf(serie = "SS", cod_class, ""))
    End Sub

    ''' <summary>
    ''' Field panel X/V switch (Label171) for one squad on a field: direzione 0 turns the squad's field
    ''' results into competition results that count (V), 1 keeps them out of the rankings (X). The field
    ''' rows take direzione as their flag, the competition rows the opposite, as the day's extraction
    ''' reads them back. Each series total is counted from its targets, as for every field result, so the
    ''' panel totals passed in are not stored; aggiorno 1 refreshes that field's panel.
    ''' </summary>
    Public Sub commuto_X_V(ByVal direzione As Integer, ByVal campo As Integer, ByVal batteria As Integer, ByVal squadra As Integer, ByVal serie As String,
                           ByVal pett1 As Integer, ByVal pett2 As Integer, ByVal pett3 As Integer, ByVal pett4 As Integer, ByVal pett5 As Integer, ByVal pett6 As Integer,
                           ByVal tot1 As String, ByVal tot2 As String, ByVal tot3 As String, ByVal tot4 As String, ByVal tot5 As String, ByVal tot6 As String, ByVal aggiorno As Integer)
        Dim pett() As Integer = {0, pett1, pett2, pett3, pett4, pett5, pett6}
        ' The competition flag is the opposite of direzione: 0 gives 1, so the results count; 1
        ' gives 0.
        Dim flag_gara As Integer = IIf(direzione = 0, 1, 0)

        ' A single statement sets the flag of every position on that field and relay.
        Using cmd As New SqlCeCommand("UPDATE tab_ep_risultati SET flag=@flag WHERE n_campo=@campo AND batteria=@batteria", connessione_db)
            cmd.Parameters.AddWithValue("@flag", direzione)
            cmd.Parameters.AddWithValue("@campo", campo)
            cmd.Parameters.AddWithValue("@batteria", batteria)
            cmd.ExecuteNonQuery()
        End Using

        For posizione As Integer = 1 To 6
            If pett(posizione) = 0 Then Continue For
            Dim dt As New DataTable
            Using cmd As New SqlCeCommand("SELECT * FROM tab_ep_risultati WHERE n_campo=@campo AND batteria=@batteria AND posizione=@posizione", connessione_db)
                cmd.Parameters.AddWithValue("@campo", campo)
                cmd.Parameters.AddWithValue("@batteria", batteria)
                cmd.Parameters.AddWithValue("@posizione", posizione)
                dt.Load(cmd.ExecuteReader())
            End Using
            ' Positions with no field row, or a row with no competition (null or 0), are skipped.
            If dt.Rows.Count = 0 OrElse IsDBNull(dt.Rows(0)("gara")) OrElse dt.Rows(0)("gara") = 0 Then Continue For
            Dim r As DataRow = dt.Rows(0)
            ' A null field discipline is passed as 0 and a null final code as 9999, the value that
            ' means no final code.
            inserisci_risultati(r("gara"), pett(posizione), serie, r("piattelli").ToString, r("macchine").ToString, r("delay").ToString, r("rt1").ToString, r("rt2").ToString,
                                IIf(IsDBNull(r("disciplina")), 0, r("disciplina")), 0, 0, "normale", 0, flag_gara, "", IIf(IsDBNull(r("squadra_F")), 9999, r("squadra_F")))
        Next

        If aggiorno = 1 Then aggiorno_maschere(campo, 0)
        ' The squad shown here is read again when it is the one switched.
        If Visible And squadra = squadra_setting And serie = serie_setting Then ricerca_squadra()
    End Sub

    Private Sub Button4_Click(sender As Object, e As EventArgs) Handles Button4.Click
        Dim file_help As String = Path.Combine(AppDomain.CurrentDomain.BaseDirectory & IIf(vg_lingua = 1, "\Help\MultiPullHelp-ITA.chm", "\Help\MultiPullHelp-ENG.chm"))
        If File.Exists(file_help) Then
            ' Both languages open topic 316. Nothing happens when the help file is missing.
            Help.ShowHelp(Me, file_help, HelpNavigator.TopicId, CStr(316))
        End If
    End Sub

    Private Sub F_G_Risultati_Fitasc_FormClosing(sender As Object, e As FormClosingEventArgs) Handles MyBase.FormClosing
        ' Flag 0 stops C_Target1 and C_Mask from saving into this form once it closes.
        flag_aggiorna_risultati_squadra_singolo = 0
        epmenu.Timer1.Enabled = True
        Me.Dispose()
    End Sub
End Class
