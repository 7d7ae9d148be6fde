''' <summary>
''' Settings window for squad rotation. Rotation, compaction and judges come from tab_gare, and
''' per-day series counts come from tab_gare_giorni. The shown day's count is saved when the day
''' changes and on close, as is everything else.
''' </summary>
Public Class F_G_FormaSquadre_Fitasc_Rot
    ''' <summary>
    ''' Number of the day whose series count is in the mask box. It is the key for both loading and
    ''' saving, so it must still hold the old day when salvo_serie runs. Days are numbered from 1 by
    ''' row position, so day n is matched against giorno = n.
    ''' </summary>
    Dim giorno_lavorazione As Integer
    ''' <summary>
    ''' Expected total series for the competition. It is set once at load and compared with the sum
    ''' of the per-day counts.
    ''' </summary>
    Dim numero_di_serie As Integer
    ''' <summary>
    ''' The order matters. Lists are filled first and the per-day flag is read next. Then day 1 is
    ''' loaded and the totals checked, and only after that are rotation, compaction and judges
    ''' restored from tab_gare. Setting CheckBox8 here can raise CheckedChanged, which rechecks
    ''' totals, so the check at the end of the series block runs once numero_di_serie is known.
    ''' </summary>
    Private Sub F_G_FormaSquadre_Fitasc_Rot_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Me.Text = Resources.Master.Resources.stringhe.F_G_FormaSquadre_load9
        Me.Icon = My.Resources.cerchi_new
        Button4.Image = Immagine_Pulsante_Help(Button4.Width, Button4.Height)

        CheckBox1.Text = Resources.Master.Resources.stringhe.F_G_FormaSquadre_msg20

        ' The item index is stored as rotazione_fitasc, so this order defines the stored values: 0
        ' is the base entry, then 1 is -1, 2 is +1, 3 is -2, 4 is +2, and so on up to 8 for +4.
        ComboBox1.Items.Clear()
        ComboBox1.Items.Add(Resources.Master.Resources.stringhe.DC_Squadre_msg4 & " " & Resources.Master.Resources.stringhe.F_G_FormaSquadre_load9)
        ComboBox1.Items.Add(Resources.Master.Resources.stringhe.F_G_FormaSquadre_load9 & " -1")
        ComboBox1.Items.Add(Resources.Master.Resources.stringhe.F_G_FormaSquadre_load9 & " +1")
        ComboBox1.Items.Add(Resources.Master.Resources.stringhe.F_G_FormaSquadre_load9 & " -2")
        ComboBox1.Items.Add(Resources.Master.Resources.stringhe.F_G_FormaSquadre_load9 & " +2")
        ComboBox1.Items.Add(Resources.Master.Resources.stringhe.F_G_FormaSquadre_load9 & " -3")
        ComboBox1.Items.Add(Resources.Master.Resources.stringhe.F_G_FormaSquadre_load9 & " +3")
        ComboBox1.Items.Add(Resources.Master.Resources.stringhe.F_G_FormaSquadre_load9 & " -4")
        ComboBox1.Items.Add(Resources.Master.Resources.stringhe.F_G_FormaSquadre_load9 & " +4")


        GroupBox1.Text = Resources.Master.Resources.stringhe.F_G_FormaSquadre_rot1
        GroupBox2.Text = Resources.Master.Resources.stringhe.F_G_FormaSquadre_rot2
        GroupBox3.Text = Resources.Master.Resources.stringhe.Generic_Serie & "/" & Resources.Master.Resources.stringhe.Generic_Giorno
        Label1.Text = Resources.Master.Resources.stringhe.Generic_Giorno
        Label2.Text = Resources.Master.Resources.stringhe.Generic_Serie

        Label10.Text = Resources.Master.Resources.stringhe.F_G_FormaSquadre_msg21
        Label13.Text = Resources.Master.Resources.stringhe.F_G_FormaSquadre_msg22
        Label5.Text = "1"
        CheckBox8.Text = Resources.Master.Resources.stringhe.Generic_Serie & "/" & Resources.Master.Resources.stringhe.Generic_Giorno & "/" & Resources.Master.Resources.stringhe.Generic_Squadra & " " & Resources.Master.Resources.stringhe.variabile

        ' A vg_lingua of 1 selects the Italian help file and any other value selects the English
        ' one. F1 help is wired only when that file exists on disk.
        Select Case (vg_lingua)
            Case Is = 1
                Dim PathAndFile As String = IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory & "\Help\MultiPullHelp-ITA.chm")
                If System.IO.File.Exists(PathAndFile) Then
                    HelpProvider1.HelpNamespace = IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory & "\Help\MultiPullHelp-ITA.chm")
                    HelpProvider1.SetHelpNavigator(Me, HelpNavigator.TopicId)
                    Dim s As TopicIds_ita.HelpTopicIds_ita = TopicIds_ita.HelpTopicIds_ita.IDH_TOPIC_GARE_FITASC___A_SQUADRE
                    HelpProvider1.SetHelpKeyword(Me, s)
                End If
            Case Else
                Dim PathAndFile As String = IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory & "\Help\MultiPullHelp-ENG.chm")
                If System.IO.File.Exists(PathAndFile) Then
                    HelpProvider1.HelpNamespace = IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory & "\Help\MultiPullHelp-ENG.chm")
                    HelpProvider1.SetHelpNavigator(Me, HelpNavigator.TopicId)
                    Dim s As TopicIds_eng.HelpTopicIds_eng = TopicIds_eng.HelpTopicIds_eng.IDH_TOPIC_FITASC_COMPETITION___BY_SQUAD
                    HelpProvider1.SetHelpKeyword(Me, s)
                End If
        End Select

        ComboBox2.Items.Clear()
        ' Each day row gives one combo entry, numbered i+1 in giorno order.
        Dim TableGDG As DataTable = GetTable("SELECT * FROM tab_gare_giorni WHERE gara=" & vg_gara_sel & " ORDER BY giorno")
        If TableGDG.Rows.Count > 0 Then
            For i = 0 To TableGDG.Rows.Count - 1
                ComboBox2.Items.Add(i + 1)
            Next
            CheckBox8.Checked = False
            ' Only the first day row is read for the variable-series flag. The close handler
            ' writes the same value to every day row of the competition.
            If Not IsDBNull(TableGDG.Rows(0)("serie_giorno_diversi")) Then
                If TableGDG.Rows(0)("serie_giorno_diversi") > 0 Then
                    CheckBox8.Checked = True
                End If
            End If
        Else
            ' With no day rows there is a single day "1". The UPDATE in salvo_serie then matches
            ' no row, and aggiorno_serie leaves the box unchanged.
            ComboBox2.Items.Add("1")
            CheckBox8.Checked = False
        End If
        giorno_lavorazione = 1
        ComboBox2.SelectedIndex = 0

        ' Int drops the fraction. For example, 80 / 25 = 3.2 gives 3 expected series, and 75 / 25
        ' gives exactly 3.
        numero_di_serie = Int(vg_n_piatt_serie / vg_n_piatt_ind)
        Label11.Text = numero_di_serie
        aggiorno_serie()
        controllo_serie()

        ComboBox1.SelectedIndex = 0

        ' Every judge box is cleared first, so only positions read as 1 end up checked. If no
        ' tab_gare row exists, they all stay unchecked.
        CheckBox1.Checked = False

        CheckBox2.Checked = False
        CheckBox3.Checked = False
        CheckBox4.Checked = False

        CheckBox5.Checked = False
        CheckBox6.Checked = False
        CheckBox7.Checked = False

        Dim table As DataTable = GetTable("SELECT rotazione_fitasc, compatta_fitasc, giudici FROM tab_gare WHERE ID=" & vg_gara_sel)
        If table.Rows.Count > 0 Then
            Dim num As Integer = 0
            If Not IsDBNull(table.Rows(0)("rotazione_fitasc")) Then
                num = table.Rows(0)("rotazione_fitasc")
            End If
            ' The stored value is used directly as the index, so it must lie in 0–8, the range of
            ' the nine items.
            ComboBox1.SelectedIndex = num

            Dim num2 As Integer = 0
            If Not IsDBNull(table.Rows(0)("compatta_fitasc")) Then
                num2 = table.Rows(0)("compatta_fitasc")
            End If
            If num2 = 1 Then CheckBox1.Checked = True Else CheckBox1.Checked = False

            ' There is one character per judge box, with position 1 mapping to CheckBox2 and
            ' position 6 to CheckBox7. Null or empty becomes "000000". For example, "101000"
            ' checks CheckBox2 and CheckBox4.
            Dim giudici As String = "000000"
            If Not IsDBNull(table.Rows(0)("giudici")) Then
                If table.Rows(0)("giudici") <> "" Then
                    giudici = table.Rows(0)("giudici")
                End If
            End If

            ' Length checks let shorter strings work. For example, "11" checks only CheckBox2 and
            ' CheckBox3, and the missing positions stay unchecked.
            If Len(giudici) >= 1 Then
                If Mid(giudici, 1, 1) = 1 Then CheckBox2.Checked = True
            End If
            If Len(giudici) >= 2 Then
                If Mid(giudici, 2, 1) = 1 Then CheckBox3.Checked = True
            End If
            If Len(giudici) >= 3 Then
                If Mid(giudici, 3, 1) = 1 Then CheckBox4.Checked = True
            End If
            If Len(giudici) >= 4 Then
                If Mid(giudici, 4, 1) = 1 Then CheckBox5.Checked = True
            End If
            If Len(giudici) >= 5 Then
                If Mid(giudici, 5, 1) = 1 Then CheckBox6.Checked = True
            End If
            If Len(giudici) >= 6 Then
                If Mid(giudici, 6, 1) = 1 Then CheckBox7.Checked = True
            End If


        End If

    End Sub

    ''' <summary>
    ''' Loads the stored count for giorno_lavorazione. A zero or negative count is shown as 1. A
    ''' null value or a missing row leaves whatever text the box already held.
    ''' </summary>
    Private Sub aggiorno_serie()
        If giorno_lavorazione > 0 Then
            Dim TableGDG As DataTable = GetTable("SELECT * FROM tab_gare_giorni WHERE gara=" & vg_gara_sel & " AND giorno=" & giorno_lavorazione)
            If TableGDG.Rows.Count > 0 Then
                If Not IsDBNull(TableGDG.Rows(0)("serie")) Then
                    If TableGDG.Rows(0)("serie") > 0 Then
                        C_Mask1.MaskedTextBox1.Text = TableGDG.Rows(0)("serie")
                    Else
                        C_Mask1.MaskedTextBox1.Text = 1
                    End If
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Adds up serie across all day rows, skipping nulls, and shows the sum in Label5. For example,
    ''' with 4 expected and days holding 2 and 1, the total 3 turns red. Label14 appears only when
    ''' per-day variable series is off. With no day rows, Label5 keeps its previous text in black.
    ''' </summary>
    Private Sub controllo_serie()
        Label14.Visible = False
        Label5.ForeColor = Color.Black
        Dim TableGDG As DataTable = GetTable("SELECT * FROM tab_gare_giorni WHERE gara=" & vg_gara_sel & " ORDER BY giorno")
        If TableGDG.Rows.Count > 0 Then
            Dim tot_serie As Integer = 0
            For i = 0 To TableGDG.Rows.Count - 1
                If Not IsDBNull(TableGDG.Rows(i)("serie")) Then tot_serie += TableGDG.Rows(i)("serie")
            Next
            Label5.Text = tot_serie
            If tot_serie <> numero_di_serie Then
                Label14.Visible = Not CheckBox8.Checked
                Label5.ForeColor = Color.Red
            End If
        End If
    End Sub

    ''' <summary>
    ''' This handler fires only on user selection, not for the SelectedIndex set in Load. The
    ''' outgoing day is saved under the old giorno_lavorazione before the new day is taken, loaded
    ''' and rechecked.
    ''' </summary>
    Private Sub ComboBox2_SelectionChangeCommitted(sender As Object, e As EventArgs) Handles ComboBox2.SelectionChangeCommitted
        salvo_serie()
        ' SelectedItem holds i+1, or "1" when there are no day rows. Either way it converts
        ' implicitly to the day number.
        giorno_lavorazione = ComboBox2.SelectedItem
        aggiorno_serie()
        controllo_serie()
    End Sub

    ''' <summary>
    ''' Val turns the box text into a number, so "3" gives 3 and an empty or non-numeric start gives
    ''' 0. The total is rechecked right after, so Label5 reflects the value just written.
    ''' </summary>
    Sub salvo_serie()
        Dim parametri_db As New parametri_operate_db
        parametri_db.query_operate = "UPDATE tab_gare_giorni SET serie = " & Val(C_Mask1.MaskedTextBox1.Text) & " WHERE gara =" & vg_gara_sel & " AND giorno= " & giorno_lavorazione
        operate_db_multi(parametri_db)
        controllo_serie()
    End Sub

    Private Sub CheckBox8_CheckedChanged(sender As Object, e As EventArgs) Handles CheckBox8.CheckedChanged
        aggiorno_serie_giorno_diverse()
    End Sub

    ''' <summary>
    ''' When checked, all per-day series controls are hidden. When unchecked, they are shown again,
    ''' and the brief True on Label14 is corrected by controllo_serie, which hides it unless the
    ''' totals differ.
    ''' </summary>
    Private Sub aggiorno_serie_giorno_diverse()
        If CheckBox8.Checked = False Then
            Label10.Visible = True
            Label11.Visible = True
            Label13.Visible = True
            Label5.Visible = True
            Label14.Visible = True
            ComboBox2.Visible = True
            C_Mask1.Visible = True
            Label1.Visible = True
            Label2.Visible = True
            controllo_serie()
        Else
            Label10.Visible = False
            Label11.Visible = False
            Label13.Visible = False
            Label5.Visible = False
            Label14.Visible = False
            ComboBox2.Visible = False
            C_Mask1.Visible = False
            Label1.Visible = False
            Label2.Visible = False
        End If
    End Sub

    ''' <summary>
    ''' Opens the same topic that F1 uses. The topic enum is converted with CStr for Help.ShowHelp,
    ''' and nothing happens if the language's help file is absent.
    ''' </summary>
    Private Sub Button4_Click(sender As Object, e As EventArgs) Handles Button4.Click
        If vg_lingua = 1 Then
            Dim PathAndFile As String = IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory & "\Help\MultiPullHelp-ITA.chm")
            If System.IO.File.Exists(PathAndFile) Then
                Dim idString As String = CStr(TopicIds_ita.HelpTopicIds_ita.IDH_TOPIC_GARE_FITASC___A_SQUADRE)
                Help.ShowHelp(Me, System.IO.Path.Combine(System.AppDomain.CurrentDomain.BaseDirectory & "\Help\MultiPullHelp-ITA.chm"), HelpNavigator.TopicId, idString)
            End If
        Else
            Dim PathAndFile As String = IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory & "\Help\MultiPullHelp-ENG.chm")
            If System.IO.File.Exists(PathAndFile) Then
                Dim idString As String = CStr(TopicIds_eng.HelpTopicIds_eng.IDH_TOPIC_FITASC_COMPETITION___BY_SQUAD)
                Help.ShowHelp(Me, System.IO.Path.Combine(System.AppDomain.CurrentDomain.BaseDirectory & "\Help\MultiPullHelp-ENG.chm"), HelpNavigator.TopicId, idString)
            End If
        End If
    End Sub

    ''' <summary>
    ''' The current day is saved only when the box has text. The tab_gare settings are written only
    ''' when the competition row exists. The per-day flag is written to the day rows in either case.
    ''' </summary>
    Private Sub F_G_FormaSquadre_Fitasc_Rot_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        If C_Mask1.MaskedTextBox1.Text <> "" Then salvo_serie()
        Dim parametri_db As New parametri_operate_db
        Dim tableD As DataTable = GetTable("SELECT * FROM tab_gare WHERE ID=" & vg_gara_sel)
        If tableD.Rows.Count > 0 Then
            Dim compatta As Integer = 0
            If CheckBox1.Checked = True Then
                compatta = 1
            End If
            ' This mirrors the load parsing, where each checked box sets its position to 1. For
            ' example, CheckBox2 and CheckBox5 checked give "100100".
            Dim giudici As String = "000000"
            If CheckBox2.Checked = True Then
                Mid(giudici, 1, 1) = 1
            End If
            If CheckBox3.Checked = True Then
                Mid(giudici, 2, 1) = 1
            End If
            If CheckBox4.Checked = True Then
                Mid(giudici, 3, 1) = 1
            End If
            If CheckBox5.Checked = True Then
                Mid(giudici, 4, 1) = 1
            End If
            If CheckBox6.Checked = True Then
                Mid(giudici, 5, 1) = 1
            End If
            If CheckBox7.Checked = True Then
                Mid(giudici, 6, 1) = 1
            End If
            ' Storing SelectedIndex round-trips with the index restored in Load, and compaction is
            ' saved as 1 or 0.
            parametri_db.query_operate = "UPDATE tab_gare SET rotazione_fitasc = " & ComboBox1.SelectedIndex & ", compatta_fitasc=" & compatta & ", giudici='" & giudici & "' WHERE ID =" & vg_gara_sel
            operate_db_multi(parametri_db)
        End If

        ' The same flag goes to every day row of the competition, which is why Load reads only the
        ' first row.
        If CheckBox8.Checked = True Then
            parametri_db.query_operate = "UPDATE tab_gare_giorni SET serie_giorno_diversi = " & 1 & " WHERE gara =" & vg_gara_sel
            operate_db_multi(parametri_db)
        Else
            parametri_db.query_operate = "UPDATE tab_gare_giorni SET serie_giorno_diversi = " & 0 & " WHERE gara =" & vg_gara_sel
            operate_db_multi(parametri_db)
        End If


        MyBase.Dispose()
    End Sub
End Class
