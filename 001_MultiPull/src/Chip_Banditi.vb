''' <summary>
''' Keeps a black list in chip_tab_banditi, filled from an archive in chip_tab_iscritti, with one
''' grid for each table ordered by codice. Moving an entry takes two double-clicks. Double-clicking
''' an archive row copies its codice, cognome, nome and tipologia into the form's fields, colours
''' the row yellow and sets flag_griglia_di_partenza to 1. Double-clicking the black-list grid then
''' inserts those values, unless that codice is already listed. The Delete key removes one
''' black-listed row after confirmation, Button2 empties the table, and each change reloads the
''' black-list grid from the database.
''' </summary>
Public Class Chip_Banditi

    ''' <summary>
    ''' Move state shared by both grids' handlers: 0 means no archive row is picked, 1 means a
    ''' picked row is waiting to be dropped onto the black list.
    ''' </summary>
    Dim flag_griglia_di_partenza As Integer

    ''' <summary>
    ''' Values copied from the picked archive row when it is picked, so the insert does not depend
    ''' on which row is current when the drop happens.
    ''' </summary>
    Dim valore_cod_da_spostare As Integer
    Dim valore_cognome_da_spostare As String
    Dim valore_nome_da_spostare As String
    Dim valore_cat_da_spostare As String
    Dim valore_qua_da_spostare As String
    Dim valore_tipologia_da_spostare As String

    ''' <summary>
    ''' Archive grid index of the picked row, used to reset its colour.
    ''' </summary>
    Dim riga_da_spostare As Integer

    ''' <summary>
    ''' Selects the help file by vg_lingua: 1 uses the Italian file and any other value the English
    ''' one. The help provider is set up only when that file exists, so a missing file leaves the
    ''' form without F1 help instead of failing. The form then fills both grids.
    ''' </summary>
    Private Sub Chip_Banditi_Load(sender As Object, e As EventArgs) Handles Me.Load

        Me.Text = "Black List"
        Icon = My.Resources.cerchi_new
        Me.Button4.Image = Immagine_Pulsante_Help(Button4.Width, Button4.Height)
        Select Case vg_lingua
            Case 1
                If System.IO.File.Exists(IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory & "\Help\MultiPullHelp-ITA.chm")) Then
                    HelpProvider1.HelpNamespace = IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory & "\Help\MultiPullHelp-ITA.chm")
                    HelpProvider1.SetHelpNavigator(Me, HelpNavigator.TopicId)
                    Dim AssignedTopicID As TopicIds_ita.HelpTopicIds_ita = TopicIds_ita.HelpTopicIds_ita.IDH_TOPIC_LISTA_NERA
                    HelpProvider1.SetHelpKeyword(Me, AssignedTopicID)
                End If
            Case Else
                If System.IO.File.Exists(IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory & "\Help\MultiPullHelp-ENG.chm")) Then
                    HelpProvider1.HelpNamespace = IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory & "\Help\MultiPullHelp-ENG.chm")
                    HelpProvider1.SetHelpNavigator(Me, HelpNavigator.TopicId)
                    Dim AssignedTopicID As TopicIds_eng.HelpTopicIds_eng = TopicIds_eng.HelpTopicIds_eng.IDH_TOPIC_BLACK_LIST
                    HelpProvider1.SetHelpKeyword(Me, AssignedTopicID)
                End If
        End Select

        GroupBox1.Text = Resources.Master.Resources.stringhe.Generic_Archivio
        GroupBox2.Text = Resources.Master.Resources.stringhe.Generic_tiratoribanditi

        USBTransferToolStripMenuItem.Text = Resources.Master.Resources.stringhe.Generic_Invio & " - " & "USB"
        CampiTransferToolStripMenuItem.Text = Resources.Master.Resources.stringhe.Generic_Invio & " - " & Resources.Master.Resources.stringhe.Generic_Campi
        AG5TransferToolStripMenuItem.Text = Resources.Master.Resources.stringhe.Generic_Invio & " - " & "WiFi AG5W"

        Label2.Text = ""
        Label2.Visible = False

        Button2.Text = Resources.Master.Resources.stringhe.F_G_Risultati_load9

        ToolTip1.SetToolTip(Me.DataGridView1, Resources.Master.Resources.stringhe.Generic_Archivio)
        ToolTip1.SetToolTip(Me.DataGridView2, Resources.Master.Resources.stringhe.Generic_tiratoribanditi)

        car_iscritti()
        car_blacklist()
    End Sub
    ''' <summary>
    ''' Rebuilds the archive grid from scratch. Clearing the columns first stops a reload from
    ''' stacking a second set of columns on top of the old ones.
    ''' </summary>
    Private Sub car_iscritti()

        DataGridView1.Columns.Clear()

        Dim n_colonne As Integer = 3
        Dim testo_colonne As String = "codice;cognome;nome;tipologia"
        Dim intestazione_colonne As String = Resources.Master.Resources.stringhe.intest_cod & ";" & Resources.Master.Resources.stringhe.Generic_Cognome & ";" & Resources.Master.Resources.stringhe.Generic_Nome & ";" & Resources.Master.Resources.stringhe.Generic_Tipologia
        Dim larghezza_colonne As String = "80;250;250;155"
        Dim visibile_colonne As Integer = 1
        U_UtilitaGrid.crea_colonne(DataGridView1, n_colonne, testo_colonne, intestazione_colonne, larghezza_colonne, visibile_colonne)

        Dim tab_iscritti As DataTable = GenericChip.apri_tab_chip("SELECT * FROM chip_tab_iscritti ORDER BY codice ASC")

        DataGridView1.DataSource = tab_iscritti

    End Sub
    ''' <summary>
    ''' Same layout as the archive grid but reads chip_tab_banditi. It is called after every insert
    ''' or delete so the grid shows the table as it is now.
    ''' </summary>
    Private Sub car_blacklist()

        DataGridView2.Columns.Clear()

        Dim n_colonne As Integer = 3
        Dim testo_colonne As String = "codice;cognome;nome;tipologia"
        Dim intestazione_colonne As String = Resources.Master.Resources.stringhe.intest_cod & ";" & Resources.Master.Resources.stringhe.Generic_Cognome & ";" & Resources.Master.Resources.stringhe.Generic_Nome & ";" & Resources.Master.Resources.stringhe.Generic_Tipologia
        Dim larghezza_colonne As String = "80;250;250;155"
        Dim visibile_colonne As Integer = 1
        U_UtilitaGrid.crea_colonne(DataGridView2, n_colonne, testo_colonne, intestazione_colonne, larghezza_colonne, visibile_colonne)

        Dim tab_iscritti As DataTable = GenericChip.apri_tab_chip("SELECT * FROM chip_tab_banditi ORDER BY codice ASC")

        DataGridView2.DataSource = tab_iscritti

    End Sub
    ''' <summary>
    ''' Double-clicking the archive toggles the pick. The first double-click picks the current row.
    ''' A second one, before any drop, clears the highlight and cancels the move.
    ''' </summary>
    Private Sub DataGridView1_CellMousedoubleClick(sender As Object, e As System.Windows.Forms.DataGridViewCellMouseEventArgs) Handles DataGridView1.CellMouseDoubleClick

        Label2.Text = ""
        Label2.Visible = False

        Select Case flag_griglia_di_partenza
            Case 0

                ' Only rows whose codice is above 0 can be picked. For example, a row with codice
                ' 0 is ignored and the flag stays 0.
                If DataGridView1.Item(0, DataGridView1.CurrentRow.Index).Value > 0 Then

                    flag_griglia_di_partenza = 1

                    valore_cod_da_spostare = DataGridView1.Item(0, DataGridView1.CurrentRow.Index).Value
                    valore_cognome_da_spostare = DataGridView1.Item(1, DataGridView1.CurrentRow.Index).Value.ToString
                    valore_nome_da_spostare = DataGridView1.Item(2, DataGridView1.CurrentRow.Index).Value.ToString
                    valore_tipologia_da_spostare = DataGridView1.Item(3, DataGridView1.CurrentRow.Index).Value.ToString
                    ' The index is kept so elimina_evidenza can reset this row's colour later,
                    ' even if the archive's current row has moved by then.
                    riga_da_spostare = DataGridView1.CurrentRow.Index

                    Dim mio_oggetto_riga_selezionata As New riga_selezionata

                    mio_oggetto_riga_selezionata.n_riga = DataGridView1.CurrentRow.Index
                    mio_oggetto_riga_selezionata.colore = "giallo"
                    mio_oggetto_riga_selezionata.n_colonne = 3

                    U_UtilitaGrid.colore_su_riga(DataGridView1, mio_oggetto_riga_selezionata, 1)

                    Me.Cursor = System.Windows.Forms.Cursors.Hand

                End If

            Case Else

                ' Must run before the flag is set back to 0, because elimina_evidenza uses the
                ' flag to pick the stored row instead of the current one.
                elimina_evidenza()

                flag_griglia_di_partenza = 0

                Me.Cursor = System.Windows.Forms.Cursors.Arrow

        End Select

    End Sub
    ''' <summary>
    ''' The drop target. With no pick pending it only resets the colour of the archive's current
    ''' row. With a pick pending it adds the stored values to the black list.
    ''' </summary>
    Private Sub DataGridView2_DoubleClick(sender As Object, e As EventArgs) Handles DataGridView2.DoubleClick

        Label2.Text = ""
        Label2.Visible = False

        Select Case flag_griglia_di_partenza
            Case 0

                elimina_evidenza()

            Case 1

                ' Called while the flag is still 1, so it clears the stored row's yellow colour.
                elimina_evidenza()

                Dim trovato As Integer = 0

                ' Scans every black-listed row for the picked codice and stops at the first match.
                Dim tab_nascondi As DataTable = GenericChip.apri_tab_chip("SELECT * FROM chip_tab_banditi")

                If tab_nascondi.Rows.Count > 0 Then

                    For i = 0 To tab_nascondi.Rows.Count - 1

                        If tab_nascondi.Rows(i).Item("codice") = valore_cod_da_spostare Then

                            trovato = 1
                            Exit For

                        End If

                    Next

                End If

                ' For example, if codice 12 is already black-listed, a message is shown and the
                ' jump skips the insert and reload. The pick is still cancelled below.
                If trovato = 1 Then

                    MsgBox(Resources.Master.Resources.stringhe.Chip_Banditi_tirpres)

                    GoTo salta

                End If

                ' Apostrophes in the text values are doubled so they stay inside the SQL string
                ' literals; for example, O'Neil becomes O''Neil. The codice is added unquoted as a
                ' number.
                GenericChip.update_delete_insert_db_chip("INSERT INTO chip_tab_banditi (codice, cognome, nome, tipologia) values (" & valore_cod_da_spostare & ", '" & Replace(valore_cognome_da_spostare, "'", "''") & "', '" & Replace(valore_nome_da_spostare, "'", "''") & "', '" & Replace(valore_tipologia_da_spostare, "'", "''") & "')")

                car_blacklist()

salta:

                ' Reached on both paths, so every drop attempt ends the pending move and restores
                ' the cursor.
                flag_griglia_di_partenza = 0

                Me.Cursor = System.Windows.Forms.Cursors.Arrow

        End Select

    End Sub
    Private Sub DataGridView2_KeyUp(sender As Object, e As KeyEventArgs) Handles DataGridView2.KeyUp

        Label2.Text = ""
        Label2.Visible = False

        ' Requires a current row, since its cognome goes into the confirmation text and its codice
        ' into the delete.
        If e.KeyCode = Keys.Delete AndAlso DataGridView2.CurrentRow IsNot Nothing Then

            Dim msg_sino As New U_MsgBox_sino("", 3, Resources.Master.Resources.stringhe.F_G_Tiratori_msg2 & ": " & DataGridView2.Item(1, DataGridView2.CurrentRow.Index).Value.ToString & "?", Resources.Master.Resources.stringhe.epmenu_msgprocedere, Resources.Master.Resources.stringhe.DC_Squadre_msg5, Resources.Master.Resources.stringhe.DC_Squadre_msg4)
            msg_sino.ShowDialog()
            Me.Refresh()

            ' When the confirmation dialog leaves appo_num at 1, the handler returns and nothing
            ' is deleted.
            If appo_num = 1 Then

                Exit Sub

            End If

            ' The row is deleted by its codice value, not by its position in the grid.
            Dim id As Integer = DataGridView2.Item(0, DataGridView2.CurrentRow.Index).Value

            GenericChip.update_delete_insert_db_chip("DELETE FROM chip_tab_banditi WHERE codice = " & id)

            car_blacklist()


        End If

    End Sub
    ''' <summary>
    ''' Resets the colour of the picked archive row while a move is pending. Otherwise it resets the
    ''' archive grid's current row, so that grid must have a current row.
    ''' </summary>
    Private Sub elimina_evidenza()

        ' The row is drawn back in the normal colour across the same three columns that were used
        ' when it was highlighted.
        Dim mio_oggetto_riga_selezionata As New riga_selezionata

        mio_oggetto_riga_selezionata.colore = "normale"
        mio_oggetto_riga_selezionata.n_colonne = 3
        If flag_griglia_di_partenza = 1 Then
            mio_oggetto_riga_selezionata.n_riga = riga_da_spostare
        Else
            mio_oggetto_riga_selezionata.n_riga = DataGridView1.CurrentRow.Index
        End If

        U_UtilitaGrid.colore_su_riga(DataGridView1, mio_oggetto_riga_selezionata, 0)

    End Sub
    ''' <summary>
    ''' Deletes every row of chip_tab_banditi at once, without asking, then reloads the now-empty
    ''' grid.
    ''' </summary>
    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click

        Label2.Text = ""
        Label2.Visible = False

        GenericChip.update_delete_insert_db_chip("DELETE FROM chip_tab_banditi")

        car_blacklist()

    End Sub
    Private Sub USBTransferToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles USBTransferToolStripMenuItem.Click


        Dim chip_usbbandit As New Chip_UsbBanditi
        chip_usbbandit.ShowDialog()

    End Sub
    ''' <summary>
    ''' Opens the transfer dialog only when the black list has at least one row. Otherwise Label2
    ''' shows the empty-list message.
    ''' </summary>
    Private Sub CampiTransferToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles CampiTransferToolStripMenuItem.Click

        Label2.Text = ""
        Label2.Visible = False

        Dim tab_risultati As DataTable = GenericChip.apri_tab_chip("SELECT * FROM chip_tab_banditi")
        If tab_risultati.Rows.Count = 0 Then
            Label2.Text = Resources.Master.Resources.stringhe.Chip_Banditi_listavuota
            Label2.Visible = True
            Exit Sub
        End If

        Chip_Banditi_wifi.ShowDialog()

    End Sub
    ''' <summary>
    ''' The same empty-list check as the fields transfer, using Label2 for the message.
    ''' </summary>
    Private Sub AG5TransferToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles AG5TransferToolStripMenuItem.Click

        Label2.Text = ""
        Label2.Visible = False

        Dim tab_risultati As DataTable = GenericChip.apri_tab_chip("SELECT * FROM chip_tab_banditi")
        If tab_risultati.Rows.Count = 0 Then
            Label2.Text = Resources.Master.Resources.stringhe.Chip_Banditi_listavuota
            Label2.Visible = True
            Exit Sub
        End If

    End Sub
    ''' <summary>
    ''' Opens the same help topic that the load handler assigns to F1, chosen by vg_lingua and only
    ''' if the help file exists.
    ''' </summary>
    Private Sub Button4_Click(sender As Object, e As EventArgs) Handles Button4.Click

        If vg_lingua = 1 Then
            If System.IO.File.Exists(IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory & "\Help\MultiPullHelp-ITA.chm")) Then
                Dim AssignedTopicID As String = TopicIds_ita.HelpTopicIds_ita.IDH_TOPIC_LISTA_NERA
                Help.ShowHelp(Me, IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory & "\Help\MultiPullHelp-ITA.chm"), HelpNavigator.TopicId, AssignedTopicID)
            End If
        Else
            If System.IO.File.Exists(IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory & "\Help\MultiPullHelp-ENG.chm")) Then
                Dim AssignedTopicID As String = TopicIds_eng.HelpTopicIds_eng.IDH_TOPIC_BLACK_LIST
                Help.ShowHelp(Me, IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory & "\Help\MultiPullHelp-ENG.chm"), HelpNavigator.TopicId, AssignedTopicID)
            End If
        End If

    End Sub
    ''' <summary>
    ''' Disposes the form as it closes, so each opening needs a new instance, which reloads both
    ''' grids on Load.
    ''' </summary>
    Private Sub Chip_Banditi_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing

        Me.Dispose()

    End Sub
End Class
