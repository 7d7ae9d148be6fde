' Shows the registered chip holders, one holder's transaction history and balances, and several
' printed summaries. The member list comes from chip_tab_iscritti through
' GenericChip.apri_tab_chip. A double-click on a member calls GenericChip.estrai_reports_chip,
' which fills the form's shared fields (dt_reports and the balance strings) through ByRef
' arguments; those fields then drive the history grid, the summary labels and the printed reports.
' Every menu handler reuses and overwrites the same fields, and most end with pulizia_reports to
' reload an empty result. cavo_date builds the date range from the pickers or from the appo/appo1
' strings, so those strings must be set before any call with a non-zero mode.
Imports System.IO


Public Class Chip_Reports

    ''' <summary>
    ''' Holds the table from the most recent extraction or residue query. It is bound to
    ''' DataGridView2 and read by the print handlers, so each new extraction replaces what every
    ''' other handler sees.
    ''' </summary>
    Private dt_reports As DataTable
    ''' <summary>
    ''' The balances here are kept as strings, in the form estrai_reports_chip returns them. They
    ''' become display amounts through CsvUtil.aggiusta_euro only when shown or printed; the residue
    ''' report also accumulates into some of them.
    ''' </summary>
    Private saldo_chip As String
    Private saldo_cassa As String
    Private scoperto_cassa As String
    Private saldo_bonus As String
    Private saldo_premi As String
    Private balance_chip_letto As String
    ''' <summary>
    ''' last_setup, chip_setup_si_no and balance_chip_letto are filled by the extraction and only
    ''' passed on, to the summary labels or to the statement report.
    ''' </summary>
    Private last_setup As Date
    Private chip_setup_si_no As Integer
    Private chip_saldo_si_no As Integer
    ''' <summary>
    ''' A positive uso_setup after an extraction is what makes Label32 visible.
    ''' </summary>
    Private uso_setup As Integer
    Private Shared ReadOnly log As log4net.ILog = log4net.LogManager.GetLogger(GetType(Chip_Reports))


    Private Sub Chip_Reports_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Me.Text = "Reports"
        Me.Icon = My.Resources.cerchi_new


        ' The help button image is generated at the button's current size, so it has to be set
        ' after the designer has laid out the control.
        Button4.Image = Generiche_Tutte.Immagine_Pulsante_Help(Button4.Width, Button4.Height)

        ' vg_lingua = 1 selects the Italian help file and topic; any other value falls back to
        ' English. Help is only wired when the .chm file exists, so a missing file simply leaves
        ' F1 without a target.
        If vg_lingua = 1 Then
            If System.IO.File.Exists(System.IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory & "\Help\MultiPullHelp-ITA.chm")) Then
                HelpProvider1.HelpNamespace = System.IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory & "\Help\MultiPullHelp-ITA.chm")
                HelpProvider1.SetHelpNavigator(Me, HelpNavigator.TopicId)
                Dim index = TopicIds_ita.HelpTopicIds_ita.IDH_TOPIC_RAPPORTI
                HelpProvider1.SetHelpKeyword(Me, CInt(index))
            End If
        Else
            If System.IO.File.Exists(System.IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory & "\Help\MultiPullHelp-ENG.chm")) Then
                HelpProvider1.HelpNamespace = System.IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory & "\Help\MultiPullHelp-ENG.chm")
                HelpProvider1.SetHelpNavigator(Me, HelpNavigator.TopicId)
                Dim index = TopicIds_eng.HelpTopicIds_eng.IDH_TOPIC_REPORTS_2
                HelpProvider1.SetHelpKeyword(Me, CInt(index))
            End If
        End If


        Label9.Text = Resources.Master.Resources.stringhe.Generic_Iscritti
        Label1.Text = Resources.Master.Resources.stringhe.Generic_Codice
        Label2.Text = Resources.Master.Resources.stringhe.Generic_Nome
        Label3.Text = Resources.Master.Resources.stringhe.Generic_Cognome
        Label8.Text = Resources.Master.Resources.stringhe.Generic_Cognome
        Label12.Text = Resources.Master.Resources.stringhe.Generic_Tipo
        Label25.Text = Resources.Master.Resources.stringhe.Generic_da
        Label26.Text = Resources.Master.Resources.stringhe.Generic_a
        Button2.Text = Resources.Master.Resources.stringhe.Generic_Cancella
        Label10.Text = Resources.Master.Resources.stringhe.epmenu_Reports
        Button7.Text = Resources.Master.Resources.stringhe.F_G_Risultati_load9

        StampeToolStripMenuItem.Text = Resources.Master.Resources.stringhe.Generic_Stampa


        RapportoEstrattoDelClienteToolStripMenuItem.Text = Resources.Master.Resources.stringhe.chip_rapporto
        ' These icons are read from the Miscellaneus folder under the application base directory
        ' on every load, not from embedded resources.
        RapportoEstrattoDelClienteToolStripMenuItem.Image = Image.FromFile(IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory & "Miscellaneus/report.ico"))

        RapportoDelGiornoToolStripMenuItem.Text = Resources.Master.Resources.stringhe.chip_rapporto_da_a
        RapportoDelGiornoToolStripMenuItem.Image = Image.FromFile(IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory & "Miscellaneus/dateofcompetition.ico"))

        ReportGeneraleToolStripMenuItem.Text = Resources.Master.Resources.stringhe.Generic_Generale
        ReportGeneraleToolStripMenuItem.Image = Image.FromFile(IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory & "Miscellaneus/File.ico"))

        ResiduoSuChipToolStripMenuItem.Text = Resources.Master.Resources.stringhe.chip_residuo_chip
        ResiduoSuChipToolStripMenuItem.Image = Image.FromFile(IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory & "Miscellaneus/denaro.jpg"))


        DisciplineToolStripMenuItem.Text = Resources.Master.Resources.stringhe.Generic_Disciplina
        DisciplineToolStripMenuItem.Image = Image.FromFile(IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory & "Miscellaneus/fucile.ico"))


        USBReportsToolStripMenuItem.Text = "USB - " & Resources.Master.Resources.stringhe.chip_rapporto

        ProgressBar1.Visible = False

        ' The field, header and width strings are semicolon lists matched by position. The column
        ' count and hide index are passed unchanged to U_UtilitaGrid.crea_colonne, which builds
        ' the columns from them.
        DataGridView1.Columns.Clear()
        Dim numero_colonne As Integer = 3
        Dim campi_iscrizioni As String = "codice;cognome;nome;tipologia"
        Dim intest_iscrizioni As String = Resources.Master.Resources.stringhe.intest_cod & ";" & Resources.Master.Resources.stringhe.Generic_Cognome & ";" & Resources.Master.Resources.stringhe.Generic_Nome & ";" & Resources.Master.Resources.stringhe.Generic_Tipologia
        Dim width_colonne As String = "90;190;190;205"
        Dim indice_nascondi As Integer = 1
        U_UtilitaGrid.crea_colonne(DataGridView1, numero_colonne, campi_iscrizioni, intest_iscrizioni, width_colonne, indice_nascondi)

        DataGridView2.Columns.Clear()
        numero_colonne = 7
        campi_iscrizioni = "data;device;saldo;importo;importo_cassa;bonus;premio;cauzione"

        intest_iscrizioni = Resources.Master.Resources.stringhe.Generic_Data & ";" & Resources.Master.Resources.stringhe.chip_device & ";" & Resources.Master.Resources.stringhe.Generic_residuo & ";" & Resources.Master.Resources.stringhe.Generic_Importo & ";" & Resources.Master.Resources.stringhe.Generic_Pagamento & ";Bonus;" & Resources.Master.Resources.stringhe.Generic_Premio & ";" & Resources.Master.Resources.stringhe.Generic_Cauzione
        width_colonne = "115;55;62;62;62;62;62;90"
        indice_nascondi = 0
        U_UtilitaGrid.crea_colonne(DataGridView2, numero_colonne, campi_iscrizioni, intest_iscrizioni, width_colonne, indice_nascondi)
        ' Column 0 is the date field, so the history grid shows each movement down to the second.
        DataGridView2.Columns(0).DefaultCellStyle.Format = "dd/MM/yyyy HH:mm:ss"

        ' pulizia_reports runs an empty extraction, which leaves dt_reports as a table rather than
        ' Nothing. Handlers that read dt_reports.Rows depend on this before any member has been
        ' chosen.
        pulizia_iscrizioni()
        pulizia_reports()
        ' An empty filter loads every member ordered by code.
        car_iscritti("")


        DateTimePicker1.Format = DateTimePickerFormat.Custom
        DateTimePicker1.CustomFormat = "ddd dd  MMM yyyy"

        DateTimePicker2.Format = DateTimePickerFormat.Custom
        DateTimePicker2.CustomFormat = "ddd dd  MMM yyyy"


        ' Both pickers start at the current moment, so the default range covers only today.
        Dim ora As DateTime
        ora = DateTime.Now
        DateTimePicker1.Value = ora
        DateTimePicker2.Value = ora
    End Sub
    ''' <summary>
    ''' Clears the selected-member labels and the search box. An empty Label5 (the member code) is
    ''' what Button2 treats as "no member selected".
    ''' </summary>
    Private Sub pulizia_iscrizioni()
        Label5.Text = ""
        Label4.Text = ""
        Label6.Text = ""
        Label7.Text = ""
        TextBox1.Text = ""
    End Sub
    Private Sub pulizia_reports()
        ' Mode 0 with code 0 and empty dates requests an empty result. It also resets every ByRef
        ' balance field, so no earlier member's figures survive.
        GenericChip.estrai_reports_chip(0, 0, "", "", "", "", "", "", dt_reports, saldo_chip, chip_saldo_si_no, saldo_cassa, chip_setup_si_no, last_setup, scoperto_cassa, saldo_bonus, balance_chip_letto, uso_setup, saldo_premi)
        DataGridView2.DataSource = dt_reports

        Label30.Text = ""
        Label31.Text = ""
        Label32.Text = ""
        Label19.Text = ""
        Label15.Text = ""
    End Sub
    ''' <summary>
    ''' Loads members into DataGridView1: all of them by code when the filter is empty, otherwise
    ''' those whose surname starts with the filter.
    ''' </summary>
    Private Sub car_iscritti(ByVal filtro As String)
        Dim dt As DataTable
        If filtro = "" Then
            dt = GenericChip.apri_tab_chip("SELECT * FROM chip_tab_iscritti ORDER BY codice ASC")
        Else
            ' Backslashes are doubled and single quotes are doubled before the text goes inside
            ' the LIKE literal. For example, D'A becomes D''A%, which matches surnames starting
            ' with D'A.
            dt = GenericChip.apri_tab_chip("SELECT * FROM chip_tab_iscritti WHERE cognome LIKE '" & filtro.Replace("\", "\\").Replace("'", "''") & "%'")
        End If
        DataGridView1.DataSource = dt
    End Sub
    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        ' The search must run before pulizia_iscrizioni, because that call empties TextBox1, which
        ' supplies the filter.
        car_iscritti(TextBox1.Text)
        pulizia_reports()
        pulizia_iscrizioni()
    End Sub
    ''' <summary>
    ''' Selects a member and loads their history for the picker range. Cells are read by column
    ''' position, so the column order built in Load must be kept.
    ''' </summary>
    Private Sub DataGridView1_DoubleClick(sender As Object, e As EventArgs) Handles DataGridView1.DoubleClick
        Dim codice As Integer = DataGridView1.Item(0, DataGridView1.CurrentRow.Index).Value
        Dim nome As String = DataGridView1.Item(1, DataGridView1.CurrentRow.Index).Value.ToString
        Dim cognome As String = DataGridView1.Item(2, DataGridView1.CurrentRow.Index).Value.ToString
        Dim tipo As String = DataGridView1.Item(3, DataGridView1.CurrentRow.Index).Value.ToString

        ' The labels and title change only when the second cell has text, but the extraction below
        ' runs with the code either way.
        If nome <> "" Then
            pulizia_iscrizioni()
            Label5.Text = codice : Label4.Text = nome : Label6.Text = cognome : Label7.Text = tipo
            Label10.Text = Resources.Master.Resources.stringhe.epmenu_Reports & ": " & nome & ", " & cognome
        End If

        ' appo and appo1 carry the picker dates as year;month;day with no zero padding.
        ' cavo_date(1) splits them again. For example, month 3 and day 5 travel as "3" and "5",
        ' and da_report becomes "5/3/" followed by the year.
        appo = DateTimePicker1.Value.Year & ";" & DateTimePicker1.Value.Month & ";" & DateTimePicker1.Value.Day
        appo1 = DateTimePicker2.Value.Year & ";" & DateTimePicker2.Value.Month & ";" & DateTimePicker2.Value.Day

        Dim da_anno, da_mese, da_giorno, a_anno, a_mese, a_giorno, da_report, a_report As String
        cavo_date(1, da_anno, da_mese, da_giorno, a_anno, a_mese, a_giorno, da_report, a_report)

        ' Mode 1 extracts one member's movements between the two dates. It fills dt_reports and
        ' every balance field through ByRef arguments.
        GenericChip.estrai_reports_chip(1, codice, da_anno, da_mese, da_giorno, a_anno, a_mese, a_giorno, dt_reports, saldo_chip, chip_saldo_si_no, saldo_cassa, chip_setup_si_no, last_setup, scoperto_cassa, saldo_bonus, balance_chip_letto, uso_setup, saldo_premi)
        DataGridView2.DataSource = dt_reports

        Dim va_euro, ca_euro, pa_euro, bo_euro, pr_euro As String
        ' Each balance string is turned into display form before it goes to the label routine.
        va_euro = CsvUtil.aggiusta_euro(saldo_chip)
        ca_euro = CsvUtil.aggiusta_euro(saldo_cassa)
        pa_euro = CsvUtil.aggiusta_euro(scoperto_cassa)
        bo_euro = CsvUtil.aggiusta_euro(saldo_bonus)
        pr_euro = CsvUtil.aggiusta_euro(saldo_premi)


        Dim uo_euro As Date
        uo_euro = last_setup

        Dim ch As Integer
        ch = chip_setup_si_no

        Dim ba As String
        ba = balance_chip_letto

        Dim verifica, mancanti As Integer

        ' The label Text properties are passed ByRef. Visual Basic copies the values back into the
        ' properties after the call, so aggiorna_label_finali_report sets the five labels
        ' directly. verifica and mancanti come back as outputs too.
        GenericChip.aggiorna_label_finali_report(va_euro, ca_euro, pa_euro, bo_euro, pr_euro, uo_euro, ch, ba, Label30.Text, Label31.Text, Label32.Text, Label19.Text, Label15.Text, verifica, mancanti)

        If uso_setup > 0 Then
            Label32.Visible = True
        Else
            Label32.Visible = False
        End If

        ' A zero verifica shows Label19 in red; any other value shows it in blue.
        If verifica = 0 Then
            Label19.ForeColor = Color.Red
        Else
            Label19.ForeColor = Color.Blue
        End If
    End Sub
    ''' <summary>
    ''' Deletes the selected member's report rows after two steps. appo_num is read after each
    ''' dialog closes: a value of 1 after the confirmation box stops the process. Otherwise the
    ''' password dialog runs, and only a value of 1 after it lets the delete go ahead.
    ''' </summary>
    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        If Label5.Text <> "" Then

            Dim msg As New U_MsgBox_sino("", 3, Resources.Master.Resources.stringhe.chip_cancella_reports_singolo, Resources.Master.Resources.stringhe.epmenu_msgprocedere, Resources.Master.Resources.stringhe.DC_Squadre_msg5, Resources.Master.Resources.stringhe.DC_Squadre_msg4)
            msg.ShowDialog()
            Me.Refresh()
            If appo_num <> 1 Then
                Chip_canc_password.ShowDialog()
                If appo_num = 1 Then
                    ' Val turns the label text into the numeric code. After the delete,
                    ' pulizia_reports reloads an empty table so the grid no longer shows the
                    ' removed rows.
                    GenericChip.update_delete_insert_db_chip("DELETE FROM chip_tab_report WHERE codice=" & Val(Label5.Text))
                    pulizia_reports()
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Uses the same confirmation and password sequence as Button2, but the delete has no WHERE
    ''' clause and empties chip_tab_report for every member.
    ''' </summary>
    Private Sub Button7_Click(sender As Object, e As EventArgs) Handles Button7.Click
        Dim msg As New U_MsgBox_sino("", 3, Resources.Master.Resources.stringhe.chip_cancella_reports_tutti, Resources.Master.Resources.stringhe.epmenu_msgprocedere, Resources.Master.Resources.stringhe.DC_Squadre_msg5, Resources.Master.Resources.stringhe.DC_Squadre_msg4)
        msg.ShowDialog()
        Me.Refresh()

        If appo_num <> 1 Then
            Chip_canc_password.ShowDialog()
            If appo_num = 1 Then
                GenericChip.update_delete_insert_db_chip("DELETE FROM chip_tab_report")
                pulizia_reports()
            End If
        End If
    End Sub
    ''' <summary>
    ''' Prints a statement for whatever dt_reports holds at this moment, normally the last
    ''' double-clicked member. cavo_date(0) only supplies the printed range: a fixed start date and
    ''' DateTimePicker2 as the end.
    ''' </summary>
    Private Sub RapportoEstrattoDelClienteToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles RapportoEstrattoDelClienteToolStripMenuItem.Click
        Dim da_anno, da_mese, da_giorno, a_anno, a_mese, a_giorno, da_report, a_report As String
        If dt_reports.Rows.Count > 0 Then
            cavo_date(0, da_anno, da_mese, da_giorno, a_anno, a_mese, a_giorno, da_report, a_report)
            Dim rptv As New ReportViewer("report_chip", 0, da_report, a_report, CsvUtil.aggiusta_euro(saldo_chip), CsvUtil.aggiusta_euro(saldo_cassa), "totali_si", CsvUtil.aggiusta_euro(saldo_bonus), last_setup, CsvUtil.aggiusta_euro(balance_chip_letto), dt_reports, Nothing)
            rptv.ShowDialog()
        Else
            MsgBox("No Data")
        End If
    End Sub

    ''' <summary>
    ''' The statement item is disabled and marked with " ---" while Label10 still shows the bare
    ''' title, which means no member has been double-clicked. Once a member is chosen, the item
    ''' shows the member title instead.
    ''' </summary>
    Private Sub StampeToolStripMenuItem_MouseEnter(sender As Object, e As EventArgs) Handles StampeToolStripMenuItem.MouseEnter
        If Label10.Text = Resources.Master.Resources.stringhe.epmenu_Reports Then
            RapportoEstrattoDelClienteToolStripMenuItem.Enabled = False
            RapportoEstrattoDelClienteToolStripMenuItem.Text = Resources.Master.Resources.stringhe.chip_rapporto & " ---"
        Else
            RapportoEstrattoDelClienteToolStripMenuItem.Enabled = True
            RapportoEstrattoDelClienteToolStripMenuItem.Text = Label10.Text
        End If
    End Sub

    ''' <summary>
    ''' Builds a per-device summary over a range. The range is taken through cavo_date(1) from appo
    ''' and appo1 as they stand after the Chip_da_a dialog closes, not from this form's pickers.
    ''' </summary>
    Private Sub RapportoDelGiornoToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles RapportoDelGiornoToolStripMenuItem.Click
        Dim da_anno, da_mese, da_giorno, a_anno, a_mese, a_giorno, da_report, a_report As String

        Chip_da_a.ShowDialog()

        cavo_date(1, da_anno, da_mese, da_giorno, a_anno, a_mese, a_giorno, da_report, a_report)

        ' Mode 2 with code 0 extracts movements across all members for the range.
        GenericChip.estrai_reports_chip(2, 0, da_anno, da_mese, da_giorno, a_anno, a_mese, a_giorno, dt_reports, saldo_chip, chip_saldo_si_no, saldo_cassa, chip_setup_si_no, last_setup, scoperto_cassa, saldo_bonus, balance_chip_letto, uso_setup, saldo_premi)

        Dim dt_in_stampa As New DataTable
        ' ToTable(True, "device") keeps one row per distinct device value. These rows are the
        ' groups of the summary.
        dt_in_stampa = dt_reports.DefaultView.ToTable(True, "device")

        If dt_in_stampa.Rows.Count > 0 Then

            Dim dt_stampa As New DataTable

            ' In this summary the data column carries the device name and the saldo column carries
            ' the deposit (cauzione) sum, because the report layout is shared with the other
            ' modes.
            dt_stampa.Columns.Add("data")
            dt_stampa.Columns.Add("nominativo")
            dt_stampa.Columns.Add("device")
            dt_stampa.Columns.Add("importo")
            dt_stampa.Columns.Add("importo_cassa")
            dt_stampa.Columns.Add("bonus")
            dt_stampa.Columns.Add("premio")
            dt_stampa.Columns.Add("saldo")

            Dim dv_st As DataView

            dv_st = dt_in_stampa.DefaultView
            ' Devices are sorted ascending, and the subtotal logic below relies on this order:
            ' totals build up device by device until an MP device closes a group.
            dv_st.Sort = "device ASC"
            Dim dt_st = dv_st.ToTable

            Dim tot_im, tot_im_ca, tot_bo, tot_pr, tot_sa As Double

            tot_im = 0 : tot_im_ca = 0 : tot_bo = 0 : tot_pr = 0 : tot_sa = 0

            Dim rptv As ReportViewer

            ' For each device, the inner loop scans every extracted row. The work therefore grows
            ' with the number of devices times the number of rows.
            For x As Integer = 0 To dt_st.Rows.Count - 1
                Dim somma_im, somma_im_ca, somma_bo, somma_pr, somma_cauzione As Double
                somma_im = 0
                somma_im_ca = 0
                somma_bo = 0
                somma_pr = 0
                somma_cauzione = 0
                Dim row As DataRow

                For y As Integer = 0 To dt_reports.Rows.Count - 1
                    ' Rows with a null device are never counted, and a null amount is skipped
                    ' instead of being converted.
                    If Not IsDBNull(dt_reports.Rows(y).Item("device")) Then
                        If dt_reports.Rows(y).Item("device") = dt_st.Rows(x).Item("device") Then
                            If Not IsDBNull(dt_reports.Rows(y).Item("importo")) Then somma_im += CsvUtil.conv_stringa_double(dt_reports.Rows(y).Item("importo"))
                            If Not IsDBNull(dt_reports.Rows(y).Item("importo_cassa")) Then somma_im_ca += CsvUtil.conv_stringa_double(dt_reports.Rows(y).Item("importo_cassa"))
                            If Not IsDBNull(dt_reports.Rows(y).Item("bonus")) Then somma_bo += CsvUtil.conv_stringa_double(dt_reports.Rows(y).Item("bonus"))
                            If Not IsDBNull(dt_reports.Rows(y).Item("premio")) Then somma_pr += CsvUtil.conv_stringa_double(dt_reports.Rows(y).Item("premio"))
                            If Not IsDBNull(dt_reports.Rows(y).Item("cauzione")) Then somma_cauzione += CsvUtil.conv_stringa_double(dt_reports.Rows(y).Item("cauzione"))

                        End If
                    End If
                Next

                row = dt_stampa.NewRow
                row("data") = dt_st.Rows(x).Item("device")

                ' The first two characters of the device name choose the caption. MP and AG get
                ' fixed names, Rn gets the localized fields label, and any other prefix gets an
                ' empty caption.
                Select Case Mid(dt_st.Rows(x).Item("device"), 1, 2)
                    Case "MP"
                        row("nominativo") = "Multi-Pull"
                    Case "AG"
                        row("nominativo") = "EP096AG5-W"
                    Case "Rn"
                        row("nominativo") = Resources.Master.Resources.stringhe.Generic_Campi
                    Case Else
                        row("nominativo") = ""
                End Select

                row("device") = ""
                ' A zero sum prints as an empty cell rather than 0.00. The same rule applies to
                ' every amount column and total below.
                If somma_im = 0 Then
                    row("importo") = ""
                Else
                    row("importo") = CsvUtil.conv_double_stringa_2dec(somma_im)
                End If
                If somma_im_ca = 0 Then
                    row("importo_cassa") = ""
                Else
                    row("importo_cassa") = CsvUtil.conv_double_stringa_2dec(somma_im_ca)
                End If
                If somma_bo = 0 Then
                    row("bonus") = ""
                Else
                    row("bonus") = CsvUtil.conv_double_stringa_2dec(somma_bo)
                End If
                If somma_pr = 0 Then
                    row("premio") = ""
                Else
                    row("premio") = CsvUtil.conv_double_stringa_2dec(somma_pr)
                End If
                If somma_cauzione = 0 Then
                    row("saldo") = ""
                Else
                    row("saldo") = CsvUtil.conv_double_stringa_2dec(somma_cauzione)
                End If
                dt_stampa.Rows.Add(row)
                ' AcceptChanges only marks the added rows as unchanged; it does not alter what is
                ' printed.
                dt_stampa.AcceptChanges()

                tot_im += somma_im
                tot_im_ca += somma_im_ca
                tot_bo += somma_bo
                tot_pr += somma_pr
                tot_sa += somma_cauzione

                ' After an MP device, the code adds a dashed separator, a total row, two blank
                ' rows, and then resets the totals. With devices sorted as AG1, MP1, Rn1, the
                ' subtotal after MP1 covers AG1 and MP1, and the final total covers only Rn1.
                If Mid(dt_st.Rows(x).Item("device"), 1, 2) = "MP" Then

                    row = dt_stampa.NewRow
                    row("data") = ""
                    row("nominativo") = ""
                    row("importo") = "---------"
                    row("importo_cassa") = "---------"
                    row("bonus") = "---------"
                    row("premio") = "---------"
                    row("saldo") = "---------"
                    dt_stampa.Rows.Add(row)
                    dt_stampa.AcceptChanges()

                    row = dt_stampa.NewRow
                    row("data") = ""
                    row("nominativo") = ""
                    row("device") = Resources.Master.Resources.stringhe.Generic_Totale
                    If tot_im = 0 Then
                        row("importo") = ""
                    Else
                        row("importo") = CsvUtil.conv_double_stringa_2dec(tot_im)
                    End If
                    If tot_im_ca = 0 Then
                        row("importo_cassa") = ""
                    Else
                        row("importo_cassa") = CsvUtil.conv_double_stringa_2dec(tot_im_ca)
                    End If
                    If tot_bo = 0 Then
                        row("bonus") = ""
                    Else
                        row("bonus") = CsvUtil.conv_double_stringa_2dec(tot_bo)
                    End If
                    If tot_pr = 0 Then
                        row("premio") = ""
                    Else
                        row("premio") = CsvUtil.conv_double_stringa_2dec(tot_pr)
                    End If
                    If tot_sa = 0 Then
                        row("saldo") = ""
                    Else
                        row("saldo") = CsvUtil.conv_double_stringa_2dec(tot_sa)
                    End If
                    dt_stampa.Rows.Add(row)
                    dt_stampa.AcceptChanges()

                    row = dt_stampa.NewRow
                    dt_stampa.Rows.Add(row)
                    dt_stampa.AcceptChanges()
                    row = dt_stampa.NewRow
                    dt_stampa.Rows.Add(row)
                    dt_stampa.AcceptChanges()


                    tot_im = 0 : tot_im_ca = 0 : tot_bo = 0 : tot_pr = 0 : tot_sa = 0

                End If

                ' After the last device, a separator (dashes in the first two amount columns only)
                ' and a total of whatever has built up since the last MP reset are appended.
                If x = dt_st.Rows.Count - 1 Then

                    row = dt_stampa.NewRow
                    row("data") = ""
                    row("nominativo") = ""
                    row("importo") = "---------"
                    row("importo_cassa") = "---------"
                    row("bonus") = ""
                    row("premio") = ""
                    row("saldo") = ""
                    dt_stampa.Rows.Add(row)
                    dt_stampa.AcceptChanges()

                    row = dt_stampa.NewRow
                    row("data") = ""
                    row("nominativo") = ""
                    row("device") = Resources.Master.Resources.stringhe.Generic_Totale
                    If tot_im = 0 Then
                        row("importo") = ""
                    Else
                        row("importo") = CsvUtil.conv_double_stringa_2dec(tot_im)
                    End If
                    If tot_im_ca = 0 Then
                        row("importo_cassa") = ""
                    Else
                        row("importo_cassa") = CsvUtil.conv_double_stringa_2dec(tot_im_ca)
                    End If
                    If tot_bo = 0 Then
                        row("bonus") = ""
                    Else
                        row("bonus") = CsvUtil.conv_double_stringa_2dec(tot_bo)
                    End If
                    If tot_pr = 0 Then
                        row("premio") = ""
                    Else
                        row("premio") = CsvUtil.conv_double_stringa_2dec(tot_pr)
                    End If
                    If tot_sa = 0 Then
                        row("saldo") = ""
                    Else
                        row("saldo") = CsvUtil.conv_double_stringa_2dec(tot_sa)
                    End If
                    dt_stampa.Rows.Add(row)
                    dt_stampa.AcceptChanges()
                End If

            Next

            ' The "da_a" mode string selects this layout. Last setup and chip balance are sent as
            ' empty strings.
            rptv = New ReportViewer("report_chip", 0, da_report, a_report, CsvUtil.aggiusta_euro(saldo_chip), CsvUtil.aggiusta_euro(saldo_cassa), "da_a", CsvUtil.aggiusta_euro(saldo_bonus), "", "", dt_stampa, Nothing)
            rptv.ShowDialog()
        Else
            MsgBox("No Data")
        End If

        ' The shared fields are reset so the range-wide extraction does not stay in the grid or in
        ' later prints.
        pulizia_iscrizioni()
        pulizia_reports()
    End Sub
    ''' <summary>
    ''' Loops over members with the fixed start date and DateTimePicker2 as the end. Exit For stops
    ''' at the first member whose extraction returns rows, so at most one general report is shown.
    ''' </summary>
    Private Sub ReportGeneraleToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ReportGeneraleToolStripMenuItem.Click
        Dim dt_iscritti As DataTable = GenericChip.apri_tab_chip("SELECT * FROM chip_tab_iscritti")
        Dim da_anno, da_mese, da_giorno, a_anno, a_mese, a_giorno, da_report, a_report As String
        If dt_iscritti.Rows.Count > 0 Then
            Me.Cursor = Cursors.WaitCursor

            For filtro As Integer = 0 To dt_iscritti.Rows.Count - 1

                cavo_date(0, da_anno, da_mese, da_giorno, a_anno, a_mese, a_giorno, da_report, a_report)
                GenericChip.estrai_reports_chip(1, dt_iscritti.Rows(filtro).Item("codice"), da_anno, da_mese, da_giorno, a_anno, a_mese, a_giorno, dt_reports, saldo_chip, chip_saldo_si_no, saldo_cassa, chip_setup_si_no, last_setup, scoperto_cassa, saldo_bonus, balance_chip_letto, uso_setup, saldo_premi)
                If dt_reports.Rows.Count > 0 Then
                    Dim rptv As New ReportViewer("report_chip_generale", 0, "", "", "", "", "", "", "", "", dt_reports, Nothing)
                    rptv.ShowDialog()
                    Exit For

                End If
            Next
        Else
            MsgBox("No Data")
        End If
        pulizia_iscrizioni()
        pulizia_reports()
        ' The cursor is restored on every path. On the no-data path it was never changed.
        Me.Cursor = Cursors.Arrow
    End Sub
    ''' <summary>
    ''' Builds a residue report with one line per member who has movements. Bonus, prize, cash and
    ''' deposit are summed per member, and grand totals are gathered into the shared balance fields.
    ''' </summary>
    Private Sub ResiduoSuChipToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ResiduoSuChipToolStripMenuItem.Click
        Dim dt_iscritti As DataTable
        dt_iscritti = GenericChip.apri_tab_chip("SELECT * FROM chip_tab_iscritti")
        If dt_iscritti.Rows.Count > 0 Then
            Me.Cursor = Cursors.WaitCursor
            Dim dt_in_stampa As DataTable
            dt_in_stampa = New DataTable
            dt_in_stampa.Columns.Add("codice")
            dt_in_stampa.Columns.Add("saldo")
            dt_in_stampa.Columns.Add("device")
            dt_in_stampa.Columns.Add("importo")
            dt_in_stampa.Columns.Add("importo_cassa")
            dt_in_stampa.Columns.Add("bonus")
            dt_in_stampa.Columns.Add("premio")
            dt_in_stampa.Columns.Add("cauzione")
            Dim row As DataRow

            Dim giorno_report, bonus, premio, importo_cassa, cauzione, a_data As String
            ' The shared balances are cleared here because they act as running totals across all
            ' members. conv_stringa_double is applied to them at each step.
            saldo_chip = ""
            saldo_bonus = ""
            saldo_premi = ""
            saldo_cassa = ""

            For num_car As Integer = 0 To dt_iscritti.Rows.Count - 1
                ' The per-member sums are strings. Assigning 0 stores "0", which
                ' conv_stringa_double reads back as zero.
                bonus = 0
                premio = 0
                importo_cassa = 0
                cauzione = 0
                ProgressBar1.Visible = True
                ' The percentage is computed as a Double and rounded when stored in the Integer
                ' Value. For example, member index 2 of 8 gives 25, and 1 of 3 gives 33. The last
                ' member shows less than 100 because the index stops at count minus one.
                ProgressBar1.Value = (num_car / (dt_iscritti.Rows.Count)) * 100

                ' Rows with codice_operazione 0 are excluded. Newest rows come first, so Rows(0)
                ' is the member's latest movement.
                dt_reports = GenericChip.apri_tab_chip("SELECT * FROM chip_tab_report WHERE codice=" & dt_iscritti.Rows(num_car).Item("codice") & " AND codice_operazione <>" & 0 & " ORDER BY data DESC")

                If dt_reports.Rows.Count > 0 Then

                    For somma As Integer = 0 To dt_reports.Rows.Count - 1
                        ' Each running sum is converted to Double, added to, and formatted back to
                        ' two decimals on every row. Rounding therefore happens at each step, not
                        ' once at the end.
                        If Not IsDBNull(dt_reports.Rows(somma).Item("bonus")) Then bonus = CsvUtil.conv_double_stringa_2dec(CsvUtil.conv_stringa_double(bonus) + CsvUtil.conv_stringa_double(dt_reports.Rows(somma).Item("bonus")))
                        If Not IsDBNull(dt_reports.Rows(somma).Item("premio")) Then premio = CsvUtil.conv_double_stringa_2dec(CsvUtil.conv_stringa_double(premio) + CsvUtil.conv_stringa_double(dt_reports.Rows(somma).Item("premio")))
                        If Not IsDBNull(dt_reports.Rows(somma).Item("importo_cassa")) Then importo_cassa = CsvUtil.conv_double_stringa_2dec(CsvUtil.conv_stringa_double(importo_cassa) + CsvUtil.conv_stringa_double(dt_reports.Rows(somma).Item("importo_cassa")))
                        If Not IsDBNull(dt_reports.Rows(somma).Item("cauzione")) Then cauzione = CsvUtil.conv_double_stringa_2dec(CsvUtil.conv_stringa_double(cauzione) + CsvUtil.conv_stringa_double(dt_reports.Rows(somma).Item("cauzione")))

                    Next
                    ' Only members with at least one row get a line and contribute to the grand
                    ' totals.
                    row = dt_in_stampa.NewRow
                    row("codice") = dt_iscritti.Rows(num_car).Item("codice")
                    ' The member's residual is the saldo of the latest movement, not a sum of
                    ' movements.
                    row("saldo") = dt_reports.Rows(0).Item("saldo")
                    row("device") = ""
                    row("importo") = cauzione
                    row("importo_cassa") = importo_cassa
                    row("bonus") = bonus
                    row("premio") = premio
                    row("cauzione") = cauzione
                    dt_in_stampa.Rows.Add(row)
                    dt_in_stampa.AcceptChanges()

                    ' The chip grand total skips members whose latest saldo is null. The other
                    ' three totals always add the member's sums.
                    If Not IsDBNull(dt_reports.Rows(0).Item("saldo")) Then saldo_chip = CsvUtil.conv_double_stringa_2dec((CsvUtil.conv_stringa_double(saldo_chip)) + CsvUtil.conv_stringa_double(dt_reports.Rows(0).Item("saldo")))
                    saldo_bonus = CsvUtil.conv_double_stringa_2dec((CsvUtil.conv_stringa_double(saldo_bonus)) + (CsvUtil.conv_stringa_double(bonus)))
                    saldo_premi = CsvUtil.conv_double_stringa_2dec((CsvUtil.conv_stringa_double(saldo_premi)) + (CsvUtil.conv_stringa_double(premio)))
                    saldo_cassa = CsvUtil.conv_double_stringa_2dec((CsvUtil.conv_stringa_double(saldo_cassa)) + (CsvUtil.conv_stringa_double(importo_cassa)))

                End If
            Next

            Dim d As Date
            d = Date.Now
            Dim day As String : Dim month As String : Dim year As String : Dim hour As String : Dim minute As String : Dim second As String

            day = d.Day.ToString
            month = d.Month.ToString
            year = d.Year.ToString
            hour = d.Hour.ToString
            minute = d.Minute.ToString
            second = d.Second.ToString


            ' Each single-digit part gets a leading zero. For example, hour 9 becomes "09", giving
            ' a dd/MM/yyyy HH:mm:ss style timestamp for the report header.
            If Len(day) = 1 Then day = "0" & day
            If Len(month) = 1 Then month = "0" & month
            If Len(hour) = 1 Then hour = "0" & hour
            If Len(minute) = 1 Then minute = "0" & minute
            If Len(second) = 1 Then second = "0" & second

            giorno_report = day & "/" & month & "/" & year & " " & hour & ":" & minute & ":" & second


            ' When no member had movements, no report opens and no message appears, unlike the
            ' other handlers.
            If dt_in_stampa.Rows.Count > 0 Then
                Dim rptv As New ReportViewer("report_chip", 0, giorno_report, a_data, CsvUtil.aggiusta_euro(saldo_chip), CsvUtil.aggiusta_euro(saldo_cassa), "saldi_chip", CsvUtil.aggiusta_euro(saldo_bonus), "", "", dt_in_stampa, Nothing)
                rptv.ShowDialog()
            End If
        Else
            MsgBox("No Data")
        End If
        Me.Cursor = Cursors.Arrow
        pulizia_iscrizioni()
        pulizia_reports()
        ProgressBar1.Visible = False
    End Sub
    ''' <summary>
    ''' Produces a per-device summary of amounts split by discipline.
    ''' </summary>
    Private Sub DisciplineToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles DisciplineToolStripMenuItem.Click
        Dim da_report, a_report As String

        Dim da_anno As String = DateTimePicker1.Value.Year
        Dim da_mese As String = DateTimePicker1.Value.Month
        Dim da_giorno As String = DateTimePicker1.Value.Day

        Dim a_anno As String = DateTimePicker2.Value.Year
        Dim a_mese As String = DateTimePicker2.Value.Month
        Dim a_giorno As String = DateTimePicker2.Value.Day

        ' cavo_date(0) overwrites all six date strings read from the pickers just above. The
        ' extraction therefore runs from the fixed start date to DateTimePicker2.
        cavo_date(0, da_anno, da_mese, da_giorno, a_anno, a_mese, a_giorno, da_report, a_report)
        ' Mode 3 with code 0 extracts all members' movements for the range. This handler does not
        ' call pulizia_reports afterwards, so dt_reports and the balances keep this result until
        ' the next extraction.
        GenericChip.estrai_reports_chip(3, 0, da_anno, da_mese, da_giorno, a_anno, a_mese, a_giorno, dt_reports, saldo_chip, chip_saldo_si_no, saldo_cassa, chip_setup_si_no, last_setup, scoperto_cassa, saldo_bonus, balance_chip_letto, uso_setup, saldo_premi)

        Dim dt_in_stampa As New DataTable
        dt_in_stampa = dt_reports.DefaultView.ToTable(True, "device")

        If dt_in_stampa.Rows.Count > 0 Then
            Dim dt_stampa As New DataTable

            dt_stampa.Columns.Add("data")
            dt_stampa.Columns.Add("nominativo")
            dt_stampa.Columns.Add("device")
            dt_stampa.Columns.Add("importo")
            dt_stampa.Columns.Add("importo_cassa")
            dt_stampa.Columns.Add("bonus")
            dt_stampa.Columns.Add("premio")
            dt_stampa.Columns.Add("saldo")

            Dim dv_st As DataView

            dv_st = dt_in_stampa.DefaultView
            dv_st.Sort = "device ASC"
            Dim dt_st = dv_st.ToTable

            Dim tot_im, tot_im_ca, tot_bo, tot_pr, tot_sa As Double

            tot_im = 0 : tot_im_ca = 0 : tot_bo = 0 : tot_pr = 0 : tot_sa = 0

            Dim rptv As ReportViewer

            For x As Integer = 0 To dt_st.Rows.Count - 1
                Dim somma_im, somma_im_ca, somma_bo, somma_pr, somma_su As Double
                somma_im = 0
                somma_im_ca = 0
                somma_bo = 0
                somma_pr = 0
                somma_su = 0
                Dim row As DataRow

                For y As Integer = 0 To dt_reports.Rows.Count - 1
                    If Not IsDBNull(dt_reports.Rows(y).Item("device")) Then
                        If dt_reports.Rows(y).Item("device") = dt_st.Rows(x).Item("device") Then
                            ' The discipline text picks the column: Trap goes to importo, Skeet to
                            ' importo_cassa, Compak to bonus, DTrap to premio, and any other value
                            ' to saldo. Rows with a null discipline are left out.
                            If Not IsDBNull(dt_reports.Rows(y).Item("disciplina")) Then
                                Select Case dt_reports.Rows(y).Item("disciplina").ToString
                                    Case "Trap"
                                        somma_im += CsvUtil.conv_stringa_double(dt_reports.Rows(y).Item("importo"))
                                    Case "Skeet"
                                        somma_im_ca += CsvUtil.conv_stringa_double(dt_reports.Rows(y).Item("importo"))
                                    Case "Compak"
                                        somma_bo += CsvUtil.conv_stringa_double(dt_reports.Rows(y).Item("importo"))
                                    Case "DTrap"
                                        somma_pr += CsvUtil.conv_stringa_double(dt_reports.Rows(y).Item("importo"))
                                    Case Else
                                        somma_su += CsvUtil.conv_stringa_double(dt_reports.Rows(y).Item("importo"))
                                End Select
                            End If
                        End If
                    End If
                Next

                row = dt_stampa.NewRow
                row("data") = dt_st.Rows(x).Item("device")
                ' Every device line carries the same localized fields caption, whatever its
                ' prefix.
                row("nominativo") = Resources.Master.Resources.stringhe.Generic_Campi
                row("device") = ""
                If somma_im = 0 Then
                    row("importo") = ""
                Else
                    row("importo") = CsvUtil.conv_double_stringa_2dec(somma_im)
                End If
                If somma_im_ca = 0 Then
                    row("importo_cassa") = ""
                Else
                    row("importo_cassa") = CsvUtil.conv_double_stringa_2dec(somma_im_ca)
                End If
                If somma_bo = 0 Then
                    row("bonus") = ""
                Else
                    row("bonus") = CsvUtil.conv_double_stringa_2dec(somma_bo)
                End If
                If somma_pr = 0 Then
                    row("premio") = ""
                Else
                    row("premio") = CsvUtil.conv_double_stringa_2dec(somma_pr)
                End If
                If somma_su = 0 Then
                    row("saldo") = ""
                Else
                    row("saldo") = CsvUtil.conv_double_stringa_2dec(somma_su)
                End If
                dt_stampa.Rows.Add(row)
                dt_stampa.AcceptChanges()

                tot_im += somma_im
                tot_im_ca += somma_im_ca
                tot_bo += somma_bo
                tot_pr += somma_pr
                tot_sa += somma_su

                ' This summary adds only one separator and one grand total, after the last device,
                ' with no per-prefix subtotals.
                If x = dt_st.Rows.Count - 1 Then

                    row = dt_stampa.NewRow
                    row("data") = ""
                    row("nominativo") = ""
                    row("importo") = "---------"
                    row("importo_cassa") = "---------"
                    row("bonus") = "---------"
                    row("premio") = "---------"
                    row("saldo") = "---------"
                    dt_stampa.Rows.Add(row)
                    dt_stampa.AcceptChanges()

                    row = dt_stampa.NewRow
                    row("data") = ""
                    row("nominativo") = ""
                    row("device") = Resources.Master.Resources.stringhe.Generic_Totale
                    If tot_im = 0 Then
                        row("importo") = ""
                    Else
                        row("importo") = CsvUtil.conv_double_stringa_2dec(tot_im)
                    End If
                    If tot_im_ca = 0 Then
                        row("importo_cassa") = ""
                    Else
                        row("importo_cassa") = CsvUtil.conv_double_stringa_2dec(tot_im_ca)
                    End If
                    If tot_bo = 0 Then
                        row("bonus") = ""
                    Else
                        row("bonus") = CsvUtil.conv_double_stringa_2dec(tot_bo)
                    End If
                    If tot_pr = 0 Then
                        row("premio") = ""
                    Else
                        row("premio") = CsvUtil.conv_double_stringa_2dec(tot_pr)
                    End If
                    If tot_sa = 0 Then
                        row("saldo") = ""
                    Else
                        row("saldo") = CsvUtil.conv_double_stringa_2dec(tot_sa)
                    End If
                    dt_stampa.Rows.Add(row)
                    dt_stampa.AcceptChanges()

                End If
            Next

            ' The "disciplina" mode string selects the layout in which the five amount columns are
            ' read as disciplines.
            rptv = New ReportViewer("report_chip", 0, da_report, a_report, CsvUtil.aggiusta_euro(saldo_chip), CsvUtil.aggiusta_euro(saldo_cassa), "disciplina", CsvUtil.aggiusta_euro(saldo_bonus), "", "", dt_stampa, Nothing)
            rptv.ShowDialog()
        Else
            MsgBox("No Data")
        End If
    End Sub

    ''' <summary>
    ''' Fills the six date parts and the two printable dates through ByRef arguments. Mode 0 uses a
    ''' fixed start date and DateTimePicker2 as the end. Any other mode splits appo and appo1, which
    ''' must each hold three ;-separated parts or the indexing fails.
    ''' </summary>
    Public Function cavo_date(tipo_estrazione As Integer, ByRef da_anno As String, ByRef da_mese As String, ByRef da_giorno As String,
                      ByRef a_anno As String, ByRef a_mese As String, ByRef a_giorno As String, ByRef da_report As String, ByRef a_report As String)


        If tipo_estrazione = 0 Then

            da_anno = "2020"
            da_mese = "01"
            da_giorno = "01"

            a_anno = DateTimePicker2.Value.Year
            a_mese = DateTimePicker2.Value.Month
            a_giorno = DateTimePicker2.Value.Day
            ' Only mode 0 zero-pads month and day. For example, month 3 becomes "03", while mode 1
            ' keeps whatever appo holds, such as "3".
            If Len(a_mese) = 1 Then a_mese = "0" & a_mese
            If Len(a_giorno) = 1 Then a_giorno = "0" & a_giorno
        Else
            Dim Str_da() As String
            Dim Str_a() As String

            Str_da = Split(appo, ";")
            da_anno = Str_da(0)
            da_mese = Str_da(1)
            da_giorno = Str_da(2)

            Str_a = Split(appo1, ";")
            a_anno = Str_a(0)
            a_mese = Str_a(1)
            a_giorno = Str_a(2)
        End If

        ' Both printable dates are built as day/month/year from the parts above.
        da_report = da_giorno & "/" & da_mese & "/" & da_anno
        a_report = a_giorno & "/" & a_mese & "/" & a_anno
    End Function

    ''' <summary>
    ''' appo_num is set to 0 before the USB dialog opens. A positive value after it closes is taken
    ''' as a sign that member data changed, so the member list is reloaded.
    ''' </summary>
    Private Sub USBReportsToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles USBReportsToolStripMenuItem.Click
        appo_num = 0
        Dim Chu As New Chip_UsbReport
        Chu.ShowDialog()
        If appo_num > 0 Then
            pulizia_iscrizioni()
            car_iscritti("")
        End If
    End Sub

    Private Sub Label19_Click(sender As Object, e As EventArgs) Handles Label19.Click
        ' Finds the selected member's latest row with codice_operazione 0. The code comes straight
        ' from Label5, so a member must have been double-clicked first.
        Dim dt As DataTable = GenericChip.apri_tab_chip("SELECT * FROM db_chip.chip_tab_report WHERE codice_operazione=0 AND codice=" & Label5.Text & " ORDER BY data desc")

        If dt.Rows.Count > 0 Then
            ' The newest such date becomes the start of the range. The next double-click then
            ' lists movements from that point.
            DateTimePicker1.Value = dt.Rows(0).Item("data")
        Else
            Exit Sub
        End If
    End Sub

    ''' <summary>
    ''' Uses the same language and file-existence checks as Load, but opens the topic directly
    ''' instead of relying on F1.
    ''' </summary>
    Private Sub Button4_Click(sender As Object, e As EventArgs) Handles Button4.Click
        If vg_lingua = 1 Then
            If System.IO.File.Exists(System.IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory & "\Help\MultiPullHelp-ITA.chm")) Then
                Dim helpFile As String = System.IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory & "\Help\MultiPullHelp-ITA.chm")
                System.Windows.Forms.Help.ShowHelp(Me, helpFile, HelpNavigator.TopicId, CStr(TopicIds_ita.HelpTopicIds_ita.IDH_TOPIC_RAPPORTI))
            End If
        Else
            If System.IO.File.Exists(System.IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory & "\Help\MultiPullHelp-ENG.chm")) Then
                Dim helpFile As String = System.IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory & "\Help\MultiPullHelp-ENG.chm")
                System.Windows.Forms.Help.ShowHelp(Me, helpFile, HelpNavigator.TopicId, CStr(TopicIds_eng.HelpTopicIds_eng.IDH_TOPIC_REPORTS_2))
            End If
        End If
    End Sub
    Private Sub Chip_Reports_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing

        ' Disposes the form and its controls as the window closes, so this instance cannot be
        ' shown again.
        Me.Dispose()
    End Sub

End Class
