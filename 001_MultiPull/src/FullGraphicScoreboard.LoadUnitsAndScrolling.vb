' Sets up the full-graphic scoreboard form, lists the scoreboard units stored in tab_FGS1, lets
' the user add, pick or delete one, and drives the seven-slot picture strip for the chosen unit.
' Load localises the controls, defines dt_immagini's columns and calls aggiorno_maschera. That
' method fills ComboBox1 with "IP-name-story" entries, registers each with the remote-monitor pool
' and selects one. Selecting an entry runs ComboBox1_SelectedIndexChanged, which loads that unit
' and stores it in the vg_FGS_* globals. The scroll buttons move image_rif and start Timer11,
' identifico_pictures records in identity_image which PictureBox sits in which slot, and the
' shared fields appo, appo1 and appo2 carry the current unit's three parts between handlers.
Imports System.IO

Partial Public Class FullGraphicScoreboard
    Inherits System.Windows.Forms.Form

    Private Sub FullGraphicScoreboard_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        Me.Icon = My.Resources.cerchi_new

        ' The help button image is drawn to the button's current width and height.
        Button16.Image = Immagine_Pulsante_Help(Button16.Width, Button16.Height)

        Label1.Text = Resources.Master.Resources.stringhe.tab_FG1
        Button1.Text = Resources.Master.Resources.stringhe.tab_FG2
        Button4.Text = Resources.Master.Resources.stringhe.tab_FG7
        Button11.Text = Resources.Master.Resources.stringhe.tab_FG10
        Button5.Text = Resources.Master.Resources.stringhe.tab_FG8
        Button10.Text = Resources.Master.Resources.stringhe.tab_FG12
        Button6.Text = Resources.Master.Resources.stringhe.F_G_Risultati_load9
        Button12.Text = Resources.Master.Resources.stringhe.F_Setup_msg2
        Button13.Text = Resources.Master.Resources.stringhe.F_Setup_load27
        GroupBox1.Text = "StoryBoard"
        Button2.Text = Resources.Master.Resources.stringhe.tab_FG5
        Button3.Text = Resources.Master.Resources.stringhe.tab_FG6
        Button9.Text = Resources.Master.Resources.stringhe.tab_FG13

        ' With Timer11 stopped, the scroll buttons accept clicks; they return at once while it
        ' runs.
        Timer11.Enabled = False
        epmenu.Timer1.Enabled = False

        '-------------------------------------------
        ComboBox2.Items.Clear()
        ComboBox2.Items.Add(Resources.Master.Resources.stringhe.Generic_Automatico)
        ComboBox2.Items.Add(Resources.Master.Resources.stringhe.Generic_Manuale)
        ' Index 0 is the automatic entry, since it is added first.
        ComboBox2.SelectedIndex = 0

        GroupBox12.Text = "USB-Mesh Status"
        ' The mesh counters start at zero; their group stays hidden unless aggiorno_maschera finds
        ' a unit with tcpusb above zero.
        CodaPacchettiLabel.Text = Resources.Master.Resources.stringhe.mesh_coda_pacchetti + ": 0"
        TempoAttesaLabel.Text = Resources.Master.Resources.stringhe.mesh_tempo_attesa + ": 0"

        Button15.Text = "FGS - " + Resources.Master.Resources.stringhe.Generic_Manuale

        '--------------------------------------------------------------
        '
        'Help integration

        Dim chmNameITA As String = System.IO.Path.Combine((System.AppDomain.CurrentDomain.BaseDirectory & "\Help\MultiPullHelp-ITA.chm"))
        ' Both help files are looked for in a Help folder under the application base directory.
        Dim chmNameENG As String = System.IO.Path.Combine((System.AppDomain.CurrentDomain.BaseDirectory & "\Help\MultiPullHelp-ENG.chm"))

        ' vg_lingua 1 picks the Italian file and any other value picks English; if the chosen file
        ' is missing, HelpProvider1 stays unset and the other language is not tried.
        If vg_lingua = 1 Then 'italiano
            If File.Exists(chmNameITA) Then
                HelpProvider1.HelpNamespace = chmNameITA
                HelpProvider1.SetHelpNavigator(Me, HelpNavigator.TopicId)
                ' The topic is addressed by ID: the navigator is TopicId and the enum value is
                ' passed as the keyword.
                Dim topicID As TopicIds_ita.HelpTopicIds_ita
                topicID = TopicIds_ita.HelpTopicIds_ita.IDH_TOPIC_FULL_GRAPHIC_SCOREBOARD
                HelpProvider1.SetHelpKeyword(Me, topicID)
            End If
        Else
            If File.Exists(chmNameENG) Then
                HelpProvider1.HelpNamespace = chmNameENG
                HelpProvider1.SetHelpNavigator(Me, HelpNavigator.TopicId)
                Dim topicID As TopicIds_eng.HelpTopicIds_eng
                topicID = TopicIds_eng.HelpTopicIds_eng.IDH_TOPIC_FULL_GRAPHIC_SCOREBOARD
                HelpProvider1.SetHelpKeyword(Me, topicID)
            End If
        End If

        '
        ' End of Help integration
        '
        '
        '--------------------------------------------------------------
        '     prima si doveva attendere l'avvio del pool del RemoteMonitor altrimenti in alcuni PC (hyper-threading) si ha un blocco dell'applicazione
        '   adesso il pool viene archiviato all'accensione e quindi posso già inizializzare il blocco locale

        dt_immagini.Columns.Add("posizione", System.Type.GetType("System.Int32"))
        ' Only posizione is typed (Int32), so it compares and sorts as a number; the other columns
        ' are strings. The schema has to exist before aggiorno_maschera below loads the first
        ' unit.
        dt_immagini.Columns.Add("tipo")
        dt_immagini.Columns.Add("nome_image")
        dt_immagini.Columns.Add("info1")
        dt_immagini.Columns.Add("info2")
        dt_immagini.Columns.Add("info3")
        dt_immagini.Columns.Add("info4")
        dt_immagini.Columns.Add("gara")
        dt_immagini.Columns.Add("durata")

        ' Reopens the unit whose parts ComboBox1_SelectedIndexChanged last left in the vg_FGS_*
        ' globals; empty values make aggiorno_maschera pick the first stored unit.
        aggiorno_maschera(vg_FGS_IP, vg_FGS_nome, vg_FGS_story)

        ' The buttons start in the state for a disconnected remote monitor.
        setPulsanti(MultiPullObjectModelSpotLight.console.RemoteMonitorStatus.DISCONNECT)

        Timer1.Enabled = True '----- avvio il controllo dei trasmettitori
        Timer1.Start()

    End Sub
    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        ' appo_num is 1 when RadioButton2, the one aggiorno_maschera checks for tcpusb units, is
        ' selected as the add dialog opens.
        appo_num = 0
        If RadioButton2.Checked Then
            appo_num = 1
        End If
        If FullGraphicAddNew.ShowDialog() <> DialogResult.OK Then Exit Sub

        ' An entry is added only when all three parts are non-empty. It is registered with the
        ' pool by IP and name, and selecting it fires ComboBox1_SelectedIndexChanged, which loads
        ' it. Existing entries are not checked first, so FindStringExact selects the first equal
        ' text.
        If appo <> "" And appo1 <> "" And appo2 <> "" Then
            ComboBox1.Items.Add(appo + "-" + appo1 + "-" + appo2)
            GestioneFgs.getRMC().addRemoteMonitor(appo, appo1)
            ComboBox1.SelectedIndex = ComboBox1.FindStringExact(appo + "-" + appo1 + "-" + appo2)

        End If

    End Sub

    ''' <summary>
    ''' Rebuilds the unit list from tab_FGS1 and selects a unit: the first entry when IP is empty,
    ''' otherwise the exact "IP-nome_tab-nome_story" text. The connection type is reset to
    ''' RadioButton1, tipo_collegamento 0 and hidden mesh group, and switches to RadioButton2 and 1
    ''' only when the matching row has tcpusb above zero.
    ''' </summary>
    Private Sub aggiorno_maschera(IP As String, nome_tab As String, nome_story As String)
        Dim periferiche_campionato As DataTable
        Dim periferiche_campionato_distinct As DataTable
        Dim query As String
        Dim k As Integer
        Dim dr_look() As DataRow

        ComboBox1.Items.Clear()
        ComboBox1.Text = ""

        RadioButton1.Checked = True
        RadioButton2.Checked = False

        tipo_collegamento = 0 '======== default
        GroupBox12.Visible = False
        StatusMonitorLabel.Visible = True

        query = "SELECT * FROM tab_FGS1"
        periferiche_campionato = U_OpenDB.GetTable(query)
        If periferiche_campionato.Rows.Count > 0 Then
            ' Distinct over the four columns collapses repeated rows of one unit; the same three
            ' parts stored with two tcpusb values still give two equal entries.
            periferiche_campionato_distinct = periferiche_campionato.DefaultView.ToTable(True, "IP", "nome_tab", "nome_story", "tcpusb")

            Dim numRows As Integer = periferiche_campionato_distinct.Rows.Count - 1
            For k = 0 To numRows
                ComboBox1.Items.Add(periferiche_campionato_distinct.Rows(k).Item("ip") & "-" & periferiche_campionato_distinct.Rows(k).Item("nome_tab") & "-" & periferiche_campionato_distinct.Rows(k).Item("nome_story"))
                ' inserisco il blocco nel pool del Remote Monitor
                GestioneFgs.getRMC().addRemoteMonitor(periferiche_campionato_distinct.Rows(k).Item("ip"), periferiche_campionato_distinct.Rows(k).Item("nome_tab"))
            Next  ' ciclo for di ogni periferica
            ' inizializzazione
            If IP = "" Then
                ' Setting the index fires ComboBox1_SelectedIndexChanged, which loads the unit,
                ' enables the buttons and stores the globals.
                ComboBox1.SelectedIndex = 0
                ' A three-part text was loaded there; going on would load an empty unit over it.
                If Split(ComboBox1.Text, "-").Length = 3 Then Exit Sub
            Else
                Dim cerca_el = IP & "-" & nome_tab & "-" & nome_story
                ' FindStringExact gives -1 when the saved unit is no longer listed, leaving
                ' nothing selected. When it is found, the index change loads the unit as above,
                ' and the loading steps at the end of this method run again for the same unit.
                ComboBox1.SelectedIndex = ComboBox1.FindStringExact(cerca_el)
                ' Single quotes are doubled so a name containing one does not break the DataTable
                ' filter expression.
                dr_look = periferiche_campionato_distinct.Select("IP='" & Replace(IP, "'", "''") & "' AND nome_tab='" & Replace(nome_tab, "'", "''") & "' AND nome_story='" & Replace(nome_story, "'", "''") & "'")
                If dr_look.Length > 0 Then
                    ' A null tcpusb keeps the default connection type.
                    If Not IsDBNull(dr_look(0)("tcpusb")) Then
                        If dr_look(0)("tcpusb") > 0 Then
                            RadioButton1.Checked = False
                            RadioButton2.Checked = True
                            tipo_collegamento = 1
                            GroupBox12.Visible = True


                        End If
                    End If

                End If
            End If

        Else
            ' With no stored units, the buttons that act on a unit are disabled; abilito_images
            ' re-enables exactly this set.
            Button4.Enabled = False
            Button11.Enabled = False
            Button5.Enabled = False
            Button10.Enabled = False
            Button36.Enabled = False
            Button7.Enabled = False
            Button8.Enabled = False
            Button3.Enabled = False
            Button2.Enabled = False
            Button9.Enabled = False
            Button12.Enabled = False
        End If

        '-------------------------------     carico tab immagini del programma corrente
        creo_tab_immagini(IP, nome_tab, nome_story)
        '------------------------------- identificazione indice primo oggetto
        image_rif = 1
        ' The strip restarts at the first image: the slot map is read from the current PictureBox
        ' positions before carico_immagini gets image_rif 1.
        identifico_pictures()
        carico_immagini(image_rif)

    End Sub

    Private Sub abilito_images()
        Button4.Enabled = True
        Button11.Enabled = True
        Button5.Enabled = True
        Button10.Enabled = True
        Button36.Enabled = True
        Button7.Enabled = True
        Button8.Enabled = True
        Button3.Enabled = True
        Button2.Enabled = True
        Button9.Enabled = True
        Button12.Enabled = True
    End Sub

    ''' <summary>
    ''' Acts only when the text splits on "-" into exactly three parts, so an IP or name that itself
    ''' contains "-" is never loaded from the list. The trimmed parts stay in appo, appo1 and appo2,
    ''' which ComboBox1_KeyUp uses for deleting.
    ''' </summary>
    Private Sub ComboBox1_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ComboBox1.SelectedIndexChanged
        Dim arrListStrings As String()
        arrListStrings = Split(ComboBox1.Text, "-")

        If arrListStrings.Length = 3 Then


            appo = Trim(arrListStrings(0))
            appo1 = Trim(arrListStrings(1))
            appo2 = Trim(arrListStrings(2))

            creo_tab_immagini(appo, appo1, appo2)

            '------------------------------- identificazione indice primo oggetto

            image_rif = 1
            identifico_pictures()
            carico_immagini(image_rif)


            Call abilito_images()

            ' These globals are what Load passes to aggiorno_maschera, and ConfigHelper receives
            ' them through HT_cfg_FGS.
            vg_FGS_IP = appo
            vg_FGS_nome = appo1
            vg_FGS_story = appo2
            ConfigHelper.aggiorna_tab_cfg(ConfigHelper.HT_cfg_FGS())
        End If

    End Sub

    Private Sub ComboBox1_KeyUp(sender As Object, e As KeyEventArgs) Handles ComboBox1.KeyUp
        ' The Delete key removes the selected unit after a confirmation box.
        If e.KeyCode = Keys.Delete Then
            Dim msg As New U_MsgBox_sino(Resources.Master.Resources.stringhe.epmenu_msgrichiesta,
                        3,
                             Resources.Master.Resources.stringhe.tab_FG4 & " (" & ComboBox1.Text & ")",
                             Resources.Master.Resources.stringhe.epmenu_msgprocedere,
                             Resources.Master.Resources.stringhe.DC_Squadre_msg5,
                             Resources.Master.Resources.stringhe.DC_Squadre_msg4)
            msg.ShowDialog()
            ' Repaints the form once the modal box has closed, before the database work.
            Me.Refresh()

            ' The rows are deleted only if appo_num is not 1 once the box closes and the text
            ' still has three parts. The DELETE uses appo, appo1 and appo2 from the last selection
            ' and removes every tab_FGS1 row of that unit, whatever its tcpusb.
            If appo_num = 1 Then GoTo fine
            If Split(ComboBox1.Text, "-").Length <> 3 Then GoTo fine

            Dim parametri As U_OpenDB.parametri_operate_db = New U_OpenDB.parametri_operate_db()
            parametri.query_operate = "DELETE FROM tab_FGS1 WHERE IP ='" & Replace(appo, "'", "''") & "' AND nome_tab='" & Replace(appo1, "'", "''") & "' AND nome_story='" & Replace(appo2, "'", "''") & "'"
            U_OpenDB.operate_db_multi(parametri)

            ' Rebuilding with empty values selects the first remaining unit, or disables the unit
            ' buttons when none is left.
            Call aggiorno_maschera("", "", "")

        End If
fine:
    End Sub

    ''' <summary>
    ''' Scrolls the strip forward by one image; a running Timer11 means a scroll is under way, so
    ''' the click is ignored.
    ''' </summary>
    Private Sub Button8_Click(sender As Object, e As EventArgs) Handles Button8.Click

        If Timer11.Enabled Then
            Exit Sub
        End If

        Dim riconosci As Integer

        riconosci = 0

        ' image_rif advances while it is below the row count and wraps to 1 only with more than 7
        ' images. With 10 rows, 4 becomes 5 and 10 becomes 1; with 5 rows, image_rif stops at 5
        ' and nothing scrolls; with no rows nothing happens.
        If dt_immagini.Rows.Count > image_rif Then '---- le photo sono più degli slot
            image_rif = image_rif + 1
            riconosci = 1
        Else
            If dt_immagini.Rows.Count > 7 Then

                image_rif = 1
                riconosci = 1

            End If

        End If

        ' Forward scrolls use verso_scorrimento 1 and start step_scorrimento at 0. The slot map is
        ' read now, while every box still rests on a slot position, and the info labels are
        ' cleared before Timer11 takes over.
        If riconosci = 1 Then   '--------------------------- avvio lo scorrimento
            verso_scorrimento = 1
            step_scorrimento = 0
            identifico_pictures()
            Label3.Text = ""
            MaskedTextBox1.Text = ""
            Label2.Text = ""
            Timer11.Enabled = True
            Label4.Text = ""
        End If

    End Sub

    ''' <summary>
    ''' Mirror of Button8_Click going backward, with verso_scorrimento 0.
    ''' </summary>
    Private Sub Button7_Click(sender As Object, e As EventArgs) Handles Button7.Click

        If Timer11.Enabled Then
            Exit Sub
        End If

        Dim riconosci As Integer

        riconosci = 0

        ' image_rif steps down to 1 and wraps to the last row only with more than 7 images: with
        ' 10 rows, 1 becomes 10; with 7 or fewer it stays at 1 and nothing scrolls.
        If image_rif > 1 Then
            image_rif = image_rif - 1
            riconosci = 1
        Else
            If dt_immagini.Rows.Count > 7 Then

                image_rif = dt_immagini.Rows.Count
                riconosci = 1

            End If

        End If

        If riconosci = 1 Then '--------------------------- avvio lo scorrimento
            verso_scorrimento = 0
            step_scorrimento = 0
            identifico_pictures()
            Label3.Text = ""
            MaskedTextBox1.Text = ""
            Label2.Text = ""
            Timer11.Enabled = True
            Label4.Text = ""
        End If

    End Sub
    ''' <summary>
    ''' Fills identity_image, indexed by slot 1 to 7, with the number of the PictureBox resting at
    ''' that slot's X. The X values are -56, 60, 176, 292, 478, 594 and 710, spaced 116 apart except
    ''' for the 186 gap between slots 4 and 5. A box at any other X, as during a scroll, writes
    ''' nothing, so its slot keeps an older value; if two boxes share an X, the later box in
    ''' PictureBox1 to PictureBox7 order wins.
    ''' </summary>
    Private Sub identifico_pictures()
        '-------------- gestione della variabile globale

        Select Case PictureBox1.Location.X

            ' Slot 1 lies at a negative X, left of the form's client edge.
            Case -56

                identity_image(1) = 1

            Case 60

                identity_image(2) = 1


            Case 176

                identity_image(3) = 1
            Case 292

                identity_image(4) = 1

            Case 478

                identity_image(5) = 1

            Case 594

                identity_image(6) = 1

            Case 710

                identity_image(7) = 1

        End Select

        ' The same seven positions are checked for each remaining box; only the stored box number
        ' changes.
        Select Case PictureBox2.Location.X

            Case -56

                identity_image(1) = 2


            Case 60

                identity_image(2) = 2


            Case 176

                identity_image(3) = 2
            Case 292

                identity_image(4) = 2


            Case 478

                identity_image(5) = 2

            Case 594

                identity_image(6) = 2

            Case 710

                identity_image(7) = 2

        End Select
        Select Case PictureBox3.Location.X

            Case -56

                identity_image(1) = 3


            Case 60

                identity_image(2) = 3


            Case 176

                identity_image(3) = 3
            Case 292

                identity_image(4) = 3


            Case 478

                identity_image(5) = 3

            Case 594

                identity_image(6) = 3

            Case 710

                identity_image(7) = 3

        End Select
        Select Case PictureBox4.Location.X

            Case -56

                identity_image(1) = 4


            Case 60

                identity_image(2) = 4


            Case 176

                identity_image(3) = 4
            Case 292

                identity_image(4) = 4

            Case 478

                identity_image(5) = 4

            Case 594

                identity_image(6) = 4

            Case 710

                identity_image(7) = 4

        End Select
        Select Case PictureBox5.Location.X

            Case -56

                identity_image(1) = 5


            Case 60

                identity_image(2) = 5


            Case 176

                identity_image(3) = 5
            Case 292

                identity_image(4) = 5

            Case 478

                identity_image(5) = 5

            Case 594

                identity_image(6) = 5

            Case 710

                identity_image(7) = 5

        End Select
        Select Case PictureBox6.Location.X

            Case -56

                identity_image(1) = 6


            Case 60

                identity_image(2) = 6


            Case 176

                identity_image(3) = 6
            Case 292

                identity_image(4) = 6


            Case 478

                identity_image(5) = 6

            Case 594

                identity_image(6) = 6


            Case 710

                identity_image(7) = 6

        End Select
        ' With seven boxes on seven distinct slot positions, every entry from 1 to 7 is rewritten.
        Select Case PictureBox7.Location.X

            Case -56

                identity_image(1) = 7


            Case 60

                identity_image(2) = 7


            Case 176

                identity_image(3) = 7
            Case 292

                identity_image(4) = 7


            Case 478

                identity_image(5) = 7

            Case 594

                identity_image(6) = 7

            Case 710

                identity_image(7) = 7


        End Select

    End Sub
End Class
