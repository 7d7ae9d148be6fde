' Records what each team has paid (registration, deposit, field service, reintegration) for one
' category of the selected competition, and prints a receipt for it. Load fills the category grid
' from the 'CAT' criteria. Double-clicking a category stores its code in Label2 and its
' description in categoria_team, then aggiorno_teams lists every team with its saved amounts.
' Double-clicking a team puts its code in Label10 and its amounts in the four mask boxes. Saving
' and the receipt both need a category and then a team picked in that order, because they rely on
' those two labels.
Imports System.IO

Public Class F_G_Tiratori_Fitasc_Team
    ''' <summary>
    ''' Category rows (criterio, descrizione) bound to DataGridView4, loaded once in the Load
    ''' handler.
    ''' </summary>
    Private dt_criterio1 As New DataTable
    ''' <summary>
    ''' Description of the picked category, kept beside its code in Label2; only the receipt header
    ''' reads it.
    ''' </summary>
    Private categoria_team As String

    Private Sub F_G_Tiratori_Fitasc_Team_Load(sender As Object, e As EventArgs) Handles MyBase.Load


        Me.Text = Resources.Master.Resources.stringhe.Generic_Team
        Me.Icon = My.Resources.cerchi_new

        Button4.Image = Immagine_Pulsante_Help(Button4.Width, Button4.Height)

        Button1.Text = Resources.Master.Resources.stringhe.Generic_Registrazione
        Button10.Text = Resources.Master.Resources.stringhe.Generic_Ricevuta1
        Label36.Text = Resources.Master.Resources.stringhe.Generic_Pagamenti
        Label14.Text = Resources.Master.Resources.stringhe.Generic_Iscrizione & ":"
        Label15.Text = Resources.Master.Resources.stringhe.Generic_Cauzione & ":"
        Label16.Text = Resources.Master.Resources.stringhe.Generic_ServCampo & ":"
        Label1.Text = Resources.Master.Resources.stringhe.Generic_Reintegro & ":"


        ' Tooltips are attached only when vg_tools is 1.
        If vg_tools = 1 Then
            ToolTip1.SetToolTip(Button1, Resources.Master.Resources.stringhe.F_G_Tiratori_msg12)
            ToolTip1.SetToolTip(Button10, Resources.Master.Resources.stringhe.F_G_Tiratori_msg13)
            ToolTip1.SetToolTip(DataGridView3, Resources.Master.Resources.stringhe.F_G_Tiratori_msg14)
        End If


        ' vg_lingua 1 picks the Italian help file and any other value the English one; if that
        ' file is absent, HelpProvider1 is left unset for this form.
        Select Case vg_lingua
            Case 1
                If File.Exists(Path.Combine(AppDomain.CurrentDomain.BaseDirectory & "\Help\MultiPullHelp-ITA.chm")) Then
                    Me.HelpProvider1.HelpNamespace = Path.Combine(AppDomain.CurrentDomain.BaseDirectory & "\Help\MultiPullHelp-ITA.chm")
                    Me.HelpProvider1.SetHelpNavigator(Me, HelpNavigator.TopicId)
                    Me.HelpProvider1.SetHelpKeyword(Me, TopicIds_ita.HelpTopicIds_ita.IDH_TOPIC_RICEVUTA_ISCRIZIONE_TEAM)
                End If
            Case Else
                If File.Exists(Path.Combine(AppDomain.CurrentDomain.BaseDirectory & "\Help\MultiPullHelp-ENG.chm")) Then
                    Me.HelpProvider1.HelpNamespace = Path.Combine(AppDomain.CurrentDomain.BaseDirectory & "\Help\MultiPullHelp-ENG.chm")
                    Me.HelpProvider1.SetHelpNavigator(Me, HelpNavigator.TopicId)
                    Me.HelpProvider1.SetHelpKeyword(Me, TopicIds_eng.HelpTopicIds_eng.IDH_TOPIC_TEAM_RECEIPT)
                End If
        End Select

        ' The field names, headers and widths are parallel semicolon lists of six entries each.
        ' The field names must match the column names of the table built in aggiorno_teams, and
        ' the column order fixes the cell indexes read in DataGridView3_DoubleClick.
        DataGridView3.Columns.Clear()
        crea_colonne(Me.DataGridView3, 5, "criterio;descrizione;pagato_iscrizione;pagato_cauzione;pagato_servizio_campo;pagato_reintegro", Resources.Master.Resources.stringhe.intest_cod & ";" & Resources.Master.Resources.stringhe.Generic_Team & ";" & Resources.Master.Resources.stringhe.Generic_Iscrizione & ";" & Resources.Master.Resources.stringhe.Generic_Cauzione & ";" & Resources.Master.Resources.stringhe.Generic_ServCampo & ";" & Resources.Master.Resources.stringhe.Generic_Reintegro, "50;116;60;60;60;80", 1)

        dt_criterio1 = GetTable("SELECT criterio, descrizione FROM tab_gare_criteri WHERE tipo_criterio= 'CAT'")
        DataGridView4.Columns.Clear()
        crea_colonne(Me.DataGridView4, 1, "criterio;descrizione", Resources.Master.Resources.stringhe.intest_cat & ";" & Resources.Master.Resources.stringhe.Generic_Descrizione, "50;113", 1)
        DataGridView4.DataSource = dt_criterio1

        ' Empty labels mean no team and no category chosen; every later handler tests for this, so
        ' aggiorno_teams below binds nothing yet.
        Label10.Text = ""
        Label2.Text = ""

        aggiorno_teams()
    End Sub

    ''' <summary>
    ''' Doubles single quotes so text can sit inside a quoted SQL literal, e.g. O'Hara becomes
    ''' O''Hara.
    ''' </summary>
    Private Function sql_testo(ByVal testo As String) As String
        Return Replace(testo, "'", "''")
    End Function

    ''' <summary>
    ''' Acts only when vg_flag_vis is 3 or 13. Loads every 'NOC' team ordered by code, plus the
    ''' payments saved for competition vg_gara_sel and category Label2. It then copies each team's
    ''' four amounts into added columns, matching payment rows to teams by team = criterio.
    ''' </summary>
    Private Sub aggiorno_teams()

        Dim dtr As DataRow()
        If vg_flag_vis = 3 Or vg_flag_vis = 13 Then
            Dim dt As DataTable = GetTable("SELECT * FROM tab_gare_criteri WHERE tipo_criterio= 'NOC' ORDER BY criterio")
            Dim dt2 As DataTable = GetTable("SELECT * FROM tab_iscriz_team WHERE gara= " & vg_gara_sel & " AND cat='" & sql_testo(Label2.Text) & "'")

            ' Columns added by name alone are String columns, so the amounts are shown as text.
            dt.Columns.Add("pagato_iscrizione")
            dt.Columns.Add("pagato_cauzione")
            dt.Columns.Add("pagato_servizio_campo")
            dt.Columns.Add("pagato_reintegro")

            ' If the category has no saved payments yet, every team gets 0 in the four added
            ' columns.
            If dt.Rows.Count > 0 Then
                For i As Integer = 0 To dt.Rows.Count - 1
                    ' If several payment rows share a team code, only the first one returned is
                    ' used.
                    dtr = dt2.Select("team='" & dt.Rows(i).Item("criterio") & "'")
                    If dtr.Length > 0 Then
                        dt.Rows(i).Item("pagato_iscrizione") = dtr(0).Item("pagato_iscrizione")
                        dt.Rows(i).Item("pagato_cauzione") = dtr(0).Item("pagato_cauzione")
                        dt.Rows(i).Item("pagato_servizio_campo") = dtr(0).Item("pagato_servizio_campo")
                        dt.Rows(i).Item("pagato_reintegro") = dtr(0).Item("pagato_reintegro")
                    Else
                        dt.Rows(i).Item("pagato_iscrizione") = 0
                        dt.Rows(i).Item("pagato_cauzione") = 0
                        dt.Rows(i).Item("pagato_servizio_campo") = 0
                        dt.Rows(i).Item("pagato_reintegro") = 0
                    End If
                Next
            End If

            ' With no category chosen the grid keeps its previous source; at load that means
            ' columns with no rows.
            If Label2.Text <> "" Then
                DataGridView3.DataSource = dt
            End If

        End If


    End Sub

    ''' <summary>
    ''' Cells are read by position 0 to 5, mirroring the column order from the Load handler. The
    ''' team code goes to Label10, and the amounts go into the mask boxes for editing before saving.
    ''' </summary>
    Private Sub DataGridView3_DoubleClick(sender As Object, e As EventArgs) Handles DataGridView3.DoubleClick
        If Label2.Text <> "" AndAlso DataGridView3.CurrentRow IsNot Nothing Then
            Dim iscrizione As String = DataGridView3.Item(0, DataGridView3.CurrentRow.Index).Value.ToString
            Label10.Text = iscrizione


            Dim pagato_iscrizione As String = DataGridView3.Item(2, DataGridView3.CurrentRow.Index).Value.ToString
            C_Mask1.MaskedTextBox1.Text = pagato_iscrizione

            Dim pagato_cauzione As String = DataGridView3.Item(3, DataGridView3.CurrentRow.Index).Value.ToString
            C_Mask2.MaskedTextBox1.Text = pagato_cauzione

            Dim pagato_servizio_campo As String = DataGridView3.Item(4, DataGridView3.CurrentRow.Index).Value.ToString
            C_Mask3.MaskedTextBox1.Text = pagato_servizio_campo

            Dim pagato_reintegro As String = DataGridView3.Item(5, DataGridView3.CurrentRow.Index).Value.ToString
            C_Mask4.MaskedTextBox1.Text = pagato_reintegro
        End If

    End Sub

    ''' <summary>
    ''' Label10 is not cleared here, so a team picked under another category stays selected for
    ''' saving and the receipt.
    ''' </summary>
    Private Sub DataGridView4_DoubleClick(sender As Object, e As EventArgs) Handles DataGridView4.DoubleClick
        Dim cat As String = DataGridView4.Item(0, DataGridView4.CurrentRow.Index).Value.ToString
        Label2.Text = cat

        categoria_team = DataGridView4.Item(1, DataGridView4.CurrentRow.Index).Value.ToString

        aggiorno_teams()
    End Sub

    ''' <summary>
    ''' Acts as an upsert keyed by competition, team and category: it updates the existing row, or
    ''' inserts one if none matches. The amounts are stored as the quoted text of the mask boxes.
    ''' Reloading afterwards makes the grid show what was just saved. With no team or no category
    ''' chosen, it only shows an information box.
    ''' </summary>
    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        If Label10.Text <> "" And Label2.Text <> "" Then
            Dim dt_team_iscritte As DataTable = GetTable("SELECT * FROM tab_iscriz_team WHERE gara= " & vg_gara_sel & " AND team='" & sql_testo(Label10.Text) & "' AND cat='" & sql_testo(Label2.Text) & "'")

            If dt_team_iscritte.Rows.Count > 0 Then
                Dim par_soc As New parametri_operate_db
                par_soc.query_operate = "UPDATE tab_iscriz_team SET pagato_iscrizione= '" & sql_testo(C_Mask1.MaskedTextBox1.Text) & "', pagato_cauzione= '" & sql_testo(C_Mask2.MaskedTextBox1.Text) & "', pagato_servizio_campo='" & sql_testo(C_Mask3.MaskedTextBox1.Text) & "', pagato_reintegro='" & sql_testo(C_Mask4.MaskedTextBox1.Text) & "' WHERE gara =" & vg_gara_sel & " AND team = '" & sql_testo(Label10.Text) & "' AND cat='" & sql_testo(Label2.Text) & "'"
                operate_db_multi(par_soc)
            Else
                Dim par_nuovo As New parametri_operate_db
                par_nuovo.query_operate = "INSERT INTO tab_iscriz_team (gara, team, pagato_iscrizione, pagato_cauzione, pagato_servizio_campo, pagato_reintegro, cat) values (" & vg_gara_sel & ", '" & sql_testo(Label10.Text) & "', '" & sql_testo(C_Mask1.MaskedTextBox1.Text) & "', '" & sql_testo(C_Mask2.MaskedTextBox1.Text) & "', '" & sql_testo(C_Mask3.MaskedTextBox1.Text) & "', '" & sql_testo(C_Mask4.MaskedTextBox1.Text) & "', '" & sql_testo(Label2.Text) & "')"
                operate_db_multi(par_nuovo)
            End If
            aggiorno_teams()
        Else
            Dim win_info As New U_MsgBox_ok(Resources.Master.Resources.stringhe.epmenu_msginformazione, 1, Resources.Master.Resources.stringhe.F_G_Tiratori_msg15, "")
            win_info.ShowDialog()
            Exit Sub
        End If
    End Sub

    ''' <summary>
    ''' A team or category of "" or "-" is rejected before the receipt is built.
    ''' </summary>
    Private Sub Button10_Click(sender As Object, e As EventArgs) Handles Button10.Click

        If Label10.Text = "" Or Label10.Text = "-" Or Label2.Text = "" Or Label2.Text = "-" Then
            MsgBox(Resources.Master.Resources.stringhe.F_G_Tiratori_msg16, MsgBoxStyle.Information, "Multi-Pull")
            Exit Sub
        End If

        ' For team T01 in category C2 described as Juniors, the header reads "T01 - C2 - Juniors".
        Dim txt_header As String = Label10.Text & " - " & Label2.Text & " - " & categoria_team

        ' The amounts passed are whatever the mask boxes hold now, which may not have been saved
        ' with Button1.
        Dim rpt_ric As New ReportViewer("ricevuta_iscrizione_team", 0, txt_header, C_Mask1.MaskedTextBox1.Text, C_Mask2.MaskedTextBox1.Text, C_Mask3.MaskedTextBox1.Text, C_Mask4.MaskedTextBox1.Text, "", "", "", Nothing, Nothing, 0, False)
        rpt_ric.ShowDialog()
    End Sub

    ''' <summary>
    ''' Opens the same help topic that the F1 setup in the Load handler points to, and does nothing
    ''' if the help file is missing.
    ''' </summary>
    Private Sub Button4_Click(sender As Object, e As EventArgs) Handles Button4.Click
        If vg_lingua = 1 Then
            If File.Exists(Path.Combine(AppDomain.CurrentDomain.BaseDirectory & "\Help\MultiPullHelp-ITA.chm")) Then
                Dim idContextHelp As String = TopicIds_ita.HelpTopicIds_ita.IDH_TOPIC_RICEVUTA_ISCRIZIONE_TEAM
                Help.ShowHelp(Me, Path.Combine(AppDomain.CurrentDomain.BaseDirectory & "\Help\MultiPullHelp-ITA.chm"), HelpNavigator.TopicId, idContextHelp)
            End If
        Else
            If File.Exists(Path.Combine(AppDomain.CurrentDomain.BaseDirectory & "\Help\MultiPullHelp-ENG.chm")) Then
                Dim idContextHelp As String = TopicIds_eng.HelpTopicIds_eng.IDH_TOPIC_TEAM_RECEIPT
                Help.ShowHelp(Me, Path.Combine(AppDomain.CurrentDomain.BaseDirectory & "\Help\MultiPullHelp-ENG.chm"), HelpNavigator.TopicId, idContextHelp)
            End If
        End If

    End Sub

    ''' <summary>
    ''' The form is disposed as it closes, so a closed instance cannot be shown again.
    ''' </summary>
    Private Sub F_G_Tiratori_Fitasc_Team_FormClosing(sender As Object, e As FormClosingEventArgs) Handles MyBase.FormClosing
        Me.Dispose()
    End Sub
End Class
