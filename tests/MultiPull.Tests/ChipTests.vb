Imports System.Data
Imports System.IO
Imports System.Windows.Forms
Imports MySql.Data.MySqlClient
Imports Newtonsoft.Json.Linq
Imports Xunit
Imports MultiPull.Tests.ProgramHost
Imports M = Multi_Pull.Module1

''' <summary>
''' Each screen as the Chip menu opens it, after the program's
''' start, on the MariaDB database db_chip at 127.0.0.1 (scripts/start-mariadb.sh). Test rows use
''' codes from 990000 and the surname PROVACHIP.
''' </summary>
Public Class ChipTests

    Private Shared Function Comando(sql As String, valori() As Object) As MySqlCommand
        Dim cmd As New MySqlCommand(sql, M.MySQL_conn_chipdb)
        For k As Integer = 0 To valori.Length - 1
            cmd.Parameters.AddWithValue("@p" & k, valori(k))
        Next
        Return cmd
    End Function

    ''' <summary>
    ''' Runs SQL that returns no rows. Values are passed inline, and one call can carry several
    ''' statements separated by semicolons.
    ''' </summary>
    Friend Shared Sub EseguiChip(sql As String, ParamArray valori() As Object)
        Using cmd = Comando(sql, valori)
            cmd.ExecuteNonQuery()
        End Using
    End Sub

    ''' <summary>
    ''' Loads the whole result into a DataTable; Load reads the reader to its end before the command
    ''' is disposed.
    ''' </summary>
    Private Shared Function LeggiChip(sql As String, ParamArray valori() As Object) As DataTable
        Dim dt As New DataTable
        Using cmd = Comando(sql, valori)
            dt.Load(cmd.ExecuteReader())
        End Using
        Return dt
    End Function

    ''' <summary>
    ''' The program started as a user starts it, which opens the chip database named by the settings
    ''' (localhost); the test rows of an earlier run are removed first.
    ''' </summary>
    Private Shared Sub ConProgramma(prova As Action)
        Avvio(Sub(principale)
                  Assert.Equal(1, M.chip_DB_ok)
                  ' Customers saved through the register screen get a code from the program, not
                  ' one from 990000, so they are also removed by the PROVACHIP surname.
                  EseguiChip("DELETE FROM chip_tab_iscritti WHERE codice >= 990000 OR cognome = @p0", "PROVACHIP")
                  EseguiChip("DELETE FROM chip_tab_banditi WHERE codice >= 990000")
                  EseguiChip("DELETE FROM chip_tab_report WHERE codice >= 990000")
                  ' The test body runs only after the cleanup, so it starts with no rows from
                  ' earlier runs.
                  prova()
              End Sub)
    End Sub

    ''' <summary>
    ''' The statement of the customer with that card code for 1 to 5 March 2024, printed from Chip Card
    ''' -> Reports (with residuo, the residual-on-chip print after it), as the lines its export writes.
    ''' </summary>
    Private Shared Function EstrattoStampato(codice As Integer, Optional residuo As Boolean = False) As String()
        ' testo stays Nothing unless the viewer appears. Callers index into it, so a print that
        ' never showed fails them.
        Dim testo As String() = Nothing
        Risposta = Function(dialogo)
                       If Not TypeOf dialogo Is Multi_Pull.ReportViewer Then Return False
                       ' The viewer is reached by its control name, and its document is turned
                       ' into text lines by the same helper the amount tests use.
                       testo = ResultsRankingTests.Righe(Controllo(Of GrapeCity.ActiveReports.Viewer.Win.Viewer)(dialogo, "Viewer1").Document)
                       Return True
                   End Function
        Dim f As New Multi_Pull.Chip_Reports()
        Try
            f.Show()
            Application.DoEvents()
            ' Both pickers are set at noon. The date-range test shows that an early movement on
            ' the first day and a late one on the last day still count.
            Controllo(Of DateTimePicker)(f, "DateTimePicker1").Value = New DateTime(2024, 3, 1, 12, 0, 0)
            Controllo(Of DateTimePicker)(f, "DateTimePicker2").Value = New DateTime(2024, 3, 5, 12, 0, 0)
            Dim clienti As DataGridView = Controllo(Of DataGridView)(f, "DataGridView1")
            ' The customer's row is looked up by card code because the grid's order is not fixed.
            DoppioClic(clienti, RigaDiCodice(clienti, codice))
            ' residuo chooses the residual-on-chip print over the statement; either one opens the
            ' viewer caught above.
            If residuo Then f.ResiduoSuChipToolStripMenuItem.PerformClick() Else f.RapportoEstrattoDelClienteToolStripMenuItem.PerformClick()
        Finally
            ' The form is closed in Finally even when the print fails.
            f.Close()
        End Try
        Return testo
    End Function

    ''' <summary>
    ''' Scans the rows in order and compares the "codice" column of each bound DataRowView. It
    ''' returns the first index that matches, or -1 when none does. A row not bound to a DataRowView
    ''' makes DirectCast throw.
    ''' </summary>
    Private Shared Function RigaDiCodice(griglia As DataGridView, codice As Integer) As Integer
        For i As Integer = 0 To griglia.Rows.Count - 1
            If CInt(DirectCast(griglia.Rows(i).DataBoundItem, DataRowView)("codice")) = codice Then Return i
        Next
        Return -1
    End Function

    ' With the proxy in server mode, Chip_Setup starts ProxyServer, which passes what a
    ' charging unit multicasts on to a ProxyClient on another PC.
    <Fact>
    Public Sub Setup_in_server_mode_passes_a_units_message_to_the_proxy_client()
        ConProgramma(
            Sub()
                ' A free port keeps the proxy server from clashing with anything already
                ' listening.
                Dim porta As Integer = PortaLibera()
                ' The multicast group, port and enable flag are stored in the configuration table
                ' before the receiver starts, so the receiver started next uses them.
                Multi_Pull.ConfigHelper.aggiorna_tab_cfg(
                    New Hashtable From {{"chip_mc_group", "230.0.0.35"}, {"chip_mc_port", 4435}, {"chip_mc_enabled", 1}})
                Multi_Pull.proxy.MulticastReceiver.Instance.Start()
                ' The connect mode and port are set before Chip_Setup is created. Finally puts the
                ' mode back to 10 so later tests do not start a server.
                M.vg_chipserverclient_connect = 11
                M.vg_chipserverclient_port = porta

                ' Chip_Setup is given a new SerialPort that this test never opens.
                Dim setup As New Multi_Pull.Chip_Setup(New IO.Ports.SerialPort())
                Dim client As New Multi_Pull.proxy.ProxyClient()
                Dim ricevuto As MultiPullMessage.model.Message = Nothing
                ' The handler keeps the message that arrives, and the wait below polls for it.
                AddHandler client.ProxyMessageReceive, Sub(m) ricevuto = m
                Try
                    ' Started before the server is up, the client connects on the next start.
                    client.Start("127.0.0.1", porta)
                    setup.Show()
                    Application.DoEvents()
                    client.Start("127.0.0.1", porta)
                    ' Using disposes the unit, so its socket is released before the next test.
                    Using unita As New ChargingUnit.Unit("AG5W-35", "u35", "230.0.0.35", 4435)
                        ' The send is passed to Attendi as the action it repeats while it checks
                        ' for a received message. Attendi returns whether one arrived.
                        Assert.True(Attendi(Function() ricevuto IsNot Nothing,
                                            Sub() unita.SendProxy(35, New JObject From {{"name", "chip35"}, {"mclass", 3}})))
                    End Using
                    ' The name and mclass fields of the JObject sent by the unit come out as the
                    ' message's name and mclass.
                    Assert.Equal("chip35", ricevuto.name)
                    Assert.Equal(3, ricevuto.mclass)
                Finally
                    ' The client, the server and the shared receiver are stopped before the screen
                    ' closes, so no socket outlives the test.
                    client.Stop()
                    M.ProxyServer.Stop()
                    Multi_Pull.proxy.MulticastReceiver.Instance.Stop()
                    M.vg_chipserverclient_connect = 10
                    setup.Close()
                End Try
            End Sub)
    End Sub

    ' A customer saved with the first customer type, found by surname, deleted behind the
    ' delete password.
    <Fact>
    Public Sub Register_adds_finds_and_deletes_a_customer()
        ConProgramma(
            Sub()
                ' A delete password is put in the setup row so the password dialog below can be
                ' answered. Finally clears it to NULL.
                EseguiChip("UPDATE chip_tab_setup SET del_chip=@p0", "12345678")
                ' The first customer type read from the table is the one the saved customer must
                ' carry, both as a name and as a code.
                Dim tipo As DataRow = DirectCast(Multi_Pull.GenericChip.apri_tab_chip("SELECT * FROM chip_tab_tipologie"), DataTable).Rows(0)
                Dim f As New Multi_Pull.Chip_Archivio()
                Try
                    f.Show()
                    Application.DoEvents()
                    Controllo(Of TextBox)(f, "TextBox5").Text = "PROVACHIP"
                    Controllo(Of TextBox)(f, "TextBox1").Text = "Mario"
                    Controllo(Of Button)(f, "Button1").PerformClick()

                    ' The save is checked in the database itself, by surname, since the program
                    ' assigns the code.
                    Dim salvato As DataTable = LeggiChip("SELECT * FROM chip_tab_iscritti WHERE cognome=@p0", "PROVACHIP")
                    Assert.Equal(1, salvato.Rows.Count)
                    Assert.Equal(tipo("tipologia"), salvato.Rows(0)("tipologia"))
                    Assert.Equal(tipo("codice"), salvato.Rows(0)("cod_tip"))

                    Dim griglia As DataGridView = Controllo(Of DataGridView)(f, "DataGridView1")
                    ' A search with no match is run and the empty grid is double-clicked; this
                    ' must not throw before the real search.
                    Controllo(Of TextBox)(f, "TextBox5").Text = "NESSUNO"
                    Controllo(Of Button)(f, "Button7").PerformClick()
                    DoppioClic(griglia)
                    ' A prefix of the surname still finds exactly one row, and Label18 shows that
                    ' count.
                    Controllo(Of TextBox)(f, "TextBox5").Text = "PROVACH"
                    Controllo(Of Button)(f, "Button7").PerformClick()
                    Assert.Equal(1, griglia.Rows.Count)
                    Assert.Equal("1", Controllo(Of Label)(f, "Label18").Text)

                    DoppioClic(griglia, 0)
                    ' Opening the row shows its stored card code in Label5.
                    Assert.Equal(salvato.Rows(0)("codice").ToString(), Controllo(Of Label)(f, "Label5").Text)
                    ' Deleting raises two forms: the password dialog, then a confirmation. The
                    ' confirmation's Yes button is found by its DialogResult or by its text with
                    ' the & access-key mark removed. False is returned when no such button exists.
                    Risposta = Function(dialogo)
                                   If TypeOf dialogo Is Multi_Pull.Chip_canc_password Then
                                       Controllo(Of TextBox)(dialogo, "TextBox1").Text = "12345678"
                                       Controllo(Of Button)(dialogo, "Button1").PerformClick()
                                       Return True
                                   End If
                                   Dim si As Button = dialogo.Controls.OfType(Of Button)().FirstOrDefault(Function(b) b.DialogResult = DialogResult.Yes OrElse b.Text.Replace("&", "") = "Yes")
                                   If si IsNot Nothing Then si.PerformClick()
                                   Return si IsNot Nothing
                               End Function
                    ' Button2 deletes, and afterwards no row with the surname is left.
                    Controllo(Of Button)(f, "Button2").PerformClick()
                    Assert.Equal(0, LeggiChip("SELECT * FROM chip_tab_iscritti WHERE cognome=@p0", "PROVACHIP").Rows.Count)
                Finally
                    EseguiChip("UPDATE chip_tab_setup SET del_chip=NULL")
                    f.Close()
                End Try
            End Sub)
    End Sub

    ' A customer double-clicked in the register and then in the black list moves there.
    <Fact>
    Public Sub Black_list_takes_a_customer_from_the_register()
        ConProgramma(
            Sub()
                ' The customer is inserted with a code from 990000 so the cleanup removes it.
                EseguiChip("INSERT INTO chip_tab_iscritti (codice, cognome, nome, tipologia, cod_tip) VALUES (@p0, @p1, @p2, @p3, 1)", 990037, "PROVACHIP", "Nero", "Tipo 1")
                Dim f As New Multi_Pull.Chip_Banditi()
                Try
                    f.Show()
                    Application.DoEvents()
                    Dim registro As DataGridView = Controllo(Of DataGridView)(f, "DataGridView1")
                    ' First the customer is double-clicked in the register, then the black-list
                    ' grid, which moves that customer across.
                    DoppioClic(registro, RigaDiCodice(registro, 990037))
                    DoppioClic(Controllo(Of DataGridView)(f, "DataGridView2"))

                    Dim banditi As DataTable = LeggiChip("SELECT * FROM chip_tab_banditi WHERE codice=@p0", 990037)
                    Assert.Equal(1, banditi.Rows.Count)
                    Assert.Equal("PROVACHIP", banditi.Rows(0)("cognome"))
                    ' The moved customer must also show in the black-list grid, not only in its
                    ' table.
                    Assert.True(RigaDiCodice(Controllo(Of DataGridView)(f, "DataGridView2"), 990037) >= 0)
                Finally
                    f.Close()
                End Try
            End Sub)
    End Sub

    ' The price list of a discipline goes to field 1 through the USB mesh, after the
    ' concentrator answered the start byte, as command 30 with the prices in packed decimal cents.
    <Fact>
    Public Sub Price_list_is_packed_for_a_field()
        ' AvvioCampi also passes a device that keeps the packets it receives; they are read back
        ' after the form closes.
        AvvioCampi(
            Sub(principale, dispositivo)
                Assert.Equal(1, M.chip_DB_ok)
                ' Prices are stored as comma strings. With packed decimal cents, 12,34 is 1234
                ' cents, packed as 00 12 34, and 0,50 is 50 cents, packed as 00 00 50.
                EseguiChip("UPDATE chip_tab_prezzi SET punti1=@p0, punti2=@p1 WHERE cod_disc=1", "12,34", "0,50")
                ' The field settings are fixed in Module1 before the form opens, so the target
                ' does not depend on stored configuration.
                M.vg_n_campi = 0
                M.vg_campo1 = "000000000200"
                M.vg_campo2 = "000000000000"
                Dim f As New Multi_Pull.Chip_Prices_wifi()
                Try
                    f.Show()
                    Application.DoEvents()
                    Controllo(Of ComboBox)(f, "ComboBox3").SelectedIndex = 2
                    Controllo(Of Button)(f, "Button3").PerformClick()
                    Assert.StartsWith("PRICE LIST TRANSMISSION OK", Controllo(Of Label)(f, "Label4").Text)
                Finally
                    ' The prices go back to 0,00 even when the transmission fails.
                    EseguiChip("UPDATE chip_tab_prezzi SET punti1=@p0, punti2=@p0 WHERE cod_disc=1", "0,00")
                End Try
                ' The packet may arrive after the label is set, so the test waits for a command-30
                ' packet. NotNull below is what fails if none came.
                Attendi(Function() Ricevuto(dispositivo, Function(b) b(0) = 30) IsNot Nothing)
                Dim pacchetto As Byte() = Ricevuto(dispositivo, Function(b) b(0) = 30)
                Assert.NotNull(pacchetto)
                ' Bytes 4 to 6 are 00 12 34 for 12,34, and bytes 7 to 9 are 00 00 50 for 0,50.
                Assert.Equal(New Byte() {30, 0, 1, 2, 0, &H12, &H34, 0, 0, &H50}, pacchetto.Take(10).ToArray())
                ' Byte 34 must be &HFF, so the packet also needs at least 35 bytes.
                Assert.Equal(&HFF, CInt(pacchetto(34)))
            End Sub)
    End Sub

    ' A customer's statement holds the movements of both end days of the period and none
    ' after it.
    <Fact>
    Public Sub Statement_lists_the_movements_of_a_date_range()
        ConProgramma(
            Sub()
                EseguiChip("INSERT INTO chip_tab_iscritti (codice, cognome, nome, tipologia, cod_tip) VALUES (@p0, @p1, @p2, @p3, 1)", 990039, "PROVACHIP", "Rosa", "Tipo 1")
                Dim movimento As String = "INSERT INTO chip_tab_report (codice, data, device, saldo, importo, importo_cassa, codice_operazione, disciplina) VALUES (@p0, @p1, @p2, @p3, @p4, @p5, @p6, 1)"
                ' Three movements: early on the first day, late on the last day, and one on the
                ' day after the period. Only the first two may be listed.
                EseguiChip(movimento, 990039, New DateTime(2024, 3, 1, 8, 0, 0), "MP01", "50,00", "50,00", "50,00", 1)
                EseguiChip(movimento, 990039, New DateTime(2024, 3, 5, 23, 0, 0), "AG5W-1", "40,00", "-10,00", "", 2)
                EseguiChip(movimento, 990039, New DateTime(2024, 3, 6, 9, 0, 0), "AG5W-1", "30,00", "-10,00", "", 2)
                Dim f As New Multi_Pull.Chip_Reports()
                Try
                    f.Show()
                    Application.DoEvents()
                    Controllo(Of DateTimePicker)(f, "DateTimePicker1").Value = New DateTime(2024, 3, 1, 12, 0, 0)
                    Controllo(Of DateTimePicker)(f, "DateTimePicker2").Value = New DateTime(2024, 3, 5, 12, 0, 0)
                    Dim clienti As DataGridView = Controllo(Of DataGridView)(f, "DataGridView1")
                    DoppioClic(clienti, RigaDiCodice(clienti, 990039))

                    ' The movement grid is bound to a DataTable, so its row count is the number of
                    ' movements selected.
                    Dim movimenti As DataTable = DirectCast(Controllo(Of DataGridView)(f, "DataGridView2").DataSource, DataTable)
                    Assert.Equal(2, movimenti.Rows.Count)
                    Assert.Contains("50,00", Controllo(Of Label)(f, "Label30").Text)
                Finally
                    f.Close()
                End Try
            End Sub)
    End Sub

    ' A unit's report file on a USB stick is imported once: its charge is booked and the
    ' unknown card gets a customer; importing it again is refused as a duplicate.
    <Fact>
    Public Sub Usb_report_file_is_imported_once()
        ' The directory is unique to each run and ends with a separator, because the form joins
        ' the file name to it by concatenation.
        Dim chiavetta As String = Path.Combine(Path.GetTempPath(), "mp_usb_" & Guid.NewGuid().ToString("N")) & Path.DirectorySeparatorChar
        Directory.CreateDirectory(chiavetta)
        ' One record: device 17, card 990040, 20.00 written with a point, and a 14-digit
        ' timestamp.
        File.WriteAllText(chiavetta & "MPresponse_1.dat", "{""name"":""report Ag5w"",""from"":""20240301"",""to"":""20240331"",""records"":[" &
                          "{""device"":""17"",""codice_tiratore"":""990040"",""importo_speso"":""20.00"",""saldo"":""20.00"",""timestamp"":""20240302103000"",""credit_type"":2}]}")
        ConProgramma(
            Sub()
                Dim f As New Multi_Pull.Chip_UsbReport()
                Try
                    f.Show()
                    Application.DoEvents()
                    ' The drive grid is bound to a one-entry list whose Name is the directory, so
                    ' the form reads its files from there.
                    Controllo(Of DataGridView)(f, "DataGridView1").DataSource = New List(Of Multi_Pull.Chip_UsbReport.USBinfo) From {New Multi_Pull.Chip_UsbReport.USBinfo With {.VolumeLabel = "USB", .Name = chiavetta}}
                    Controllo(Of RadioButton)(f, "RadioButton2").Checked = True
                    Dim file_report As CheckedListBox = Controllo(Of CheckedListBox)(f, "CheckedListBox1")
                    file_report.Items.Add("MPresponse_1.dat")
                    file_report.SetItemChecked(0, True)
                    ' Selecting the checked file loads its records into DataGridView2, one row per
                    ' record.
                    file_report.SelectedIndex = 0
                    Dim righe As DataGridView = Controllo(Of DataGridView)(f, "DataGridView2")
                    Assert.Equal(1, righe.Rows.Count)

                    ' Button3 imports, and cell 6 of the row holds the outcome.
                    Controllo(Of Button)(f, "Button3").PerformClick()
                    Assert.Equal("OK", righe.Rows(0).Cells(6).Value)
                    Dim movimento As DataTable = LeggiChip("SELECT * FROM chip_tab_report WHERE codice=@p0", 990040)
                    Assert.Equal(1, movimento.Rows.Count)
                    ' Device 17 is stored as AG5W-17, 20.00 is stored as 20,00, and the timestamp
                    ' becomes the movement's date and time.
                    Assert.Equal("AG5W-17", movimento.Rows(0)("device"))
                    Assert.Equal("20,00", movimento.Rows(0)("importo_cassa"))
                    Assert.Equal(New DateTime(2024, 3, 2, 10, 30, 0), movimento.Rows(0)("data"))
                    ' The card had no customer, so one is created with the surname "Unknow",
                    ' spelled as the program writes it.
                    Assert.Equal("Unknow", LeggiChip("SELECT * FROM chip_tab_iscritti WHERE codice=@p0", 990040).Rows(0)("cognome"))

                    Controllo(Of Button)(f, "Button3").PerformClick()
                    ' The second import of the same file is refused, and the row says so.
                    Assert.Equal("Duplicated", righe.Rows(0).Cells(6).Value)
                Finally
                    f.Close()
                End Try
            End Sub)
    End Sub

    ' Once the receiver is enabled and saved, a charging unit's alive message lists it.
    <Fact>
    Public Sub Charging_unit_alive_message_lists_the_unit()
        ConProgramma(
            Sub()
                Dim f As New Multi_Pull.Chip_charging_unit()
                Try
                    f.Show()
                    Application.DoEvents()
                    Controllo(Of Control)(f, "multicastGroupReceiverMaskedTextBox").Text = "230.0.0.40"
                    Controllo(Of TextBox)(f, "multicastPortReceiverTextBox").Text = "4440"
                    Controllo(Of CheckBox)(f, "enableMultiCastReceiver").Checked = True
                    ' Button2 saves the group, port and enable flag typed above.
                    Controllo(Of Button)(f, "Button2").PerformClick()

                    Dim unita_attive As DataGridView = Controllo(Of DataGridView)(f, "DataGridView2")
                    Using unita As New ChargingUnit.Unit("AG5W-40", "u40", "230.0.0.40", 4440)
                        ' The alive message is sent again until the live-unit grid shows a row.
                        Assert.True(Attendi(Function() unita_attive.Rows.Count > 0, Sub() unita.SendAlive(3)))
                    End Using
                    ' The rows are bound to ComponentWrapper. Indirizzo holds the sender's address
                    ' and port, and Coda holds the value passed to SendAlive, so 3 shows as "3".
                    Dim bean As Multi_Pull.ComponentWrapper = DirectCast(unita_attive.Rows(0).DataBoundItem, Multi_Pull.ComponentWrapper)
                    Assert.StartsWith("127.0.0.1:", bean.Indirizzo)
                    Assert.Equal("3", bean.Coda)
                Finally
                    ' The receiver is a shared instance; it is stopped so the next test starts it
                    ' again.
                    Multi_Pull.proxy.MulticastReceiver.Instance.Stop()
                    f.Close()
                End Try
            End Sub)
    End Sub

    ' Each code of the black list sent to field 1 as command 33 is confirmed by the
    ' field's acknowledgement.
    <Fact>
    Public Sub Black_list_sent_to_a_field_is_confirmed()
        AvvioCampi(
            Sub(principale, dispositivo)
                ' Earlier test rows are removed, so 990014 is the only test code sent.
                EseguiChip("DELETE FROM chip_tab_banditi WHERE codice >= 990000")
                EseguiChip("INSERT INTO chip_tab_banditi (codice, cognome, nome, tipologia) VALUES (@p0, @p1, @p2, @p3)", 990014, "PROVACHIP", "Nero", "Tipo 1")
                ' Shared Module1 values persist between tests in one process, so they are reset
                ' before the form opens.
                M.appo_num = 0
                M.vg_n_campi = 0
                M.vg_campo1 = "000000000200"
                M.vg_campo2 = "000000000000"
                Dim f As New Multi_Pull.Chip_Banditi_wifi()
                Try
                    f.Show()
                    Application.DoEvents()
                    Controllo(Of Button)(f, "Button3").PerformClick()
                    Assert.StartsWith("BLACK LIST OK", Controllo(Of Label)(f, "Label4").Text)
                Finally
                    EseguiChip("DELETE FROM chip_tab_banditi WHERE codice >= 990000")
                    f.Close()
                End Try
                ' Some received packet must begin with these eight bytes, the first being the
                ' command number 33.
                Assert.Contains(dispositivo.Ricevuti, Function(b) b.Take(8).SequenceEqual(New Byte() {33, 0, 1, 9, 9, 0, 0, 1}))
            End Sub)
    End Sub

    ' The screen closed and opened again (a new form each time) lists the live units again.
    <Fact>
    Public Sub Charging_unit_screen_opened_again_lists_the_units()
        ConProgramma(
            Sub()
                Multi_Pull.ConfigHelper.aggiorna_tab_cfg(
                    New Hashtable From {{"chip_mc_group", "230.0.0.14"}, {"chip_mc_port", 4414}, {"chip_mc_enabled", 1}})
                Multi_Pull.proxy.MulticastReceiver.Instance.Start()
                Dim prima As New Multi_Pull.Chip_charging_unit()
                prima.Show()
                Application.DoEvents()
                ' The first form is closed and must be disposed before a second form is made. The
                ' second one must still list the live units.
                prima.Close()
                Assert.True(prima.IsDisposed)
                Dim f As New Multi_Pull.Chip_charging_unit()
                Try
                    f.Show()
                    Dim unita_attive As DataGridView = Controllo(Of DataGridView)(f, "DataGridView2")
                    Using unita As New ChargingUnit.Unit("AG5W-14", "u14", "230.0.0.14", 4414)
                        Assert.True(Attendi(Function() unita_attive.Rows.Count > 0, Sub() unita.SendAlive(1)))
                    End Using
                Finally
                    Multi_Pull.proxy.MulticastReceiver.Instance.Stop()
                    f.Close()
                End Try
            End Sub)
    End Sub

    ' The deposit typed in Chip Card -> Deposit ("15.5", a point for its decimals) becomes the chip deposit.
    <Fact>
    Public Sub Deposit_is_stored_as_the_chip_deposit()
        ConProgramma(
            Sub()
                ' The stored deposit is kept and written back in Finally.
                Dim prima As Object = LeggiChip("SELECT cauzione FROM chip_tab_setup").Rows(0)(0)
                Risposta = Function(dialogo)
                               If Not TypeOf dialogo Is Multi_Pull.Chip_cauzione Then Return False
                               Controllo(Of Control)(dialogo, "MaskedTextBox1").Text = "15.5"
                               ' Setting Text does not raise Leave, so OnLeave is raised through
                               ' Evento to run the form's leave handling on "15.5".
                               Evento(Controllo(Of Control)(dialogo, "MaskedTextBox1"), "OnLeave", EventArgs.Empty)
                               Return True
                           End Function
                Try
                    ' The menu item on the main menu form opens Chip_cauzione, which Risposta
                    ' answers.
                    Multi_Pull.My.MyProject.Forms.epmenu.ChipCauzioneToolStripMenuItem.PerformClick()
                    ' 15.5 typed with a point ends as 15,50 both in Module1 and in the setup row.
                    Assert.Equal("15,50", M.vg_chip_cauzione)
                    Assert.Equal("15,50", LeggiChip("SELECT cauzione FROM chip_tab_setup").Rows(0)(0))
                Finally
                    EseguiChip("UPDATE chip_tab_setup SET cauzione=@p0", prima)
                End Try
            End Sub)
    End Sub

    ' The customer statement print totals the prizes, the deposit, and the amount and
    ' cash of the movements but the spends.
    <Fact>
    Public Sub Statement_print_totals_prizes_deposit_and_charges()
        ConProgramma(
            Sub()
                EseguiChip("INSERT INTO chip_tab_iscritti (codice, cognome, nome, tipologia, cod_tip) VALUES (@p0, @p1, @p2, @p3, 1)", 990014, "PROVACHIP", "Lia", "Tipo 1")
                Dim movimento As String = "INSERT INTO chip_tab_report (codice, data, device, saldo, importo, importo_cassa, premio, cauzione, codice_operazione, disciplina) VALUES (@p0, @p1, @p2, @p3, @p4, @p5, @p6, @p7, @p8, 1)"
                ' The charge row carries amount 50,00, cash 50,00, prize 5,00 and deposit 10,00.
                ' The spend row has -10,00 and empty cash, prize and deposit.
                EseguiChip(movimento, 990014, New DateTime(2024, 3, 1, 8, 0, 0), "MP01", "50,00", "50,00", "50,00", "5,00", "10,00", 1)
                EseguiChip(movimento, 990014, New DateTime(2024, 3, 2, 9, 0, 0), "AG5W-1", "40,00", "-10,00", "", "", "", 2)
                Dim testo As String() = EstrattoStampato(990014)
                ' Each value is found as the line right after its caption.
                Dim cauzione As Integer = Array.IndexOf(testo, "Cauzione")
                Assert.Equal("10,00", testo(cauzione + 1))
                Dim senza_speso As Integer = Array.IndexOf(testo, "Totale senza lo speso")
                ' Without the -10,00 spend, the amount and cash totals are both 50,00, from the
                ' charge alone.
                Assert.Equal({"50,00", "50,00"}, testo.Skip(senza_speso + 1).Take(2).ToArray())
                Assert.Contains("5,00", testo.Skip(Array.IndexOf(testo, "Totale")))
                Assert.DoesNotContain(testo, Function(t) t.EndsWith(",99"))
            End Sub)
    End Sub

    ' The residual-on-chip print totals each customer's cash once, also after a statement.
    <Fact>
    Public Sub Residual_print_totals_the_cash_once()
        ConProgramma(
            Sub()
                EseguiChip("INSERT INTO chip_tab_iscritti (codice, cognome, nome, tipologia, cod_tip) VALUES (@p0, @p1, @p2, @p3, 1)", 990016, "PROVACHIP", "Eva", "Tipo 1")
                EseguiChip("INSERT INTO chip_tab_report (codice, data, device, saldo, importo, importo_cassa, codice_operazione, disciplina) VALUES (@p0, @p1, 'MP01', '50,00', '50,00', '50,00', 1, 1)", 990016, New DateTime(2024, 3, 1, 8, 0, 0))
                Dim testo As String() = EstrattoStampato(990016, True)
                ' The second line after "Totale" must be 50,00, the single charge's cash counted
                ' once.
                Assert.Equal("50,00", testo(Array.IndexOf(testo, "Totale") + 2))
            End Sub)
    End Sub

    ' The statement's totals stand under their captions (Importo, Pagato, Bonus, Premio,
    ' Saldo), the credit read at the last setup on the "credito" line, the card's code under Nominativo;
    ' The report kind the screen passes is not printed.
    <Fact>
    Public Sub Statement_print_puts_each_total_under_its_caption()
        ConProgramma(
            Sub()
                EseguiChip("INSERT INTO chip_tab_iscritti (codice, cognome, nome, tipologia, cod_tip) VALUES (@p0, @p1, @p2, @p3, 1)", 990015, "PROVACHIP", "Ada", "Tipo 1")
                ' A setup row dated before the period, with balance_chip 20,00 and operation 0, is
                ' the credit the "credito" line reports.
                EseguiChip("INSERT INTO chip_tab_report (codice, data, device, saldo, balance_chip, codice_operazione) VALUES (@p0, @p1, 'MP01', '20,00', '20,00', 0)", 990015, New DateTime(2024, 2, 28, 8, 0, 0))
                Dim movimento As String = "INSERT INTO chip_tab_report (codice, data, device, saldo, importo, importo_cassa, bonus, codice_operazione, disciplina) VALUES (@p0, @p1, @p2, @p3, @p4, @p5, @p6, @p7, 1)"
                ' The charge has amount 50,00, cash 50,00 and bonus 5,00, with saldo 75,00. The
                ' spend of -10,00 leaves saldo 65,00.
                EseguiChip(movimento, 990015, New DateTime(2024, 3, 1, 8, 0, 0), "MP01", "75,00", "50,00", "50,00", "5,00", 1)
                EseguiChip(movimento, 990015, New DateTime(2024, 3, 2, 9, 0, 0), "AG5W-1", "65,00", "-10,00", "", "", 2)
                Dim testo As String() = EstrattoStampato(990015)
                Dim totale As Integer = Array.IndexOf(testo, "Totale")
                ' Importo is 50,00 + -10,00 = 40,00, Pagato is 50,00, Bonus is 5,00, Premio is
                ' 0,00 (there is none), and Saldo is 65,00, the later movement's saldo.
                Assert.Equal({"40,00", "50,00", "5,00", "0,00", "65,00"}, testo.Skip(totale + 1).Take(5).ToArray())
                Dim credito As Integer = Array.FindIndex(testo, Function(t) t.StartsWith("credito"))
                ' The credito line carries the setup row's year, and the next line carries its
                ' 20,00.
                Assert.Contains("2024", testo(credito))
                Assert.Equal("20,00", testo(credito + 1))
                Assert.Equal(2, testo.Count(Function(t) t = "990015"))
                ' Neither field name may appear as printed text.
                Assert.DoesNotContain("txtnome", testo)
                Assert.DoesNotContain("totali_si", testo)
            End Sub)
    End Sub

End Class
