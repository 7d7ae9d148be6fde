' Sets up a Windows import form. On load it applies localized captions and a help-button image,
' binds F1 help to an Italian or English compiled help file chosen by vg_lingua, and enables or
' disables the C_Combo_Import selectors. Which selectors are enabled depends on the global
' flag_import_db_esterno and, in mode 0, also on vg_flag_vis and vg_tipo_gara. The help button
' opens the same topic that the F1 binding uses, and closing the form disposes it.
Imports GrapeCity.ActiveReports
Imports log4net


Public Class F_G_Tiratori_Fitasc_Import


    ''' <summary>
    ''' The enable and disable choices made here run before the form is shown, so they are the
    ''' starting state the user sees.
    ''' </summary>
    Private Sub F_G_Tiratori_Fitasc_Import_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Me.Text = Resources.Master.Resources.stringhe.Generic_Iscrizioni
        Me.Icon = My.Resources.cerchi_new

        Button4.Image = Immagine_Pulsante_Help(Button4.Width, Button4.Height)

        Me.Label100.Text = Resources.Master.Resources.stringhe.F_G_Tiratori_msg10
        Me.Label1.Text = Resources.Master.Resources.stringhe.F_G_Tiratori_msg11 & ":"


        ' parte online help
        Select Case vg_lingua

            ' vg_lingua 1 selects the Italian help file; any other value falls through to English.
            Case 1
                ' Help is wired only if the .chm exists under the executable's Help folder; if it
                ' is missing, F1 is left unbound. The path is built by string concatenation, so
                ' Path.Combine receives a single argument.
                If System.IO.File.Exists(System.IO.Path.Combine(System.AppDomain.CurrentDomain.BaseDirectory & "\Help\MultiPullHelp-ITA.chm")) Then
                    Me.HelpProvider1.HelpNamespace = System.IO.Path.Combine(System.AppDomain.CurrentDomain.BaseDirectory & "\Help\MultiPullHelp-ITA.chm")
                    Me.HelpProvider1.SetHelpNavigator(Me, HelpNavigator.TopicId)
                    Dim help_id As TopicIds_ita.HelpTopicIds_ita = TopicIds_ita.HelpTopicIds_ita.IDH_TOPIC_DATABASE_ESTERNO
                    Me.HelpProvider1.SetHelpKeyword(Me, help_id)
                End If

            Case Else
                If System.IO.File.Exists(System.IO.Path.Combine(System.AppDomain.CurrentDomain.BaseDirectory & "\Help\MultiPullHelp-ENG.chm")) Then
                    Me.HelpProvider1.HelpNamespace = System.IO.Path.Combine(System.AppDomain.CurrentDomain.BaseDirectory & "\Help\MultiPullHelp-ENG.chm")
                    Me.HelpProvider1.SetHelpNavigator(Me, HelpNavigator.TopicId)
                    Dim help_id As TopicIds_eng.HelpTopicIds_eng = TopicIds_eng.HelpTopicIds_eng.IDH_TOPIC_EXTERNAL_DB
                    Me.HelpProvider1.SetHelpKeyword(Me, help_id)
                End If


        End Select
        ' fine parte online help


        Select Case flag_import_db_esterno

            ' Mode 0 always enables selectors 13, 14 and 17, while 15, 16 and 19 depend on the
            ' globals; selectors not named here keep their designer state.
            Case = 0

                C_Combo_Import13.Enabled = True
                C_Combo_Import14.Enabled = True

                ' For example, vg_flag_vis 13 enables 15 and, being at least 10, also enables 19;
                ' vg_flag_vis 3 enables 15 but disables 19.
                If vg_flag_vis = 3 Or vg_flag_vis = 13 Then
                    C_Combo_Import15.Enabled = True
                Else
                    C_Combo_Import15.Enabled = False
                End If

                ' Selector 16 is enabled only when vg_tipo_gara is exactly 1.
                If vg_tipo_gara = 1 Then
                    C_Combo_Import16.Enabled = True
                Else
                    C_Combo_Import16.Enabled = False
                End If

                C_Combo_Import17.Enabled = True

                If vg_flag_vis >= 10 Then
                    C_Combo_Import19.Enabled = True
                Else
                    C_Combo_Import19.Enabled = False
                End If


            ' Mode 1 disables 12 and 15 to 21 but leaves 13 and 14 in their designer state.
            Case = 1

                C_Combo_Import12.Enabled = False

                C_Combo_Import15.Enabled = False
                C_Combo_Import16.Enabled = False
                C_Combo_Import17.Enabled = False
                C_Combo_Import18.Enabled = False
                C_Combo_Import19.Enabled = False
                C_Combo_Import20.Enabled = False
                C_Combo_Import21.Enabled = False

            ' Of selectors 1 to 21, mode 2 leaves only 2, 3, 9, 10, 11 and 18 untouched; any other
            ' flag value changes no selector.
            Case = 2

                C_Combo_Import1.Enabled = False
                C_Combo_Import4.Enabled = False
                C_Combo_Import5.Enabled = False
                C_Combo_Import6.Enabled = False
                C_Combo_Import7.Enabled = False
                C_Combo_Import8.Enabled = False
                C_Combo_Import12.Enabled = False

                C_Combo_Import13.Enabled = False
                C_Combo_Import14.Enabled = False
                C_Combo_Import15.Enabled = False
                C_Combo_Import16.Enabled = False
                C_Combo_Import17.Enabled = False
                C_Combo_Import19.Enabled = False
                C_Combo_Import20.Enabled = False
                C_Combo_Import21.Enabled = False

        End Select

    End Sub

    ''' <summary>
    ''' Opens the same topic that F1 shows, on demand; the enum topic id is converted to its numeric
    ''' text for ShowHelp's keyword parameter.
    ''' </summary>
    Private Sub Button4_Click(sender As Object, e As EventArgs) Handles Button4.Click

        If vg_lingua = 1 Then
            If System.IO.File.Exists(System.IO.Path.Combine(System.AppDomain.CurrentDomain.BaseDirectory & "\Help\MultiPullHelp-ITA.chm")) Then
                Dim pagina As String = TopicIds_ita.HelpTopicIds_ita.IDH_TOPIC_DATABASE_ESTERNO
                Help.ShowHelp(Me, System.IO.Path.Combine(System.AppDomain.CurrentDomain.BaseDirectory & "\Help\MultiPullHelp-ITA.chm"), HelpNavigator.TopicId, pagina)
            End If

        Else
            If System.IO.File.Exists(System.IO.Path.Combine(System.AppDomain.CurrentDomain.BaseDirectory & "\Help\MultiPullHelp-ENG.chm")) Then
                Dim pagina As String = TopicIds_eng.HelpTopicIds_eng.IDH_TOPIC_EXTERNAL_DB
                Help.ShowHelp(Me, System.IO.Path.Combine(System.AppDomain.CurrentDomain.BaseDirectory & "\Help\MultiPullHelp-ENG.chm"), HelpNavigator.TopicId, pagina)
            End If

        End If


    End Sub

    ''' <summary>
    ''' The form is disposed as it closes, so this instance cannot be shown again; a new one must be
    ''' created.
    ''' </summary>
    Private Sub F_G_Tiratori_Fitasc_Import_FormClosing(sender As Object, e As FormClosingEventArgs) Handles MyBase.FormClosing
        Me.Dispose()
    End Sub
End Class
