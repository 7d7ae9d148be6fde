' Builds the rankings window for a competition. Load localizes captions, tooltips and the help
' file, fills ComboBox1 from dt_gare_ddg and resets the form for vg_gara_sel. Double-clicking a
' row in DataGridView2 copies that ranking type's code, name, monitor time, web flag and category
' into shared variables, then calls aggiorna_classifica. That method rebuilds dt_classifica with
' GestioneClassifiche.estrai_classifica and displays it. Choosing another competition checks it
' against the database before vg_gara_sel changes and the form is reset.
Imports System.IO
Imports Resources.Master.Resources

Partial Public Class F_G_Classifiche_Fitasc
    Inherits System.Windows.Forms.Form

    Private Sub F_G_Classifiche_Fitasc_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' Stops epmenu's timer while this window is open.
        epmenu.Timer1.Enabled = False
        Me.Text = stringhe.Generic_Classifiche
        Me.Icon = My.Resources.cerchi_new

        '--------------------------label dei dettagli
        Button10.Image = Generiche_Tutte.Immagine_Pulsante_Help(Button10.Width, Button10.Height)

        Label1.Text = stringhe.Generic_Gara

        GroupBox3.Text = stringhe.Generic_Classifiche
        GroupBox1.Text = stringhe.F_G_Class_load1 & "                                                            "
        GroupBox4.Text = stringhe.Generic_Finale

        Label4.Text = stringhe.Generic_Campo & ":"
        Label5.Text = stringhe.Generic_Batteria & ":"
        Label6.Text = stringhe.Generic_Orario & ":"
        Label2.Text = stringhe.Generic_Serie
        Button2.Text = stringhe.Generic_Conferma
        Button1.Text = stringhe.Generic_Stampa
        Button5.Text = stringhe.F_G_Class_load2
        Button6.Text = stringhe.F_G_Class_load3
        Button7.Text = stringhe.epmenu_Approvata

        ' Tooltips are attached only when vg_tools is 1.
        If vg_tools = 1 Then
            ToolTip1.SetToolTip(Label4, stringhe.F_G_Class_load4)
            ToolTip1.SetToolTip(Label5, stringhe.F_G_Class_load5)
            ToolTip1.SetToolTip(Label6, stringhe.F_G_Class_load6)
            ToolTip1.SetToolTip(Button2, stringhe.F_G_Class_load7)
            ToolTip1.SetToolTip(Button1, stringhe.F_G_Class_load8)
            ToolTip1.SetToolTip(CheckBox1, stringhe.F_G_Class_load9)
            ToolTip1.SetToolTip(ComboBox1, stringhe.F_G_Class_load11)
            ToolTip1.SetToolTip(GroupBox3, stringhe.F_G_Class_load12)
            ToolTip1.SetToolTip(Button5, stringhe.F_G_Class_load13)
            ToolTip1.SetToolTip(Button6, stringhe.F_G_Class_load14)
            ToolTip1.SetToolTip(Button7, stringhe.F_G_Class_load15)
        End If

        ' Language 1 uses the Italian help file and any other value uses the English one. In both
        ' cases the help provider is set up only if that file exists.
        Select Case vg_lingua
            Case 1
                If File.Exists(Path.Combine(AppDomain.CurrentDomain.BaseDirectory & "\Help\MultiPullHelp-ITA.chm")) Then
                    HelpProvider1.HelpNamespace = Path.Combine(AppDomain.CurrentDomain.BaseDirectory & "\Help\MultiPullHelp-ITA.chm")
                    HelpProvider1.SetHelpNavigator(Me, HelpNavigator.TopicId)
                    Dim tid As TopicIds_ita.HelpTopicIds_ita = TopicIds_ita.HelpTopicIds_ita.IDH_TOPIC_CLASSIFICHE_2
                    HelpProvider1.SetHelpKeyword(Me, tid)
                End If
            Case Else
                If File.Exists(Path.Combine(AppDomain.CurrentDomain.BaseDirectory & "\Help\MultiPullHelp-ENG.chm")) Then
                    HelpProvider1.HelpNamespace = Path.Combine(AppDomain.CurrentDomain.BaseDirectory & "\Help\MultiPullHelp-ENG.chm")
                    HelpProvider1.SetHelpNavigator(Me, HelpNavigator.TopicId)
                    Dim tid As TopicIds_eng.HelpTopicIds_eng = TopicIds_eng.HelpTopicIds_eng.IDH_TOPIC_CLASSIFICATION
                    HelpProvider1.SetHelpKeyword(Me, tid)
                End If
        End Select

        '----------------- aggiorno le gare
        ComboBox1.Items.Clear()
        If dt_gare_ddg.Rows.Count > 0 Then
            For i = 0 To dt_gare_ddg.Rows.Count - 1
                ComboBox1.Items.Add(dt_gare_ddg.Rows(i)("gara") & " - " & dt_gare_ddg.Rows(i)("desgara"))
                ' Items are added in row order, so i is also the item's index. If no row matches
                ' vg_gara_sel, nothing is selected.
                If dt_gare_ddg.Rows(i)("gara") = vg_gara_sel Then
                    ComboBox1.SelectedIndex = i
                End If
            Next
        Else
            ' With no competitions, a placeholder item is selected and the user is warned.
            ComboBox1.Items.Add(stringhe.DC_Squadre_msg4 & " " & stringhe.Generic_Gara)
            ComboBox1.SelectedIndex = 0
            Dim ar As New U_MsgBox_ok(stringhe.epmenu_msgattenzione, 3, stringhe.F_G_Class_msg1, "")
            ar.ShowDialog()
            ' The close is queued with BeginInvoke, so it runs after Load has returned.
            Me.BeginInvoke(New MethodInvoker(AddressOf Close))
        End If

        ' Empties the shared ranking table and shows it with code 0 before the form is reset for
        ' the selected competition.
        dt_classifica.Clear()
        serv_sparo_dt_classifica_su_DGV1(0, dt_classifica)
        Call aggiorno_form_con_gara_sel()

    End Sub

    Private Sub aggiorno_form_con_gara_sel()

        ' The ranking-type grid is rebuilt first. numero_di_serie is then set by truncating
        ' division, for example 110 targets / 25 per individual gives 4.
        Call aggiorno_tipi_classifiche()
        'la piattaforma serie è data dai piatti della piattaforma tiratore diviso il numero di piatti del singolo individuale
        numero_di_serie = Int(vg_n_piatt_serie / vg_n_piatt_ind)

        ' Series 1000 together with label "F" is the default state, and the same pair is set again
        ' before each ranking refresh.
        serie_ep = 1000
        Label3.Text = "F"
        CheckBox1.Text = stringhe.Generic_Finale & ": "
        CheckBox1.Visible = False
        Button1.Enabled = False
        Button7.Enabled = False
        Call vedo_finale_no()
        TextBox2.Text = "-"
        CheckBox2.Checked = False
        giorno_gara = 1
        Dim dt_quanti As New DataTable
        ' giorno_gara stays 1 unless tab_gare_giorni has a row for this competition whose data_num
        ' equals vg_ddg.
        dt_quanti = U_OpenDB.GetTable("SELECT * FROM tab_gare_giorni WHERE gara = " & vg_gara_sel)
        If dt_quanti.Rows.Count > 0 Then
            Dim drc() As DataRow
            drc = dt_quanti.Select("data_num='" & vg_ddg & "'")
            If drc.Length > 0 Then
                giorno_gara = drc(0)("giorno")
            End If
        End If
        Button9.Enabled = False

        'qui devo cancellare ed aggiungere i record relativi alla gara premi riservati eventuale

        Call F_G_Gare_Class_PremiRiservati.cancella_pr()
        If vg_calc_auto_premi > 0 Then
            Call F_G_Gare_Class_PremiRiservati.assegna_premi_riservati(0)
        End If
        
    End Sub
    
    Private Sub aggiorno_tipi_classifiche()
        dim nCel as integer = 5
        ' The three semicolon lists are positional and give name, header and width for each
        ' column. criterio has an empty header and width 0.
        dim Nome_col as String = "cod_class;gruppo;tipo_classifica;monitor;web;criterio"
        dim Hd_col as String = stringhe.intest_cod & ";" & stringhe.Generic_Classifica & ";" & stringhe.Generic_Tipo & ";" & stringhe.Generic_Monitor & ";Web;"
        dim Wd_col as String = "35;100;45;43;57;0"
        dim vis as Integer = 1
        
        DataGridView2.Columns.Clear()
        U_UtilitaGrid.crea_colonne(DataGridView2 , nCel , Nome_col , Hd_col , Wd_col , vis )

        ' The criterio column is hidden, but the double-click handler still reads it as cat.
        DataGridView2.Columns(5).Visible = False

        Dim lstClassificheConf As New List(Of header_classifica_conf)
        lstClassificheConf = GestioneClassifiche.getClassificheConfGaraContextList(False)
        ' Ranking types are bound sorted by Cod_class.
        DataGridView2.DataSource = lstClassificheConf.OrderBy(Function(x) x.Cod_class).ToArray()

    End Sub

    Private Sub DataGridView2_DoubleClick(sender As Object, e As EventArgs) Handles DataGridView2.DoubleClick

        If vg_gara_sel > 0 AndAlso DataGridView2.CurrentRow IsNot Nothing Then
            ' Cells are read by index 0 to 5, so these indexes must keep following the Nome_col
            ' order.
            vg_code_class_estratta = DataGridView2.Item(0, DataGridView2.CurrentRow.Index).Value
            vg_nome_class_estratta = DataGridView2.Item(1, DataGridView2.CurrentRow.Index).Value.ToString
            Dim vg_temp_tempo As String = DataGridView2.Item(3, DataGridView2.CurrentRow.Index).Value.ToString
            Dim vc_FLAG_WEB As String = DataGridView2.Item(4, DataGridView2.CurrentRow.Index).Value.ToString
            cat = DataGridView2.Item(5, DataGridView2.CurrentRow.Index).Value.ToString

            ' A monitor time of "-" is shown as an empty box.
            If vg_temp_tempo = "-" Then
                TextBox2.Text = ""
            Else
                TextBox2.Text = vg_temp_tempo
            End If

            ' flag_aggiorno_elenco_class is 1 while CheckBox2 is set from the web flag ("V" means
            ' checked) and returns to 0 afterward.
            If vc_FLAG_WEB = "V" Then
                flag_aggiorno_elenco_class = 1
                CheckBox2.Checked = True
            Else
                flag_aggiorno_elenco_class = 1
                CheckBox2.Checked = False
            End If

            flag_aggiorno_elenco_class = 0
            ' Codes below 200 need a row in tab_gare_classifiche_tipo. A null or zero "finale"
            ' disables CheckBox1, and when the row is missing nothing is refreshed. Codes of 200
            ' or more always enable CheckBox1 and refresh.
            If vg_code_class_estratta < 200 Then
                Dim generaleTable As DataTable
                generaleTable = U_OpenDB.GetTable("SELECT * FROM tab_gare_classifiche_tipo WHERE cod_class=" & vg_code_class_estratta)
                If generaleTable.Rows.Count > 0 Then
                    Dim temp_numPagRif As Object = IIf(IsDBNull(generaleTable.Rows(0).Item("finale")), 0, generaleTable.Rows(0).Item("finale"))
                    If temp_numPagRif = 0 Then
                        CheckBox1.Enabled = False
                    Else
                        CheckBox1.Enabled = True
                    End If
                    Label3.Text = "F"
                    serie_ep = 1000
                    ' 1000 is passed as serie_finale and matches the serie_ep value set on the
                    ' line above.
                    Call aggiorna_classifica(1000)
                End If
            Else
                CheckBox1.Enabled = True
                Label3.Text = "F"
                serie_ep = 1000
                Call aggiorna_classifica(1000) 'solo serie1 in questo momento
            End If
        End If

    End Sub

    Private Sub ComboBox1_SelectionChangeCommitted(sender As Object, e As EventArgs) Handles ComboBox1.SelectionChangeCommitted
        Dim check_risult_gara_creata As Integer = 0
        Dim strValue() As String
        Dim dt_check_gara_creata As DataTable
        Dim dt_check_gara_sul_cell As DataTable
        Dim dt_check_team_sul_cell As DataTable

        ' "12 - Trofeo" splits to "12 ", which CInt turns into 12. Only the text before the first
        ' "-" is used, so a dash inside the description does no harm.
        strValue = Split(ComboBox1.SelectedItem, "-")
        If strValue(0) <> vg_gara_sel Then ' se ho cambiato gara

            ' A competition is accepted if tab_gare_classifica has rows for it. Otherwise, its
            ' tab_gare cod_team must exist in tab_gare_team.
            dt_check_gara_creata = U_OpenDB.GetTable("SELECT cod_class FROM tab_gare_classifica WHERE gara= " & CInt(strValue(0)))
            If dt_check_gara_creata.Rows.Count > 0 Then
                'la gara Selezionata è su DB
                check_risult_gara_creata = 1
            Else
                'la gara Selezionata non è su DB
                'controllo che esista sul cell
                dt_check_gara_sul_cell = U_OpenDB.GetTable("SELECT cod_team FROM tab_gare WHERE ID= " & CInt(strValue(0)))
                If dt_check_gara_sul_cell.Rows.Count > 0 Then
                    dt_check_team_sul_cell = U_OpenDB.GetTable("SELECT * FROM tab_gare_team WHERE cod_team= " & dt_check_gara_sul_cell.Rows(0)("cod_team"))
                    If dt_check_team_sul_cell.Rows.Count > 0 Then
                        check_risult_gara_creata = 1
                    End If
                End If
            End If


            ' An unaccepted competition shows a message and closes the form, and vg_gara_sel is
            ' left unchanged.
            If check_risult_gara_creata = 0 Then
                MsgBox(stringhe.F_G_Class_msg2, MsgBoxStyle.Information, "Multi-Pull")
                Me.BeginInvoke(New MethodInvoker(AddressOf Close))
                Exit Sub
            End If

            ' vg_gara_sel is updated before setto_gara and the form reset, so both of them read
            ' the new competition.
            vg_gara_sel = strValue(0)
            Call ConfigHelper.setto_gara()
            Call aggiorno_form_con_gara_sel()
            dt_classifica.Clear()
            Call serv_sparo_dt_classifica_su_DGV1(0, dt_classifica)

        End If

    End Sub

    Private Sub aggiorna_classifica(ByVal serie_finale As Integer)
        'su F_strutture è già controllata la QUALITA del cliente, in considerazione che questo form funziona
        'solo ed esculisvamente se FITASC, qui non eseguo alcun controllo


        Me.Cursor = Cursors.WaitCursor

        ' The name is padded with spaces to 80 characters, for example a 20-character name gets 60
        ' spaces.
        GroupBox1.Text = vg_nome_class_estratta & Space(80 - Len(vg_nome_class_estratta))

        Button9.Enabled = False
        ' The old table is emptied and then replaced by the one that estrai_classifica returns,
        ' filtered by code, competition, series and the category taken from the grid.
        dt_classifica.Clear()

        dt_classifica = GestioneClassifiche.estrai_classifica(vg_code_class_estratta, vg_gara_sel, serie_finale, cat, vg_nome_class_estratta)
        Call serv_sparo_dt_classifica_su_DGV1(vg_code_class_estratta, dt_classifica)
        ' The same ranking is pushed to the live display only when vg_live_on_off is positive.
        If vg_live_on_off > 0 Then epmenu.live_classifica(dt_classifica, vg_code_class_estratta, vg_nome_class_estratta)

        Me.Cursor = Cursors.Arrow

    End Sub

End Class
