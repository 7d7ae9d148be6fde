''' <summary>
''' Lets the user configure the chip subsystem: the serial port, the maximum chip amount and
''' deposit, the chip MySQL database location, two passwords, renaming of disciplines and types, and
''' a socket server or client role. Chip_Setup_Load fills the controls from globals and the tab_cfg
''' row. It loads the two grids only when chip_DB_ok is above zero, then applies the stored role
''' through Server_on_off and Client_on_off. The serial port comes from the constructor and is
''' closed, renamed and reopened here, so the caller's port object changes with this form. A grid
''' double-click stores the code to rename in a field that the matching rename button reads and then
''' resets to 0, while Button9 and Button10 toggle vg_chipserverclient_connect and persist it
''' through ConfigHelper.
''' </summary>
Public Class Chip_Setup
    ''' <summary>
    ''' Code of the type row picked by double-click in DataGridView1; 0 means nothing is picked, so
    ''' Button6_Click refuses to run, and it is reset to 0 after each rename.
    ''' </summary>
    Dim valore_codtip_da_rinominare As Integer = 0
    ''' <summary>
    ''' Same role as the type code, for the discipline grid DataGridView2 and Button5_Click.
    ''' </summary>
    Dim valore_coddis_da_rinominare As Integer = 0
    ''' <summary>
    ''' Digit whitelist that the Leave handlers of the two masked boxes use to check each character
    ''' in turn.
    ''' </summary>
    Dim numeri_interi As String = "0123456789"
    Dim MysqlConn As MySql.Data.MySqlClient.MySqlConnection
    ''' <summary>
    ''' Serial port handed in by the caller; Button2 and Button4 close, rename and reopen this same
    ''' object, so changes here reach whoever passed it in.
    ''' </summary>
    Private _serialportchip As IO.Ports.SerialPort
    ''' <summary>
    ''' Last saved chip database location; Button7_Click compares TextBox1 against it to decide
    ''' whether to reconnect, and Chip_Setup_Load overwrites it from tab_cfg.
    ''' </summary>
    Dim stringa_conn As String = "localhost"
    Public Sub New(ByVal Serialportchip As IO.Ports.SerialPort)
        ' This call is required by the designer.
        InitializeComponent()
        _serialportchip = Serialportchip
        ' Add any initialization after the InitializeComponent() call.

    End Sub
    Private Sub Chip_Setup_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        Dim tabella As DataTable


        Me.Text = "Chip Card Setup"
        Me.Icon = My.Resources.cerchi_new


        Button3.Image = Immagine_Pulsante_Help(Button3.Width, Button3.Height)

        ' vg_lingua 1 selects the Italian help file and topic, and any other value falls back to
        ' English; F1 help is wired only when the .chm file exists, so a missing file leaves the
        ' form without context help instead of failing.
        Select Case vg_lingua
            Case 1
                If System.IO.File.Exists(IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory & "\Help\MultiPullHelp-ITA.chm")) Then
                    HelpProvider1.HelpNamespace = IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory & "\Help\MultiPullHelp-ITA.chm")
                    HelpProvider1.SetHelpNavigator(Me, HelpNavigator.TopicId)
                    Dim f As TopicIds_ita.HelpTopicIds_ita = TopicIds_ita.HelpTopicIds_ita.IDH_TOPIC_IMPOSTAZIONI_2
                    HelpProvider1.SetHelpKeyword(Me, f)
                End If
            Case Else
                If System.IO.File.Exists(IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory & "\Help\MultiPullHelp-ENG.chm")) Then
                    HelpProvider1.HelpNamespace = IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory & "\Help\MultiPullHelp-ENG.chm")
                    HelpProvider1.SetHelpNavigator(Me, HelpNavigator.TopicId)
                    Dim m As TopicIds_eng.HelpTopicIds_eng = TopicIds_eng.HelpTopicIds_eng.IDH_TOPIC_SETUP_2
                    HelpProvider1.SetHelpKeyword(Me, m)
                End If
        End Select

        GroupBox6.Text = Resources.Master.Resources.stringhe.F_Setup_load22
        Button4.Text = Resources.Master.Resources.stringhe.F_Setup_load46

        setto_lab1()

        GroupBox2.Text = Resources.Master.Resources.stringhe.Generic_Club + " Password"
        Button1.Text = Resources.Master.Resources.stringhe.Generic_Nuova
        ToolTip1.SetToolTip(Button1, Resources.Master.Resources.stringhe.Chip_salvapsw)

        GroupBox3.Text = Resources.Master.Resources.stringhe.Generic_Disciplina
        Button5.Text = Resources.Master.Resources.stringhe.Generic_rinomina

        GroupBox5.Text = Resources.Master.Resources.stringhe.Generic_Tipologia
        Button6.Text = Resources.Master.Resources.stringhe.Generic_rinomina

        GroupBox1.Text = vg_valuta
        Label2.Text = Resources.Master.Resources.stringhe.chip_max + "  (" + vg_valuta + "):"
        MaskedTextBox1.Text = Val(vg_chip_massimo)

        GroupBox7.Text = Resources.Master.Resources.stringhe.chip_password_cancella_reports
        Button8.Text = Resources.Master.Resources.stringhe.Generic_Nuova
        ToolTip1.SetToolTip(Button8, Resources.Master.Resources.stringhe.Chip_salvapsw)

        GroupBox8.Text = Resources.Master.Resources.stringhe.Generic_Cauzione
        Label8.Text = Resources.Master.Resources.stringhe.Generic_Cauzione
        MaskedTextBox2.Text = Val(vg_chip_cauzione)
        ' The deposit is read through Val and then reformatted by CsvUtil.aggiusta_euro, the same
        ' formatting MaskedTextBox2_Leave applies after an edit.
        MaskedTextBox2.Text = CsvUtil.aggiusta_euro(MaskedTextBox2.Text)


        Button2.Text = Resources.Master.Resources.stringhe.Generic_Salva


        Button7.Text = Resources.Master.Resources.stringhe.Generic_Salva

        TextBox4.Text = ""
        TextBox5.Text = ""
        Label4.Text = ""
        Label5.Text = ""
        TextBox1.Text = ""

        ' The port list starts with one entry, either the configured port or "PORT CLOSED", and
        ' selecting the last item selects it; the system's ports are listed only after Button4
        ' rescans.
        If vg_chip_n_porta > 0 Then
            ComboBox2.Items.Add("COM" & vg_chip_n_porta)
        Else
            ComboBox2.Items.Add("PORT CLOSED")
        End If
        ComboBox2.SelectedIndex = ComboBox2.Items.Count - 1

        ' The grids and the groups that edit chip data need a working chip database; when
        ' chip_DB_ok is 0 those groups stay disabled, while GroupBox4 is left as it is.
        If chip_DB_ok > 0 Then
            aggiorno_griglia_tipologie()
            aggiorno_griglia_discipline()
        Else
            GroupBox1.Enabled = False
            GroupBox2.Enabled = False
            GroupBox3.Enabled = False
            GroupBox5.Enabled = False
            GroupBox6.Enabled = False

        End If

        ' The tab_cfg row with riga_buona = 1 holds the chip database location, and a NULL
        ' dir_dbchip falls back to "localhost"; if no such row exists, TextBox1 stays empty.
        tabella = U_OpenDB.GetTable("SELECT * FROM tab_cfg WHERE riga_buona=" & 1)
        If tabella.Rows.Count > 0 Then
            stringa_conn = IIf(IsDBNull(tabella.Rows(0)("dir_dbchip")), "localhost", tabella.Rows(0)("dir_dbchip"))
            TextBox1.Text = stringa_conn
        End If

        ' Mode codes: 10 and 11 are server stopped and started, 20 and 21 client stopped and
        ' started, and the other role is put in its disabled state; any other value leaves both
        ' panels as the designer built them.
        Select Case vg_chipserverclient_connect
            Case 10
                Server_on_off(10)
                Client_on_off(0)
            Case 11
                Server_on_off(11)
                Client_on_off(0)
            Case 20
                Server_on_off(0)
                Client_on_off(20)
            Case 21
                Server_on_off(0)
                Client_on_off(21)

        End Select
        Label6.Text = Resources.Master.Resources.stringhe.F_Setup_load23

    End Sub
    ''' <summary>
    ''' Applies a server mode: 10 enables the controls and stops ProxyServer, 11 enables them and
    ''' starts it on vg_chipserverclient_port, and any other value disables them and stops it. The
    ''' button caption names the action the next click performs: "Start" while off, "Stop" while on.
    ''' </summary>
    Private Sub Server_on_off(ByVal on_off As Integer)

        Select Case on_off
            Case 10
                ComboBox1.Enabled = True
                ' The list is cleared before reloading so the local addresses are not added twice
                ' when the mode is applied again.
                ComboBox1.Items.Clear()
                carico_combo1_con_ip()
                C_Mask1.MaskedTextBox1.Text = vg_chipserverclient_port
                C_Mask1.Enabled = True
                Button9.Enabled = True
                Button9.Text = "Start"
                Label9.Text = "Server Off"
                Label9.ForeColor = Color.Red
                ProxyServer.Stop()
                Exit Sub
            Case 11
                ComboBox1.Enabled = True
                ComboBox1.Items.Clear()
                carico_combo1_con_ip()
                C_Mask1.MaskedTextBox1.Text = vg_chipserverclient_port
                C_Mask1.Enabled = True
                Button9.Enabled = True
                Button9.Text = "Stop"
                Label9.Text = "Server On"
                Label9.ForeColor = Color.Green
                ProxyServer.Start(vg_chipserverclient_port)
                Exit Sub
            Case Else
                ComboBox1.Enabled = False
                carico_combo1_con_ip()
                C_Mask1.MaskedTextBox1.Text = vg_chipserverclient_port
                C_Mask1.Enabled = False
                Button9.Enabled = False
                Button9.Text = "Start"
                Label9.Text = "Server Off"
                Label9.ForeColor = SystemColors.ControlText
                ProxyServer.Stop()
                Exit Sub
        End Select

    End Sub
    ''' <summary>
    ''' Client counterpart of Server_on_off: 20 enables the fields and stops ProxyClient, 21 enables
    ''' them, subscribes the main menu form and connects to vg_chipserverclient_ip and port, and any
    ''' other value blanks and disables the fields.
    ''' </summary>
    Private Sub Client_on_off(on_off As Integer)
        Select Case on_off

            Case 20 ' client disattivo
                TextBox2.Text = vg_chipserverclient_ip
                TextBox2.Enabled = True
                C_Mask2.MaskedTextBox1.Text = vg_chipserverclient_port
                C_Mask2.Enabled = True
                Button10.Enabled = True
                Button10.Text = Resources.Master.Resources.stringhe.F_Setup_load27
                Label10.Text = "Client Off"
                Label10.ForeColor = Color.Red
                ProxyClient.Stop()
                Exit Sub
            Case 21 ' client attivo
                TextBox2.Text = vg_chipserverclient_ip
                TextBox2.Enabled = True
                C_Mask2.MaskedTextBox1.Text = vg_chipserverclient_port
                C_Mask2.Enabled = True
                Button10.Enabled = True
                Button10.Text = Resources.Master.Resources.stringhe.F_Setup_msg2
                Label10.Text = "Client On"
                Label10.ForeColor = Color.Green
                ' The handler is attached before Start so that messages arriving right after
                ' connecting already reach epmenu.OnReceiveProxyMessage.
                AddHandler ProxyClient.ProxyMessageReceive, AddressOf epmenu.OnReceiveProxyMessage
                ProxyClient.Start(vg_chipserverclient_ip, vg_chipserverclient_port)
                Exit Sub
            Case Else
                TextBox2.Text = ""
                TextBox2.Enabled = False
                C_Mask2.MaskedTextBox1.Text = ""
                C_Mask2.Enabled = False
                Button10.Enabled = False
                Button10.Text = Resources.Master.Resources.stringhe.F_Setup_load27
                Label10.Text = "Client Off"
                Label10.ForeColor = SystemColors.ControlText
                ProxyClient.Stop()
                Exit Sub
        End Select
    End Sub
    ''' <summary>
    ''' Fills ComboBox1 with the machine's IPv4 addresses as "IP: a.b.c.d" and preselects the one
    ''' equal to vg_chipserverclient_ip, or the first entry when none matches.
    ''' </summary>
    Private Sub carico_combo1_con_ip()
        Dim nomehost As String
        Dim iphost As System.Net.IPHostEntry
        Dim arrIpaddress() As System.Net.IPAddress
        Dim idx As Integer
        Dim idy As Integer

        Dim message1 As String()
        Dim trovato As Integer

        ' Get the machine's name.
        nomehost = System.Net.Dns.GetHostName()
        iphost = System.Net.Dns.GetHostEntry(nomehost)

        ' The address information is resolved in an array of IPAddress
        ' objects.  
        arrIpaddress = iphost.AddressList

        ' Loop through the array adding the IPv4 addresses.
        For idx = 0 To arrIpaddress.Length - 1
            ' Only IPv4 is listed, so the text holds a single colon after "IP", and a Split on ":"
            ' here and in Button9_Click yields the address as element 1.
            If arrIpaddress(idx).AddressFamily = System.Net.Sockets.AddressFamily.InterNetwork Then
                ComboBox1.Items.Add(String.Format("IP: {0}", arrIpaddress(idx).ToString()))
            End If


        Next

        trovato = 0
        For idy = 0 To ComboBox1.Items.Count - 1
            ComboBox1.SelectedIndex = idy
            message1 = Split(ComboBox1.Text, ":")
            If Trim(message1(1)) = vg_chipserverclient_ip Then
                trovato = 1
                Exit For
            End If
        Next
        If trovato = 0 AndAlso ComboBox1.Items.Count > 0 Then
            ComboBox1.SelectedIndex = 0
        End If

    End Sub
    Private Sub aggiorno_griglia_tipologie()
        Dim tabella As DataTable

        DataGridView1.Columns.Clear()
        ' Rebuilds the two columns, bound to codice and tipologia with widths 40 and 168, before
        ' binding the fresh table read from the chip database.
        U_UtilitaGrid.crea_colonne(DataGridView1, 1, "codice;tipologia", Resources.Master.Resources.stringhe.intest_cod & ";" & Resources.Master.Resources.stringhe.Generic_Tipologia, "40;168", 1)

        tabella = GenericChip.apri_tab_chip("SELECT * FROM chip_tab_tipologie")
        DataGridView1.DataSource = tabella

    End Sub
    Private Sub aggiorno_griglia_discipline()
        Dim tabella As DataTable

        DataGridView2.Columns.Clear()
        U_UtilitaGrid.crea_colonne(DataGridView2, 1, "codice;disciplina", Resources.Master.Resources.stringhe.intest_cod + ";" + Resources.Master.Resources.stringhe.Generic_Disciplina, "40;168", 1)

        tabella = GenericChip.apri_tab_chip("SELECT * FROM chip_tab_discipline")
        DataGridView2.DataSource = tabella

    End Sub
    ''' <summary>
    ''' Reconnects to the chip database only when the location text changed or the current
    ''' connection is not working; otherwise the click does nothing.
    ''' </summary>
    Private Sub Button7_Click(sender As System.Object, e As System.EventArgs) Handles Button7.Click

        If TextBox1.Text <> stringa_conn Or chip_DB_ok = 0 Then
            Cursor = Cursors.WaitCursor

            ' Everything is disabled first so that nothing touches the chip database while it is
            ' closed and reopened.
            disabilito_tutto()
            GenericChip.chiudo_db_chip()
            GenericChip.apro_db_chip(TextBox1.Text)
            Dim globalparamsdb As New U_OpenDB.parametri_operate_db
            ' The new location is saved in tab_cfg with single quotes doubled for the SQL literal,
            ' and it is kept in stringa_conn even when the connection then fails, so the next load
            ' shows what was typed.
            globalparamsdb.query_operate = "UPDATE tab_cfg SET dir_dbchip='" & Replace(TextBox1.Text, "'", "''") & "' WHERE riga_buona=" & 1
            U_OpenDB.operate_db_multi(globalparamsdb)

            stringa_conn = TextBox1.Text
            ' chip_DB_ok is read after apro_db_chip; on 0 a message in five languages is shown,
            ' the Chip menu item turns red and only GroupBox4 is re-enabled, while the rest stays
            ' disabled.
            If chip_DB_ok = 0 Then
                MessageBox.Show("La connessione al DB ChipCard MySQL non è riuscita. Controllare la stringa di connessione nel Setup" +
                              vbCrLf + vbCrLf +
                              "La connexion à la base de données MySQL ChipCard a échoué. Vérifiez la chaîne de connexion dans la configuration" +
                              vbCrLf + vbCrLf +
                              "La conexión al MySQL ChipCard DB falló. Compruebe la cadena de conexión en la configuración" +
                              vbCrLf + vbCrLf +
                              "The connection to the MySQL ChipCard DB failed. Check the connection string in the Setup" +
                              vbCrLf + vbCrLf +
                              "A conexão com o banco de dados do Chip do MySQL falhou. Verifique a cadeia de conexão na configuração", "Acme Systems",
                              MessageBoxButtons.OK, MessageBoxIcon.Stop)
                epmenu.ChipToolStripMenuItem.ForeColor = Color.Red
                GroupBox4.Enabled = True

            Else
                epmenu.ChipToolStripMenuItem.ForeColor = Color.Black
                abilito_tutto()

            End If
            Cursor = Cursors.Arrow
        End If

    End Sub
    ''' <summary>
    ''' Counterpart of abilito_tutto over the same controls, with Button2 and the six group boxes.
    ''' </summary>
    Private Sub disabilito_tutto()

        Button2.Enabled = False
        GroupBox1.Enabled = False
        GroupBox2.Enabled = False
        GroupBox3.Enabled = False
        GroupBox4.Enabled = False
        GroupBox5.Enabled = False
        GroupBox6.Enabled = False


    End Sub
    Private Sub abilito_tutto()

        Button2.Enabled = True
        GroupBox1.Enabled = True
        GroupBox2.Enabled = True
        GroupBox3.Enabled = True
        GroupBox4.Enabled = True
        GroupBox5.Enabled = True
        GroupBox6.Enabled = True


    End Sub
    ''' <summary>
    ''' Saves the port, the maximum and the deposit. The port number is parsed after "COM": "COM3"
    ''' has length 4 and Mid(…,4,1) gives 3, while "COM12" uses Mid(…,4,2) and gives 12.
    ''' </summary>
    Private Sub Button2_Click(sender As System.Object, e As System.EventArgs) Handles Button2.Click

        If ComboBox2.SelectedItem Is Nothing Then
            ' Nothing picked since the list was refreshed: the current port number is kept.
        ElseIf ComboBox2.SelectedItem.ToString = "PORT CLOSED" Then
            vg_chip_n_porta = 0
        Else
            If Len(ComboBox2.SelectedItem.ToString) = 4 Then
                vg_chip_n_porta = CInt(Mid(ComboBox2.SelectedItem.ToString, 4, 1))
            Else
                vg_chip_n_porta = CInt(Mid(ComboBox2.SelectedItem.ToString, 4, 2))
            End If
        End If

        ' Closing first when the name differs lets the name be changed, since SerialPort does not
        ' allow PortName to change while the port is open.
        If _serialportchip.PortName <> "COM" & vg_chip_n_porta Then
            _serialportchip.Close()
        End If
        ' Opens the port at 4800 baud only for a positive port number; if Open throws, the port is
        ' closed and the number reset to 0, and that 0 is what gets written to tab_cfg.
        If _serialportchip.IsOpen = False And vg_chip_n_porta > 0 Then
            _serialportchip.BaudRate = 4800
            _serialportchip.PortName = "COM" & vg_chip_n_porta
            Try
                _serialportchip.Open()
            Catch ex As Exception
                _serialportchip.Close()
                vg_chip_n_porta = 0
                Exit Try
            End Try
        End If

        ' An empty box keeps the previous global value.
        If MaskedTextBox1.Text <> "" Then
            vg_chip_massimo = MaskedTextBox1.Text
        End If

        If MaskedTextBox2.Text <> "" Then
            vg_chip_cauzione = MaskedTextBox2.Text
        End If

        Dim params10 As New U_OpenDB.parametri_operate_db
        params10.query_operate = "UPDATE tab_cfg SET porta_chip=" & vg_chip_n_porta & " WHERE riga_buona=" & 1
        U_OpenDB.operate_db_multi(params10)

        ' An empty chip_tab_setup first gets a default row, because the UPDATEs that follow have
        ' no WHERE clause and would otherwise change nothing; with several rows, each of them is
        ' updated.
        If GenericChip.apri_tab_chip("SELECT * FROM chip_tab_setup").Rows.Count = 0 Then GenericChip.update_delete_insert_db_chip("INSERT INTO chip_tab_setup () VALUES ()")
        GenericChip.update_delete_insert_db_chip("UPDATE chip_tab_setup SET max_chip='" + vg_chip_massimo + "'")
        GenericChip.update_delete_insert_db_chip("UPDATE chip_tab_setup SET cauzione='" + vg_chip_cauzione + "'")


    End Sub
    ''' <summary>
    ''' Opens the password dialog in "Club_Password" mode; Button8 opens the same dialog with
    ''' "Delete_Password".
    ''' </summary>
    Private Sub Button1_Click(sender As System.Object, e As System.EventArgs) Handles Button1.Click
        Dim New_psw As New Chip_Setup_new_psw("Club_Password")
        New_psw.ShowDialog()

    End Sub
    Private Sub Button8_Click(sender As System.Object, e As System.EventArgs) Handles Button8.Click
        Dim New_psw As New Chip_Setup_new_psw("Delete_Password")
        New_psw.ShowDialog()

    End Sub
    ''' <summary>
    ''' Closes the chip port, then lists the system ports except those held in vg_porta1 and
    ''' vg_porta2, which setto_lab1 shows as already used. "PORT CLOSED" is added last and no item
    ''' is selected afterwards.
    ''' </summary>
    Private Sub Button4_Click(sender As System.Object, e As System.EventArgs) Handles Button4.Click
        Dim i As Integer
        Dim Serialportlist As String()

        If _serialportchip.IsOpen Then
            _serialportchip.Close()
        End If
        Serialportlist = IO.Ports.SerialPort.GetPortNames

        ComboBox2.Items.Clear()
        For i = 0 To Serialportlist.Count - 1
            If Serialportlist(i) <> "COM" & vg_porta1 And Serialportlist(i) <> "COM" & vg_porta2 Then
                ComboBox2.Items.Add(Serialportlist(i))
            End If
        Next
        ComboBox2.Items.Add("PORT CLOSED")
        setto_lab1()


    End Sub
    ''' <summary>
    ''' Remembers the code and current name of the double-clicked type row; column 0 is codice and
    ''' column 1 tipologia, as built in aggiorno_griglia_tipologie, and the code text is converted
    ''' to Integer on assignment.
    ''' </summary>
    Private Sub DataGridView1_DoubleClick(sender As System.Object, e As System.EventArgs) Handles DataGridView1.DoubleClick
        If DataGridView1.CurrentRow Is Nothing Then
            Exit Sub
        End If
        valore_codtip_da_rinominare = DataGridView1(0, DataGridView1.CurrentRow.Index).Value.ToString
        Label5.Text = DataGridView1(1, DataGridView1.CurrentRow.Index).Value.ToString
        TextBox5.Text = DataGridView1(1, DataGridView1.CurrentRow.Index).Value.ToString

    End Sub
    ''' <summary>
    ''' Renames a type in chip_tab_tipologie, then copies the new name into the chip_tab_iscritti
    ''' rows with that cod_tip and into the chip_tab_banditi rows whose codice matches one of those
    ''' iscritti.
    ''' </summary>
    Private Sub Button6_Click(sender As System.Object, e As System.EventArgs) Handles Button6.Click
        Dim tabella As DataTable, tabella1 As DataTable
        Dim f As Integer, j As Integer
        If TextBox5.Text = "" Or valore_codtip_da_rinominare = 0 Then
            If TextBox5.CanSelect Then
                TextBox5.Select()
            End If
            Exit Sub
        End If
        GenericChip.update_delete_insert_db_chip("UPDATE chip_tab_tipologie SET tipologia = '" + MySql.Data.MySqlClient.MySqlHelper.EscapeString(TextBox5.Text) + "' WHERE codice=" & valore_codtip_da_rinominare)

        ' Both tables are read before any of the updates below, so the loops compare against the
        ' data as it was before the rename.
        tabella1 = GenericChip.apri_tab_chip("SELECT * FROM chip_tab_banditi")
        tabella = GenericChip.apri_tab_chip("SELECT * FROM chip_tab_iscritti")
        If tabella.Rows.Count > 0 Then
            For f = 0 To tabella.Rows.Count - 1
                If tabella.Rows(f)("cod_tip") = valore_codtip_da_rinominare Then
                    'modifico
                    GenericChip.update_delete_insert_db_chip("UPDATE chip_tab_iscritti SET tipologia = '" + MySql.Data.MySqlClient.MySqlHelper.EscapeString(TextBox5.Text) + "' WHERE cod_tip=" & valore_codtip_da_rinominare)
                    If tabella1.Rows.Count > 0 Then
                        For j = 0 To tabella1.Rows.Count - 1
                            If tabella1.Rows(j)("codice") = tabella.Rows(f)("codice") Then
                                GenericChip.update_delete_insert_db_chip("UPDATE chip_tab_banditi SET tipologia = '" + MySql.Data.MySqlClient.MySqlHelper.EscapeString(TextBox5.Text) + "' WHERE codice=" & tabella.Rows(f)("codice"))
                            End If
                        Next
                    End If
                End If
            Next
        End If

        ' Resetting the code to 0 means a new double-click is needed before the next rename.
        Label5.Text = ""
        TextBox5.Text = ""
        valore_codtip_da_rinominare = 0
        aggiorno_griglia_tipologie()
        If TextBox5.CanSelect Then
            TextBox5.Select()
        End If

    End Sub
    ''' <summary>
    ''' Same as the type grid double-click, filling the discipline fields from columns codice and
    ''' disciplina.
    ''' </summary>
    Private Sub DataGridView2_DoubleClick(sender As System.Object, e As System.EventArgs) Handles DataGridView2.DoubleClick
        valore_coddis_da_rinominare = DataGridView2(0, DataGridView2.CurrentRow.Index).Value.ToString
        Label4.Text = DataGridView2(1, DataGridView2.CurrentRow.Index).Value.ToString
        TextBox4.Text = DataGridView2(1, DataGridView2.CurrentRow.Index).Value.ToString

    End Sub
    ''' <summary>
    ''' Renames a discipline in chip_tab_discipline only; unlike Button6_Click, no other table is
    ''' updated.
    ''' </summary>
    Private Sub Button5_Click(sender As System.Object, e As System.EventArgs) Handles Button5.Click
        If TextBox4.Text = "" Or valore_coddis_da_rinominare = 0 Then
            If TextBox4.CanSelect Then
                TextBox4.Select()
            End If
            Exit Sub
        End If
        GenericChip.update_delete_insert_db_chip("UPDATE chip_tab_discipline SET disciplina = '" + MySql.Data.MySqlClient.MySqlHelper.EscapeString(TextBox4.Text) + "' WHERE codice=" & valore_coddis_da_rinominare)
        Label4.Text = ""
        TextBox4.Text = ""
        valore_coddis_da_rinominare = 0
        aggiorno_griglia_discipline()
        If TextBox4.CanSelect Then
            TextBox4.Select()
        End If

    End Sub
    Private Sub TextBox4_Leave(sender As Object, e As System.EventArgs) Handles TextBox4.Leave
        ' ProperCase capitalises each word, so "beach volley" becomes "Beach Volley", and a rename
        ' is saved in that form after the box loses focus.
        TextBox4.Text = StrConv(TextBox4.Text, VbStrConv.ProperCase)
    End Sub
    Private Sub TextBox5_Leave(sender As Object, e As System.EventArgs) Handles TextBox5.Leave
        TextBox5.Text = StrConv(TextBox5.Text, VbStrConv.ProperCase)
    End Sub

    ''' <summary>
    ''' Label1 lists the ports taken elsewhere: with vg_porta1 = 1 and vg_porta2 = 3 it shows the
    ''' intest_usata text followed by ": COM1 / COM3", with only one set there is no separator, and
    ''' with neither it stays empty.
    ''' </summary>
    Private Sub setto_lab1()
        Label1.Text = ""
        If vg_porta1 > 0 Or vg_porta2 > 0 Then
            Label1.Text = Resources.Master.Resources.stringhe.intest_usata + ": "
            If vg_porta1 > 0 Then
                Label1.Text = Label1.Text + "COM" & vg_porta1
                If vg_porta2 > 0 Then
                    Label1.Text = Label1.Text + " / "
                End If
            End If
            If vg_porta2 > 0 Then
                Label1.Text = Label1.Text + "COM" & vg_porta2
            End If
        End If


    End Sub
    ''' <summary>
    ''' Normalises the maximum: empty becomes "0", any character outside 0-9 replaces the whole text
    ''' with 100, and values above 9998 are capped, so "12000" becomes 9998.
    ''' </summary>
    Private Sub MaskedTextBox1_Leave(sender As Object, e As System.EventArgs) Handles MaskedTextBox1.Leave
        Dim i As Integer

        If MaskedTextBox1.Text = "" Then
            MaskedTextBox1.Text = "0"
        End If
        For i = 1 To MaskedTextBox1.TextLength
            If numeri_interi.Contains(Mid(MaskedTextBox1.Text, i, 1)) = False Then
                MaskedTextBox1.Text = 100
                Exit For
            End If
        Next
        If Val(MaskedTextBox1.Text) > 9998 Then
            MaskedTextBox1.Text = 9998
        End If

    End Sub
    ''' <summary>
    ''' Normalises the deposit: empty becomes "0", and any character outside 0-9, a separator
    ''' included, replaces the text with "10,00" before CsvUtil.aggiusta_euro formats it.
    ''' </summary>
    Private Sub MaskedTextBox2_Leave(sender As Object, e As System.EventArgs) Handles MaskedTextBox2.Leave
        Dim i As Integer

        If MaskedTextBox2.Text = "" Then
            MaskedTextBox2.Text = "0"
        End If
        For i = 1 To MaskedTextBox2.TextLength
            If numeri_interi.Contains(Mid(MaskedTextBox2.Text, i, 1)) = False Then
                MaskedTextBox2.Text = "10,00"
                Exit For
            End If
        Next

        MaskedTextBox2.Text = CsvUtil.aggiusta_euro(MaskedTextBox2.Text)

    End Sub
    ''' <summary>
    ''' Toggles the server: mode 10 becomes 11 (start), and any other mode, 11 or a client mode
    ''' included, becomes 10 (stop). The address is taken from ComboBox1 after "IP:" and the port
    ''' from C_Mask1, then the mode is applied and saved.
    ''' </summary>
    Private Sub Button9_Click(sender As Object, e As System.EventArgs) Handles Button9.Click
        Dim message1 As String()
        Select Case vg_chipserverclient_connect
            Case 10
                vg_chipserverclient_connect = 11
            Case Else
                vg_chipserverclient_connect = 10
        End Select
        message1 = Split(ComboBox1.Text, ":")
        vg_chipserverclient_ip = Trim(message1(1))
        vg_chipserverclient_port = CInt(C_Mask1.MaskedTextBox1.Text)
        Server_on_off(vg_chipserverclient_connect)
        ConfigHelper.aggiorna_tab_cfg(ConfigHelper.HT_cfg_salvo_chip_socket())

    End Sub
    ''' <summary>
    ''' Toggles the client: mode 20 becomes 21 and any other mode becomes 20. The address and port
    ''' come from TextBox2 and C_Mask2 before Client_on_off applies them and ConfigHelper saves the
    ''' settings.
    ''' </summary>
    Private Sub Button10_Click(sender As Object, e As System.EventArgs) Handles Button10.Click
        Select Case vg_chipserverclient_connect
            Case 20
                vg_chipserverclient_connect = 21
            Case Else
                vg_chipserverclient_connect = 20
        End Select

        vg_chipserverclient_ip = TextBox2.Text
        vg_chipserverclient_port = CInt(C_Mask2.MaskedTextBox1.Text)
        Client_on_off(vg_chipserverclient_connect)
        ConfigHelper.aggiorna_tab_cfg(ConfigHelper.HT_cfg_salvo_chip_socket())

    End Sub

    ''' <summary>
    ''' Opens the same help topic that F1 shows, chosen by vg_lingua, and only when the matching
    ''' .chm file exists.
    ''' </summary>
    Private Sub Button3_Click(sender As System.Object, e As System.EventArgs) Handles Button3.Click
        Select Case vg_lingua
            Case 1
                If System.IO.File.Exists(IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory & "\Help\MultiPullHelp-ITA.chm")) Then
                    Dim mystring As String = TopicIds_ita.HelpTopicIds_ita.IDH_TOPIC_IMPOSTAZIONI_2
                    Help.ShowHelp(Me, IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory & "\Help\MultiPullHelp-ITA.chm"), HelpNavigator.TopicId, mystring)
                End If
            Case Else
                If System.IO.File.Exists(IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory & "\Help\MultiPullHelp-ENG.chm")) Then
                    Dim mystring As String = TopicIds_eng.HelpTopicIds_eng.IDH_TOPIC_SETUP_2
                    Help.ShowHelp(Me, IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory & "\Help\MultiPullHelp-ENG.chm"), HelpNavigator.TopicId, mystring)
                End If
        End Select
    End Sub
    ''' <summary>
    ''' The form is disposed as soon as it starts closing, so it cannot be shown again and each
    ''' opening needs a new instance.
    ''' </summary>
    Private Sub Chip_Setup_FormClosing(sender As Object, e As System.Windows.Forms.FormClosingEventArgs) Handles MyBase.FormClosing
        Me.Dispose()
    End Sub

End Class
