' Runs a setup screen for chip card units: it writes a unit configuration file to a removable
' drive and saves the receiving multicast settings to the database. On load it reads the stored
' group, port and enabled flag from tab_cfg into both the sending and receiving fields, makes a
' fresh unit code, lists removable drives and subscribes to alive messages from the shared
' multicast receiver. Each alive message adds or refreshes a row in ComponentList, and Timer1
' drops rows that stop reporting and clears the status label a few ticks after a message.
' Right-clicking a row picks the unit that the context menu's Reset and Ready commands are sent
' to.
Option Explicit On
Imports System.ComponentModel
Imports System.IO

Public Class Chip_charging_unit
    ''' <summary>
    ''' Holds one removable drive for DataGridView1; its public properties become the grid's
    ''' generated columns, so Button1_Click reads the drive root from column 1.
    ''' </summary>
    Public Class USBinfo
        Public Sub New()
        End Sub
        Public Property VolumeLabel As String
        Public Property Name As String
    End Class

    ''' <summary>
    ''' Values loaded by readConfig; writeConfig and Button1_Click read the text boxes instead, so
    ''' these only hold what the database had at load time.
    ''' </summary>
    Private chip_mc_group As String
    Private chip_mc_port As Integer
    Private chip_mc_enabled As Boolean
    ''' <summary>
    ''' Countdown for clearing Label5: -1 means no message is pending, 0 starts a countdown that
    ''' Timer1_Tick advances.
    ''' </summary>
    Private messageTickCount As Integer

    Private WithEvents MultiCastReceiver As proxy.MulticastReceiver = proxy.MulticastReceiver.Instance
    ''' <summary>
    ''' Bound to DataGridView2; a BindingList makes the grid follow Add and Remove done by the alive
    ''' handler and the timer.
    ''' </summary>
    Private ComponentList As BindingList(Of ComponentWrapper) = New BindingList(Of ComponentWrapper)

    Private Shared ReadOnly log As log4net.ILog = log4net.LogManager.GetLogger(GetType(Chip_charging_unit))

    Public Sub New()
        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Columns are generated from ComponentWrapper's properties, so Load can find them by the
        ' names Coda, Data and Indirizzo and retitle them.
        DataGridView2.AutoGenerateColumns = True
        DataGridView2.DataSource = ComponentList
    End Sub

    Private Sub Chip_charging_unit_Load(sender As Object, e As EventArgs) Handles Me.Load
        Me.Text = "Chip Card Setup"
        Me.Icon = My.Resources.cerchi_new
        ' The help image is drawn at the button's own size so it fills it.
        Button4.Image = Generiche_Tutte.Immagine_Pulsante_Help(Button4.Width, Button4.Height)
        ' vg_lingua 1 selects the Italian help file and topic; every other value uses the English
        ' one, and F1 on the form then opens that topic if the file exists.
        Select Case vg_lingua
            Case 1
                If System.IO.File.Exists(IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory & "\Help\" & "MultiPullHelp-ITA.chm")) Then
                    HelpProvider1.HelpNamespace = IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory & "\Help\" & "MultiPullHelp-ITA.chm")
                    HelpProvider1.SetHelpNavigator(Me, HelpNavigator.TopicId)
                    Dim id_help_long As TopicIds_ita.HelpTopicIds_ita = TopicIds_ita.HelpTopicIds_ita.IDH_CONTROL_CONTROLLO

                    HelpProvider1.SetHelpKeyword(Me, id_help_long)

                End If
            Case Else
                If System.IO.File.Exists(IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory & "\Help\" & "MultiPullHelp-ENG.chm")) Then
                    HelpProvider1.HelpNamespace = IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory & "\Help\" & "MultiPullHelp-ENG.chm")
                    HelpProvider1.SetHelpNavigator(Me, HelpNavigator.TopicId)
                    Dim id_help_long As TopicIds_eng.HelpTopicIds_eng = TopicIds_eng.HelpTopicIds_eng.IDH_CONTROL_CHECK

                    HelpProvider1.SetHelpKeyword(Me, id_help_long)

                End If
        End Select
        GroupBox1.Text = Resources.Master.Resources.stringhe.configura_ag5
        multicastGroupLabel.Text = Resources.Master.Resources.stringhe.generic_network & " AG5W"
        multicastPortLabel.Text = Resources.Master.Resources.stringhe.F_Setup_load23 & " AG5W"
        sendMulticastCheckBox.Text = Resources.Master.Resources.stringhe.invia_a_mp
        Label4.Text = Resources.Master.Resources.stringhe.chip_USB_selection
        Button3.Text = Resources.Master.Resources.stringhe.Generic_Aggiornamento
        Button1.Text = Resources.Master.Resources.stringhe.genera_config
        GroupBox2.Text = Resources.Master.Resources.stringhe.configura_mp
        Label2.Text = Resources.Master.Resources.stringhe.generic_network & " MP"
        Label1.Text = Resources.Master.Resources.stringhe.F_Setup_load23 & " MP"
        enableMultiCastReceiver.Text = Resources.Master.Resources.stringhe.abilita_mp
        Button2.Text = Resources.Master.Resources.stringhe.Generic_Salva
        GroupBox3.Text = "Info"

        ToolTip1.SetToolTip(unitCodeTextBox, Resources.Master.Resources.stringhe.tool_code_ag5)
        ToolTip1.SetToolTip(multicastGroupMaskedTextBox, Resources.Master.Resources.stringhe.tool_ip_multitask)
        ToolTip1.SetToolTip(multicastPortTextBox, Resources.Master.Resources.stringhe.tool_porta_multitask)
        ToolTip1.SetToolTip(sendMulticastCheckBox, Resources.Master.Resources.stringhe.tool_enable_ag5)
        ToolTip1.SetToolTip(Button3, Resources.Master.Resources.stringhe.tool_usb_update)
        ToolTip1.SetToolTip(Button1, Resources.Master.Resources.stringhe.tool_usb_write)
        ToolTip1.SetToolTip(multicastGroupReceiverMaskedTextBox, Resources.Master.Resources.stringhe.tool_ip_multitask)
        ToolTip1.SetToolTip(multicastPortReceiverTextBox, Resources.Master.Resources.stringhe.tool_porta_multitask)
        ToolTip1.SetToolTip(enableMultiCastReceiver, Resources.Master.Resources.stringhe.tool_enable_da_ag5)
        ToolTip1.SetToolTip(Button2, Resources.Master.Resources.stringhe.tool_salva_cfg)
        ToolTip1.SetToolTip(DataGridView2, Resources.Master.Resources.stringhe.tool_panel_ag5)

        ' readConfig leaves the designer values in place when tab_cfg has no row with
        ' riga_buona=1.
        readConfig()
        ' A new code each time the screen opens: a 16-byte GUID becomes 24 Base64 characters
        ' ending in "==", the padding is dropped to leave 22, and "+" and "/" become "-" and "_".
        unitCodeTextBox.Text = Convert.ToBase64String(Guid.NewGuid().ToByteArray()).Replace("=", "").Replace("+", "-").Replace("/", "_")

        FindUSB()
        Label5.Text = ""

        ' The timer both ages out silent units and clears the status message, so it runs for the
        ' whole life of the screen.
        Timer1.Enabled = True
        Timer1.Start()
        ' Starts idle so Timer1_Tick does not count until a button sets it to 0.
        messageTickCount = -1

        DataGridView2.Columns("Coda").HeaderText = Resources.Master.Resources.stringhe.Generic_Messaggi
        DataGridView2.Columns("Data").HeaderText = Resources.Master.Resources.stringhe.Generic_Data
        DataGridView2.Columns("Indirizzo").HeaderText = Resources.Master.Resources.stringhe.Generic_Indirizzo

        ' Subscribed only after the grid columns are set up, and paired with the RemoveHandler in
        ' FormClosed.
        AddHandler MultiCastReceiver.MultiCastAliveReceive, AddressOf OnMultiCastAliveReceive

    End Sub

    ' The receiver is one for the whole run: a closed screen's handler would stay on it and fail first.
    Private Sub Chip_charging_unit_FormClosed(sender As Object, e As FormClosedEventArgs) Handles Me.FormClosed
        RemoveHandler MultiCastReceiver.MultiCastAliveReceive, AddressOf OnMultiCastAliveReceive
    End Sub

    Private Sub readConfig()
        Dim tb As DataTable
        Dim query As String
        ' The concatenation gives "...WHERE riga_buona=1", the one configuration row this screen
        ' reads and updates.
        query = "SELECT * FROM tab_cfg WHERE riga_buona=" & 1
        tb = U_OpenDB.GetTable(query)
        If tb.Rows.Count > 0 Then

            Me.chip_mc_group = IIf(IsDBNull(tb.Rows(0).Item("chip_mc_group")), "230.0.0.0", tb.Rows(0).Item("chip_mc_group"))
            multicastGroupReceiverMaskedTextBox.Text = Me.chip_mc_group
            multicastGroupMaskedTextBox.Text = Me.chip_mc_group

            ' The port fills both the receiver box and the one written into the USB file, so both
            ' start out equal.
            Me.chip_mc_port = IIf(IsDBNull(tb.Rows(0).Item("chip_mc_port")), 4446, tb.Rows(0).Item("chip_mc_port"))
            multicastPortReceiverTextBox.Text = Me.chip_mc_port
            multicastPortTextBox.Text = Me.chip_mc_port

            ' A null flag becomes False, and False > 0 is False; a stored 1 compares greater than
            ' 0 and checks the box.
            Me.chip_mc_enabled = IIf(IIf(IsDBNull(tb.Rows(0).Item("chip_mc_enabled")), False, tb.Rows(0).Item("chip_mc_enabled")) > 0, True, False)
            enableMultiCastReceiver.Checked = Me.chip_mc_enabled
        End If
    End Sub

    ''' <summary>
    ''' Called by the multicast receiver for each alive message; the sender's IP address is the key
    ''' that keeps one row per unit.
    ''' </summary>
    Private Sub OnMultiCastAliveReceive(message As dorsato.pi.chipag5tomp.model.MpAlive, IpAddress As String)
        ' The list change is made inside the callback passed to InvokeControlAction with
        ' DataGridView2, because ComponentList is bound to that grid.
        InvokeControlAction(Of DataGridView)(DataGridView2, Sub(dg)
                                                                If Me.ComponentList.Any(Function(a) a.Indirizzo = IpAddress) Then
                                                                    Dim bean = Me.ComponentList.Where(Function(a) a.Indirizzo = IpAddress).First
                                                                    bean.Coda = message.queueSize
                                                                    ' Refreshing Data is what keeps the row alive;
                                                                    ' Timer1_Tick removes rows whose Data is older than
                                                                    ' MAX_AGE_LATENCY seconds.
                                                                    bean.Data = Date.Now
                                                                Else
                                                                    Me.ComponentList.Add(New ComponentWrapper(IpAddress, message))
                                                                End If
                                                            End Sub)
    End Sub

    Private Sub writeConfig()
        Try

            Dim parametri As New U_OpenDB.parametri_operate_db
            parametri.query_operate = "UPDATE tab_cfg SET " & _
                  "chip_mc_group='" & multicastGroupReceiverMaskedTextBox.Text.Replace("'", "''") _
                & "', chip_mc_port = " & CInt(multicastPortReceiverTextBox.Text) _
                & ", chip_mc_enabled = " & IIf(enableMultiCastReceiver.Checked, 1, 0) _
                & "  WHERE riga_buona=" & 1

            U_OpenDB.operate_db_multi(parametri)

            log.Debug("Configurazione aggiornata")
            ' Reached only when the update did not throw; a failure skips the restart and shows
            ' "Error" instead.
            MultiCastReceiver.Start()
        Catch ex As Exception
            log.Error("Errori durante l'aggiornamento del configurazione", ex)
            Label5.Text = "Error"
            ' Starts the countdown that clears the error text.
            messageTickCount = 0
        End Try
    End Sub

    Private Sub Button1_Click(sender As System.Object, e As System.EventArgs) Handles Button1.Click
        ' ValidateChildren runs the Validating handlers below and returns False if any of them
        ' cancels, so nothing is written with an empty name or code or a bad port.
        If Me.ValidateChildren Then
            Try
                Dim cfg As New Multi_Pull.dorsato.pi.chipag5tomp.model.MpConfig
                cfg.unitName = unitNameTextBox.Text
                cfg.unitCode = unitCodeTextBox.Text
                cfg.multicastGroup = multicastGroupMaskedTextBox.Text
                cfg.multicastPort = CInt(multicastPortTextBox.Text)
                cfg.sendMulticast = sendMulticastCheckBox.Checked
                ' Alive messages are always switched on in the file, since the grid of this screen
                ' depends on them.
                cfg.sendMulticastAlive = True

                ' Column 1 holds the drive root, for example E:\, so the file below becomes
                ' E:\MPConfig.dat; Button1 is enabled only when FindUSB found at least one drive.
                Dim usb As String = DataGridView1(1, DataGridView1.CurrentRow.Index).Value.ToString

                Dim serializer = New Newtonsoft.Json.JsonSerializer
                ' Properties left as Nothing are omitted from the JSON rather than written as
                ' null.
                serializer.NullValueHandling = Newtonsoft.Json.NullValueHandling.Ignore
                Using swr = New System.IO.StreamWriter(usb & "MPConfig.dat")
                    Using jsonWriter = New Newtonsoft.Json.JsonTextWriter(swr)
                        serializer.Serialize(jsonWriter, cfg)
                    End Using
                End Using

                Label5.Text = "Config Write Succefully"
            Catch ex As Exception
                log.Error(ex)
                Label5.Text = "Error"

            End Try
            ' Set after both success and error, so either message is cleared after six timer
            ' ticks.
            messageTickCount = 0
        End If
    End Sub

    Private Sub unitNameTextBox_Validating(sender As Object, e As CancelEventArgs) Handles unitNameTextBox.Validating
        If String.IsNullOrWhiteSpace(unitNameTextBox.Text) Then
            e.Cancel = True
            unitNameTextBox.Focus()
            ' Cancelling and refocusing keeps the user in the field until a non-blank name is
            ' entered.
            ErrorProvider1.SetError(unitNameTextBox, "Indicare un nome per l'unità")
        Else
            e.Cancel = False
            ' An empty message removes the error icon shown earlier.
            ErrorProvider1.SetError(unitNameTextBox, "")
        End If
    End Sub

    Private Sub multicastPortTextBox_Validating(sender As Object, e As CancelEventArgs) Handles multicastPortTextBox.Validating
        Dim newInt As Integer
        ' Accepts only whole numbers from 1025 to 65535: "4446" passes, while "80", "70000" and
        ' "abc" are refused.
        If String.IsNullOrWhiteSpace(multicastPortTextBox.Text) OrElse Not Int32.TryParse(multicastPortTextBox.Text, newInt) OrElse newInt < 1025 OrElse newInt > 65535 Then
            e.Cancel = True
            multicastPortTextBox.Focus()
            ErrorProvider1.SetError(multicastPortTextBox, "Indicare una porta valida [1025-65535]")
        Else
            e.Cancel = False
            ErrorProvider1.SetError(multicastPortTextBox, "")
        End If
    End Sub

    Private Sub unitCodeTextBox_Validating(sender As Object, e As CancelEventArgs) Handles unitCodeTextBox.Validating
        If String.IsNullOrWhiteSpace(unitCodeTextBox.Text) Then
            e.Cancel = True
            unitCodeTextBox.Focus()
            ErrorProvider1.SetError(unitCodeTextBox, "Indicare un codice per l'unità")
        Else
            e.Cancel = False
            ErrorProvider1.SetError(unitCodeTextBox, "")
        End If
    End Sub

    Private Sub multicastPortReceiverTextBox_Validating(sender As Object, e As CancelEventArgs) Handles multicastPortReceiverTextBox.Validating
        Dim newInt As Integer
        ' Same range rule as the sending port, applied to the port that writeConfig stores.
        If String.IsNullOrWhiteSpace(multicastPortReceiverTextBox.Text) OrElse Not Int32.TryParse(multicastPortReceiverTextBox.Text, newInt) OrElse newInt < 1025 OrElse newInt > 65535 Then
            e.Cancel = True
            multicastPortReceiverTextBox.Focus()
            ErrorProvider1.SetError(multicastPortReceiverTextBox, "Indicare una porta valida [1025-65535]")
        Else
            e.Cancel = False
            ErrorProvider1.SetError(multicastPortReceiverTextBox, "")
        End If
    End Sub

    Private Sub FindUSB()
        Dim usblist As New List(Of USBinfo)

        Dim allDrives() As DriveInfo = DriveInfo.GetDrives()
        For Each d As DriveInfo In allDrives
            ' Only drives that are ready and removable are listed; a drive with no medium or a
            ' fixed disk is skipped.
            If d.IsReady = True AndAlso d.DriveType = DriveType.Removable Then

                Dim usb = New USBinfo
                usb.VolumeLabel = d.VolumeLabel
                usb.Name = d.Name
                usblist.Add(usb)
            End If
        Next

        ' Clearing the source first makes the grid rebind to the new list, since a plain List
        ' raises no change notifications.
        DataGridView1.DataSource = Nothing
        DataGridView1.AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.Fill
        DataGridView1.DataSource = usblist
        ' With no drives there is no row to read the path from, so writing is disabled.
        If usblist.Count > 0 Then
            Button1.Enabled = True
        Else
            Button1.Enabled = False
        End If
    End Sub

    Private Sub dgrdResults_MouseClick(sender As Object, e As MouseEventArgs) Handles DataGridView2.MouseClick
        If e.Button = Windows.Forms.MouseButtons.Right Then
            Dim ht = DataGridView2.HitTest(e.X, e.Y)
            ' RowIndex is -1 over headers and empty space, so the menu opens only over a unit row.
            If ht.RowIndex > (-1) Then
                ContextMenuStrip1.Show(Windows.Forms.Cursor.Position.X, Windows.Forms.Cursor.Position.Y)
            End If

        End If
    End Sub

    ''' <summary>
    ''' Runs before the click that opens the menu and records which unit the menu commands target.
    ''' </summary>
    Private Sub dgrdResults_CellMouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellMouseEventArgs) Handles DataGridView2.CellMouseDown
        If e.Button = Windows.Forms.MouseButtons.Right Then
            ' A right click on a header gives index -1, Rows(-1) throws, and the Catch leaves the
            ' previous selectedRUIp in place.
            Try
                DataGridView2.CurrentCell = DataGridView2.Rows(e.RowIndex).Cells(e.ColumnIndex)
                DataGridView2.Rows(e.RowIndex).Selected = True
                Dim bean As ComponentWrapper = TryCast(DataGridView2.Rows(e.RowIndex).DataBoundItem, ComponentWrapper)
                DataGridView1.Focus()
                selectedRUIp = bean.Indirizzo
            Catch ex As Exception

            End Try
        End If
    End Sub

    ''' <summary>
    ''' IP address of the last right-clicked unit, read by the Reset and Ready menu commands.
    ''' </summary>
    Private selectedRUIp As String

    Private Sub SendResetToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles SendResetToolStripMenuItem.Click
        ' Sends a Reset status directly to the chosen unit's address through the shared receiver.
        MultiCastReceiver.sendToRu(selectedRUIp, New dorsato.pi.chipag5tomp.model.MpAliveResponse() With {.status = dorsato.pi.chipag5tomp.model.MpAliveResponse.StatusEnum.Reset})
    End Sub

    Private Sub SendReadyToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles SendReadyToolStripMenuItem.Click
        ' Same as Reset but with the Ready status.
        MultiCastReceiver.sendToRu(selectedRUIp, New dorsato.pi.chipag5tomp.model.MpAliveResponse() With {.status = dorsato.pi.chipag5tomp.model.MpAliveResponse.StatusEnum.Ready})
    End Sub
    Private Sub Button3_Click(sender As Object, e As EventArgs) Handles Button3.Click
        FindUSB()
    End Sub
    ''' <summary>
    ''' Seconds a unit may stay silent before its row is dropped.
    ''' </summary>
    Private Const MAX_AGE_LATENCY As Integer = 5
    Private Sub Timer1_Tick(sender As Object, e As EventArgs) Handles Timer1.Tick
        ' Counts only while a message is pending, so -1 stays -1 between messages.
        If messageTickCount > -1 Then
            messageTickCount += 1
        End If
        ' Six ticks after a button set the counter to 0, the label is cleared and the counter goes
        ' back to idle.
        If messageTickCount = 6 Then
            Label5.Text = ""
            messageTickCount = -1
        End If
        ' Iterates over a copy, so removing from ComponentList does not disturb the enumeration; a
        ' unit last heard at 10:00:00 is removed by the first tick after 10:00:05.
        ComponentList.ToList.ForEach(Sub(x)

                                         If x.Data.AddSeconds(MAX_AGE_LATENCY) < DateTime.Now Then
                                             Me.ComponentList.Remove(x)
                                         End If
                                     End Sub)
    End Sub

    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        Me.writeConfig()

    End Sub

    Private Sub Button4_Click(sender As System.Object, e As System.EventArgs) Handles Button4.Click
        ' Opens the same help file and topic chosen in Load, and does nothing when that file is
        ' absent.
        Select Case vg_lingua
            Case 1
                If System.IO.File.Exists(IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory & "\Help\" & "MultiPullHelp-ITA.chm")) Then
                    ' The topic enum is converted implicitly to text, because ShowHelp takes the
                    ' topic as a string.
                    Dim id_help_short As String = TopicIds_ita.HelpTopicIds_ita.IDH_CONTROL_CONTROLLO
                    Help.ShowHelp(Me, IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory & "\Help\" & "MultiPullHelp-ITA.chm"), HelpNavigator.TopicId, id_help_short)

                End If
            Case Else
                If System.IO.File.Exists(IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory & "\Help\" & "MultiPullHelp-ENG.chm")) Then
                    Dim id_help_short As String = TopicIds_eng.HelpTopicIds_eng.IDH_CONTROL_CHECK
                    Help.ShowHelp(Me, IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory & "\Help\" & "MultiPullHelp-ENG.chm"), HelpNavigator.TopicId, id_help_short)

                End If

        End Select
    End Sub
End Class
