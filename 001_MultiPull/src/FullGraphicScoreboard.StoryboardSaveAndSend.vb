Imports System.Threading.Thread
Imports System.IO
Imports MultiPullMessage
Imports MultiPullObjectModelSpotLight.console
Imports MultiPullObjectModelSpotLight.model
Imports Scs.Communication
Imports Scs.Communication.Messages

Partial Public Class FullGraphicScoreboard
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Rewrites the stored storyboard of the unit keyed by appo, appo1 and appo2 from dt_immagini.
    ''' Its rows are deleted, then one row is inserted per grid row, in grid order. A grid row whose
    ''' tipo matches none of the cases below is not inserted, so it disappears from the table. A
    ''' failed insert is reported by esegui_fgs, and the loop goes on with the next row.
    ''' </summary>
    Private Sub salvo_su_tab()
        ' The delete comes first so that repeated saves replace the unit's rows instead of adding
        ' copies of them.
        esegui_fgs("DELETE FROM tab_FGS1 WHERE IP=@p0 AND nome_tab=@p1 AND nome_story=@p2", appo, appo1, appo2)
        If dt_immagini.Rows.Count > 0 Then
            For index = 0 To dt_immagini.Rows.Count - 1
                ' Each case writes only the columns its slide type uses. Columns left out of an
                ' INSERT get whatever the table gives them.
                Select Case dt_immagini.Rows(index).Item("tipo")
                    Case Is = "images"
                        ' Placeholders are bound by their position in the argument list. Adding a
                        ' column means inserting its value at the same place and renumbering every
                        ' later @p. tipo_collegamento always goes last, into tcpusb.
                        esegui_fgs("INSERT INTO tab_FGS1 (IP, nome_tab, nome_story, tipo, durata, posizione, nome_image, info3, tcpusb) values (@p0, @p1, @p2, 'images', @p3, @p4, @p5, @p6, @p7)", appo, appo1, appo2, dt_immagini.Rows(index).Item("durata"), dt_immagini.Rows(index).Item("posizione"), Convert.ToString(dt_immagini.Rows(index).Item("nome_image")), Convert.ToString(dt_immagini.Rows(index).Item("info3")), tipo_collegamento)
                    Case Is = "class"
                        esegui_fgs("INSERT INTO tab_FGS1 (IP, nome_tab, nome_story, tipo, gara, durata, posizione, nome_image, info1, info4, tcpusb) values (@p0, @p1, @p2, 'class', @p3, @p4, @p5, @p6, @p7, @p8, @p9)", appo, appo1, appo2, dt_immagini.Rows(index).Item("gara"), dt_immagini.Rows(index).Item("durata"), dt_immagini.Rows(index).Item("posizione"), Convert.ToString(dt_immagini.Rows(index).Item("nome_image")), dt_immagini.Rows(index).Item("info1"), Convert.ToString(dt_immagini.Rows(index).Item("info4")), tipo_collegamento)
                    Case Is = "classgg"
                        ' classgg writes a literal 0 into gara instead of reading the row's gara.
                        esegui_fgs("INSERT INTO tab_FGS1 (IP, nome_tab, nome_story, tipo, gara, durata, posizione, nome_image, info4, tcpusb) values (@p0, @p1, @p2, 'classgg', 0, @p3, @p4, @p5, @p6, @p7)", appo, appo1, appo2, dt_immagini.Rows(index).Item("durata"), dt_immagini.Rows(index).Item("posizione"), Convert.ToString(dt_immagini.Rows(index).Item("nome_image")), Convert.ToString(dt_immagini.Rows(index).Item("info4")), tipo_collegamento)
                    Case Is = "entry"
                        esegui_fgs("INSERT INTO tab_FGS1 (IP, nome_tab, nome_story, tipo, gara, durata, posizione, nome_image, info1, info2, tcpusb) values (@p0, @p1, @p2, 'entry', @p3, @p4, @p5, @p6, @p7, @p8, @p9)", appo, appo1, appo2, dt_immagini.Rows(index).Item("gara"), dt_immagini.Rows(index).Item("durata"), dt_immagini.Rows(index).Item("posizione"), Convert.ToString(dt_immagini.Rows(index).Item("nome_image")), dt_immagini.Rows(index).Item("info1"), dt_immagini.Rows(index).Item("info2"), tipo_collegamento)
                    Case Is = "final"
                        esegui_fgs("INSERT INTO tab_FGS1 (IP, nome_tab, nome_story, tipo, gara, durata, posizione, nome_image, info1, info3, tcpusb) values (@p0, @p1, @p2, 'final', @p3, @p4, @p5, @p6, @p7, @p8, @p9)", appo, appo1, appo2, dt_immagini.Rows(index).Item("gara"), dt_immagini.Rows(index).Item("durata"), dt_immagini.Rows(index).Item("posizione"), Convert.ToString(dt_immagini.Rows(index).Item("nome_image")), dt_immagini.Rows(index).Item("info1"), Convert.ToString(dt_immagini.Rows(index).Item("info3")), tipo_collegamento)
                    Case Is = "odt"
                        esegui_fgs("INSERT INTO tab_FGS1 (IP, nome_tab, nome_story, tipo, gara, durata, posizione, nome_image, info1, tcpusb) values (@p0, @p1, @p2, 'odt', @p3, @p4, @p5, @p6, @p7, @p8)", appo, appo1, appo2, dt_immagini.Rows(index).Item("gara"), dt_immagini.Rows(index).Item("durata"), dt_immagini.Rows(index).Item("posizione"), Convert.ToString(dt_immagini.Rows(index).Item("nome_image")), dt_immagini.Rows(index).Item("info1"), tipo_collegamento)
                    Case Is = "time"
                        esegui_fgs("INSERT INTO tab_FGS1 (IP, nome_tab, nome_story, tipo, gara, durata, posizione, nome_image, tcpusb) values (@p0, @p1, @p2, 'time', @p3, @p4, @p5, @p6, @p7)", appo, appo1, appo2, dt_immagini.Rows(index).Item("gara"), dt_immagini.Rows(index).Item("durata"), dt_immagini.Rows(index).Item("posizione"), Convert.ToString(dt_immagini.Rows(index).Item("nome_image")), tipo_collegamento)
                    Case Is = "video"
                        esegui_fgs("INSERT INTO tab_FGS1 (IP, nome_tab, nome_story, tipo, durata, posizione, nome_image, info3, tcpusb) values (@p0, @p1, @p2, 'video', @p3, @p4, @p5, @p6, @p7)", appo, appo1, appo2, dt_immagini.Rows(index).Item("durata"), dt_immagini.Rows(index).Item("posizione"), Convert.ToString(dt_immagini.Rows(index).Item("nome_image")), Convert.ToString(dt_immagini.Rows(index).Item("info3")), tipo_collegamento)
                    Case Is = "results"
                        esegui_fgs("INSERT INTO tab_FGS1 (IP, nome_tab, nome_story, tipo, gara, durata, posizione, nome_image, tcpusb) values (@p0, @p1, @p2, 'results', @p3, @p4, @p5, @p6, @p7)", appo, appo1, appo2, dt_immagini.Rows(index).Item("gara"), dt_immagini.Rows(index).Item("durata"), dt_immagini.Rows(index).Item("posizione"), Convert.ToString(dt_immagini.Rows(index).Item("nome_image")), tipo_collegamento)
                    Case Is = "winners"
                        esegui_fgs("INSERT INTO tab_FGS1 (IP, nome_tab, nome_story, tipo, gara, durata, posizione, nome_image, info1, info4, tcpusb) values (@p0, @p1, @p2, 'winners', @p3, @p4, @p5, @p6, @p7, @p8, @p9)", appo, appo1, appo2, dt_immagini.Rows(index).Item("gara"), dt_immagini.Rows(index).Item("durata"), dt_immagini.Rows(index).Item("posizione"), Convert.ToString(dt_immagini.Rows(index).Item("nome_image")), dt_immagini.Rows(index).Item("info1"), Convert.ToString(dt_immagini.Rows(index).Item("info4")), tipo_collegamento)
                    Case Is = "bandiere"
                        esegui_fgs("INSERT INTO tab_FGS1 (IP, nome_tab, nome_story, tipo, durata, posizione, nome_image, info3, tcpusb) values (@p0, @p1, @p2, 'bandiere', @p3, @p4, @p5, @p6, @p7)", appo, appo1, appo2, dt_immagini.Rows(index).Item("durata"), dt_immagini.Rows(index).Item("posizione"), Convert.ToString(dt_immagini.Rows(index).Item("nome_image")), Convert.ToString(dt_immagini.Rows(index).Item("info3")), tipo_collegamento)
                    Case Is = "ShootersF"
                        ' This is the widest insert, binding eleven values, @p0 to @p10.
                        esegui_fgs("INSERT INTO tab_FGS1 (IP, nome_tab, nome_story, tipo, gara, durata, posizione, nome_image, info1, info2, info3, tcpusb) values (@p0, @p1, @p2, 'ShootersF', @p3, @p4, @p5, @p6, @p7, @p8, @p9, @p10)", appo, appo1, appo2, dt_immagini.Rows(index).Item("gara"), dt_immagini.Rows(index).Item("durata"), dt_immagini.Rows(index).Item("posizione"), Convert.ToString(dt_immagini.Rows(index).Item("nome_image")), dt_immagini.Rows(index).Item("info1"), dt_immagini.Rows(index).Item("info2"), Convert.ToString(dt_immagini.Rows(index).Item("info3")), tipo_collegamento)
                End Select
            Next
        End If
    End Sub

    ''' <summary>
    ''' Runs one statement on tab_FGS1 with its values bound in order as @p0, @p1, ... An error is
    ''' logged and shown, as U_OpenDB.operate_db_multi does.
    ''' </summary>
    Private Sub esegui_fgs(query As String, ParamArray valori() As Object)
        Try
            ' valori is passed on as a single array, in the order the caller gave.
            epmenu.eseguo(query, valori)
        Catch ex As Exception
            ' The logged text is the query with its placeholders, not the bound values.
            log.Error(query, ex)
            MessageBox.Show(ex.Message)
        End Try
    End Sub

    ''' <summary>The stored slides of the chosen unit (appo, appo1, appo2).</summary>
    Private Function leggo_storyboard() As DataTable
        Return epmenu.leggo("SELECT * FROM tab_FGS1 WHERE IP=@p0 AND nome_tab=@p1 AND nome_story=@p2", appo, appo1, appo2)
    End Function

    ''' <summary>
    ''' Commits an edited duration when the box loses focus. The grid row at position image_rif gets
    ''' the text, and maskdurata_scorre(rif_identity_mask) gets the parsed number. The whole
    ''' storyboard is then saved again.
    ''' </summary>
    Private Sub MaskedTextBox1_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles MaskedTextBox1.Leave
        Dim durata As Integer
        ' Empty or non-numeric text leaves the grid, the array and the database as they were.
        If Not Integer.TryParse(MaskedTextBox1.Text, durata) Then Exit Sub
        If dt_immagini.Rows.Count > 0 Then
            For b = 0 To dt_immagini.Rows.Count - 1
                ' Only the first row whose posizione equals image_rif is changed. Exit For stops
                ' the search there.
                If dt_immagini.Rows(b).Item("posizione") = image_rif Then
                    dt_immagini.Rows(b).Item("durata") = MaskedTextBox1.Text
                    maskdurata_scorre(rif_identity_mask) = durata
                    ' Every accepted edit triggers a full delete-and-reinsert through
                    ' salvo_su_tab.
                    salvo_su_tab()
                    Exit For
                End If
            Next
        End If
    End Sub

    ''' <summary>
    ''' Sends the stored storyboard of the selected unit to the monitor at appo.
    ''' </summary>
    Private Sub Button4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button4.Click
        Me.Cursor = Cursors.WaitCursor
        ' All three keys must be non-empty, because leggo_storyboard filters on all of them. If
        ' any is missing, a message is shown instead.
        If appo <> "" And appo1 <> "" And appo2 <> "" Then
            Dim tabella As System.Data.DataTable = leggo_storyboard()
            ' With no stored rows, nothing is sent and no message is shown.
            If tabella.Rows.Count > 0 Then
                ' The storyboard is built from the table rows read just above, so it holds what
                ' salvo_su_tab last stored.
                Dim App As StoryBoard = GestioneFgs.GenerateSimpleStoryboard(tabella, appo2)
                Dim rmLock As RemoteMessage
                ' The serialized storyboard travels as the message content, tagged with the
                ' STORYBOARD content type.
                rmLock = New RemoteMessage With {
                        .code = RemoteMonitorCommand.SEND_STORYBOARD,
                        .contentType = MultiPullObjectModelSpotLight.console.RemoteMessageContentType.STORYBOARD,
                        .content = MultiPullObjectModelSpotLight.console.RemoteMessageContentType.serializedGenObject(App)
                        }
                ' A tipo_collegamento of 0 sends through GestioneFgs.getRMC(), and any other value
                ' through RMCmesh. Button10, Button12 and Button13 make the same choice.
                If tipo_collegamento = 0 Then
                    GestioneFgs.getRMC().sendCommandMonitor(appo, rmLock)
                Else
                    RMCmesh.sendCommandMonitor(appo, rmLock)
                End If
                ' The status line and the log get the same text.
                epmenu.SetText(Resources.Master.Resources.stringhe.Generic_Invio & " " & Resources.Master.Resources.stringhe.tab_FG1 & ": " & vg_FGS_IP)
                epmenu.Setlog(Resources.Master.Resources.stringhe.Generic_Invio & " " & Resources.Master.Resources.stringhe.tab_FG1 & ": " & vg_FGS_IP)
            End If
        Else
            Dim I_msg As New U_MsgBox_ok(Resources.Master.Resources.stringhe.epmenu_msginformazione, 3, Resources.Master.Resources.stringhe.epmenu_msgoperazionecpl, "")
            I_msg.ShowDialog()
        End If
        Me.Cursor = Cursors.Arrow
    End Sub

    ''' <summary>
    ''' Asks for confirmation, then clears the mesh send queue. This happens only while RadioButton2
    ''' is checked; otherwise the click does nothing.
    ''' </summary>
    Private Sub Button36_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button36.Click
        If RadioButton2.Checked = True Then
            Dim I_msg As New U_MsgBox_sino(Resources.Master.Resources.stringhe.epmenu_msgrichiesta, 3, Resources.Master.Resources.stringhe.mesh_cancella_coda, Resources.Master.Resources.stringhe.epmenu_msgprocedere, Resources.Master.Resources.stringhe.DC_Squadre_msg5, Resources.Master.Resources.stringhe.DC_Squadre_msg4)
            I_msg.ShowDialog()
            ' Refresh repaints the form after the dialog closes, before the queue is touched.
            Me.Refresh()
            ' appo_num is read after the dialog closes. A value of 0 clears the queue, and any
            ' other value leaves it as it is.
            If appo_num = 0 Then
                RMCmesh.resetSendMsgQueue()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Saves the stored storyboard to a file chosen by the user.
    ''' </summary>
    Private Sub Button9_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button9.Click
        Dim tabella As System.Data.DataTable = leggo_storyboard()
        ' With no stored rows, no dialog opens.
        If tabella.Rows.Count > 0 Then
            Dim saveBackupFileDialog = New SaveFileDialog() With {
                .Filter = "MultiPullStoryBoard.dat|*.dat",
                .Title = "Save an MultiPull StoryBoard File",
                .FileName = "MultiPullStoryBoard.dat"
            }
            If saveBackupFileDialog.ShowDialog() = DialogResult.OK Then
                Dim fileNamePath = saveBackupFileDialog.FileName
                ' The bytes are produced by the same serialization that Button4 puts in the
                ' message content. An existing file at the chosen path is overwritten.
                File.WriteAllBytes(fileNamePath, MultiPullObjectModelSpotLight.console.RemoteMessageContentType.serializedGenObject(
                              GestioneFgs.GenerateSimpleStoryboard(tabella, appo2)))
            End If
        End If
    End Sub

    ''' <summary>
    ''' After confirmation, empties tab_FGS1 and clears the form.
    ''' </summary>
    Private Sub Button6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button6.Click
        Dim I_msg As New U_MsgBox_sino(Resources.Master.Resources.stringhe.epmenu_msgrichiesta, 3, Resources.Master.Resources.stringhe.tab_FG16, Resources.Master.Resources.stringhe.epmenu_msgprocedere, Resources.Master.Resources.stringhe.DC_Squadre_msg5, Resources.Master.Resources.stringhe.DC_Squadre_msg4)
        I_msg.ShowDialog()
        Me.Refresh()
        ' An appo_num of 1 after the dialog cancels. Any other value goes on to delete.
        If appo_num = 1 Then
            Exit Sub
        End If

        'svuoto tabella FG1
        Dim operate_db As New U_OpenDB.parametri_operate_db
        ' There is no WHERE clause, so the stored rows of every unit are removed, not just the
        ' selected one.
        operate_db.query_operate = "DELETE FROM tab_FGS1"
        U_OpenDB.operate_db_multi(operate_db)
        'svuoto maschera
        aggiorno_maschera("", "", "")

        ' Clearing ComboBox1 comes after the mask is reset by aggiorno_maschera.
        ComboBox1.Text = ""
    End Sub

    ''' <summary>
    ''' Sends a RESET command with no content to the monitor at appo, then sets presentazione to 0
    ''' in the table.
    ''' </summary>
    Private Sub Button10_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button10.Click
        Me.Cursor = Cursors.WaitCursor
        Dim rmLock As RemoteMessage
        rmLock = New RemoteMessage With {
                        .code = RemoteMonitorStatus.RESET,
                        .contentType = 0,
                        .content = Nothing
                        }
        ' Same link choice as in Button4: 0 uses GestioneFgs.getRMC(), and anything else uses
        ' RMCmesh.
        If tipo_collegamento = 0 Then
            GestioneFgs.getRMC().sendCommandMonitor(appo, rmLock)
        Else
            RMCmesh.sendCommandMonitor(appo, rmLock)
        End If
        Dim operate_db As New U_OpenDB.parametri_operate_db
        ' The concatenation gives "UPDATE tab_FGS1 SET presentazione = 0". With no WHERE clause,
        ' every row of every unit is updated.
        operate_db.query_operate = "UPDATE tab_FGS1 SET presentazione = " & 0
        U_OpenDB.operate_db_multi(operate_db)
        Me.Cursor = Cursors.Arrow
    End Sub

    ''' <summary>
    ''' Disconnects the monitor at appo. On the mesh link, it is also removed from RMCmesh.
    ''' </summary>
    Private Sub Button12_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button12.Click
        Me.Cursor = Cursors.WaitCursor
        If tipo_collegamento = 0 Then
            GestioneFgs.getRMC().disconnectMonitor(appo)
            ' Sleep runs on the UI thread, so the form is frozen for three seconds while the wait
            ' cursor shows.
            Sleep(3000)
        Else
            RMCmesh.disconnectMonitor(appo)
            Sleep(3000)
            ' On the mesh link, removal follows the disconnect and the pause.
            RMCmesh.removeMonitor(appo)
        End If
        Me.Cursor = Cursors.Arrow
    End Sub

    ''' <summary>
    ''' Connects to the monitor at appo. On the mesh link, it is registered with both appo and
    ''' appo1.
    ''' </summary>
    Private Sub Button13_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button13.Click
        Me.Cursor = Cursors.WaitCursor
        If tipo_collegamento = 0 Then
            GestioneFgs.getRMC().connectMonitor(appo)
            ' The three-second Sleep blocks the UI thread before the cursor is restored.
            Sleep(3000)
        Else
            ' The direct link is given only appo, but RMCmesh.addRemoteMonitor also receives
            ' appo1.
            RMCmesh.addRemoteMonitor(appo, appo1)
            Sleep(3000)
        End If
        Me.Cursor = Cursors.Arrow
    End Sub

End Class
