' Lets the user pick a competition, list its registered shooters who have an email address, write
' a message, and send it through the SelviRa notification web service, optionally with attachments
' that are already on the server. Load fills the competition combo from dt_gare_ddg and calls
' carico_iscritti, which fills the grid; changing the combo updates the global vg_gara_sel and
' reloads the grid. Button2 and Button6 start asynchronous service calls whose callbacks may run
' off the UI thread, so results reach controls through Invoke-based helpers. epmenu.Timer1 is
' switched off while the form is open and back on when it closes.
Imports System.Threading.Timer
Imports LomaCons.InstallKey.ClientSide
Imports LomaCons.InstallKey.Common


Public Class F_G_Email

    ''' <summary>
    ''' Read once in Load; its InstallKey becomes the sk field of every request header, so both
    ''' service buttons rely on Load having run first.
    ''' </summary>
    Private c1 As ClientLicense
    ''' <summary>
    ''' Holds the shooters shown in DataGridView1. carico_iscritti refills it and CheckBox1 reads it
    ''' to build the full recipient list.
    ''' </summary>
    Private dt_iscritti_DGV1 As New DataSet_mp.tab_tiratoriDataTable

    Private Sub F_G_Email_Load(sender As Object, e As EventArgs) Handles Me.Load

        c1 = Common.GetClientLicense

        ' Paired with FormClosing, which sets the timer back to enabled.
        epmenu.Timer1.Enabled = False
        ' Column order must match the array built in SetListAtt (ID, nome, gruppo, filesize),
        ' because Button6 reads subitem 0 as the attachment ID.
        ListView1.Columns.Add("ID")
        ListView1.Columns.Add("Nome")
        ListView1.Columns.Add("Gruppo")
        ListView1.Columns.Add("Size")

        GroupBox1.Text = Resources.Master.Resources.stringhe.Generic_Gara
        Label1.Text = Resources.Master.Resources.stringhe.Generic_Descrizione
        Label7.Text = Resources.Master.Resources.stringhe.F_G_email_load2
        Label4.Text = Resources.Master.Resources.stringhe.F_G_email_load4
        Button2.Text = Resources.Master.Resources.stringhe.F_G_email_load5
        Label6.Text = Resources.Master.Resources.stringhe.F_G_email_load6
        GroupBox2.Text = Resources.Master.Resources.stringhe.Generic_Elencoiscritti & "                             "
        CheckBox1.Text = ""
        Button6.Text = Resources.Master.Resources.stringhe.Generic_Invio
        ToolTip1.SetToolTip(ComboBox1, Resources.Master.Resources.stringhe.F_G_Class_load11)
        ' aggiungo l'icona
        Me.Icon = My.Resources.cerchi_new
        Button4.Image = Generiche_Tutte.Immagine_Pulsante_Help(Button4.Width, Button4.Height)
        ' ****** attivo l'help
        Select Case vg_lingua
            Case 1
                If System.IO.File.Exists(System.IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory & "\Help\MultiPullHelp-ITA.chm")) Then
                    HelpProvider1.HelpNamespace = System.IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory & "\Help\MultiPullHelp-ITA.chm")
                    HelpProvider1.SetHelpNavigator(Me, HelpNavigator.TopicId)
                    ' With the TopicId navigator, this enum value is the topic that F1 opens for
                    ' the form.
                    Dim chiave_help As TopicIds_ita.HelpTopicIds_ita = TopicIds_ita.HelpTopicIds_ita.IDH_TOPIC_E_MAIL
                    HelpProvider1.SetHelpKeyword(Me, chiave_help)
                End If
            Case Else
                If System.IO.File.Exists(System.IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory & "\Help\MultiPullHelp-ENG.chm")) Then
                    HelpProvider1.HelpNamespace = System.IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory & "\Help\MultiPullHelp-ENG.chm")
                    HelpProvider1.SetHelpNavigator(Me, HelpNavigator.TopicId)
                    Dim chiave_help As TopicIds_eng.HelpTopicIds_eng = TopicIds_eng.HelpTopicIds_eng.IDH_TOPIC_E_MAIL
                    HelpProvider1.SetHelpKeyword(Me, chiave_help)
                End If
        End Select
        ' *******************************************************************'
        'carico il gruppo
        ComboBox1.Items.Clear()
        ' Items use the form "gara - desgara", which the selection handler splits on "-". The item
        ' whose gara equals vg_gara_sel is preselected; if none matches, nothing is selected.
        If dt_gare_ddg.Rows.Count > 0 Then
            Dim i As Integer
            For i = 0 To dt_gare_ddg.Rows.Count - 1
                ComboBox1.Items.Add(dt_gare_ddg.Rows(i)("gara") & " - " & dt_gare_ddg.Rows(i)("desgara"))
                If dt_gare_ddg.Rows(i)("gara") = vg_gara_sel Then
                    ComboBox1.SelectedIndex = i
                End If
            Next
        Else
            ' With no competitions, a placeholder item and a warning are shown. Close is posted
            ' with BeginInvoke, so it runs only after Load returns, and carico_iscritti below
            ' still runs in this case.
            ComboBox1.Items.Add(Resources.Master.Resources.stringhe.DC_Squadre_msg4 + " " + Resources.Master.Resources.stringhe.Generic_Gara)
            ComboBox1.SelectedIndex = 0
            Dim NewMsgbox = New U_MsgBox_ok(Resources.Master.Resources.stringhe.epmenu_msgattenzione, 3, Resources.Master.Resources.stringhe.F_G_Class_msg1, "")
            NewMsgbox.ShowDialog()
            Me.BeginInvoke(New MethodInvoker(AddressOf Close))
        End If
        ' Loads the grid for the current vg_gara_sel, then empties the subject, recipients,
        ' message and attachment label.
        carico_iscritti()
        TextBox3.Text = ""
        TextBox5.Text = ""
        RichTextBox1.Text = ""
        Label2.Text = ""

    End Sub

    ''' <summary>
    ''' Fires only on a user-committed change. Re-picking the current competition exits early;
    ''' otherwise the new code is stored globally, saved through ConfigHelper.setto_gara, and the
    ''' grid is reloaded.
    ''' </summary>
    Private Sub ComboBox1_SelectionChangeCommitted(ByVal sender As Object, ByVal e As System.EventArgs) Handles ComboBox1.SelectionChangeCommitted
        Dim stringa As String
        Dim stringa_split() As String
        stringa = ComboBox1.SelectedItem
        stringa_split = Split(stringa, "-")
        ' For the item "12 - Trofeo", the split gives "12 " (with a trailing space) as the code.
        ' Text after any later "-" in the description is ignored.
        If stringa_split(0) = vg_gara_sel Then Exit Sub
        vg_gara_sel = stringa_split(0)
        ' ************************************************
        'AGGIORNO SUL CONFIG OPZIONI GARA
        ' ************************************************
        ConfigHelper.setto_gara()
        ' ************************************************
        carico_iscritti()
    End Sub

    ''' <summary>
    ''' Rebuilds the grid columns for the current view option, then loads the shooters of
    ''' vg_gara_sel whose email is neither empty nor "---".
    ''' </summary>
    Private Sub carico_iscritti()
        Dim col_tipo As Integer
        Dim col_intest As String 'testo intestazione colonna
        Dim col_name As String   'nome colonna 
        Dim col_size As String   'lunghezza colonna

        DataGridView1.Columns.Clear()    'resetto la Dgrid1
        dt_iscritti_DGV1.Clear()
        ' Names, headers and widths are semicolon lists matched by position. Case 0, for example,
        ' gives bib 35, nome 130, cat 60 and email 75.
        col_tipo = 3
        col_name = ""
        col_intest = ""
        col_size = ""
        ' *** scelgo le colonne in base alle opzioni di vista
        Select Case vg_flag_vis
            Case 0, 10
                col_name = "bib;nome;cat;email"
                col_intest = Resources.Master.Resources.stringhe.intest_dor & ";" & Resources.Master.Resources.stringhe.Generic_Nome & ";" & Resources.Master.Resources.stringhe.intest_cat & ";email"
                col_size = "35;130;60;75"
            Case 1, 11
                col_name = "bib;nome;qua;email"
                col_intest = Resources.Master.Resources.stringhe.intest_dor & ";" & Resources.Master.Resources.stringhe.Generic_Nome & ";" & Resources.Master.Resources.stringhe.intest_qua & ";email"
                col_size = "35;130;60;75"
            Case 2, 12
                col_name = "bib;nome;catqua;email"
                col_intest = Resources.Master.Resources.stringhe.intest_dor & ";" & Resources.Master.Resources.stringhe.Generic_Nome & ";" & Resources.Master.Resources.stringhe.intest_cq & ";email"
                col_size = "35;120;70;75"
            Case 3, 13
                col_name = "bib;nome;naz;email"
                col_intest = Resources.Master.Resources.stringhe.intest_dor & ";" & Resources.Master.Resources.stringhe.Generic_Nome & ";" & Resources.Master.Resources.stringhe.intest_naz & ";email"
                col_size = "35;130;60;75"
        End Select
        ' *** creo le colonne sulla DGrid1
        Call crea_colonne(DataGridView1, col_tipo, col_name, col_intest, col_size, 1)
        ' ********************************
        'Carico la DgView1: iscritti------------------------------------------
        ' ********************************
        Dim dr() As DataRow
        ' The gara value is put in unquoted, so the filter compares it as a number. Rows with an
        ' empty email or the "---" marker are left out.
        dr = ds_tiratori.Select("gara=" & vg_gara_sel & " AND email<>'" & "" & "' AND email <>'" & "---" & "'")
        Dim i As Integer
        ' When no row matches, DataSource is not reassigned; dt_iscritti_DGV1 has already been
        ' cleared above.
        If dr.Length > 0 Then
            ' CopyToDataTable makes a separate table, so adding catqua here does not change
            ' ds_tiratori.
            Dim dtTemp As DataTable = dr.CopyToDataTable
            If Not dtTemp.Columns.Contains("catqua") Then
                dtTemp.Columns.Add("catqua")
            End If

            For i = 0 To dtTemp.Rows.Count - 1
                ' Builds the combined column from cat and qua, so cat "SEN" and qua "2" give
                ' "SEN/2".
                dtTemp.Rows(i)("catqua") = dtTemp.Rows(i)("cat") & "/" & dtTemp.Rows(i)("qua")
            Next
            For Each reF_G_Email As DataRow In dtTemp.Rows

                ' ImportRow copies values only into columns that the typed table defines.
                dt_iscritti_DGV1.ImportRow(reF_G_Email)


            Next
            ' sostituisco nei nomi ge caratteri "'"
            For i = 0 To dt_iscritti_DGV1.Rows.Count - 1
                ' Any "?" in a name is shown as an apostrophe.
                dt_iscritti_DGV1.Rows(i)("nome") = Replace(dt_iscritti_DGV1.Rows(i)("nome"), "?", "'")
                '--------------------------------------------
            Next
            DataGridView1.DataSource = dt_iscritti_DGV1

        End If
    End Sub

    ''' <summary>
    ''' Appends the current row's email (column 3) to the recipients, separated by ";". Clicking
    ''' "a@x" and then "b@y" gives "a@x;b@y". Duplicates are not checked.
    ''' </summary>
    Private Sub DataGridView1_DoubleClick(sender As Object, e As System.EventArgs) Handles DataGridView1.DoubleClick
        If DataGridView1.CurrentRow Is Nothing Then Exit Sub
        If DataGridView1.Item(3, DataGridView1.CurrentRow.Index).Value.ToString <> "" Then
            If TextBox5.Text = "" Then
                TextBox5.Text = DataGridView1.Item(3, DataGridView1.CurrentRow.Index).Value.ToString
            Else
                TextBox5.Text = TextBox5.Text & ";" & DataGridView1.Item(3, DataGridView1.CurrentRow.Index).Value.ToString
            End If
        End If
    End Sub

    ''' <summary>
    ''' Asks the service for the attachments of the current competition. BeginGetAttachments returns
    ''' at once, so the wait cursor is reset before any reply arrives. The proxy is passed as the
    ''' async state so the callback can end the call on the same instance.
    ''' </summary>
    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        Me.Cursor = Cursors.WaitCursor
        '----------------------------------------------
        Dim NS As SelviRa.NotificationService = New SelviRa.NotificationService()
        Dim ch As SelviRa.CommonHeader = New SelviRa.CommonHeader
        Dim req As SelviRa.attachmentRequest = New SelviRa.attachmentRequest

        ' Both service calls send the same header: install key, session id and action "UPSERT".
        ch.sk = c1.InstallKey
        ch.csid = vg_sessione
        ch.action = "UPSERT"

        Try
            req.gara = vg_gara_sel
            NS.CommonHeaderValue = ch
            NS.BeginGetAttachments(req, New AsyncCallback(AddressOf NotificationService_getAttachment_Callback), NS)

        Catch caughtException As Exception
            MsgBox("Server contact failed." + caughtException.Message, MsgBoxStyle.Critical, "MultiPullLiveGateway")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub
    ''' <summary>
    ''' May run on a worker thread, so the list is filled through SetListAtt, which marshals to the
    ''' UI thread. An error_code of "0" means success; any other code is shown joined to its
    ''' description. A null attachment list makes ToList throw, and that is reported by the catch.
    ''' </summary>
    Public Sub NotificationService_getAttachment_Callback(ByVal ar As IAsyncResult)
        Dim NS As SelviRa.NotificationService = ar.AsyncState
        Dim la As SelviRa.attachmentResponse = New SelviRa.attachmentResponse

        Try
            la = NS.EndGetAttachments(ar)
            If la.error_code = "0" Then
                SetListAtt(la.ListOfattachmentInfo.ToList)
            Else
                MsgBox(la.error_code + la.error_desc, MsgBoxStyle.Critical, "Multipull Software Notification service")
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "Esito asincrono")
        End Try
        Return
    End Sub


    ''' <summary>
    ''' These signatures match SetText and SetListAtt, so each helper can pass itself to Invoke.
    ''' </summary>
    Public Delegate Sub SetTextCallback(ByVal [text] As String)
    Public Delegate Sub SetListNotificationAttachCallBack(LoFMatchs As List(Of SelviRa.attchmentInfo))
    ''' <summary>
    ''' Appends one line to RichTextBox1, ending in vbCr. When called off the UI thread, it re-calls
    ''' itself through Invoke.
    ''' </summary>
    Private Sub SetText(ByVal [text] As String)
        ' InvokeRequired confronta l'ID del thread in cui è stata creata l'istanza del controllo con l'ID del thread chiamante.
        ' Se sono diversi, verrà restituito il valore true.
        If Me.RichTextBox1.InvokeRequired Then

            Dim d As New SetTextCallback(AddressOf SetText)
            Me.Invoke(d, New Object() {[text]})

        Else
            'accodo le stringhe al rich text bod
            Me.RichTextBox1.AppendText([text] & vbCr)

        End If
    End Sub

    ''' <summary>
    ''' Invoke is synchronous, so the calling thread waits until the list is rebuilt. The clear
    ''' removes earlier rows and their check marks.
    ''' </summary>
    Private Sub SetListAtt(LoFMatchs As List(Of SelviRa.attchmentInfo))
        If ListView1.InvokeRequired Then
            Dim d As New SetListNotificationAttachCallBack(AddressOf SetListAtt)
            Me.Invoke(d, New Object() {LoFMatchs})
        Else
            ListView1.Items.Clear()
            For Each match As SelviRa.attchmentInfo In LoFMatchs
                Dim row As String() = New String() {match.ID, match.nome, match.gruppo, match.filesize}
                Dim item As ListViewItem = New ListViewItem(row)
                ListView1.Items.Add(item)
            Next

        End If
    End Sub

    ''' <summary>
    ''' Joins the IDs of the checked attachments with ";" (checked IDs 7 and 9 give "7;9") and sends
    ''' the mail asynchronously. The result is reported only by the callback.
    ''' </summary>
    Private Sub Button6_Click(sender As Object, e As EventArgs) Handles Button6.Click
        Dim str_allegati As String = ""
        Dim NS As SelviRa.NotificationService = New SelviRa.NotificationService
        Dim ch As SelviRa.CommonHeader = New SelviRa.CommonHeader
        Dim req As SelviRa.mailNotificationRequest = New SelviRa.mailNotificationRequest

        Dim riga As ListViewItem
        For Each riga In ListView1.CheckedItems
            Dim item_aggiungi As SelviRa.macthInfo = New SelviRa.macthInfo
            If Not String.IsNullOrWhiteSpace(str_allegati) Then str_allegati = str_allegati & ";"
            str_allegati = str_allegati & riga.SubItems(0).Text
        Next

        If str_allegati <> "" Then
            Label2.Text = str_allegati
        End If

        ch.sk = c1.InstallKey
        ch.csid = vg_sessione
        ch.action = "UPSERT"

        Dim str_att_mode As String = "A"
        ' This unconditional assignment means that with nothing checked Label2 is emptied, and no
        ' attachments are sent, since the request reads Label2.Text.
        Label2.Text = str_allegati

        Try

            With req
                .mailAttachments = Label2.Text
                .mailAttachmentsMode = str_att_mode
                .mailFormat = "TEXT"
                ' Body layout: the typed text, a blank line, then the club name and the club
                ' address on separate lines.
                .mailMessage = RichTextBox1.Text & vbCrLf & vbCrLf & vg_club_name & vbCrLf & vg_club_address
                .mailObject = TextBox3.Text
                ' Recipients are sent exactly as they appear in TextBox5, as a ";" list, with no
                ' check here.
                .mailRecipients = TextBox5.Text
                .mailTemplate = "BASE"
            End With

            NS.CommonHeaderValue = ch
            NS.BeginSendMailNotification(req, New AsyncCallback(AddressOf NotificationService_SendMailNotification_Callback), NS)
        Catch caughtException As Exception
            MsgBox("Server contact failed." + caughtException.Message, MsgBoxStyle.Critical, "MultiPullLiveGateway")
        End Try
    End Sub
    ''' <summary>
    ''' Same pattern as the attachment callback: "0" shows a confirmation, and any other code is
    ''' shown joined to its description.
    ''' </summary>
    Public Sub NotificationService_SendMailNotification_Callback(ByVal ar As IAsyncResult)
        Dim NS As SelviRa.NotificationService = ar.AsyncState
        Dim ld As SelviRa.mailNotificationResponse = New SelviRa.mailNotificationResponse

        Try
            ld = NS.EndSendMailNotification(ar)

            If ld.error_code = "0" Then
                MsgBox("email OK", MsgBoxStyle.Information, "Multipull - Notification service")
            Else
                MsgBox(ld.error_code + ld.error_desc, MsgBoxStyle.Critical, "Multipull - Notification service")
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "Esito asincrono")
        End Try
        Return
    End Sub

    ''' <summary>
    ''' Checking rebuilds TextBox5 from every loaded row and replaces anything typed or
    ''' double-clicked. Unchecking leaves it empty. Every row already has an email because of the
    ''' load filter.
    ''' </summary>
    Private Sub CheckBox1_CheckedChanged(sender As Object, e As EventArgs) Handles CheckBox1.CheckedChanged
        TextBox5.Text = ""
        If CheckBox1.Checked Then
            Dim a As Integer
            For a = 0 To dt_iscritti_DGV1.Rows.Count - 1
                If a = 0 Then
                    TextBox5.Text = dt_iscritti_DGV1.Rows(a)("email")
                Else
                    TextBox5.Text = TextBox5.Text & ";" & dt_iscritti_DGV1.Rows(a)("email")
                End If
            Next
        End If
    End Sub

    ''' <summary>
    ''' Opens the same topic as F1, on demand. If the help file is missing, nothing happens. The
    ''' enum converts to String as its numeric value, which the TopicId navigator expects.
    ''' </summary>
    Private Sub Button4_Click(sender As Object, e As EventArgs) Handles Button4.Click
        Select Case vg_lingua
            Case 1
                If System.IO.File.Exists(System.IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory & "\Help\MultiPullHelp-ITA.chm")) Then
                    Dim chiave_help As String = TopicIds_ita.HelpTopicIds_ita.IDH_TOPIC_E_MAIL
                    Help.ShowHelp(Me, System.IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory & "\Help\MultiPullHelp-ITA.chm"), HelpNavigator.TopicId, chiave_help)
                End If
            Case Else
                If System.IO.File.Exists(System.IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory & "\Help\MultiPullHelp-ENG.chm")) Then
                    Dim chiave_help As String = TopicIds_eng.HelpTopicIds_eng.IDH_TOPIC_E_MAIL
                    Help.ShowHelp(Me, System.IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory & "\Help\MultiPullHelp-ENG.chm"), HelpNavigator.TopicId, chiave_help)
                End If
        End Select
    End Sub

    ''' <summary>
    ''' Re-enables the menu timer, then disposes the form as it closes, so a new instance is needed
    ''' to show it again.
    ''' </summary>
    Private Sub F_G_Email_FormClosing(sender As Object, e As FormClosingEventArgs) Handles MyBase.FormClosing
        epmenu.Timer1.Enabled = True
        Me.Dispose()
    End Sub
End Class
