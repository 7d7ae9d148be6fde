Imports System.Threading.Thread
Imports System.IO
Imports MultiPullMessage
Imports MultiPullObjectModelSpotLight.console
Imports MultiPullObjectModelSpotLight.model
Imports Scs.Communication
Imports Scs.Communication.Messages

Partial Public Class FullGraphicScoreboard
    Inherits System.Windows.Forms.Form

    Private Sub salvo_su_tab()
        Dim elementi_operate As New U_OpenDB.parametri_operate_db
        Dim operate_db As New U_OpenDB.parametri_operate_db
        operate_db.query_operate = "DELETE FROM tab_FGS1 WHERE IP='" & appo & "' AND nome_tab='" & appo1 & "' AND nome_story='" & appo2 & "'"
        U_OpenDB.operate_db_multi(operate_db)
        If dt_immagini.Rows.Count > 0 Then
            For index = 0 To dt_immagini.Rows.Count - 1
                Select Case dt_immagini.Rows(index).Item("tipo")
                    Case Is = "images"
                        elementi_operate.query_operate = "INSERT INTO tab_FGS1 (IP, nome_tab, nome_story, tipo, durata, posizione, nome_image, info3, tcpusb) values ('" & appo & "', '" & appo1 & "', '" & appo2 & "', 'images', " & dt_immagini.Rows(index).Item("durata") & ", " & dt_immagini.Rows(index).Item("posizione") & ", '" & dt_immagini.Rows(index).Item("nome_image") & "', '" & dt_immagini.Rows(index).Item("info3") & "', " & tipo_collegamento & ")"
                        U_OpenDB.operate_db_multi(elementi_operate)
                    Case Is = "class"
                        elementi_operate.query_operate = "INSERT INTO tab_FGS1 (IP, nome_tab, nome_story, tipo, gara, durata, posizione, nome_image, info1, info4, tcpusb) values ('" & appo & "', '" & appo1 & "', '" & appo2 & "', 'class', " & dt_immagini.Rows(index).Item("gara") & ", " & dt_immagini.Rows(index).Item("durata") & ", " & dt_immagini.Rows(index).Item("posizione") & ", '" & dt_immagini.Rows(index).Item("nome_image") & "', " & dt_immagini.Rows(index).Item("info1") & ", '" & dt_immagini.Rows(index).Item("info4") & "', " & tipo_collegamento & ")"
                        U_OpenDB.operate_db_multi(elementi_operate)
                    Case Is = "classgg"
                        elementi_operate.query_operate = "INSERT INTO tab_FGS1 (IP, nome_tab, nome_story, tipo, gara, durata, posizione, nome_image, info4, tcpusb) values ('" & appo & "', '" & appo1 & "', '" & appo2 & "', 'classgg', " & 0 & ", " & dt_immagini.Rows(index).Item("durata") & ", " & dt_immagini.Rows(index).Item("posizione") & ", '" & dt_immagini.Rows(index).Item("nome_image") & "', '" & dt_immagini.Rows(index).Item("info4") & "', " & tipo_collegamento & ")"
                        U_OpenDB.operate_db_multi(elementi_operate)
                    Case Is = "entry"
                        elementi_operate.query_operate = "INSERT INTO tab_FGS1 (IP, nome_tab, nome_story, tipo, gara, durata, posizione, nome_image, info1, info2, tcpusb) values ('" & appo & "', '" & appo1 & "', '" & appo2 & "', 'entry', " & dt_immagini.Rows(index).Item("gara") & ", " & dt_immagini.Rows(index).Item("durata") & ", " & dt_immagini.Rows(index).Item("posizione") & ", '" & dt_immagini.Rows(index).Item("nome_image") & "', " & dt_immagini.Rows(index).Item("info1") & ", " & dt_immagini.Rows(index).Item("info2") & ", " & tipo_collegamento & ")"
                        U_OpenDB.operate_db_multi(elementi_operate)
                    Case Is = "final"
                        elementi_operate.query_operate = "INSERT INTO tab_FGS1 (IP, nome_tab, nome_story, tipo, gara, durata, posizione, nome_image, info1, info3, tcpusb) values ('" & appo & "', '" & appo1 & "', '" & appo2 & "', 'final', " & dt_immagini.Rows(index).Item("gara") & ", " & dt_immagini.Rows(index).Item("durata") & ", " & dt_immagini.Rows(index).Item("posizione") & ", '" & dt_immagini.Rows(index).Item("nome_image") & "', " & dt_immagini.Rows(index).Item("info1") & ", '" & dt_immagini.Rows(index).Item("info3") & "', " & tipo_collegamento & ")"
                        U_OpenDB.operate_db_multi(elementi_operate)
                    Case Is = "odt"
                        elementi_operate.query_operate = "INSERT INTO tab_FGS1 (IP, nome_tab, nome_story, tipo, gara, durata, posizione, nome_image, info1, tcpusb) values ('" & appo & "', '" & appo1 & "', '" & appo2 & "', 'odt', " & dt_immagini.Rows(index).Item("gara") & ", " & dt_immagini.Rows(index).Item("durata") & ", " & dt_immagini.Rows(index).Item("posizione") & ", '" & dt_immagini.Rows(index).Item("nome_image") & "', " & dt_immagini.Rows(index).Item("info1") & ", " & tipo_collegamento & ")"
                        U_OpenDB.operate_db_multi(elementi_operate)
                    Case Is = "time"
                        elementi_operate.query_operate = "INSERT INTO tab_FGS1 (IP, nome_tab, nome_story, tipo, gara, durata, posizione, nome_image, tcpusb) values ('" & appo & "', '" & appo1 & "', '" & appo2 & "', 'time', " & dt_immagini.Rows(index).Item("gara") & ", " & dt_immagini.Rows(index).Item("durata") & ", " & dt_immagini.Rows(index).Item("posizione") & ", '" & dt_immagini.Rows(index).Item("nome_image") & "', " & tipo_collegamento & ")"
                        U_OpenDB.operate_db_multi(elementi_operate)
                    Case Is = "video"
                        elementi_operate.query_operate = "INSERT INTO tab_FGS1 (IP, nome_tab, nome_story, tipo, durata, posizione, nome_image, info3, tcpusb) values ('" & appo & "', '" & appo1 & "', '" & appo2 & "', 'video', " & dt_immagini.Rows(index).Item("durata") & ", " & dt_immagini.Rows(index).Item("posizione") & ", '" & dt_immagini.Rows(index).Item("nome_image") & "', '" & dt_immagini.Rows(index).Item("info3") & "', " & tipo_collegamento & ")"
                        U_OpenDB.operate_db_multi(elementi_operate)
                    Case Is = "results"
                        elementi_operate.query_operate = "INSERT INTO tab_FGS1 (IP, nome_tab, nome_story, tipo, gara, durata, posizione, nome_image, tcpusb) values ('" & appo & "', '" & appo1 & "', '" & appo2 & "', 'results', " & dt_immagini.Rows(index).Item("gara") & ", " & dt_immagini.Rows(index).Item("durata") & ", " & dt_immagini.Rows(index).Item("posizione") & ", '" & dt_immagini.Rows(index).Item("nome_image") & "', " & tipo_collegamento & ")"
                        U_OpenDB.operate_db_multi(elementi_operate)
                    Case Is = "winners"
                        elementi_operate.query_operate = "INSERT INTO tab_FGS1 (IP, nome_tab, nome_story, tipo, gara, durata, posizione, nome_image, info1, tcpusb) values ('" & appo & "', '" & appo1 & "', '" & appo2 & "', 'winners', " & dt_immagini.Rows(index).Item("gara") & ", " & dt_immagini.Rows(index).Item("durata") & ", " & dt_immagini.Rows(index).Item("posizione") & ", '" & dt_immagini.Rows(index).Item("nome_image") & "', " & dt_immagini.Rows(index).Item("info1") & ", " & tipo_collegamento & ")"
                        U_OpenDB.operate_db_multi(elementi_operate)
                    Case Is = "bandiere"
                        elementi_operate.query_operate = "INSERT INTO tab_FGS1 (IP, nome_tab, nome_story, tipo, durata, posizione, nome_image, info3, tcpusb) values ('" & appo & "', '" & appo1 & "', '" & appo2 & "', 'bandiere', " & dt_immagini.Rows(index).Item("durata") & ", " & dt_immagini.Rows(index).Item("posizione") & ", '" & dt_immagini.Rows(index).Item("nome_image") & "', '" & dt_immagini.Rows(index).Item("info3") & "', " & tipo_collegamento & ")"
                        U_OpenDB.operate_db_multi(elementi_operate)
                    Case Is = "ShootersF"
                        elementi_operate.query_operate = "INSERT INTO tab_FGS1 (IP, nome_tab, nome_story, tipo, gara, durata, posizione, nome_image, info1, info2, info3, tcpusb) values ('" & appo & "', '" & appo1 & "', '" & appo2 & "', 'ShootersF', " & dt_immagini.Rows(index).Item("gara") & ", " & dt_immagini.Rows(index).Item("durata") & ", " & dt_immagini.Rows(index).Item("posizione") & ", '" & dt_immagini.Rows(index).Item("nome_image") & "', " & dt_immagini.Rows(index).Item("info1") & ", " & dt_immagini.Rows(index).Item("info2") & ", '" & dt_immagini.Rows(index).Item("info3") & "', " & tipo_collegamento & ")"
                        U_OpenDB.operate_db_multi(elementi_operate)
                End Select
            Next
        End If
    End Sub

    Private Sub MaskedTextBox1_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles MaskedTextBox1.Leave
        If dt_immagini.Rows.Count > 0 Then
            For b = 0 To dt_immagini.Rows.Count - 1
                If dt_immagini.Rows(b).Item("posizione") = image_rif Then
                    dt_immagini.Rows(b).Item("durata") = MaskedTextBox1.Text
                    maskdurata_scorre(rif_identity_mask) = CInt(MaskedTextBox1.Text)
                    salvo_su_tab()
                    Exit For
                End If
            Next
        End If
    End Sub

    Private Sub Button4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button4.Click
        Me.Cursor = Cursors.WaitCursor
        If appo <> "" And appo1 <> "" And appo2 <> "" Then
            Dim tabella As System.Data.DataTable = U_OpenDB.GetTable("SELECT * FROM tab_FGS1 WHERE IP='" & appo & "' AND nome_tab='" & appo1 & "' AND nome_story='" & appo2 & "'")
            If tabella.Rows.Count > 0 Then
                Dim App As StoryBoard = GestioneFgs.GenerateSimpleStoryboard(tabella, appo2)
                Dim rmLock As RemoteMessage
                rmLock = New RemoteMessage With {
                        .code = RemoteMonitorCommand.SEND_STORYBOARD,
                        .contentType = MultiPullObjectModelSpotLight.console.RemoteMessageContentType.STORYBOARD,
                        .content = MultiPullObjectModelSpotLight.console.RemoteMessageContentType.serializedGenObject(App)
                        }
                If tipo_collegamento = 0 Then
                    GestioneFgs.getRMC().sendCommandMonitor(appo, rmLock)
                Else
                    RMCmesh.sendCommandMonitor(appo, rmLock)
                End If
                epmenu.SetText(Resources.Master.Resources.stringhe.Generic_Invio & " " & Resources.Master.Resources.stringhe.tab_FG1 & ": " & vg_FGS_IP)
                epmenu.Setlog(Resources.Master.Resources.stringhe.Generic_Invio & " " & Resources.Master.Resources.stringhe.tab_FG1 & ": " & vg_FGS_IP)
            End If
        Else
            Dim I_msg As New U_MsgBox_ok(Resources.Master.Resources.stringhe.epmenu_msginformazione, 3, Resources.Master.Resources.stringhe.epmenu_msgoperazionecpl, "")
            I_msg.ShowDialog()
        End If
        Me.Cursor = Cursors.Arrow
    End Sub

    Private Sub Button36_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button36.Click
        If RadioButton2.Checked = True Then
            Dim I_msg As New U_MsgBox_sino(Resources.Master.Resources.stringhe.epmenu_msgrichiesta, 3, Resources.Master.Resources.stringhe.mesh_cancella_coda, Resources.Master.Resources.stringhe.epmenu_msgprocedere, Resources.Master.Resources.stringhe.DC_Squadre_msg5, Resources.Master.Resources.stringhe.DC_Squadre_msg4)
            I_msg.ShowDialog()
            Me.Refresh()
            If appo_num = 0 Then
                RMCmesh.resetSendMsgQueue()
            End If
        End If
    End Sub

    Private Sub Button9_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button9.Click
        Dim tabella As System.Data.DataTable = U_OpenDB.GetTable("SELECT * FROM tab_FGS1 WHERE IP='" & appo & "' AND nome_tab='" & appo1 & "' AND nome_story='" & appo2 & "'")
        If tabella.Rows.Count > 0 Then
            Dim saveBackupFileDialog = New SaveFileDialog() With {
                .Filter = "MultiPullStoryBoard.dat|*.dat",
                .Title = "Save an MultiPull StoryBoard File",
                .FileName = "MultiPullStoryBoard.dat"
            }
            If saveBackupFileDialog.ShowDialog() = DialogResult.OK Then
                Dim fileNamePath = saveBackupFileDialog.FileName
                File.WriteAllBytes(fileNamePath, MultiPullObjectModelSpotLight.console.RemoteMessageContentType.serializedGenObject(
                              GestioneFgs.GenerateSimpleStoryboard(tabella, appo1)))
            End If
        End If
    End Sub

    Private Sub Button6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button6.Click
        Dim I_msg As New U_MsgBox_sino(Resources.Master.Resources.stringhe.epmenu_msgrichiesta, 3, Resources.Master.Resources.stringhe.tab_FG16, Resources.Master.Resources.stringhe.epmenu_msgprocedere, Resources.Master.Resources.stringhe.DC_Squadre_msg5, Resources.Master.Resources.stringhe.DC_Squadre_msg4)
        I_msg.ShowDialog()
        Me.Refresh()
        If appo_num = 1 Then
            Exit Sub
        End If

        'svuoto tabella FG1
        Dim operate_db As New U_OpenDB.parametri_operate_db
        operate_db.query_operate = "DELETE FROM tab_FGS1"
        U_OpenDB.operate_db_multi(operate_db)
        'svuoto maschera
        aggiorno_maschera("", "", "")

        ComboBox1.Text = ""
    End Sub

    Private Sub Button10_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button10.Click
        Me.Cursor = Cursors.WaitCursor
        Dim rmLock As RemoteMessage
        rmLock = New RemoteMessage With {
                        .code = RemoteMonitorStatus.RESET,
                        .contentType = 0,
                        .content = Nothing
                        }
        If tipo_collegamento = 0 Then
            GestioneFgs.getRMC().sendCommandMonitor(appo, rmLock)
        Else
            RMCmesh.sendCommandMonitor(appo, rmLock)
        End If
        Dim operate_db As New U_OpenDB.parametri_operate_db
        operate_db.query_operate = "UPDATE tab_FGS1 SET presentazione = " & 0
        U_OpenDB.operate_db_multi(operate_db)
        Me.Cursor = Cursors.Arrow
    End Sub

    Private Sub Button12_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button12.Click
        Me.Cursor = Cursors.WaitCursor
        If tipo_collegamento = 0 Then
            GestioneFgs.getRMC().disconnectMonitor(appo)
            Sleep(3000)
        Else
            RMCmesh.disconnectMonitor(appo)
            Sleep(3000)
            RMCmesh.removeMonitor(appo)
        End If
        Me.Cursor = Cursors.Arrow
    End Sub

    Private Sub Button13_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button13.Click
        Me.Cursor = Cursors.WaitCursor
        If tipo_collegamento = 0 Then
            GestioneFgs.getRMC().connectMonitor(appo)
            Sleep(3000)
        Else
            RMCmesh.addRemoteMonitor(appo, appo1)
            Sleep(3000)
        End If
        Me.Cursor = Cursors.Arrow
    End Sub

End Class
