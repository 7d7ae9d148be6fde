' Event handlers for the competition setup form that track unsaved edits and team options and save
' the competition when the form closes. Edits set flag_salva to 1. The close handler reads that
' flag to decide whether to save the full competition and then the configuration table and day
' setting. The team checkbox and its two radio buttons keep vg_tipo_team in step, reloading the
' stored team type from tab_gare when teams are switched on. Hovering over the competitions menu
' shows only the discipline entries allowed for LicenceType, and an unlisted licence value closes
' the form.
Imports System.IO
Imports System.Math
Imports System.Security.Cryptography
Imports System.Security.Cryptography.X509Certificates
Imports IPAddressControlLib
Imports log4net
Imports Multi_Pull.LiveGatewayClient
Imports MultiPullMessage
Imports MySql.Data.MySqlClient
Imports Newtonsoft.Json
Imports Resources

Partial Public Class F_G_Gare_Fitasc
    Inherits System.Windows.Forms.Form


    Private Sub SponsorsToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SponsorsToolStripMenuItem.Click
        F_G_Gare_Sponsors.ShowDialog()
    End Sub

    ''' <summary>
    ''' Sets the unsaved-changes flag that the close handler checks before deciding whether to save.
    ''' </summary>
    Sub flag_salva_a_1()
        flag_salva = 1
    End Sub

    Private Sub WizardToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles WizardToolStripMenuItem.Click
        aggiorna_wizard()
    End Sub

    ''' <summary>
    ''' Toggles flag_wizard between 0 and 1 and restyles the menu item to match. Any nonzero value
    ''' counts as on, so the next click switches it off.
    ''' </summary>
    Private Sub aggiorna_wizard()
        If flag_wizard = 0 Then
            flag_wizard = 1
            WizardToolStripMenuItem.Font = New Font("Segoe UI Semibold", 8, FontStyle.Bold)
            WizardToolStripMenuItem.ForeColor = Color.Blue
            WizardToolStripMenuItem.Text = "Wizard On"
        Else
            flag_wizard = 0
            WizardToolStripMenuItem.Font = New Font("Segoe UI Semibold", 8, FontStyle.Regular)
            WizardToolStripMenuItem.ForeColor = Color.Gray
            WizardToolStripMenuItem.Text = "Wizard Off"
        End If
    End Sub


    ''' <summary>
    ''' Any change marks the form as unsaved. Unchecking disables the team radio buttons but leaves
    ''' their checked state alone; aggiorno_vg_tipo_team still reports 0 because it looks at the
    ''' checkbox first.
    ''' </summary>
    Private Sub CheckBox3_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox3.CheckedChanged
        flag_salva = 1
        If CheckBox3.Checked = False Then
            RadioButton1.Enabled = False
            RadioButton2.Enabled = False
        Else
            RadioButton1.Enabled = True
            RadioButton2.Enabled = True

            ' Both buttons are cleared first, so a stored team type other than 1 or 2, a null
            ' value or a missing row leaves neither selected. vg_tipo_team is then 0.
            RadioButton1.Checked = False
            RadioButton2.Checked = False

            Dim DT_gara As DataTable
            ' Reads the team type stored for the selected competition. For example, a stored 2
            ' checks RadioButton2, and the final recalculation then gives vg_tipo_team = 2.
            DT_gara = GetTable("SELECT tipo_team FROM tab_gare WHERE ID= " & vg_gara_sel)

            If DT_gara.Rows.Count > 0 Then
                If IsDBNull(DT_gara.Rows(0)("tipo_team")) = False Then
                    If DT_gara.Rows(0)("tipo_team") = 1 Then
                        RadioButton1.Checked = True
                        RadioButton2.Checked = False
                    End If

                    If DT_gara.Rows(0)("tipo_team") = 2 Then
                        RadioButton1.Checked = False
                        RadioButton2.Checked = True
                    End If
                End If
            End If

        End If

        ' Setting Checked above already fires the radio handlers, but this call makes the final
        ' value match the finished state of all three controls.
        aggiorno_vg_tipo_team()
    End Sub
    Private Sub RadioButton1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButton1.CheckedChanged
        aggiorno_vg_tipo_team()
    End Sub

    Private Sub RadioButton2_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButton2.CheckedChanged
        aggiorno_vg_tipo_team()
    End Sub

    ''' <summary>
    ''' Maps the controls to vg_tipo_team. An unchecked team box gives 0; otherwise exactly one
    ''' selected button gives 1 or 2, and none or both selected give 0.
    ''' </summary>
    Private Sub aggiorno_vg_tipo_team()
        If CheckBox3.Checked = False Then
            vg_tipo_team = 0
        Else
            If RadioButton1.Checked = True And RadioButton2.Checked = False Then vg_tipo_team = 1
            If RadioButton1.Checked = False And RadioButton2.Checked = True Then vg_tipo_team = 2
            If RadioButton1.Checked = False And RadioButton2.Checked = False Then vg_tipo_team = 0
            If RadioButton1.Checked = True And RadioButton2.Checked = True Then vg_tipo_team = 0
        End If
    End Sub

    ''' <summary>
    ''' Runs on every close, including the one started from the menu for an unknown licence type.
    ''' The form is disposed on every path.
    ''' </summary>
    Private Sub F_G_Gare_Fitasc_FormClosing(ByVal sender As System.Object, ByVal e As FormClosingEventArgs) Handles Me.FormClosing
        ' Runs before the unsaved-changes check, so it happens even when nothing is saved.
        GestioneClassifiche.getClassificheConfGaraContextList(True)

        If flag_salva = 0 Then

        Else
            ' flag_para is set to 2 whenever there are unsaved changes, even when no competition
            ' is selected and nothing is saved.
            flag_para = 2

            If vg_gara_sel > 0 Then


                ' A null or empty discipline skips this block and falls through to the message
                ' below. Only a non-empty discipline saves directly.
                If IsDBNull(vg_discipline_atene) = False Then
                    If vg_discipline_atene = "" Then

                    Else
goportabene:
                        Me.Cursor = Cursors.WaitCursor

                        ' The full competition is saved before the configuration table and the day
                        ' setting are updated.
                        salvo_gara_completa()

                        ConfigHelper.aggiorna_tab_cfg(ConfigHelper.HT_cfg_gara())
                        ConfigHelper.setto_giorno()

                        GoTo fine
                    End If
                Else

                End If
                ' Tells the user a discipline is missing and assigns nome_disciplina(3) before
                ' saving.
                Dim ObjMessage_operazione As New U_MsgBox_ok(Master.Resources.stringhe.epmenu_msgoperazionecpl, 3, Master.Resources.stringhe.F_G_Gare_msg9, "")
                ObjMessage_operazione.ShowDialog()
                vg_discipline_atene = nome_disciplina(3)

                ' Jumps back into the save block, past the discipline check, so the save runs with
                ' whatever value was just assigned.
                GoTo goportabene
            End If

        End If

' Shared exit: restarts the main menu timer, restores the cursor and disposes the form, whether or
' not anything was saved.
fine:
        epmenu.Timer1.Enabled = True
        Me.Cursor = Cursors.Arrow
        Me.Dispose()
    End Sub


    ''' <summary>
    ''' Sets menu visibility each time the pointer enters the menu, so a change to LicenceType takes
    ''' effect on the next hover. Each pair of cases, such as 1 and 11, gets the same set of
    ''' entries.
    ''' </summary>
    Private Sub GareToolStripMenuItem_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles GareToolStripMenuItem.MouseEnter
        Select Case LicenceType
            Case 0, 10

                CompakToolStripMenuItem.Visible = True
                SportingToolStripMenuItem.Visible = True
                UTToolStripMenuItem.Visible = True
                TrapMenToolStripMenuItem.Visible = True
                DTrapNewToolStripMenuItem.Visible = True
                SkeetMenToolStripMenuItem.Visible = True
                CompakSporting2013ToolStripMenuItem.Visible = True
                Trap3ToolStripMenuItem.Visible = True
                HeliceToolStripMenuItem.Visible = True


            Case 1, 11

                CompakToolStripMenuItem.Visible = True
                SportingToolStripMenuItem.Visible = True
                UTToolStripMenuItem.Visible = True
                TrapMenToolStripMenuItem.Visible = False
                DTrapNewToolStripMenuItem.Visible = False
                SkeetMenToolStripMenuItem.Visible = False
                CompakSporting2013ToolStripMenuItem.Visible = True
                Trap3ToolStripMenuItem.Visible = False
                HeliceToolStripMenuItem.Visible = True

            Case 2, 12

                CompakToolStripMenuItem.Visible = False
                SportingToolStripMenuItem.Visible = False
                UTToolStripMenuItem.Visible = False
                TrapMenToolStripMenuItem.Visible = True
                DTrapNewToolStripMenuItem.Visible = True
                SkeetMenToolStripMenuItem.Visible = True
                CompakSporting2013ToolStripMenuItem.Visible = False
                Trap3ToolStripMenuItem.Visible = False
                HeliceToolStripMenuItem.Visible = False

            Case 3, 13

                CompakToolStripMenuItem.Visible = True
                SportingToolStripMenuItem.Visible = True
                UTToolStripMenuItem.Visible = True
                TrapMenToolStripMenuItem.Visible = False
                DTrapNewToolStripMenuItem.Visible = False
                SkeetMenToolStripMenuItem.Visible = False
                CompakSporting2013ToolStripMenuItem.Visible = True
                Trap3ToolStripMenuItem.Visible = True
                HeliceToolStripMenuItem.Visible = True

            Case 4, 14

                CompakToolStripMenuItem.Visible = True
                SportingToolStripMenuItem.Visible = True
                UTToolStripMenuItem.Visible = True
                TrapMenToolStripMenuItem.Visible = True
                DTrapNewToolStripMenuItem.Visible = True
                SkeetMenToolStripMenuItem.Visible = True
                CompakSporting2013ToolStripMenuItem.Visible = True
                Trap3ToolStripMenuItem.Visible = False
                HeliceToolStripMenuItem.Visible = True

            Case Else

                ' BeginInvoke defers Close until this handler returns. Closing fires the
                ' FormClosing handler, which saves any pending changes.
                Me.BeginInvoke(New MethodInvoker(AddressOf Close))

        End Select


    End Sub

    ''' <summary>
    ''' Opens the Italian help file when vg_lingua is 1 and the English one otherwise, each at its
    ''' setup topic. Nothing happens if the file is missing.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Dim nomemanuale As String
        If vg_lingua = 1 Then
            nomemanuale = System.AppDomain.CurrentDomain.BaseDirectory & "\Help\MultiPullHelp-ITA.chm"

            If File.Exists(Path.Combine(nomemanuale)) Then
                Dim whelp As String = CStr(TopicIds_ita.HelpTopicIds_ita.IDH_TOPIC_IMPOSTAZIONE_GARA)
                Help.ShowHelp(Me, Path.Combine(nomemanuale), HelpNavigator.TopicId, whelp)
            End If
        Else
            nomemanuale = System.AppDomain.CurrentDomain.BaseDirectory & "\Help\MultiPullHelp-ENG.chm"
            If File.Exists(Path.Combine(nomemanuale)) Then
                Dim whelp As String = CStr(TopicIds_eng.HelpTopicIds_eng.IDH_TOPIC_COMPETITION_SETUP)
                Help.ShowHelp(Me, Path.Combine(nomemanuale), HelpNavigator.TopicId, whelp)
            End If
        End If
    End Sub

    Private Sub F_G_Gare_Fitasc_DragOver(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles Me.DragOver
    End Sub

    ''' <summary>
    ''' Stores the checkbox as 1 or 0 in vg_mostra_premi_class and marks the form as unsaved, so the
    ''' value is included in the save on close.
    ''' </summary>
    Private Sub CheckBox4_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox4.CheckedChanged
        If CheckBox4.Checked = True Then
            vg_mostra_premi_class = 1
        Else
            vg_mostra_premi_class = 0
        End If
        flag_salva = 1
    End Sub


End Class
