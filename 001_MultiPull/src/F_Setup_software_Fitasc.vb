' Settings form for year limits on categories, backed by the tab_cfg row flagged riga_buona = 1.
' Load fills the masked boxes from that row and wires F1 help to a language-specific CHM topic.
' Button1 overwrites the boxes with years counted back from the current year, and Button4 opens
' the same help topic on demand. Every close passes ConfigHelper.HT_cfg_Fitasc to
' ConfigHelper.aggiorna_tab_cfg and then disposes the form.
Imports System.IO
Imports Resources.Master.Resources

Public Class F_Setup_software_Fitasc
    Private Sub F_Setup_software_Fitasc_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Label1.Text = stringhe.F_Setup_load15 + ":"
        Label8.Text = stringhe.F_Setup_load16
        Label9.Text = stringhe.F_Setup_load17

        Button1.Text = stringhe.epmenu_Aggiorna
        Me.Text = stringhe.epmenu_ImpostazioniSoftware

        Me.Icon = My.Resources.cerchi_new
        Button4.Image = Immagine_Pulsante_Help(Button4.Width, Button4.Height)

        ' Only Lingue.ITA selects the Italian file; any other language falls to the English one.
        ' When the file is absent, HelpProvider1 is left unconfigured for this form.
        Select Case vg_lingua
            Case Lingue.ITA
                ' Path.Combine receives one already concatenated string, so the path is simply
                ' BaseDirectory followed by "\Help\...".
                If File.Exists(System.IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory + "\Help\MultiPullHelp-ITA.chm")) = True Then
                    Me.HelpProvider1.HelpNamespace = System.IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory + "\Help\MultiPullHelp-ITA.chm")
                    Me.HelpProvider1.SetHelpNavigator(Me, HelpNavigator.TopicId)
                    Dim id As TopicIds_ita.HelpTopicIds_ita = TopicIds_ita.HelpTopicIds_ita.IDH_TOPIC_REGOLE_PER_CATEGORIE
                    Me.HelpProvider1.SetHelpKeyword(Me, id)
                End If
            Case Else
                If File.Exists(System.IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory + "\Help\MultiPullHelp-ENG.chm")) = True Then
                    Me.HelpProvider1.HelpNamespace = System.IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory + "\Help\MultiPullHelp-ENG.chm")
                    Me.HelpProvider1.SetHelpNavigator(Me, HelpNavigator.TopicId)
                    Dim id As TopicIds_eng.HelpTopicIds_eng = TopicIds_eng.HelpTopicIds_eng.IDH_TOPIC_RULES_FOR_CATEGORIES
                    Me.HelpProvider1.SetHelpKeyword(Me, id)
                End If
        End Select

        ' Only the first matching row is read. With no row, the boxes keep whatever text they
        ' already had.
        Dim tab As DataTable = GetTable("SELECT * FROM tab_cfg WHERE riga_buona=" & 1)
        If tab.Rows.Count > 0 Then
            C_Mask1.MaskedTextBox1.Text = tab.Rows(0)("JUNM_min")
            C_Mask2.MaskedTextBox1.Text = tab.Rows(0)("JUNM_max")
            C_Mask3.MaskedTextBox1.Text = tab.Rows(0)("JUNW_min")
            C_Mask4.MaskedTextBox1.Text = tab.Rows(0)("JUNW_max")
            C_Mask6.MaskedTextBox1.Text = tab.Rows(0)("LAD_max")
            C_Mask7.MaskedTextBox1.Text = tab.Rows(0)("SEN_min")
            C_Mask8.MaskedTextBox1.Text = tab.Rows(0)("SEN_max")
            C_Mask9.MaskedTextBox1.Text = tab.Rows(0)("VET_min")
            C_Mask10.MaskedTextBox1.Text = tab.Rows(0)("VET_max")
            C_Mask12.MaskedTextBox1.Text = tab.Rows(0)("SVT_max")
        End If
    End Sub

    ''' <summary>
    ''' With current year N, both JUNM and JUNW become N-20 to N-14, LAD max N-21, SEN N-55 to N-21,
    ''' VET N-65 to N-56 and SVT max N-66. The bands follow each other downward: each range begins
    ''' one year below the previous one's minimum, and LAD max and SEN max share N-21.
    ''' </summary>
    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        Dim int_anno As Integer
        Dim data As DateTime = DateTime.Now

        int_anno = data.Year

        ' The Integer result is implicitly converted to String for Text.
        C_Mask1.MaskedTextBox1.Text = int_anno - 20
        C_Mask2.MaskedTextBox1.Text = int_anno - 14

        C_Mask3.MaskedTextBox1.Text = int_anno - 20
        C_Mask4.MaskedTextBox1.Text = int_anno - 14

        C_Mask6.MaskedTextBox1.Text = int_anno - 21

        C_Mask7.MaskedTextBox1.Text = int_anno - 55
        C_Mask8.MaskedTextBox1.Text = int_anno - 21

        C_Mask9.MaskedTextBox1.Text = int_anno - 65
        C_Mask10.MaskedTextBox1.Text = int_anno - 56

        C_Mask12.MaskedTextBox1.Text = int_anno - 66
    End Sub
    ''' <summary>
    ''' CStr on the enum member gives its numeric value as text, which HelpNavigator.TopicId
    ''' expects.
    ''' </summary>
    Private Sub Button4_Click(sender As Object, e As EventArgs) Handles Button4.Click
        Select Case vg_lingua
            Case Lingue.ITA
                If File.Exists(System.IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory + "\Help\MultiPullHelp-ITA.chm")) = True Then
                    Dim topicId As String = CStr(TopicIds_ita.HelpTopicIds_ita.IDH_TOPIC_REGOLE_PER_CATEGORIE)
                    Help.ShowHelp(Me, System.IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory + "\Help\MultiPullHelp-ITA.chm"), HelpNavigator.TopicId, topicId)
                End If

            Case Else
                If File.Exists(System.IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory + "\Help\MultiPullHelp-ENG.chm")) = True Then
                    Dim topicId As String = CStr(TopicIds_eng.HelpTopicIds_eng.IDH_TOPIC_RULES_FOR_CATEGORIES)
                    Help.ShowHelp(Me, System.IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory + "\Help\MultiPullHelp-ENG.chm"), HelpNavigator.TopicId, topicId)
                End If

        End Select
    End Sub

    ''' <summary>
    ''' Runs on every close, so aggiorna_tab_cfg is reached whether or not Button1 was used.
    ''' </summary>
    Private Sub F_Setup_software_Fitasc_FormClosing(sender As Object, e As FormClosingEventArgs) Handles MyBase.FormClosing
        ConfigHelper.aggiorna_tab_cfg(ConfigHelper.HT_cfg_Fitasc)
        Me.Dispose()
    End Sub
End Class
