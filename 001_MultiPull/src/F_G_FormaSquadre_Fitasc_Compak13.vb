' Lets the user split a competition's expected number of series across its days and set the rot1
' and rot2 values for each day, reading and writing rows of tab_gare_giorni keyed by the selected
' competition and day. Load fills the day list, computes the expected series total and loads day 1
' through aggiorno_tutto, which ends in controllo_serie to sum the stored series and flag a
' mismatch. Switching day first saves the outgoing day with salva_rotazione and only then changes
' giorno_lavorazione. Closing writes the morning and afternoon counts back to the globals, saves
' the configuration and the current day, then disposes the form.
Imports System.IO

Public Class F_G_FormaSquadre_Fitasc_Compak13
    ''' <summary>
    ''' Day currently shown, 1-based to match the giorno column; every query and UPDATE in the form
    ''' uses it to pick the row.
    ''' </summary>
    Dim giorno_lavorazione As Integer
    ''' <summary>
    ''' Expected total of series over all days, which controllo_serie compares with the sum of the
    ''' stored serie values.
    ''' </summary>
    Dim numero_di_serie As Integer
    Private Sub F_G_FormaSquadre_Fitasc_Compak13_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Me.Icon = My.Resources.cerchi_new
        Button4.Image = Immagine_Pulsante_Help(Button4.Width, Button4.Height)
        GroupBox2.Text = Resources.Master.Resources.stringhe.Generic_Serie & "/" & Resources.Master.Resources.stringhe.Generic_Giorno
        Label1.Text = Resources.Master.Resources.stringhe.Generic_Giorno
        Label2.Text = Resources.Master.Resources.stringhe.Generic_Serie
        Label10.Text = Resources.Master.Resources.stringhe.F_G_FormaSquadre_msg21
        Label13.Text = Resources.Master.Resources.stringhe.F_G_FormaSquadre_msg22
        Label5.Text = "1"


        Me.GroupBox1.Text = Resources.Master.Resources.stringhe.F_G_odt_compak13_1
        Me.GroupBox3.Text = Resources.Master.Resources.stringhe.F_G_Eval_load3
        Me.Label3.Text = Resources.Master.Resources.stringhe.Generic_Mattino
        Me.Label4.Text = Resources.Master.Resources.stringhe.Generic_Pomeriggio
        Me.Label7.Text = Resources.Master.Resources.stringhe.Generic_Mattino
        Me.Label6.Text = Resources.Master.Resources.stringhe.Generic_Pomeriggio
        Me.ToolTip1.SetToolTip(Me.C_Mask2, Resources.Master.Resources.stringhe.F_G_Eval_load15)

        Select Case Module1.vg_lingua
            Case Lingue.ITA
                If File.Exists(Path.Combine(AppDomain.CurrentDomain.BaseDirectory & ("\Help\MultiPullHelp-ITA.chm"))) Then
                    Me.HelpProvider1.HelpNamespace = Path.Combine(AppDomain.CurrentDomain.BaseDirectory & ("\Help\MultiPullHelp-ITA.chm"))
                    Me.HelpProvider1.SetHelpNavigator(Me, HelpNavigator.TopicId)
                    Dim nTopic As TopicIds_ita.HelpTopicIds_ita = TopicIds_ita.HelpTopicIds_ita.IDH_TOPIC_GARE_FITASC___ONLINE
                    Me.HelpProvider1.SetHelpKeyword(Me, nTopic)
                End If
            Case Else
                If File.Exists(Path.Combine(AppDomain.CurrentDomain.BaseDirectory & ("\Help\MultiPullHelp-ENG.chm"))) Then
                    Me.HelpProvider1.HelpNamespace = Path.Combine(AppDomain.CurrentDomain.BaseDirectory & ("\Help\MultiPullHelp-ENG.chm"))
                    Me.HelpProvider1.SetHelpNavigator(Me, HelpNavigator.TopicId)
                    Dim nTopic As TopicIds_eng.HelpTopicIds_eng = TopicIds_eng.HelpTopicIds_eng.IDH_TOPIC_FITASC_COMPETITION___ONLINE
                    Me.HelpProvider1.SetHelpKeyword(Me, nTopic)
                End If
        End Select

        C_Mask1.MaskedTextBox1.Text = 1
        ' Int floors the quotient, so 200 over 25 gives 8 and 210 over 25 still gives 8.
        numero_di_serie = Int(vg_n_piatt_serie / vg_n_piatt_ind)
        Label11.Text = numero_di_serie

        ComboBox1.Items.Clear()
        Dim dt_giorni As DataTable
        ' One combo entry per stored day row, numbered 1..N by position rather than by the giorno
        ' value; with no rows a single day 1 is offered so the form still has a selection.
        dt_giorni = GetTable("SELECT * FROM tab_gare_giorni WHERE gara=" & vg_gara_sel & " ORDER BY giorno")
        If dt_giorni.Rows.Count > 0 Then
            For i = 0 To dt_giorni.Rows.Count - 1
                ComboBox1.Items.Add(i + 1)
            Next
        Else
            ComboBox1.Items.Add("1")
        End If
        giorno_lavorazione = 1
        C_Mask6.MaskedTextBox1.Text = 1
        ComboBox1.SelectedIndex = 0
        ' Zero is treated as unset and replaced by 6 before aggiorno_tutto uses these values to
        ' derive default rotations.
        If vg_tir_squadra_2013_mattino = 0 Then vg_tir_squadra_2013_mattino = 6
        If vg_tir_squadra_2013_pomeriggio = 0 Then vg_tir_squadra_2013_pomeriggio = 6
        aggiorno_tutto()
        C_Mask2.MaskedTextBox1.Text = vg_tir_squadra_2013_mattino

        ' The afternoon fields are editable only when vg_tipo_gara is 1; otherwise they are forced
        ' to 0 and disabled, overwriting whatever aggiorno_tutto loaded into C_Mask5.
        If vg_tipo_gara = 1 Then
            C_Mask4.MaskedTextBox1.Text = vg_tir_squadra_2013_pomeriggio
            If C_Mask5.MaskedTextBox1.Text = "" Then C_Mask5.MaskedTextBox1.Text = 1
        Else
            C_Mask4.MaskedTextBox1.Text = 0
            C_Mask4.MaskedTextBox1.Enabled = False
            Label4.Enabled = False

            C_Mask5.MaskedTextBox1.Text = 0
            C_Mask5.MaskedTextBox1.Enabled = False
            Label6.Enabled = False
        End If
        If C_Mask1.MaskedTextBox1.CanSelect Then
            C_Mask1.MaskedTextBox1.Select()
        End If




    End Sub
    ''' <summary>
    ''' Loads the current day's row into the series and rotation fields; a null column leaves its
    ''' field untouched, while zero or negative falls back to a default. Without a row only the
    ''' rotations are derived. Example: morning 6, vg_giorni 2, day 2 gives Int(6/2)*2 = 6.
    ''' </summary>
    Private Sub aggiorno_tutto()

        If giorno_lavorazione > 0 Then
            Dim dtg As DataTable
            dtg = GetTable("SELECT * FROM tab_gare_giorni WHERE gara=" & vg_gara_sel & " AND giorno=" & giorno_lavorazione)
            If dtg.Rows.Count > 0 Then
                If Not IsDBNull(dtg.Rows(0).Item("serie")) Then
                    If dtg.Rows(0).Item("serie") > 0 Then
                        C_Mask1.MaskedTextBox1.Text = dtg.Rows(0).Item("serie")
                    Else
                        C_Mask1.MaskedTextBox1.Text = 1
                    End If
                End If
                If Not IsDBNull(dtg.Rows(0).Item("rot1")) Then
                    If dtg.Rows(0).Item("rot1") > 0 Then
                        C_Mask6.MaskedTextBox1.Text = dtg.Rows(0).Item("rot1")
                    Else
                        C_Mask6.MaskedTextBox1.Text = Int(vg_tir_squadra_2013_mattino / vg_giorni) * (giorno_lavorazione)
                    End If
                End If
                If Not IsDBNull(dtg.Rows(0).Item("rot2")) Then
                    If dtg.Rows(0).Item("rot2") > 0 Then
                        C_Mask5.MaskedTextBox1.Text = dtg.Rows(0).Item("rot2")
                    Else
                        C_Mask5.MaskedTextBox1.Text = Int(vg_tir_squadra_2013_pomeriggio / vg_giorni) * (giorno_lavorazione)
                    End If
                End If
            Else
                C_Mask6.MaskedTextBox1.Text = Int(vg_tir_squadra_2013_mattino / vg_giorni) * (giorno_lavorazione)


                C_Mask5.MaskedTextBox1.Text = Int(vg_tir_squadra_2013_pomeriggio / vg_giorni) * (giorno_lavorazione)



            End If
        End If
        controllo_serie()

    End Sub
    ''' <summary>
    ''' Sums serie over every day row of the competition and shows the total in Label5. A total that
    ''' differs from numero_di_serie, such as days of 3 and 4 against 8 expected, reveals Label14
    ''' and turns the total red. With no rows the label keeps its previous text and no warning is
    ''' shown.
    ''' </summary>
    Private Sub controllo_serie()
        Label14.Visible = False
        Label5.ForeColor = Color.Black
        Dim dt_giorni As DataTable
        dt_giorni = GetTable("SELECT * FROM tab_gare_giorni WHERE gara=" & vg_gara_sel & " ORDER BY giorno")
        If dt_giorni.Rows.Count > 0 Then
            Dim n_serie As Integer = 0
            For i = 0 To dt_giorni.Rows.Count - 1
                If Not IsDBNull(dt_giorni.Rows(i).Item("serie")) Then n_serie += dt_giorni.Rows(i).Item("serie")
            Next
            Label5.Text = n_serie
            If Not n_serie = numero_di_serie Then
                Label14.Visible = True
                Label5.ForeColor = Color.Red
            End If
        End If
    End Sub
    Private Sub ComboBox1_SelectionChangeCommitted(sender As Object, e As EventArgs) Handles ComboBox1.SelectionChangeCommitted
        salva_rotazione()
        ' The save must come before this assignment, because salva_rotazione writes to the row of
        ' giorno_lavorazione; reversing them would store the old day's fields on the new day. CInt
        ' accepts both the integer items and the "1" string fallback.
        giorno_lavorazione = CInt(ComboBox1.SelectedItem)
        aggiorno_tutto()
    End Sub
    ''' <summary>
    ''' Writes only the series count for the current day, then refreshes the total check.
    ''' </summary>
    Sub salvo_serie()
        Dim risultato As New Multi_Pull.U_OpenDB.parametri_operate_db

        risultato.query_operate = "UPDATE tab_gare_giorni SET serie = " & C_Mask1.MaskedTextBox1.Text & " WHERE gara =" & vg_gara_sel & " AND giorno= " & giorno_lavorazione
        Multi_Pull.U_OpenDB.operate_db_multi(risultato)
        controllo_serie()
    End Sub
    Private Sub salva_rotazione()
        ' Skips saving while either rotation field is empty, because the values are concatenated
        ' straight into the SQL. Val turns an empty series field into 0. An UPDATE with no
        ' matching day row changes nothing.
        If C_Mask6.MaskedTextBox1.Text <> "" And C_Mask5.MaskedTextBox1.Text <> "" Then
            Dim risultato As New Multi_Pull.U_OpenDB.parametri_operate_db
            risultato.query_operate = "UPDATE tab_gare_giorni SET serie = " & Val(C_Mask1.MaskedTextBox1.Text) & ", rot1=" & C_Mask6.MaskedTextBox1.Text & ", rot2=" & C_Mask5.MaskedTextBox1.Text & " WHERE gara =" & vg_gara_sel & " AND giorno= " & giorno_lavorazione
            Multi_Pull.U_OpenDB.operate_db_multi(risultato)
        End If
    End Sub

    Private Sub C_Mask2_Leave(sender As Object, e As EventArgs) Handles C_Mask2.Leave
        ' An empty field becomes 0, so the conversion into the integer globals on closing receives
        ' a number.
        If C_Mask2.MaskedTextBox1.Text = "" Then C_Mask2.MaskedTextBox1.Text = 0
    End Sub
    Private Sub C_Mask4_Leave(sender As Object, e As EventArgs) Handles C_Mask4.Leave
        If C_Mask4.MaskedTextBox1.Text = "" Then C_Mask4.MaskedTextBox1.Text = 0
    End Sub


    Private Sub Button4_Click(sender As Object, e As EventArgs) Handles Button4.Click
        Select Case Module1.vg_lingua
            Case Lingue.ITA
                If File.Exists(Path.Combine(AppDomain.CurrentDomain.BaseDirectory & ("\Help\MultiPullHelp-ITA.chm"))) Then
                    ' The enum value is passed as its numeric text to serve as the topic id.
                    Dim nTopic As String = CStr(TopicIds_ita.HelpTopicIds_ita.IDH_TOPIC_GARE_FITASC___ONLINE)
                    Help.ShowHelp(Me, Path.Combine(AppDomain.CurrentDomain.BaseDirectory & ("\Help\MultiPullHelp-ITA.chm")), HelpNavigator.TopicId, nTopic)
                End If
            Case Else
                If File.Exists(Path.Combine(AppDomain.CurrentDomain.BaseDirectory & ("\Help\MultiPullHelp-ENG.chm"))) Then
                    Dim nTopic As String = CStr(TopicIds_eng.HelpTopicIds_eng.IDH_TOPIC_FITASC_COMPETITION___ONLINE)
                    Help.ShowHelp(Me, Path.Combine(AppDomain.CurrentDomain.BaseDirectory & ("\Help\MultiPullHelp-ENG.chm")), HelpNavigator.TopicId, nTopic)
                End If
        End Select
    End Sub

    Private Sub F_G_FormaSquadre_Fitasc_Compak13_FormClosing(sender As Object, e As FormClosingEventArgs) Handles MyBase.FormClosing
        ' An empty or zero morning count is reset to the same default of 6 used on load.
        If C_Mask2.MaskedTextBox1.Text = "" Or Val(C_Mask2.MaskedTextBox1.Text) = 0 Then C_Mask2.MaskedTextBox1.Text = 6

        vg_tir_squadra_2013_mattino = C_Mask2.MaskedTextBox1.Text
        vg_tir_squadra_2013_pomeriggio = C_Mask4.MaskedTextBox1.Text


        ConfigHelper.salvo_gara(ConfigHelper.HT_salva_gara)
        ' Saving here stores the fields of the day on screen, which were never saved if the day
        ' was not switched.
        salva_rotazione()
        Dispose()
    End Sub


End Class
