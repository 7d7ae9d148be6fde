' Lets the operator exchange report files with a removable drive. One mode writes a JSON request
' file holding a date range to the drive. The other mode loads JSON response files back from the
' drive into a grid. From that grid, checked rows are inserted into the chip report database.
' FindUSB binds the ready removable drives to DataGridView1, and every file operation uses the
' Name column of the current row there as its folder. The response loader builds DataGridView2
' with fixed column positions, and the import reads those same positions back. unionListRec holds
' the records merged from the files currently checked.
Imports System.IO
Imports Newtonsoft.Json
Imports Newtonsoft

Public Class Chip_UsbReport
    ''' <summary>
    ''' Shared logger for every instance of the form; each handler's catch block writes its
    ''' exception here.
    ''' </summary>
    Private Shared ReadOnly log As log4net.ILog = log4net.LogManager.GetLogger(GetType(Chip_UsbReport))

    ''' <summary>
    ''' Records merged from every checked response file, in file order; file_report_checked rebuilds
    ''' it each time and then fills DataGridView2 from it.
    ''' </summary>
    Private unionListRec As List(Of dorsato.pi.chipag5tomp.model.MpReportResponseRecord)


    ''' <summary>
    ''' Sets up help, localized captions and the drive list, then resets both date pickers to today.
    ''' The last step puts the form in write mode.
    ''' </summary>
    Private Sub Chip_UsbSelect_Load(sender As Object, e As EventArgs) Handles Me.Load
        Me.Text = "USB Reports"
        Me.Icon = My.Resources.cerchi_new

        Button6.Image = Immagine_Pulsante_Help(Button6.Width, Button6.Height)

        'leggo le risorse nella lingua scelta
        Select Case vg_lingua
            ' vg_lingua 1 selects the Italian help file; any other value falls back to English.
            Case Is = 1
                '*** Inserimento Help ITA ***
                If System.IO.File.Exists(System.IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory & "\Help\MultiPullHelp-ITA.chm")) Then
                    ' The help provider is attached only when the .chm exists beside the
                    ' executable, so F1 does nothing on an install without it.
                    HelpProvider1.HelpNamespace = System.IO.Path.Combine(System.AppDomain.CurrentDomain.BaseDirectory & "\Help\MultiPullHelp-ITA.chm")

                    '*** Aggiungo questa parte per l'associazione del file      
                    HelpProvider1.SetHelpNavigator(Me, HelpNavigator.TopicId)
                    Dim hID As TopicIds_ita.HelpTopicIds_ita = TopicIds_ita.HelpTopicIds_ita.IDH_TOPIC_USB
                    ' The topic is bound as a number, so F1 opens the USB topic rather than the
                    ' file's start page.
                    HelpProvider1.SetHelpKeyword(Me, CInt(hID))
                End If
            Case Else
                '*** Inserimento Help ENG ***
                If System.IO.File.Exists(System.IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory & "\Help\MultiPullHelp-ENG.chm")) Then
                    HelpProvider1.HelpNamespace = System.IO.Path.Combine(System.AppDomain.CurrentDomain.BaseDirectory & "\Help\MultiPullHelp-ENG.chm")

                    '*** Aggiungo questa parte per l'associazione del file      
                    HelpProvider1.SetHelpNavigator(Me, HelpNavigator.TopicId)
                    Dim hID As TopicIds_eng.HelpTopicIds_eng = TopicIds_eng.HelpTopicIds_eng.IDH_TOPIC_USB
                    HelpProvider1.SetHelpKeyword(Me, CInt(hID))
                End If
        End Select

        Label2.Text = Resources.Master.Resources.stringhe.chip_USB_selection
        Button1.Text = Resources.Master.Resources.stringhe.Generic_Aggiornamento
        WriteBox.Text = "      " + Resources.Master.Resources.stringhe.chip_USB_preparation
        Label25.Text = Resources.Master.Resources.stringhe.Generic_da
        Label26.Text = Resources.Master.Resources.stringhe.Generic_a
        Button2.Text = Resources.Master.Resources.stringhe.chip_write_request
        ImportBox.Text = "      " + Resources.Master.Resources.stringhe.chip_import_report_box
        Button3.Text = Resources.Master.Resources.stringhe.chip_import_selected

        ' Runs before the pickers are set, so the drive grid and the response file list are filled
        ' as soon as the form shows.
        FindUSB()

        DateTimePicker1.Format = DateTimePickerFormat.Custom
        ' The same display format is used on both pickers; the request file still uses its own
        ' yyyyMMdd format.
        DateTimePicker1.CustomFormat = "ddd dd  MMM yyyy"

        DateTimePicker2.Format = DateTimePickerFormat.Custom
        DateTimePicker2.CustomFormat = "ddd dd  MMM yyyy"

        Dim vl_y As DateTime = Date.Now
        DateTimePicker1.Value = vl_y
        DateTimePicker2.Value = vl_y

        Label1.Text = ""

        ' Setting RadioButton1 raises its CheckedChanged handler when the value changes. That
        ' handler enables the request controls and disables the import ones.
        RadioButton1.Checked = True
        RadioButton2.Checked = False

    End Sub

    ''' <summary>
    ''' Writes MPrequest.dat to the selected drive. The file holds the date range that the device
    ''' should report on.
    ''' </summary>
    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click

        Label1.Text = ""
        Try

            Dim requestRec As New dorsato.pi.chipag5tomp.model.MpReportRequest()

            requestRec.name = "report Ag5w"
            ' Only the date part is sent, as yyyyMMdd. For example, 5 March 2024 becomes 20240305,
            ' so the time of day on the pickers has no effect.
            requestRec.from = DateTimePicker1.Value.ToString("yyyyMMdd")
            requestRec.to = DateTimePicker2.Value.ToString("yyyyMMdd")


            ' Column 1 of the drive grid is the bound Name property, such as E:\. It already ends
            ' in a separator, so file names are appended with no path join. If no drive is listed,
            ' CurrentRow is Nothing, and the resulting exception ends up as the Error label.
            Dim usbPath As String = DataGridView1(1, DataGridView1.CurrentRow.Index).Value.ToString()

            'Using StreamWriter to create MpRequest.dat file at indicated directory, and writing in it the JSON formatted string            
            Dim ser As Newtonsoft.Json.JsonSerializer = New Newtonsoft.Json.JsonSerializer()
            ' Null properties are left out of the JSON rather than written as null.
            ser.NullValueHandling = Newtonsoft.Json.NullValueHandling.Ignore
            ' StreamWriter creates the file or overwrites an existing request file. The nested
            ' Using blocks flush and close it before the success label is set.
            Using sw As StreamWriter = New StreamWriter(usbPath & "MPrequest.dat")
                Using jw As JsonWriter = New JsonTextWriter(sw)
                    ser.Serialize(jw, requestRec)
                End Using
            End Using

            Label1.Text = "Request Write Succefully"

        Catch ex As Exception
            log.Error(ex)
            Label1.Text = "Error"
        End Try



    End Sub

    ''' <summary>
    ''' Any change to either date clears the last write result, so a stale message does not appear
    ''' to describe the new range.
    ''' </summary>
    Private Sub DateTimePicker1_ValueChanged(sender As Object, e As EventArgs) Handles DateTimePicker1.ValueChanged
        Label1.Text = ""
    End Sub

    Private Sub DateTimePicker2_ValueChanged(sender As Object, e As EventArgs) Handles DateTimePicker2.ValueChanged
        Label1.Text = ""

    End Sub

    ''' <summary>
    ''' Form-level flag that keeps the wrong-configuration dialog to one showing per form instance.
    ''' </summary>
    Dim JustAdvicePopUp As Boolean = False
    ''' <summary>
    ''' Rebuilds the report grid from scratch whenever the list selection changes. It reads every
    ''' currently checked file, not just the one clicked.
    ''' </summary>
    Private Sub file_report_checked(sender As Object, e As EventArgs) Handles CheckedListBox1.SelectedIndexChanged
        Try
            Dim usbPath As String = DataGridView1(1, DataGridView1.CurrentRow.Index).Value.ToString()

            ' Columns are dropped and recreated on each pass, which also discards any rows and
            ' check marks from the previous selection.
            DataGridView2.Columns.Clear()
            DataGridView2.Refresh()
            unionListRec = New List(Of dorsato.pi.chipag5tomp.model.MpReportResponseRecord)()
            For Each selected As Object In CheckedListBox1.CheckedItems
                Dim pathJson As String = usbPath & selected.ToString()
                Dim fileText As String = My.Computer.FileSystem.ReadAllText(pathJson)
                ' Each file must deserialize to an object with a records collection. A file that
                ' fails to parse, or has no records, throws, and the outer catch reports it in a
                ' message box.
                Dim responseRec As dorsato.pi.chipag5tomp.model.MpReportResponse = JsonConvert.DeserializeObject(Of dorsato.pi.chipag5tomp.model.MpReportResponse)(fileText)
                unionListRec.AddRange(responseRec.records)
            Next selected

            Dim columnForSelect As DataGridViewCheckBoxColumn = New DataGridViewCheckBoxColumn()
            columnForSelect.Name = "#"
            columnForSelect.ReadOnly = False
            ' The column positions 0 to 7 set here are the cell indexes that Button3_Click reads.
            ' Reordering or adding a column requires updating those indexes too.
            DataGridView2.Columns.Insert(0, columnForSelect)
            DataGridView2.Columns(0).MinimumWidth = 40
            DataGridView2.Columns(0).Width = 40

            Dim co1 As New DataGridViewTextBoxColumn
            With co1
                .Width = 80
                .MinimumWidth = 80
                .Name = Resources.Master.Resources.stringhe.chip_device
                .ReadOnly = True
            End With
            DataGridView2.Columns.Insert(1, co1)

            Dim co2 As New DataGridViewTextBoxColumn
            With co2
                .Width = 80
                .MinimumWidth = 80
                .Name = Resources.Master.Resources.stringhe.Generic_Codice
                .ReadOnly = True
            End With
            DataGridView2.Columns.Insert(2, co2)

            Dim co3 As New DataGridViewTextBoxColumn
            With co3
                .Width = 70
                .MinimumWidth = 70
                .Name = Resources.Master.Resources.stringhe.Generic_Pagamento
                .ReadOnly = True
            End With
            DataGridView2.Columns.Insert(3, co3)

            Dim co4 As New DataGridViewTextBoxColumn                       'aggiungere la colonna del Saldo
            With co4
                .Width = 70
                .MinimumWidth = 70
                .Name = Resources.Master.Resources.stringhe.Generic_residuo
                .ReadOnly = True
            End With
            DataGridView2.Columns.Insert(4, co4)

            Dim co9 As New DataGridViewTextBoxColumn                       'aggiungere la colonna della data
            With co9
                .Width = 157
                .MinimumWidth = 157
                .Name = Resources.Master.Resources.stringhe.Generic_Data
                ' The cell format decides the text that Button3_Click sends to STR_TO_DATE,
                ' because the import reads FormattedValue rather than the DateTime.
                .DefaultCellStyle.Format = "dd/MM/yyyy HH: mm:ss"
                .ReadOnly = False
            End With
            DataGridView2.Columns.Insert(5, co9)

            Dim co10 As New DataGridViewTextBoxColumn                       'aggiungere la colonna dello stato
            With co10
                .Width = 80
                .MinimumWidth = 80
                .Name = "Status"
                .ReadOnly = True
            End With
            DataGridView2.Columns.Insert(6, co10)

            Dim co11 As New DataGridViewTextBoxColumn
            With co11
                ' This hidden, unnamed column carries credit_type. Button3_Click is the only place
                ' that reads it.
                ' Mono refuses a width below MinimumWidth, which .NET raises to it.
                .MinimumWidth = 30
                .Name = ""
                .ReadOnly = True
                .Visible = False
            End With
            DataGridView2.Columns.Insert(7, co11)

            ' Auto sizing is turned off so the fixed widths given above are kept.
            DataGridView2.AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.None
            Dim n As Integer = 0

            Dim wrongConfig As Boolean = False
            For Each responseRecord As dorsato.pi.chipag5tomp.model.MpReportResponseRecord In Me.unionListRec
                Dim recordDate As DateTime
                Try
                    ' Timestamps must be exactly 14 digits, for example 20240305143000 for 5 March
                    ' 2024 14:30:00. A value that fails is only logged, and its row is still
                    ' added.
                    recordDate = DateTime.ParseExact(responseRecord.timestamp, "yyyyMMddHHmmss",
                                                     System.Globalization.DateTimeFormatInfo.InvariantInfo)
                Catch ex As Exception
                    log.Error("Data Format Error.  Expected: yyyyMMddHHmmss, Received: " + responseRecord.timestamp)
                End Try

                ' Credit types 2 and 4 get the AG5W- device prefix and start checked for import.
                ' Every other type gets the Rng: prefix and starts unchecked. Button3_Click later
                ' tests that Rng prefix.
                If responseRecord.credit_type = 2 Or responseRecord.credit_type = 4 Then
                    ' Values are given in column order: check, device, shooter code, amount spent,
                    ' balance, date, empty status, and the hidden credit type.
                    DataGridView2.Rows.Insert(n, True, "AG5W-" & responseRecord.device, responseRecord.codice_tiratore, responseRecord.importo_speso, responseRecord.saldo, recordDate, "", responseRecord.credit_type)

                Else
                    DataGridView2.Rows.Insert(n, False, "Rng: " & responseRecord.device, responseRecord.codice_tiratore, responseRecord.importo_speso, responseRecord.saldo, recordDate, "", responseRecord.credit_type)
                End If

                n += 1
            Next responseRecord


            DataGridView2.Refresh()

            ' wrongConfig starts False and is not changed in this loop, so the dialog below is
            ' reached only if a True value is assigned to it.
            If wrongConfig And Not JustAdvicePopUp Then
                Dim voce = "Wrong Configuration"
                Dim tipo = 3 'info
                Dim msg = Resources.Master.Resources.stringhe.chip_USB_error1
                Dim msg2 = Resources.Master.Resources.stringhe.chip_USB_error2 + ": " + Resources.Master.Resources.stringhe.Generic_Versione

                Dim msgForm As New U_MsgBox_ok(voce, tipo, msg, msg2)
                msgForm.ShowDialog()

                'JustAdvicePopUp is true because we just show the warning once for each time we open the form
                JustAdvicePopUp = True
            End If
        Catch ex As Exception
            log.Error(ex)
            MessageBox.Show("Error: " & ex.Message)
        End Try

    End Sub
    ''' <summary>
    ''' Select-all toggle. It sets or clears the check cell of every row that is not read-only,
    ''' leaving the other columns untouched.
    ''' </summary>
    Private Sub CheckBox1_CheckedChanged(sender As Object, e As EventArgs) Handles CheckBox1.CheckedChanged

        If CheckBox1.Checked() Then
            For Each row As DataGridViewRow In DataGridView2.Rows
                Dim cb As DataGridViewCheckBoxCell = row.Cells(0)
                If Not cb.ReadOnly Then
                    cb.Value = True
                End If
            Next

        Else
            For Each row As DataGridViewRow In DataGridView2.Rows
                Dim cb As DataGridViewCheckBoxCell = row.Cells(0)
                If Not cb.ReadOnly Then
                    cb.Value = False
                End If
            Next

        End If

    End Sub

    ''' <summary>
    ''' Imports each checked row of DataGridView2 into chip_tab_report. The outcome is written to
    ''' that row's Status cell: OK, Duplicated, Error, Error1 or Error2.
    ''' </summary>
    Private Sub Button3_Click(sender As Object, e As EventArgs) Handles Button3.Click

        ' Placeholders bind by position: @p0 to @p8 fill codice, data, device, saldo, importo,
        ' importo_cassa, bonus, codice_operazione and disciplina, in that order. The values array
        ' built below must keep the same order.
        Dim qu As String = "INSERT INTO db_chip.chip_tab_report
                                        (codice, 
                                        data,
                                        device,
                                        saldo,
                                        importo,
                                        importo_cassa,
                                        bonus,
                                        codice_operazione,
                                        disciplina) VALUES 
                                        (@p0,
                                        STR_TO_DATE(@p1, '%d/%m/%Y %H:%i:%s'),
                                        @p2,
                                        @p3,
                                        @p4,
                                        @p5,
                                        @p6,
                                        @p7,
                                         @p8)"

        Dim err_all1 As Boolean = False
        Dim err_string As String = ""

        ' Rows are handled one at a time with their own command. A failure marks only that row,
        ' and the loop moves on to the next one.
        For Each dataRowChecked As DataGridViewRow In DataGridView2.Rows
            Dim cell1 As DataGridViewCheckBoxCell = dataRowChecked.Cells(0)
            ' Row selection comes from the check cell. Rows left unchecked keep whatever Status
            ' they already had.
            If cell1.Value = True Then
                Dim Icod As String = ""
                Dim Iimp As String = ""
                Dim Icre As String = ""
                Dim Isal As String = ""
                Dim Idev As String = ""
                Dim Idata As String = ""
                Dim Icod_op As String = ""
                Dim Idisciplina As Integer = 1    'rng discipline
                Dim IreadOnly As Integer = 0      'tag modificable
                ' Reset for each row so that a read failure on one row does not block the rows
                ' after it.
                err_all1 = False


                Try
                    Icod = dataRowChecked.Cells(2).Value
                Catch ex As Exception
                    err_all1 = True
                End Try

                Try
                    ' A dot decimal separator becomes a comma. For example, a balance of 12.5 is
                    ' stored as the text 12,5.
                    Isal = Replace(dataRowChecked.Cells(4).Value, ".", ",")
                Catch ex As Exception
                    err_all1 = True
                End Try


                Try
                    Idev = dataRowChecked.Cells(1).Value
                Catch ex As Exception
                    err_all1 = True
                End Try

                ' A device label starting with Rng switches the row to discipline 2. Labels
                ' shorter than three characters keep discipline 1.
                If Len(Idev) >= 3 Then
                    If Mid(Idev, 1, 3) = "Rng" Then
                        Idisciplina = 2
                    End If
                End If

                Try
                    Iimp = Replace(dataRowChecked.Cells(3).Value, ".", ",")

                    ' For discipline 2 the spent amount is negated through the two conversion
                    ' helpers, and the flag value 82 is sent in place of 0.
                    If Idisciplina = 2 Then
                        Dim imp_num As Double = conv_stringa_double(Iimp)
                        Iimp = conv_double_stringa_2dec(-imp_num)
                        IreadOnly = 82 'gestisce anche blocco credito
                    End If
                Catch ex As Exception
                    err_all1 = True
                End Try
                ' By default the cash amount equals the spent amount. Credit type 4 below moves
                ' the amount into Icod_op and leaves the cash amount empty.
                Icre = Iimp

                Try
                    Dim rec_type As Integer = dataRowChecked.Cells(7).Value
                    If rec_type = 2 Then
                        Icre = Iimp
                    End If
                    If rec_type = 4 Then
                        Icod_op = Iimp
                        Icre = ""
                    End If
                Catch ex As Exception
                    err_all1 = True
                End Try


                Try
                    ' FormattedValue applies the Data column format, so the text follows that
                    ' pattern rather than the current culture's default.
                    Idata = dataRowChecked.Cells(5).FormattedValue
                Catch ex As Exception
                    err_all1 = True
                End Try

                Try
                    ' Any failed cell read skips the insert and marks the row Error1.
                    If err_all1 = False Then
                        Dim txt As String = qu
                        Dim values As Object() = {Icod, Idata, Idev, Isal, Iimp, Icre, Icod_op, Idisciplina, IreadOnly}
                        Try
                            Dim cmd As New MySql.Data.MySqlClient.MySqlCommand(txt, MySQL_conn_chipdb)
                            For k As Integer = 0 To values.Length - 1
                                ' If() replaces a Nothing value with an empty string before
                                ' binding.
                                cmd.Parameters.AddWithValue("@p" & k, If(values(k), ""))
                            Next
                            cmd.ExecuteNonQuery()

                            ' Marked only after ExecuteNonQuery returns, so OK means the report
                            ' row was inserted.
                            dataRowChecked.Cells(6).Value = "OK"

                            Dim n_iscritti As Integer = 1
                            ' After a successful insert, the shooter code is checked in
                            ' chip_tab_iscritti. Val turns the code into a number, for example
                            ' 00123 becomes 123.
                            Dim dt_iscritto As DataTable = apri_tab_chip("SELECT * FROM chip_tab_iscritti WHERE codice=" & Val(Icod))
                            If dt_iscritto.Rows.Count > 0 Then
                                n_iscritti = 0
                            End If
                            If n_iscritti = 1 Then    'se è zero significa che il tiratore è già in elenco
                                ' An unregistered shooter gets a placeholder entry with surname
                                ' Unknow and cod_tip 1, so a later import of the same code finds
                                ' it and skips this insert.
                                update_delete_insert_db_chip("INSERT INTO chip_tab_iscritti (codice, cognome, nome, tel1, email, tessera, data, tipologia, cod_tip) values (" & Val(Icod) & ", 'Unknow','" & "', '" & "', '" & "', '" & 0 & "', '" & "', '" & "', " & 1 & ")")
                            End If

                            appo_num = 1

                        Catch ex As MySql.Data.MySqlClient.MySqlException
                            log.Error(ex.Number.ToString & " " & ex.Message & " error Sql:" & txt)
                            ' MySQL error 1062 is a duplicate key, so the same report imported
                            ' twice shows Duplicated rather than Error.
                            If ex.Number = 1062 Then       'Messaggio di errore per insert già presente in tabella 
                                dataRowChecked.Cells(6).Value = "Duplicated"
                            Else
                                dataRowChecked.Cells(6).Value = "Error"
                            End If
                        End Try
                    Else
                        'conto l'errore
                        dataRowChecked.Cells(6).Value = "Error1"

                    End If
                Catch ex As Exception
                    'conto l'errore
                    dataRowChecked.Cells(6).Value = "Error2"

                End Try

            End If
        Next dataRowChecked
    End Sub

    ''' <summary>
    ''' Lists the response files in the root of the current drive in the check list. It is called
    ''' from FindUSB only when at least one drive was found.
    ''' </summary>
    Private Sub readReportFromUSB()
        'A questo punto può visualizare la checkbox per selezionare e importare le gare al tiratore

        Try
            Dim usbPath As String = DataGridView1(1, DataGridView1.CurrentRow.Index).Value.ToString()
            Dim root As DirectoryInfo = New DirectoryInfo(usbPath)
            ' Only top-level files matching MPresponse*.dat are listed; subfolders are not
            ' searched.
            Dim files As FileInfo() = root.GetFiles("MPresponse*.dat")
            CheckedListBox1.Items.Clear()

            Dim filename As FileInfo
            For Each filename In files
                CheckedListBox1.Items.Add(filename.Name)
            Next
        Catch ex As Exception
            ' Any failure, such as the drive being removed, leaves an empty file list rather than
            ' stale entries.
            CheckedListBox1.Items.Clear()
            DataGridView2.DataSource = Nothing
            log.Error(ex)

        End Try

    End Sub

    ''' <summary>
    ''' Holds one removable drive for binding to DataGridView1. The grid generates its columns from
    ''' VolumeLabel and Name, and Name is the column read back by index 1 as the drive path.
    ''' </summary>
    Public Class USBinfo
        Private _volumeLabel1 As String
        Public Property VolumeLabel() As String
            Get
                Return _volumeLabel1
            End Get
            Set(ByVal value As String)
                _volumeLabel1 = value
            End Set
        End Property

        Private _name1 As String
        Public Property Name() As String
            Get
                Return _name1
            End Get
            Set(ByVal value As String)
                _name1 = value
            End Set
        End Property

    End Class

    ''' <summary>
    ''' Rebuilds the drive list from scratch and then refreshes or clears the response file list to
    ''' match.
    ''' </summary>
    Private Sub FindUSB()

        Dim usb_list As New List(Of USBinfo)()
        Dim allDrives() As IO.DriveInfo
        allDrives = IO.DriveInfo.GetDrives()

        For Each drive As IO.DriveInfo In allDrives
            ' Drives that are not ready are skipped first, because reading VolumeLabel on them
            ' throws.
            If (drive.IsReady) Then

                If drive.DriveType = DriveType.Removable Then

                    Dim uinfo = New USBinfo
                    uinfo.VolumeLabel = drive.VolumeLabel
                    uinfo.Name = drive.Name
                    usb_list.Add(uinfo)
                End If

            End If

        Next

        ' Clearing DataSource before assigning the new list makes the grid rebind even when the
        ' drive set has not changed.
        DataGridView1.DataSource = Nothing
        DataGridView1.AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.Fill
        DataGridView1.DataSource = usb_list

        ' With no drive present there is no current row to read a path from, so the file list and
        ' grid are cleared instead.
        If usb_list.Count > 0 Then
            readReportFromUSB()
        Else
            CheckedListBox1.Items.Clear()
            DataGridView2.DataSource = Nothing
        End If

    End Sub

    ''' <summary>
    ''' Refresh button; picks up drives inserted after the form opened.
    ''' </summary>
    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        FindUSB()
    End Sub

    ''' <summary>
    ''' Write mode and import mode are exclusive. This handler enables one group of controls and
    ''' disables the other, according to RadioButton1.
    ''' </summary>
    Private Sub RadioButton1_CheckedChanged(sender As Object, e As EventArgs) Handles RadioButton1.CheckedChanged
        If RadioButton1.Checked = True Then
            WriteBox.Enabled = True
            Label25.Enabled = True
            Label26.Enabled = True
            Label1.Enabled = True
            Label1.Text = ""
            Button2.Enabled = True
            DateTimePicker1.Enabled = True
            DateTimePicker2.Enabled = True

            ImportBox.Enabled = False
            CheckBox1.Enabled = False
            CheckedListBox1.Enabled = False
            Button3.Enabled = False
            DataGridView2.Enabled = False

        Else
            WriteBox.Enabled = False
            Label25.Enabled = False
            Label26.Enabled = False
            Label1.Enabled = False
            Label1.Text = ""
            Button2.Enabled = False
            DateTimePicker1.Enabled = False
            DateTimePicker2.Enabled = False

            ImportBox.Enabled = True
            CheckBox1.Enabled = True
            CheckedListBox1.Enabled = True
            Button3.Enabled = True
            DataGridView2.Enabled = True

        End If
    End Sub

    ''' <summary>
    ''' Mirror of the RadioButton1 handler keyed on RadioButton2. Both handlers run on a switch and
    ''' both arrive at the same enabled state.
    ''' </summary>
    Private Sub RadioButton2_CheckedChanged(sender As Object, e As EventArgs) Handles RadioButton2.CheckedChanged
        If RadioButton2.Checked = True Then
            WriteBox.Enabled = False
            Label25.Enabled = False
            Label26.Enabled = False
            Label1.Enabled = False
            Label1.Text = ""
            Button2.Enabled = False
            DateTimePicker1.Enabled = False
            DateTimePicker2.Enabled = False

            ImportBox.Enabled = True
            CheckBox1.Enabled = True
            CheckedListBox1.Enabled = True
            Button3.Enabled = True
            DataGridView2.Enabled = True

        Else
            WriteBox.Enabled = True
            Label25.Enabled = True
            Label26.Enabled = True
            Label1.Enabled = True
            Label1.Text = ""
            Button2.Enabled = True
            DateTimePicker1.Enabled = True
            DateTimePicker2.Enabled = True

            ImportBox.Enabled = False
            CheckBox1.Enabled = False
            CheckedListBox1.Enabled = False
            Button3.Enabled = False
            DataGridView2.Enabled = False

        End If
    End Sub

    ''' <summary>
    ''' Opens the USB topic of the help file for the current language. Nothing happens if that file
    ''' is not present.
    ''' </summary>
    Private Sub Button6_Click(sender As Object, e As EventArgs) Handles Button6.Click
        Select Case vg_lingua
            Case Is = 1
                '*** Inserimento Help ITA ***
                If System.IO.File.Exists(System.IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory & "\Help\MultiPullHelp-ITA.chm")) Then
                    ' The enum value is converted to a string because ShowHelp takes the topic id
                    ' as an object parameter.
                    Dim hID As String = TopicIds_ita.HelpTopicIds_ita.IDH_TOPIC_USB                         ' ID per ITA
                    Help.ShowHelp(Me, System.IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory & "\Help\MultiPullHelp-ITA.chm"), HelpNavigator.TopicId, hID)
                End If
            Case Else
                '*** Inserimento Help ENG ***
                If System.IO.File.Exists(System.IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory & "\Help\MultiPullHelp-ENG.chm")) Then
                    Dim hID As String = TopicIds_eng.HelpTopicIds_eng.IDH_TOPIC_USB                         ' a common help topic id value.
                    Help.ShowHelp(Me, System.IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory & "\Help\MultiPullHelp-ENG.chm"), HelpNavigator.TopicId, hID)
                End If

        End Select
    End Sub

    ''' <summary>
    ''' Disposes the form as soon as it closes, so a closed instance cannot be reshown. Its
    ''' JustAdvicePopUp flag ends with it.
    ''' </summary>
    Private Sub Chip_UsbReport_FormClosed(sender As Object, e As FormClosedEventArgs) Handles Me.FormClosed
        Me.Dispose()
    End Sub
End Class
