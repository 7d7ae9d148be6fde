' Event handlers that send commands to a remote scoreboard monitor, addressed by the IP in appo,
' and track its state. tipo_collegamento selects the link for every call: 0 uses the direct
' connection from GestioneFgs.getRMC, 1 uses RMCmesh through the distributor. The two radio
' buttons set that value and swap which status widgets are visible. Timer1 then either polls the
' monitor's connection status and enables or disables the command buttons through setPulsanti, or
' shows the mesh send-queue length and an estimated wait. Button11 sends the chosen content and
' records in tab_FGS1 which story is on air. Closing the form stops its timers and restarts
' epmenu's timer.
Partial Public Class FullGraphicScoreboard
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' When ComboBox2 index is 0, sends the storyboard named in appo2; any other index sends the
    ''' Label4 text as a message-gathering command. The two database updates at the end run after
    ''' either command.
    ''' </summary>
    Private Sub Button11_Click(sender As Object, e As EventArgs) Handles Button11.Click

        Cursor = Cursors.WaitCursor

        If ComboBox2.SelectedIndex = 0 Then
            Dim remote_message_send_command = New MultiPullObjectModelSpotLight.model.RemoteMessage
            remote_message_send_command.code = MultiPullObjectModelSpotLight.console.RemoteMonitorCommand.EXEC_STORYBOARD
            remote_message_send_command.contentType = MultiPullObjectModelSpotLight.console.RemoteMessageContentType.TEXT
            remote_message_send_command.content = MultiPullObjectModelSpotLight.console.RemoteMessageContentType.serializedGenObject(appo2)

            ' Same routing rule as every other handler here: 0 means direct connection, any other
            ' value means the mesh distributor.
            If tipo_collegamento = 0 Then
                GestioneFgs.getRMC.sendCommandMonitor(appo, remote_message_send_command)
            Else
                RMCmesh.sendCommandMonitor(appo, remote_message_send_command)
            End If
        Else
            Dim remote_message_send_command = New MultiPullObjectModelSpotLight.model.RemoteMessage
            remote_message_send_command.code = MultiPullObjectModelSpotLight.console.RemoteMonitorCommand.EXEC_MESSAGE_GATHERING
            remote_message_send_command.contentType = MultiPullObjectModelSpotLight.console.RemoteMessageContentType.TEXT
            remote_message_send_command.content = MultiPullObjectModelSpotLight.console.RemoteMessageContentType.serializedGenObject(Label4.Text)

            If tipo_collegamento = 0 Then
                GestioneFgs.getRMC.sendCommandMonitor(appo, remote_message_send_command)
            Else
                RMCmesh.sendCommandMonitor(appo, remote_message_send_command)
            End If
        End If

        Dim UOpenDB As New U_OpenDB.parametri_operate_db

        ' spegne tutte le story connesse al monitor
        UOpenDB.query_operate = "UPDATE tab_FGS1 SET presentazione = " & 0 & " WHERE IP='" & Replace(appo, "'", "''") & "' AND nome_tab='" & Replace(appo1, "'", "''") & "'"
        ' This update must run before the next one. Clearing every story for this IP and nome_tab
        ' first, then setting one, leaves at most one row per monitor and tab with presentazione =
        ' 1. Replace doubles single quotes, so a name like it's becomes it''s and stays inside the
        ' SQL literal.
        U_OpenDB.operate_db_multi(UOpenDB)

        ' accende solo la storia che e' stata mandata in onda
        UOpenDB.query_operate = "UPDATE tab_FGS1 SET presentazione = " & 1 & " WHERE IP='" & Replace(appo, "'", "''") & "' AND nome_tab='" & Replace(appo1, "'", "''") & "' AND nome_story='" & Replace(appo2, "'", "''") & "'"
        U_OpenDB.operate_db_multi(UOpenDB)

        Cursor = Cursors.Arrow

    End Sub


    ''' <summary>
    ''' torna alla pagina principale
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub Button14_Click(sender As Object, e As EventArgs) Handles Button14.Click

        Cursor = Cursors.WaitCursor

        ' Sends the online command to the monitor over whichever link is selected. Only the cursor
        ' is changed locally.
        If tipo_collegamento = 0 Then
            GestioneFgs.getRMC.onlineMonitor(appo)
        Else
            RMCmesh.onlineMonitor(appo)
        End If
        Cursor = Cursors.Arrow

    End Sub


    ''' <summary>
    ''' stand by lavagna
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub Button5_Click(sender As Object, e As EventArgs) Handles Button5.Click

        Cursor = Cursors.WaitCursor

        ' Puts the monitor in stand-by over the selected link. Button states are left to the next
        ' Timer1 tick in direct mode.
        If tipo_collegamento = 0 Then
            GestioneFgs.getRMC.standByMonitor(appo)
        Else
            RMCmesh.standByMonitor(appo)
        End If
        Cursor = Cursors.Arrow

    End Sub


    ''' <summary>
    ''' cambio tipo di connessione a diretta
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub RadioButton1_CheckedChanged(sender As Object, e As EventArgs) Handles RadioButton1.CheckedChanged

        ' RadioButton1 and RadioButton2 handlers apply the same mapping, so the state stays
        ' consistent whichever one fires first. StatusMonitorLabel is shown only in direct mode,
        ' matching the branch Timer1 takes.
        If RadioButton1.Checked = True Then
            tipo_collegamento = 0
            GroupBox12.Visible = False
            StatusMonitorLabel.Visible = True
        Else
            tipo_collegamento = 1
            GroupBox12.Visible = True
            StatusMonitorLabel.Visible = False
        End If

    End Sub


    ''' <summary>
    ''' cambio tipo di connessione a distributore
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub RadioButton2_CheckedChanged(sender As Object, e As EventArgs) Handles RadioButton2.CheckedChanged

        If RadioButton2.Checked = True Then
            tipo_collegamento = 1
            GroupBox12.Visible = True
            StatusMonitorLabel.Visible = False
        Else
            tipo_collegamento = 0
            GroupBox12.Visible = False
            StatusMonitorLabel.Visible = True
        End If

    End Sub

    ''' <summary>
    ''' aggiorna lo stato dello switch
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub setPulsanti(ByVal statusMontor As UInteger)
        ' A CONNECT status enables the command buttons and disables Button13; every other value
        ' does the reverse.
        Select Case statusMontor
            Case MultiPullObjectModelSpotLight.console.RemoteMonitorStatus.CONNECT   '0 è connesso
                Button13.Enabled = False
                Button4.Enabled = True
                Button11.Enabled = True
                Button5.Enabled = True
                Button14.Enabled = True
                Button12.Enabled = True
                Button10.Enabled = True
                Button15.Enabled = True
            Case Else 'che sono tutte condizioni in cui non è connesso
                Button13.Enabled = True
                Button4.Enabled = False
                Button11.Enabled = False
                Button5.Enabled = False
                Button14.Enabled = False
                Button12.Enabled = False
                Button10.Enabled = False
                Button15.Enabled = False
        End Select
    End Sub

    Private Sub Timer1_Tick(sender As Object, e As EventArgs) Handles Timer1.Tick
        If RadioButton1.Checked Then
            ' Status is polled only in direct mode. In distributor mode setPulsanti is never
            ' called, so the buttons keep their last state.
            Dim statoSwitch = GestioneFgs.getRMC.getMonitorConnectionStatus(appo)
            Select Case statoSwitch
                Case MultiPullObjectModelSpotLight.console.RemoteMonitorStatus.CONNECT
                    StatusMonitorLabel.Text = Global.Resources.Master.Resources.stringhe.F_Setup_load27
                    StatusMonitorLabel.ForeColor = System.Drawing.Color.Green
                    setPulsanti(MultiPullObjectModelSpotLight.console.RemoteMonitorStatus.CONNECT)
                Case Else
                    StatusMonitorLabel.Text = Global.Resources.Master.Resources.stringhe.Disconnect_monitor
                    StatusMonitorLabel.ForeColor = System.Drawing.Color.Red
                    ' Any status other than CONNECT is reported as DISCONNECT, so all
                    ' non-connected states give the same label and button layout.
                    setPulsanti(MultiPullObjectModelSpotLight.console.RemoteMonitorStatus.DISCONNECT)
            End Select
        Else
            CodaPacchettiLabel.Text = Global.Resources.Master.Resources.stringhe.mesh_coda_pacchetti + ": " + CStr(RMCmesh.getSendMsgQueueWaitersSB())
            ' The wait is estimated at 404 ms per queued packet, converted to whole seconds by
            ' CInt, which rounds. For example, 250 packets gives 404 × 250 / 1000 = 101 s, shown
            ' as 00:01:41; 3 packets gives 1.212, which rounds to 1 s.
            Dim TempoAttesa As New TimeSpan(0, 0, 0, CInt(404 * RMCmesh.getSendMsgQueueWaitersSB() / 1000))
            TempoAttesaLabel.Text = Global.Resources.Master.Resources.stringhe.mesh_tempo_attesa + ": " + TempoAttesa.ToString()
        End If
    End Sub

    Private Sub Button15_Click(sender As Object, e As EventArgs) Handles Button15.Click

        ' The manual form receives the current link type and monitor IP. ShowDialog blocks this
        ' form until the manual form closes.
        Dim manual_fullgraphic As New FullGraphicScoreboardManual(tipo_collegamento, appo)
        manual_fullgraphic.ShowDialog()

    End Sub

    Private Sub Button16_Click(sender As Object, e As EventArgs) Handles Button16.Click
        ' vg_lingua = 1 selects the Italian help file and topic; any other value selects English.
        ' If the file is absent, nothing is shown. Path.Combine with a single argument returns the
        ' concatenated path unchanged.
        If vg_lingua = 1 Then
            Dim my_help_file As String = IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory & "\Help\MultiPullHelp-ITA.chm")
            If IO.File.Exists(my_help_file) Then
                Dim topicID As String = TopicIds_ita.HelpTopicIds_ita.IDH_TOPIC_FULL_GRAPHIC_SCOREBOARD
                Help.ShowHelp(Me, IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory & "\Help\MultiPullHelp-ITA.chm"), HelpNavigator.TopicId, topicID)
            End If
        Else
            Dim my_help_file As String = IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory & "\Help\MultiPullHelp-ENG.chm")
            If IO.File.Exists(my_help_file) Then
                Dim topicID As String = TopicIds_eng.HelpTopicIds_eng.IDH_TOPIC_FULL_GRAPHIC_SCOREBOARD
                Help.ShowHelp(Me, IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory & "\Help\MultiPullHelp-ENG.chm"), HelpNavigator.TopicId, topicID)
            End If
        End If
    End Sub


    Private Sub FullGraphicScoreboard_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing

        ' Both timers are stopped before Dispose so that no tick runs against the disposed form.
        ' epmenu.Timer1 is re-enabled so the timer on epmenu resumes once this form closes.
        Timer1.Enabled = False
        Timer11.Enabled = False

        epmenu.Timer1.Enabled = True
        Me.Dispose()

    End Sub

End Class
