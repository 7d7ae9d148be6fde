' Opens, queries, writes to and closes two MySQL connections held outside this class, one for the
' db_chip database and one for ep0001, and builds chip report tables and totals from
' db_chip.chip_tab_report. A caller opens a connection with apro_db_chip or apro_db_ep0001, then
' runs apri_tab_* or update_delete_insert_* against that same shared connection object, and
' finally closes it with chiudo_db_*. estrai_reports_chip fills a report table and several ByRef
' totals according to an extraction type, and aggiorna_label_finali_report turns those totals into
' label texts and flags. Errors are shown in message boxes and not rethrown, so callers can get
' empty tables or only partly filled outputs.
Imports Ionic.Zip

Imports MySql.Data.MySqlClient

Public Class GenericChip
    ''' <summary>
    ''' Fills a DataSet from the SELECT on the shared chip connection and returns its first table.
    ''' It has no As clause, so it returns Object, which callers assign to DataTable. On any
    ''' exception the message is shown and a new empty DataTable with no rows is returned, so
    ''' callers that check Rows.Count &gt; 0 skip their work.
    ''' </summary>
    Public Shared Function apri_tab_chip(ByVal sql As String)
        Dim dt_reports_out As New DataTable
        Try
            Dim da As New MySqlDataAdapter(sql, MySQL_conn_chipdb)
            Dim cb As MySqlCommandBuilder = New MySqlCommandBuilder(da)
            Dim ds As New DataSet
            da.Fill(ds)
            dt_reports_out = ds.Tables(0)
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
        Return dt_reports_out
    End Function
    ''' <summary>
    ''' Ping works as a liveness probe. If it throws, the sub exits without calling Close or
    ''' Dispose. Otherwise Close runs, and Dispose in the Finally block runs even when Close raises
    ''' a MySqlException.
    ''' </summary>
    Public Shared Sub chiudo_db_chip()
        Try
            ' provo a fare una istruzione qualsiasi sulla connessione, se errore non faccio nulla e salto tutto.
            MySQL_conn_chipdb.Ping()
        Catch
            Exit Sub
        Finally
        End Try
        ' provo a chiudere la connessione corrente al database
        Try
            MySQL_conn_chipdb.Close()
        Catch myerror As MySql.Data.MySqlClient.MySqlException

            ' se non riesco a chiudere connessione, c'e un problema grave
            MessageBox.Show("Cannot close  database connection: " & myerror.Message)
        Finally
            MySQL_conn_chipdb.Dispose()
        End Try
    End Sub
    Public Shared Sub apro_db_chip(ByVal stringa_conn As String)
        Dim serverip As String = stringa_conn
        Dim userid As String = "chip_user"
        Dim passAccess As String = "YOUR_DB_PASSWORD"
        ' With SslMode=Preferred the connector uses TLS when the server offers it.
        ' AllowPublicKeyRetrieval lets the client ask the server for its RSA key during password
        ' authentication.
        MySQL_conn_chipdb.ConnectionString = "server=" & serverip & ";user id=" & userid & ";password=" & passAccess & ";database=db_chip;SslMode=Preferred;AllowPublicKeyRetrieval=true"
        If stringa_conn = "localhost" Or stringa_conn = "127.0.0.1" Then
            chip_DB_ok = 1
        Else
            chip_DB_ok = 2 'connessione remota ok
        End If

        ' provo ad aprire la connessione
        Try
            MySQL_conn_chipdb.Open()
        Catch myerror As MySql.Data.MySqlClient.MySqlException

            chip_DB_ok = 0 ' errore di connessione
        Finally
        End Try
    End Sub
    ''' <summary>
    ''' Runs one non-query statement on the shared chip connection exactly as given, so any values
    ''' inside it must already be escaped by the caller. Only MySqlException is caught and shown;
    ''' other exceptions propagate.
    ''' </summary>
    Public Shared Sub update_delete_insert_db_chip(ByVal command As String)
        Try
            Dim MySQL_comm1 As New MySqlCommand(command, MySQL_conn_chipdb)
            MySQL_comm1.ExecuteNonQuery()
        Catch myerror As MySql.Data.MySqlClient.MySqlException
            MessageBox.Show("Error during update/insert/delete : " & myerror.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Converts any cell or string to text and escapes it with MySqlHelper.EscapeString, so it can
    ''' sit inside the single-quoted literals of the report queries below.
    ''' </summary>
    Private Shared Function sql_esc(ByVal valore As Object) As String
        Return MySqlHelper.EscapeString(Convert.ToString(valore))
    End Function
    ''' <summary>
    ''' tipo_estrazione picks the report: 0 gives the rows with codice=0; 1 gives one code's rows in
    ''' a date range, with setup and current saldo; 2 gives per-device sums of five amount columns;
    ''' 3 gives per-device sums of importo grouped by discipline. Cases 0 and 1 then go through the
    ''' formatting and totals pass at the end. Cases 2 and 3 return early when they find devices, so
    ''' the saldo_cassa, scoperto_cassa, saldo_bonus and saldo_premi outputs keep the caller's
    ''' values.
    ''' </summary>
    Public Shared Sub estrai_reports_chip(tipo_estrazione As Integer, cod_sel As Integer, da_anno As String, da_mese As String, da_giorno As String, a_anno As String, a_mese As String, a_giorno As String,
                              ByRef dt_reports_out As DataTable, ByRef saldo_chip As String, ByRef chip_saldo_si_no As Integer,
                              ByRef saldo_cassa As String, ByRef chip_setup_si_no As Integer, ByRef last_setup As Date, ByRef scoperto_cassa As String, ByRef saldo_bonus As String, ByRef balance_chip As String, ByRef uso_setup As Integer, ByRef saldo_premi As String)
        Try
            Dim dt_temp As New DataTable
            Dim dt_setups As DataTable
            Dim dt_clienti As New DataTable
            Dim dt_lista_saldi As New DataTable
            ' Reset so balance_chip reads "0" unless case 1 finds a setup row.
            balance_chip = "0"
            Select Case tipo_estrazione
                Case 0
                    dt_reports_out = apri_tab_chip("SELECT * FROM db_chip.chip_tab_report WHERE codice=0")
                Case 1
                    ' Setup rows are codice_operazione=0 for this code, newest first, so row 0 is
                    ' the latest setup. cod_sel is an Integer, so only a number can be
                    ' concatenated into the text.
                    dt_setups = apri_tab_chip("SELECT * FROM db_chip.chip_tab_report WHERE codice_operazione=0 AND codice=" & cod_sel & " ORDER BY data desc")
                    If dt_setups.Rows.Count > 0 Then
                        ' When there is no setup row, last_setup keeps the caller's value; it only
                        ' means something when chip_setup_si_no is 1.
                        last_setup = dt_setups.Rows(0).Item("data")
                        chip_setup_si_no = 1
                        balance_chip = dt_setups.Rows(0).Item("balance_chip")
                    Else
                        chip_setup_si_no = 0
                    End If
                    ' The newest non-setup operation gives the current saldo. chip_saldo_si_no is
                    ' 1 whenever any such row exists, even when its saldo is null and "0,00" is
                    ' used instead.
                    dt_temp = apri_tab_chip("SELECT * FROM db_chip.chip_tab_report WHERE codice=" & cod_sel & " AND codice_operazione > " & 0 & " ORDER BY data desc")
                    If dt_temp.Rows.Count > 0 Then
                        If IsDBNull(dt_temp.Rows(0).Item("saldo")) Then
                            saldo_chip = "0,00"
                            chip_saldo_si_no = 1
                        Else
                            saldo_chip = dt_temp.Rows(0).Item("saldo")
                            chip_saldo_si_no = 1
                        End If
                    Else
                        chip_saldo_si_no = 0
                        saldo_chip = "0,00"
                    End If
                    ' The range runs from 00:00:00 of the start day to 23:59:59 of the end day,
                    ' both inclusive. It is built from the day/month/year strings through
                    ' str_to_date with the '%d/%m/%Y %H:%i:%s' pattern.
                    Dim formato_query As String = "SELECT * FROM db_chip.chip_tab_report r 
                                WHERE (r.data >= str_to_date('{0}/{1}/{2} 00:00:00', '%d/%m/%Y %H:%i:%s') AND r.data <= str_to_date('{3}/{4}/{5} 23:59:59', '%d/%m/%Y %H:%i:%s')
                                AND r.codice_operazione>0 AND r.codice= {6}) ORDER BY data desc"
                    ' The six date parts are escaped because they are placed inside quoted
                    ' literals; cod_sel is inserted as a number without quotes.
                    Dim query As String = String.Format(formato_query, sql_esc(da_giorno), sql_esc(da_mese), sql_esc(da_anno), sql_esc(a_giorno), sql_esc(a_mese), sql_esc(a_anno), cod_sel)
                    dt_reports_out = apri_tab_chip(query)
                    If chip_setup_si_no > 0 Then
                        uso_setup = 0
                        ' uso_setup becomes 1 when the start year is below the setup year, or in
                        ' the setup year the start month is below the setup month, or in the setup
                        ' month the start day is at or below the setup day. The string parts are
                        ' compared as numbers with the Integer parts of last_setup.
                        If da_anno < last_setup.Year Then uso_setup = 1
                        If uso_setup = 0 And da_anno = last_setup.Year Then
                            If da_mese < last_setup.Month Then uso_setup = 1
                        End If
                        If uso_setup = 0 And da_anno = last_setup.Year And da_mese = last_setup.Month Then
                            If da_giorno <= last_setup.Day Then uso_setup = 1
                        End If
                        ' When the period starts on or before the setup day, rows dated before the
                        ' exact setup moment are removed, so the report only covers activity since
                        ' the latest setup. For example, with a setup at 10:00 and a range
                        ' starting that same day, rows from 09:00 of that day are dropped. The
                        ' loop runs backward because Delete followed by AcceptChanges removes the
                        ' row at once, which would otherwise shift the indexes still to be
                        ' visited.
                        If uso_setup = 1 Then
                            If dt_reports_out.Rows.Count > 0 Then
                                For zz = dt_reports_out.Rows.Count - 1 To 0 Step -1
                                    If (dt_reports_out.Rows(zz).Item("data") < last_setup) Then
                                        dt_reports_out.Rows(zz).Delete()
                                        dt_reports_out.AcceptChanges()
                                    End If
                                Next
                            End If
                        End If
                    End If

                ' Columns added by name only are String columns, so every sum is stored as the
                ' text returned by aggiusta_euro.
                Case 2 ' tutti device
                    Dim dt_reports_out_temp As New DataTable
                    dt_reports_out_temp.Columns.Add("device")
                    dt_reports_out_temp.Columns.Add("importo")
                    dt_reports_out_temp.Columns.Add("importo_cassa")
                    dt_reports_out_temp.Columns.Add("bonus")
                    dt_reports_out_temp.Columns.Add("premio")
                    dt_reports_out_temp.Columns.Add("cauzione")
                    Dim formato_query1 As String = "SELECT * FROM db_chip.chip_tab_report r 
                                WHERE (r.data >= str_to_date('{0}/{1}/{2} 00:00:00', '%d/%m/%Y %H:%i:%s') AND r.data <= str_to_date('{3}/{4}/{5} 23:59:59', '%d/%m/%Y %H:%i:%s')
                                AND r.codice_operazione>0 ) ORDER BY data desc"
                    Dim query1 As String = String.Format(formato_query1, sql_esc(da_giorno), sql_esc(da_mese), sql_esc(da_anno), sql_esc(a_giorno), sql_esc(a_mese), sql_esc(a_anno))
                    ' This query for all codes in the range is only used to list the devices; each
                    ' device's rows are read again by the per-device query inside the loop.
                    Dim dt_reports_out_temp1 As DataTable = apri_tab_chip(query1)
                    ' ToTable with distinct=True keeps one row per distinct device value.
                    Dim dtgroup1 As DataTable = dt_reports_out_temp1.DefaultView.ToTable(True, "device")
                    If dtgroup1.Rows.Count > 0 Then
                        For zz = 0 To dtgroup1.Rows.Count - 1

                            Dim formato_query As String = "SELECT * FROM db_chip.chip_tab_report r 
                                WHERE (r.data >= str_to_date('{0}/{1}/{2} 00:00:00', '%d/%m/%Y %H:%i:%s') AND r.data <= str_to_date('{3}/{4}/{5} 23:59:59', '%d/%m/%Y %H:%i:%s')
                                AND r.codice_operazione>0 AND r.device= '{6}') ORDER BY data desc"
                            Dim query As String = String.Format(formato_query, sql_esc(da_giorno), sql_esc(da_mese), sql_esc(da_anno), sql_esc(a_giorno), sql_esc(a_mese), sql_esc(a_anno), sql_esc(dtgroup1.Rows(zz).Item("device")))
                            Dim dt_reports_out_temp2 As DataTable = apri_tab_chip(query)
                            ' A device gets an output row only if its own query returns rows; the
                            ' device value is copied from the first of them. Null amount cells are
                            ' skipped and add nothing to the sums.
                            If dt_reports_out_temp2.Rows.Count > 0 Then
                                Dim importo As Double = 0
                                Dim importo_cassa As Double = 0
                                Dim bonus As Double = 0
                                Dim premio As Double = 0
                                Dim cauzione As Double = 0
                                For zzzz = 0 To dt_reports_out_temp2.Rows.Count - 1
                                    If Not IsDBNull(dt_reports_out_temp2.Rows(zzzz).Item("importo")) Then importo += conv_stringa_double(dt_reports_out_temp2.Rows(zzzz).Item("importo"))
                                    If Not IsDBNull(dt_reports_out_temp2.Rows(zzzz).Item("importo_cassa")) Then importo_cassa += conv_stringa_double(dt_reports_out_temp2.Rows(zzzz).Item("importo_cassa"))
                                    If Not IsDBNull(dt_reports_out_temp2.Rows(zzzz).Item("bonus")) Then bonus += conv_stringa_double(dt_reports_out_temp2.Rows(zzzz).Item("bonus"))
                                    If Not IsDBNull(dt_reports_out_temp2.Rows(zzzz).Item("premio")) Then premio += conv_stringa_double(dt_reports_out_temp2.Rows(zzzz).Item("premio"))
                                    If Not IsDBNull(dt_reports_out_temp2.Rows(zzzz).Item("cauzione")) Then cauzione += conv_stringa_double(dt_reports_out_temp2.Rows(zzzz).Item("cauzione"))
                                Next
                                Dim dtrow As DataRow = dt_reports_out_temp.NewRow
                                dtrow.Item("device") = dt_reports_out_temp2.Rows(0).Item("device")
                                dtrow.Item("importo") = aggiusta_euro(importo)
                                dtrow.Item("importo_cassa") = aggiusta_euro(importo_cassa)
                                dtrow.Item("bonus") = aggiusta_euro(bonus)
                                dtrow.Item("premio") = aggiusta_euro(premio)
                                dtrow.Item("cauzione") = aggiusta_euro(cauzione)
                                dt_reports_out_temp.Rows.Add(dtrow)
                                dt_reports_out_temp.AcceptChanges()
                            End If
                        Next
                        ' Returns before the totals pass, so in case 2 the totals outputs are not
                        ' set. If no device was found, the code falls through to that pass using
                        ' the table the caller passed in.
                        dt_reports_out = dt_reports_out_temp
                        Exit Sub
                    End If

                Case 3
                    Dim dt_reports_out_temp As New DataTable
                    dt_reports_out_temp.Columns.Add("device")
                    dt_reports_out_temp.Columns.Add("importo")
                    dt_reports_out_temp.Columns.Add("importo_cassa")
                    dt_reports_out_temp.Columns.Add("bonus")
                    dt_reports_out_temp.Columns.Add("premio")
                    dt_reports_out_temp.Columns.Add("cauzione")
                    dt_reports_out_temp.Columns.Add("disciplina")
                    ' Devices are taken only from operation-2 rows with disciplina > 0. A device
                    ' whose disciplina codes fall in none of the five groups below is still in
                    ' this list but gets no output row.
                    Dim formato_query1 As String = "SELECT * FROM db_chip.chip_tab_report r 
                                WHERE (r.data >= str_to_date('{0}/{1}/{2} 00:00:00', '%d/%m/%Y %H:%i:%s') AND r.data <= str_to_date('{3}/{4}/{5} 23:59:59', '%d/%m/%Y %H:%i:%s')
                                AND r.codice_operazione=2 AND r.disciplina>0 ) ORDER BY data desc"
                    Dim query1 As String = String.Format(formato_query1, sql_esc(da_giorno), sql_esc(da_mese), sql_esc(da_anno), sql_esc(a_giorno), sql_esc(a_mese), sql_esc(a_anno))
                    Dim dt_reports_out_temp1 As DataTable = apri_tab_chip(query1)
                    Dim dtgroup1 As DataTable = dt_reports_out_temp1.DefaultView.ToTable(True, "device")
                    If dtgroup1.Rows.Count > 0 Then
                        For zz = 0 To dtgroup1.Rows.Count - 1
                            Dim formato_query As String = "SELECT * FROM db_chip.chip_tab_report r 
                                WHERE (r.data >= str_to_date('{0}/{1}/{2} 00:00:00', '%d/%m/%Y %H:%i:%s') AND r.data <= str_to_date('{3}/{4}/{5} 23:59:59', '%d/%m/%Y %H:%i:%s')
                                AND r.codice_operazione=2 AND (r.disciplina=1 OR r.disciplina=17 OR r.disciplina=34 OR r.disciplina=6 OR r.disciplina=7 OR r.disciplina=8 OR r.disciplina=9 OR r.disciplina=19) 
                                AND r.device= '{6}') ORDER BY data desc"
                            ' Each device's operation-2 rows are read again, limited to this
                            ' group's disciplina codes. Each group below repeats the same device
                            ' loop with its own code list and label.
                            Dim query As String = String.Format(formato_query,
                                                                sql_esc(da_giorno), sql_esc(da_mese), sql_esc(da_anno), sql_esc(a_giorno), sql_esc(a_mese), sql_esc(a_anno), sql_esc(dtgroup1.Rows(zz).Item("device")))
                            Dim dt_reports_out_temp2 As DataTable = apri_tab_chip(query)
                            If dt_reports_out_temp2.Rows.Count > 0 Then
                                Dim importo As Double = 0
                                For zzz = 0 To dt_reports_out_temp2.Rows.Count - 1
                                    If Not IsDBNull(dt_reports_out_temp2.Rows(zzz).Item("importo")) Then importo += conv_stringa_double(dt_reports_out_temp2.Rows(zzz).Item("importo"))
                                Next
                                Dim dtrow As DataRow = dt_reports_out_temp.NewRow
                                dtrow.Item("device") = dt_reports_out_temp2.Rows(0).Item("device")
                                ' The sum is stored negated. For example, two rows with importo 5
                                ' and 3 give 8, and the cell gets aggiusta_euro(-8).
                                dtrow.Item("importo") = aggiusta_euro(-importo)
                                dtrow.Item("disciplina") = "Trap"
                                dt_reports_out_temp.Rows.Add(dtrow)
                                dt_reports_out_temp.AcceptChanges()
                            End If
                        Next
                    End If
                    ' Groups are appended one after another, so the output lists every Trap row,
                    ' then every Skeet row, and so on, each group in device order. Only a device
                    ' with rows in a group gets a row for that group.
                    If dtgroup1.Rows.Count > 0 Then
                        For zz = 0 To dtgroup1.Rows.Count - 1
                            Dim formato_query As String = "SELECT * FROM db_chip.chip_tab_report r 
                                WHERE (r.data >= str_to_date('{0}/{1}/{2} 00:00:00', '%d/%m/%Y %H:%i:%s') AND r.data <= str_to_date('{3}/{4}/{5} 23:59:59', '%d/%m/%Y %H:%i:%s')
                                AND r.codice_operazione=2 AND (r.disciplina=78 OR r.disciplina=95 OR r.disciplina=111 OR r.disciplina=77) 
                                AND r.device= '{6}') ORDER BY data desc"
                            Dim query As String = String.Format(formato_query,
                                                        sql_esc(da_giorno), sql_esc(da_mese), sql_esc(da_anno), sql_esc(a_giorno), sql_esc(a_mese), sql_esc(a_anno), sql_esc(dtgroup1.Rows(zz).Item("device")))
                            Dim dt_reports_out_temp2 As DataTable = apri_tab_chip(query)
                            If dt_reports_out_temp2.Rows.Count > 0 Then
                                Dim importo As Double = 0
                                For zzz = 0 To dt_reports_out_temp2.Rows.Count - 1
                                    If Not IsDBNull(dt_reports_out_temp2.Rows(zzz).Item("importo")) Then importo += conv_stringa_double(dt_reports_out_temp2.Rows(zzz).Item("importo"))
                                Next
                                Dim dtrow As DataRow = dt_reports_out_temp.NewRow
                                dtrow.Item("device") = dt_reports_out_temp2.Rows(0).Item("device")
                                dtrow.Item("importo") = aggiusta_euro(-importo)
                                dtrow.Item("disciplina") = "Skeet"
                                dt_reports_out_temp.Rows.Add(dtrow)
                                dt_reports_out_temp.AcceptChanges()
                            End If
                        Next
                    End If
                    ' Same per-device pass for the Compak code list; it adds nothing for devices
                    ' without those codes.
                    If dtgroup1.Rows.Count > 0 Then
                        For zz = 0 To dtgroup1.Rows.Count - 1
                            Dim formato_query As String = "SELECT * FROM db_chip.chip_tab_report r 
                                WHERE (r.data >= str_to_date('{0}/{1}/{2} 00:00:00', '%d/%m/%Y %H:%i:%s') AND r.data <= str_to_date('{3}/{4}/{5} 23:59:59', '%d/%m/%Y %H:%i:%s')
                                AND r.codice_operazione=2 AND (r.disciplina=81 OR r.disciplina=82) 
                                AND r.device= '{6}') ORDER BY data desc"
                            Dim query As String = String.Format(formato_query,
                                        sql_esc(da_giorno), sql_esc(da_mese), sql_esc(da_anno), sql_esc(a_giorno), sql_esc(a_mese), sql_esc(a_anno), sql_esc(dtgroup1.Rows(zz).Item("device")))
                            Dim dt_reports_out_temp2 As DataTable = apri_tab_chip(query)
                            If dt_reports_out_temp2.Rows.Count > 0 Then
                                Dim importo As Double = 0
                                For zzz = 0 To dt_reports_out_temp2.Rows.Count - 1
                                    If Not IsDBNull(dt_reports_out_temp2.Rows(zzz).Item("importo")) Then importo += conv_stringa_double(dt_reports_out_temp2.Rows(zzz).Item("importo"))
                                Next
                                Dim dtrow As DataRow = dt_reports_out_temp.NewRow
                                dtrow.Item("device") = dt_reports_out_temp2.Rows(0).Item("device")
                                dtrow.Item("importo") = aggiusta_euro(-importo)
                                dtrow.Item("disciplina") = "Compak"
                                dt_reports_out_temp.Rows.Add(dtrow)
                                dt_reports_out_temp.AcceptChanges()
                            End If
                        Next
                    End If
                    ' Same per-device pass for the DTrap code list.
                    If dtgroup1.Rows.Count > 0 Then
                        For zz = 0 To dtgroup1.Rows.Count - 1
                            Dim formato_query As String = "SELECT * FROM db_chip.chip_tab_report r 
                                WHERE (r.data >= str_to_date('{0}/{1}/{2} 00:00:00', '%d/%m/%Y %H:%i:%s') AND r.data <= str_to_date('{3}/{4}/{5} 23:59:59', '%d/%m/%Y %H:%i:%s')
                                AND r.codice_operazione=2 AND (r.disciplina=134 OR r.disciplina=135 OR r.disciplina=138 OR r.disciplina=148) 
                                AND r.device= '{6}') ORDER BY data desc"
                            Dim query As String = String.Format(formato_query,
                                                                        sql_esc(da_giorno), sql_esc(da_mese), sql_esc(da_anno), sql_esc(a_giorno), sql_esc(a_mese), sql_esc(a_anno), sql_esc(dtgroup1.Rows(zz).Item("device")))
                            Dim dt_reports_out_temp2 As DataTable = apri_tab_chip(query)
                            If dt_reports_out_temp2.Rows.Count > 0 Then
                                Dim importo As Double = 0
                                For zzz = 0 To dt_reports_out_temp2.Rows.Count - 1
                                    If Not IsDBNull(dt_reports_out_temp2.Rows(zzz).Item("importo")) Then importo += conv_stringa_double(dt_reports_out_temp2.Rows(zzz).Item("importo"))
                                Next
                                Dim dtrow As DataRow = dt_reports_out_temp.NewRow
                                dtrow.Item("device") = dt_reports_out_temp2.Rows(0).Item("device")
                                dtrow.Item("importo") = aggiusta_euro(-importo)
                                dtrow.Item("disciplina") = "DTrap"
                                dt_reports_out_temp.Rows.Add(dtrow)
                                dt_reports_out_temp.AcceptChanges()
                            End If
                        Next
                    End If
                    ' Last group pass. The early return sits inside this If, so when no device was
                    ' found case 3 also falls through to the totals pass with the caller's table.
                    If dtgroup1.Rows.Count > 0 Then
                        For zz = 0 To dtgroup1.Rows.Count - 1
                            Dim formato_query As String = "SELECT * FROM db_chip.chip_tab_report r 
                                WHERE (r.data >= str_to_date('{0}/{1}/{2} 00:00:00', '%d/%m/%Y %H:%i:%s') AND r.data <= str_to_date('{3}/{4}/{5} 23:59:59', '%d/%m/%Y %H:%i:%s')
                                AND r.codice_operazione=2 AND (r.disciplina=2 OR r.disciplina=30) 
                                AND r.device= '{6}') ORDER BY data desc"
                            Dim query As String = String.Format(formato_query,
                                                                        sql_esc(da_giorno), sql_esc(da_mese), sql_esc(da_anno), sql_esc(a_giorno), sql_esc(a_mese), sql_esc(a_anno), sql_esc(dtgroup1.Rows(zz).Item("device")))
                            Dim dt_reports_out_temp2 As DataTable = apri_tab_chip(query)
                            If dt_reports_out_temp2.Rows.Count > 0 Then
                                Dim importo As Double = 0
                                For zzz = 0 To dt_reports_out_temp2.Rows.Count - 1
                                    If Not IsDBNull(dt_reports_out_temp2.Rows(zzz).Item("importo")) Then importo += conv_stringa_double(dt_reports_out_temp2.Rows(zzz).Item("importo"))
                                Next
                                Dim dtrow As DataRow = dt_reports_out_temp.NewRow
                                dtrow.Item("device") = dt_reports_out_temp2.Rows(0).Item("device")
                                dtrow.Item("importo") = aggiusta_euro(-importo)
                                dtrow.Item("disciplina") = "FU-DTL"
                                dt_reports_out_temp.Rows.Add(dtrow)
                                dt_reports_out_temp.AcceptChanges()
                            End If
                        Next
                        dt_reports_out = dt_reports_out_temp
                        Exit Sub
                    End If
            End Select
            ' Totals pass for cases 0 and 1. For each of importo_cassa, importo, bonus and premio,
            ' a non-null cell is first read as a number with conv_stringa_double and added to its
            ' total. The cell is then rewritten through aggiusta_euro and blanked when that gives
            ' "0,00", so zero amounts show as empty. A null cell adds 0. saldo is only
            ' reformatted, never totaled.
            Dim importo_tot As Double = 0
            Dim totalone As Double = 0
            Dim bonus_tot As Double = 0
            Dim premiotot As Double = 0
            If dt_reports_out.Rows.Count > 0 Then
                For z = dt_reports_out.Rows.Count - 1 To 0 Step -1
                    Dim importo_cassa As Double = 0
                    Dim importo As Double = 0
                    Dim bonus As Double = 0
                    Dim premio As Double = 0
                    If Not IsDBNull(dt_reports_out.Rows(z).Item("importo_cassa")) Then
                        importo_cassa = conv_stringa_double(dt_reports_out.Rows(z).Item("importo_cassa"))
                        dt_reports_out.Rows(z).Item("importo_cassa") = aggiusta_euro(dt_reports_out.Rows(z).Item("importo_cassa"))
                        If dt_reports_out.Rows(z).Item("importo_cassa") = "0,00" Then dt_reports_out.Rows(z).Item("importo_cassa") = ""
                    End If
                    If Not IsDBNull(dt_reports_out.Rows(z).Item("importo")) Then
                        importo = conv_stringa_double(dt_reports_out.Rows(z).Item("importo"))
                        dt_reports_out.Rows(z).Item("importo") = aggiusta_euro(dt_reports_out.Rows(z).Item("importo"))
                        If dt_reports_out.Rows(z).Item("importo") = "0,00" Then dt_reports_out.Rows(z).Item("importo") = ""
                    End If
                    If Not IsDBNull(dt_reports_out.Rows(z).Item("bonus")) Then
                        bonus = conv_stringa_double(dt_reports_out.Rows(z).Item("bonus"))
                        dt_reports_out.Rows(z).Item("bonus") = aggiusta_euro(dt_reports_out.Rows(z).Item("bonus"))
                        If dt_reports_out.Rows(z).Item("bonus") = "0,00" Then dt_reports_out.Rows(z).Item("bonus") = ""
                    End If
                    If Not IsDBNull(dt_reports_out.Rows(z).Item("premio")) Then
                        premio = conv_stringa_double(dt_reports_out.Rows(z).Item("premio"))
                        dt_reports_out.Rows(z).Item("premio") = aggiusta_euro(dt_reports_out.Rows(z).Item("premio"))
                        If dt_reports_out.Rows(z).Item("premio") = "0,00" Then dt_reports_out.Rows(z).Item("premio") = ""
                    End If
                    bonus_tot += bonus
                    totalone += importo_cassa
                    premiotot += premio
                    importo_tot += importo
                    If Not IsDBNull(dt_reports_out.Rows(z).Item("saldo")) Then
                        dt_reports_out.Rows(z).Item("saldo") = aggiusta_euro(dt_reports_out.Rows(z).Item("saldo"))
                    End If
                Next
            End If
            ' The sums are importo_cassa into saldo_cassa, bonus into saldo_bonus and premio into
            ' saldo_premi. scoperto_cassa is importo minus those three; for example, importo 100,
            ' cassa 60, bonus 10 and premio 5 give 25. All are formatted to two decimals.
            saldo_cassa = conv_double_stringa_2dec(totalone)
            scoperto_cassa = conv_double_stringa_2dec(importo_tot - totalone - bonus_tot - premiotot)
            saldo_bonus = conv_double_stringa_2dec(bonus_tot)
            saldo_premi = conv_double_stringa_2dec(premiotot)
            Exit Sub
        Catch ex As Exception
            ' Any exception, including one from reading a column missing from the table, is shown,
            ' and the outputs stay as far as they were filled.
            MessageBox.Show(ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Turns the string totals from estrai_reports_chip into label texts. lab19_colore is 0 and
    ''' vedo_butt7 is 1 when there is no setup; lab19_colore is 1 when there is one, and vedo_butt7
    ''' is then 1 only when the totals do not balance. Amounts are parsed again with
    ''' conv_stringa_double, so they must be in the format that function reads.
    ''' </summary>
    Public Shared Sub aggiorna_label_finali_report(residuo_chip As String, saldo_cassa As String, scoperto_cassa As String, saldo_bonus As String, saldo_premi As String, last_setup As Date, chip_setup_si_no As Integer, balance_chip_letto As String,
                                       ByRef lab30 As String, ByRef lab31 As String, ByRef lab32 As String, ByRef lab19 As String, ByRef lab15 As String, ByRef lab19_colore As Integer, ByRef vedo_butt7 As Integer)
        lab31 = Resources.Master.Resources.stringhe.chip_residuo_chip & ": " & residuo_chip
        lab30 = Resources.Master.Resources.stringhe.chip_saldocassa & ": " & saldo_cassa & " + Bonus: " & saldo_bonus & " + " & Resources.Master.Resources.stringhe.Generic_Premi & ": " & saldo_premi
        lab15 = Resources.Master.Resources.stringhe.chip_pareggio & ": " & balance_chip_letto
        vedo_butt7 = 0
        ' With no setup, lab32 is not assigned and keeps the caller's value, while lab15, which
        ' was set above, is blanked.
        If chip_setup_si_no = 0 Then
            lab19_colore = 0
            lab19 = "No Chip Balance"
            lab15 = ""
            vedo_butt7 = 1
        Else
            lab19_colore = 1
            ' Each Integer part of the setup timestamp is converted to text and padded to two
            ' digits, giving day/month/year - hour:minute:second. The year padding only changes
            ' single-digit years.
            Dim da_gg As String = last_setup.Day
            If Len(da_gg) = 1 Then da_gg = "0" + da_gg
            Dim da_mm As String = last_setup.Month
            If Len(da_mm) = 1 Then da_mm = "0" + da_mm
            Dim da_aa As String = last_setup.Year
            If Len(da_aa) = 1 Then da_aa = "0" + da_aa
            Dim da_h As String = last_setup.Hour
            If Len(da_h) = 1 Then da_h = "0" + da_h
            Dim da_m As String = last_setup.Minute
            If Len(da_m) = 1 Then da_m = "0" + da_m
            Dim da_s As String = last_setup.Second
            If Len(da_s) = 1 Then da_s = "0" + da_s
            lab19 = da_gg & "/" & da_mm & "/" & da_aa & " - " & da_h & ":" & da_m & ":" & da_s
            lab15 = Resources.Master.Resources.stringhe.chip_pareggio & ": " & balance_chip_letto
            ' Since scoperto_cassa equals importo minus cassa, bonus and premi, for totals from
            ' estrai_reports_chip this reduces to residuo_chip minus balance_chip_letto minus the
            ' importo total. For example, residuo 120, balance 20 and importo 100 give 0. The test
            ' below is exact Double equality, so any non-zero remainder takes the Else branch.
            Dim diffepart As Double = conv_stringa_double(residuo_chip) - conv_stringa_double(saldo_cassa) - conv_stringa_double(saldo_bonus) - conv_stringa_double(saldo_premi) - conv_stringa_double(balance_chip_letto) - conv_stringa_double(scoperto_cassa)
            If diffepart = 0 Then
                ' When balanced, the scoperto line is shown only for a non-zero scoperto_cassa and
                ' is otherwise cleared.
                If conv_stringa_double(scoperto_cassa) <> 0 Then
                    lab32 = Resources.Master.Resources.stringhe.chip_scoperto_cassa & ":  " & scoperto_cassa
                Else
                    lab32 = ""
                End If
            Else
                ' When unbalanced, the difference is shown with two decimals and the flag is
                ' raised.
                lab32 = Resources.Master.Resources.stringhe.chip_fareunsetup & ": " & "ChipCard - " & Resources.Master.Resources.stringhe.chip_pareggio & " - " & conv_double_stringa_2dec(diffepart)
                vedo_butt7 = 1
            End If
        End If
    End Sub

    ''' <summary>
    ''' Returns 1 only when valore equals one of the ten exact strings "30" through "39", and 0 for
    ''' anything else. The comparison is plain string equality, so " 30" or "030" give 0. It has no
    ''' As clause, so the Integer comes back as Object.
    ''' </summary>
    Public Shared Function controllo_cifra(ByVal valore As String)
        Dim risposta As Integer = 1
        If valore <> "30" And
                valore <> "31" And
                valore <> "32" And
                valore <> "33" And
                valore <> "34" And
                valore <> "35" And
                valore <> "36" And
                valore <> "37" And
                valore <> "38" And
                valore <> "39" Then risposta = 0
        Return risposta
    End Function
    ''' <summary>
    ''' Same fill-and-return as apri_tab_chip, but on the ep0001 connection. On error it also
    ''' returns an empty table after showing the message.
    ''' </summary>
    Public Shared Function apri_tab_ep0001(ByVal sql As String)
        Dim dt_reports_out As New DataTable
        Try
            Dim da As New MySqlDataAdapter(sql, MySQL_conn_ep001db)
            Dim cb As MySqlCommandBuilder = New MySqlCommandBuilder(da)
            Dim ds As New DataSet
            da.Fill(ds)
            dt_reports_out = ds.Tables(0)
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
        Return dt_reports_out
    End Function

    ''' <summary>
    ''' Unlike apro_db_chip, there is no local or remote distinction: ep001_DB_ok is 100 before Open
    ''' and becomes 0 only on a MySqlException.
    ''' </summary>
    Public Shared Sub apro_db_ep0001(ByVal stringa_conn As String)
        Dim serverip As String = stringa_conn
        Dim userid As String = "ep_user"
        Dim passAccess As String = "YOUR_DB_PASSWORD"
        MySQL_conn_ep001db.ConnectionString = "server=" & serverip & ";user id=" & userid & ";password=" & passAccess & ";database=ep0001;SslMode=Preferred;AllowPublicKeyRetrieval=True"
        ep001_DB_ok = 100
        ' provo ad aprire la connessione
        Try
            MySQL_conn_ep001db.Open()
        Catch myerror As MySql.Data.MySqlClient.MySqlException

            ep001_DB_ok = 0 ' errore di connessione
        Finally
        End Try
    End Sub
    ''' <summary>
    ''' Same Ping, Close and Dispose order as chiudo_db_chip, applied to the ep0001 connection; an
    ''' unresponsive connection is left untouched.
    ''' </summary>
    Public Shared Sub chiudo_db_ep0001()
        Try
            ' provo a fare una istruzione qualsiasi sulla connessione, se errore non faccio nulla e salto tutto.
            MySQL_conn_ep001db.Ping()
        Catch
            Exit Sub
        Finally
        End Try
        ' provo a chiudere la connessione corrente al database
        Try
            MySQL_conn_ep001db.Close()
        Catch myerror As MySql.Data.MySqlClient.MySqlException

            ' se non riesco a chiudere connessione, c'e un problema grave
            MessageBox.Show("Cannot close  database connection: " & myerror.Message)
        Finally
            MySQL_conn_ep001db.Dispose()
        End Try
    End Sub
    ''' <summary>
    ''' Runs one non-query statement on the ep0001 connection as given. Only MySqlException is
    ''' caught and shown.
    ''' </summary>
    Public Shared Sub update_delete_insert_db_ep0001(ByVal command As String)
        Try
            Dim MySQL_comm1 As New MySqlCommand(command, MySQL_conn_ep001db)
            MySQL_comm1.ExecuteNonQuery()
        Catch myerror As MySql.Data.MySqlClient.MySqlException
            MessageBox.Show("Error during update/insert/delete : " & myerror.Message)
        End Try
    End Sub
End Class
