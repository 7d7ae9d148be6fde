''' <summary>
''' Lets the user pick the working competition date from a grid of existing competition days, save
''' it, and optionally clear stored team or result tables. On load the grid is filled from a join of
''' tab_gare and tab_gare_giorni, and each eight-character data_num is turned into a slash-separated
''' data_vista column. A double-click stores that text in valore_new_ddg. The save button turns it
''' back into the compact form, writes it to vg_ddg, then runs setto_giorno, estrai_tutto and
''' aggiorna_tab_cfg. epmenu.Timer1 is disabled while the form is open and re-enabled when it
''' closes.
''' </summary>
Public Class F_G_ProgramDate
    Dim dt_gare_esistenti As DataTable
    Dim valore_new_ddg As String
    Private Sub F_G_ProgramDate_Load(sender As Object, e As EventArgs) Handles MyBase.Load


        ProgressBar1.Visible = False
        ' The menu timer stays off for the life of this form; FormClosing switches it back on.
        epmenu.Timer1.Enabled = False

        Me.Text = Resources.Master.Resources.stringhe.Generic_Datadelgiorno

        Me.Icon = My.Resources.cerchi_new

        Button4.Image = Immagine_Pulsante_Help(Button4.Width, Button4.Height)
        Label5.Text = Resources.Master.Resources.stringhe.Generic_Gare
        Label6.Text = Resources.Master.Resources.stringhe.Generic_DataGara


        Label2.Text = Resources.Master.Resources.stringhe.Generic_Datadelgiorno
        Label3.Text = Resources.Master.Resources.stringhe.Generic_NuovaData
        Button2.Text = Resources.Master.Resources.stringhe.Generic_Salva

        GroupBox1.Text = Resources.Master.Resources.stringhe.F_G_ProgDate_load1
        CheckBox1.Text = Resources.Master.Resources.stringhe.Generic_Squadre + ":"
        CheckBox2.Text = Resources.Master.Resources.stringhe.Generic_Risultati + ":"
        Button1.Text = Resources.Master.Resources.stringhe.Generic_Reset

        ' Tooltips are attached only when vg_tools is 1.
        If vg_tools = 1 Then
            ToolTip1.SetToolTip(Label1, Resources.Master.Resources.stringhe.F_G_ProgDate_load2)
            ToolTip1.SetToolTip(Label4, Resources.Master.Resources.stringhe.F_G_ProgDate_load3)
            ToolTip1.SetToolTip(Button2, Resources.Master.Resources.stringhe.F_G_ProgDate_load4)
            ToolTip1.SetToolTip(Button1, Resources.Master.Resources.stringhe.F_G_ProgDate_load5)
        End If

        ' A vg_lingua of 1 selects the Italian help file and any other value selects the English
        ' one; if the file is missing, no help is bound to the form.
        Select Case vg_lingua
            Case 1
                If System.IO.File.Exists(System.IO.Path.Combine(System.AppDomain.CurrentDomain.BaseDirectory & "\Help\MultiPullHelp-ITA.chm")) Then
                    HelpProvider1.HelpNamespace = (System.IO.Path.Combine(System.AppDomain.CurrentDomain.BaseDirectory & "\Help\MultiPullHelp-ITA.chm"))
                    HelpProvider1.SetHelpNavigator(Me, HelpNavigator.TopicId)
                    Dim hid As TopicIds_ita.HelpTopicIds_ita = TopicIds_ita.HelpTopicIds_ita.IDH_TOPIC_DATA_DELLA_GARA
                    HelpProvider1.SetHelpKeyword(Me, hid)
                End If
            Case Else
                If System.IO.File.Exists(System.IO.Path.Combine(System.AppDomain.CurrentDomain.BaseDirectory & "\Help\MultiPullHelp-ENG.chm")) Then
                    HelpProvider1.HelpNamespace = (System.IO.Path.Combine(System.AppDomain.CurrentDomain.BaseDirectory & "\Help\MultiPullHelp-ENG.chm"))
                    HelpProvider1.SetHelpNavigator(Me, HelpNavigator.TopicId)
                    Dim hid As TopicIds_eng.HelpTopicIds_eng = TopicIds_eng.HelpTopicIds_eng.IDH_TOPIC_DATE_OF_COMPETITION
                    HelpProvider1.SetHelpKeyword(Me, hid)
                End If
        End Select


        ' The semicolon-separated names must match the DataTable column names so the bound data
        ' fills these columns, with the headers and widths taken position by position.
        Dim n_colonne As Integer = 3
        Dim nome_colonne As String = "ID;desgara;giorno;data_vista"
        Dim intestazione_colonne As String = Resources.Master.Resources.stringhe.intest_cod + ";" & Resources.Master.Resources.stringhe.Generic_Gara & ";" & Resources.Master.Resources.stringhe.Generic_Giorno + ";" + Resources.Master.Resources.stringhe.Generic_Data
        Dim lunghezza_colonne As String = "45;250;45;125"
        Dim format_Colonne As Integer = 1 '1 int
        crea_colonne(DataGridView1, n_colonne, nome_colonne, intestazione_colonne, lunghezza_colonne, format_Colonne)


        ' Returns one row per competition day, so a competition spanning several days appears
        ' several times.
        dt_gare_esistenti = GetTable("SELECT tab_gare.ID, tab_gare.desgara, tab_gare_giorni.giorno, tab_gare_giorni.data_num FROM tab_gare INNER JOIN tab_gare_giorni ON tab_gare.ID = tab_gare_giorni.gara ORDER by tab_gare_giorni.data_num ASC")
        'visualizzo anche la data vista
        Dim data_vista As String = ""
        ' The column is added only when the query result lacks it.
        If dt_gare_esistenti.Columns.Contains("data_vista") = False Then
            dt_gare_esistenti.Columns.Add("data_vista")
        End If
        If dt_gare_esistenti.Rows.Count > 0 Then
            For ciclo As Integer = 0 To dt_gare_esistenti.Rows.Count - 1
                ' data_num is read as characters 1-2, 3-4 and 5-8 joined by slashes, so "ddmmyyyy"
                ' becomes "dd/mm/yyyy".
                data_vista = Mid(dt_gare_esistenti.Rows(ciclo)!data_num, 1, 2) & "/" & Mid(dt_gare_esistenti.Rows(ciclo)!data_num, 3, 2) & "/" & Mid(dt_gare_esistenti.Rows(ciclo)!data_num, 5, 4)
                dt_gare_esistenti.Rows(ciclo)!data_vista = data_vista
                ' On days after the first, the competition name is blanked so it shows only once
                ' per competition. Column 1 is made writable first so that the assignment is
                ' allowed.
                If dt_gare_esistenti.Rows(ciclo)!giorno > 1 Then
                    dt_gare_esistenti.Columns.Item(1).ReadOnly = False
                    dt_gare_esistenti.Rows(ciclo)!desgara = ""
                End If
            Next
        End If
        ' The raw numeric date is dropped once converted, leaving only the displayed columns.
        dt_gare_esistenti.Columns.Remove("data_num")

        Dim dv As DataView = dt_gare_esistenti.DefaultView
        ' Days are grouped under their competition, newest ID first, with days in ascending order.
        dv.Sort = "ID DESC, giorno ASC"
        DataGridView1.DataSource = dv

        ' The current vg_ddg is shown in the same dd/mm/yyyy layout as the grid.
        Label1.Text = Mid(vg_ddg, 1, 2) & "/" & Mid(vg_ddg, 3, 2) & "/" & Mid(vg_ddg, 5, 4)

        CheckBox1.Checked = False
        CheckBox2.Checked = False

    End Sub

    Private Sub DataGridView1_DoubleClick(sender As Object, e As EventArgs) Handles DataGridView1.DoubleClick

        If DataGridView1.CurrentRow Is Nothing Then
            Exit Sub
        End If

        ' Column 3 is data_vista, so valore_new_ddg holds the slash form.
        valore_new_ddg = DataGridView1(3, DataGridView1.CurrentRow.Index).Value
        Label4.Text = valore_new_ddg

        metto_giallo(0)
        CheckBox1.Checked = False
        CheckBox2.Checked = False

    End Sub

    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click

        ' Without a prior double-click there is no chosen date and saving does nothing.
        If valore_new_ddg = "" Then
            Exit Sub
        End If

        ' Reverses the load formatting: "dd/mm/yyyy" split on "/" and rejoined gives "ddmmyyyy",
        ' the layout vg_ddg is read in.
        Dim txt As String() = valore_new_ddg.Split("/")
        Dim data As String = txt(0) + txt(1) + txt(2)
        vg_ddg = data

        Cursor = Cursors.WaitCursor
        ' flag_barra_estrai is set to 1 before setto_giorno and estrai_tutto run, after vg_ddg
        ' already holds the new date.
        flag_barra_estrai = 1
        setto_giorno()
        estrai_tutto()

        'salvo il valore
        aggiorna_tab_cfg(HT_cfg_gara)

        CheckBox1.Checked = False
        CheckBox2.Checked = False

        Cursor = Cursors.Arrow

    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click

        'risultati
        'squadre
        'buffer

        If CheckBox1.Checked = False And CheckBox2.Checked = False Then
            ' At least one box must be ticked; otherwise the user is told and nothing is deleted.
            MsgBox(Resources.Master.Resources.stringhe.F_G_ProgDate_msg1, MsgBoxStyle.Information, "Multi-Pull")
            Exit Sub
        End If

        ' One parameter object is reused, with query_operate replaced before each call.
        Dim paramOperateDB As New U_OpenDB.parametri_operate_db
        If CheckBox1.Checked = True Then
            paramOperateDB.query_operate = "DELETE FROM tab_ep_nomi"
            U_OpenDB.operate_db_multi(paramOperateDB)
        End If
        ' The results option also empties tab_tiri_doppi and tab_ep_buffer.
        If CheckBox2.Checked = True Then
            paramOperateDB.query_operate = "DELETE FROM tab_ep_risultati"
            U_OpenDB.operate_db_multi(paramOperateDB)

            U_OpenDB.operate_db_multi(paramOperateDB)
            paramOperateDB.query_operate = "DELETE FROM tab_tiri_doppi"
            U_OpenDB.operate_db_multi(paramOperateDB)
            paramOperateDB.query_operate = "DELETE FROM tab_ep_buffer"
            U_OpenDB.operate_db_multi(paramOperateDB)
        End If

        ' The grids are refreshed once, after all selected deletions.
        U_OpenDB.aggiorno_griglie(0)

    End Sub

    ''' <summary>
    ''' Finds the first grid row whose column 3 equals valore_new_ddg; if none matches, n_riga stays
    ''' 0 and row 0 is used. An index of 0 passes the found row to colore_su_riga in yellow, and 1
    ''' passes an empty row value.
    ''' </summary>
    Private Sub metto_giallo(index As Integer)

        Dim n_riga As Integer = 0
        For Each rig As DataGridViewRow In DataGridView1.Rows
            If rig.Cells(3).Value = valore_new_ddg Then
                n_riga = rig.Index
                Exit For
            End If
        Next

        Dim riga_selezionata As New riga_selezionata
        If index = 0 Then
            riga_selezionata.n_riga = n_riga
        End If
        If index = 1 Then
            riga_selezionata.n_riga = ""
        End If
        riga_selezionata.n_colonne = 3
        riga_selezionata.colore = "giallo"
        colore_su_riga(DataGridView1, riga_selezionata, 0)

    End Sub

    ''' <summary>
    ''' Uses the same language and file test as Load, but opens the topic immediately.
    ''' </summary>
    Private Sub Button4_Click(sender As Object, e As EventArgs) Handles Button4.Click
        If vg_lingua = 1 Then
            If System.IO.File.Exists(System.IO.Path.Combine(System.AppDomain.CurrentDomain.BaseDirectory & "\Help\MultiPullHelp-ITA.chm")) Then
                Dim sss As String = CStr(TopicIds_ita.HelpTopicIds_ita.IDH_TOPIC_DATA_DELLA_GARA)
                Help.ShowHelp(Me, System.IO.Path.Combine(System.AppDomain.CurrentDomain.BaseDirectory & "\Help\MultiPullHelp-ITA.chm"), HelpNavigator.TopicId, sss)
            End If
        Else
            If System.IO.File.Exists(System.IO.Path.Combine(System.AppDomain.CurrentDomain.BaseDirectory & "\Help\MultiPullHelp-ENG.chm")) Then
                Dim sss As String = CStr(TopicIds_eng.HelpTopicIds_eng.IDH_TOPIC_DATE_OF_COMPETITION)
                Help.ShowHelp(Me, System.IO.Path.Combine(System.AppDomain.CurrentDomain.BaseDirectory & "\Help\MultiPullHelp-ENG.chm"), HelpNavigator.TopicId, sss)
            End If
        End If
    End Sub

    Private Sub F_G_ProgramDate_FormClosing(sender As Object, e As FormClosingEventArgs) Handles MyBase.FormClosing
        epmenu.Timer1.Enabled = True
        ' The form is disposed on close, so a new instance must be created to show it again.
        Me.Dispose()
    End Sub

End Class
