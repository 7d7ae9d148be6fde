Imports GrapeCity.ActiveReports

''' <summary>
''' The report viewer's start, export and the reports it shows besides the ranking and the receipt:
''' Load runs the report named by the key the caller gave.
''' </summary>
Partial Public Class ReportViewer
    Inherits System.Windows.Forms.Form

    Private Sub ReportViewer_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        epmenu.Timer1.Enabled = False
        Me.Text = "Multi-Pull - " & Resources.Master.Resources.stringhe.Generic_Stampa
        Me.Icon = My.Resources.cerchi_new
        Me.Cursor = Cursors.WaitCursor
        Try
            Select Case _report_da_vedere
                Case "classifica"
                    stampa_classifica(_indice_aggiuntivo, _stringa_aggiuntiva, _stringa_aggiuntiva1, _dt_aggiuntiva)
                Case "ricevuta_iscrizione"
                    stampa_ricevuta(_stringa_aggiuntiva, _stringa_aggiuntiva1, _stringa_aggiuntiva2, Viewer1)
                Case "performance"
                    mostra(New Performance, _dt_aggiuntiva)
                Case "statino_scorrere"
                    stampa_statino_scorrere(_indice_aggiuntivo)
                Case "ricevuta_iscrizione_team"
                    stampa_ricevuta_team()
                Case "iscritti_chip"
                    stampa_iscritti_chip(_indice_aggiuntivo)
                Case "report_chip", "report_chip_generale"
                    stampa_report_chip()
            End Select
        Catch ex As Exception
            log.Error(_report_da_vedere, ex)
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub

    ''' <summary>
    ''' Runs a report over its data and shows its pages.
    ''' </summary>
    Private Sub mostra(ByVal rpt As SectionReport, ByVal dati As Object)
        If dati IsNot Nothing Then rpt.DataSource = dati
        Viewer1.Document = rpt.Document
        rpt.Document.Printer.PrinterName = ""
        rpt.Run()
    End Sub

    ''' <summary>
    ''' Asks whether a ranking is printed as a draft (first answer, appo_num 0) or as final.
    ''' </summary>
    Public Shared Sub draft_sino()
        Dim msg As New U_MsgBox_sino(Resources.Master.Resources.stringhe.epmenu_msgrichiesta, 1, Resources.Master.Resources.stringhe.Generic_Stampa & ": DRAFT ?", "", "DRAFT", Resources.Master.Resources.stringhe.Generic_Stampa)
        msg.ShowDialog()
    End Sub

    ''' <summary>
    ''' Score sheet of one squad of a rolling competition: its shooters in series 1 with the field,
    ''' relay and time of the squad's schedule.
    ''' </summary>
    Private Sub stampa_statino_scorrere(ByVal squadra As Integer)
        dt_ep_nomi_statini.Clear()
        Dim odt() As DataRow = ds_odt.Select("gara=" & vg_gara_sel & " AND squadra=" & squadra & " AND serie='1'")
        For Each sq As DataRow In ds_squadre.Select("gara=" & vg_gara_sel & " AND squadra=" & squadra & " AND serie='1'", "pedana")
            Dim tir() As DataRow = ds_tiratori.Select("gara=" & vg_gara_sel & " AND pettorale=" & sq("pettorale"))
            If tir.Length = 0 Then Continue For
            Dim r As DataRow = dt_ep_nomi_statini.NewRow
            If odt.Length > 0 Then
                r("n_campo") = odt(0)("campo")
                r("batteria") = odt(0)("batteria")
                r("giorno") = odt(0)("giorno")
                r("timeint") = odt(0)("time") / 60
            End If
            r("desgara") = vg_desgara
            r("disciplina") = vg_discipline_atene
            r("squadra") = squadra
            r("squadravera") = squadra
            r("pedana") = sq("pedana")
            r("serie") = "1"
            r("nome") = Replace(tir(0)("nome").ToString, "?", "'")
            r("naz") = tir(0)("naz")
            r("cat") = tir(0)("cat")
            r("bib") = tir(0)("bib")
            r("qualifica") = ""
            r("gara") = vg_gara_sel
            r("tipo_finale") = 0
            dt_ep_nomi_statini.Rows.Add(r)
        Next
        If dt_ep_nomi_statini.Rows.Count = 0 Then Exit Sub
        appo = vg_desgara
        appo1 = vg_discipline_atene
        appo2 = "1"
        appo_num = vg_gara_sel
        appo_num5 = 0
        mostra(New Statino, dt_ep_nomi_statini.DefaultView.ToTable(True, "batteria", "n_campo", "serie", "squadra", "data", "timeint", "qualifica", "disciplina", "desgara", "gara", "tipo_finale"))
    End Sub

    ''' <summary>
    ''' Team entry receipt: team header, the entry fee, deposit, range service and reinstatement paid
    ''' (in that order from the caller) and the team's shooters.
    ''' </summary>
    Private Sub stampa_ricevuta_team()
        Dim rpt As New Ricevuta_Iscrizione
        Dim testi As New Dictionary(Of String, String) From {
            {"Label3", Resources.Master.Resources.stringhe.Generic_Ricevuta1},
            {"Label4", Resources.Master.Resources.stringhe.F_C_Report18 & ":"},
            {"Label7", _stringa_aggiuntiva},
            {"Label8", Resources.Master.Resources.stringhe.F_G_Tiratori_load12 & ": " & vg_valuta & " " & _stringa_aggiuntiva1},
            {"Label11", Resources.Master.Resources.stringhe.F_G_Tiratori_load13 & ": " & vg_valuta & " " & _stringa_aggiuntiva2},
            {"Label9", Resources.Master.Resources.stringhe.F_G_Tiratori_load14 & ": " & vg_valuta & " " & _stringa_aggiuntiva3},
            {"Label10", Resources.Master.Resources.stringhe.F_G_Tiratori_load15 & ": " & vg_valuta & " " & _stringa_aggiuntiva4},
            {"Label6", Resources.Master.Resources.stringhe.Generic_Presidente},
            {"Label5", ""}}
        Dim team As String = Trim(Split(_stringa_aggiuntiva, " - ")(0))
        Dim nomi As New List(Of String)
        For Each t As DataRow In ds_tiratori.Select("gara=" & vg_gara_sel & " AND team='" & Replace(team, "'", "''") & "'", "nome")
            nomi.Add(Replace(t("nome").ToString, "?", "'"))
        Next
        testi.Add("Label12", Resources.Master.Resources.stringhe.Generic_Team & ": " & String.Join(", ", nomi))
        For Each s As SectionReportModel.Section In rpt.Sections
            For Each k As String In testi.Keys
                If s.Controls(k) IsNot Nothing Then CType(s.Controls(k), SectionReportModel.Label).Text = testi(k)
            Next
        Next
        mostra(rpt, Nothing)
    End Sub

    ''' <summary>
    ''' Chip-card customers from db_chip, sorted by code (0), name (1) or type (2).
    ''' </summary>
    Private Sub stampa_iscritti_chip(ByVal ordine As Integer)
        Dim dt As DataTable = apri_tab_chip("SELECT * FROM chip_tab_iscritti")
        dt.Columns.Add("nominativo")
        dt.Columns.Add("data_vera")
        For Each r As DataRow In dt.Rows
            r("nominativo") = r("cognome").ToString & " " & r("nome").ToString
            Dim d As String = r("data").ToString
            r("data_vera") = IIf(Len(d) = 8, Mid(d, 1, 2) & "/" & Mid(d, 3, 2) & "/" & Mid(d, 5, 4), d)
        Next
        dt.DefaultView.Sort = Choose(ordine + 1, "codice", "nominativo", "tipologia, nominativo")
        Dim rpt As New EntryList_chip
        Dim titolo As SectionReportModel.Label = rpt.Sections("PageHeader1").Controls("Label3")
        If titolo IsNot Nothing Then titolo.Text = Resources.Master.Resources.stringhe.Generic_Iscritti & " - " & Choose(ordine + 1, Resources.Master.Resources.stringhe.chip_Percodice, Resources.Master.Resources.stringhe.epmenu_PerNome, Resources.Master.Resources.stringhe.chip_Pertipologia)
        mostra(rpt, dt.DefaultView.ToTable)
    End Sub

    ''' <summary>
    ''' Chip-card movements the caller extracted, with its period (from, to) and totals: card balance
    ''' (Saldo), cash (Pagato), bonus, last setup and balance read (credito); the amount,
    ''' prize, deposit and "without the spend" totals are summed from the movements.
    ''' </summary>
    Private Sub stampa_report_chip()
        Dim rpt As New Reports_Chip
        Dim titolo As String = IIf(_report_da_vedere = "report_chip_generale", Resources.Master.Resources.stringhe.epmenu_RapportoGenerico, Resources.Master.Resources.stringhe.chip_rapporto)
        Dim testi As New Dictionary(Of String, String) From {
            {"Label3", titolo},
            {"Label18", _stringa_aggiuntiva},
            {"Label19", _stringa_aggiuntiva1},
            {"Label20", ""},
            {"Label11", totale_chip("importo", False)},
            {"Label12", _stringa_aggiuntiva3},
            {"Label16", _stringa_aggiuntiva2},
            {"Label17", _stringa_aggiuntiva5},
            {"Label21", "credito " & IIf(IsDate(_stringa_aggiuntiva6) AndAlso CDate(_stringa_aggiuntiva6) > Date.MinValue, _stringa_aggiuntiva6, "")},
            {"Label22", _stringa_aggiuntiva7},
            {"Label24", totale_chip("premio", False)},
            {"Label26", totale_chip("cauzione", False)},
            {"Label15", totale_chip("importo", True)},
            {"Label27", totale_chip("importo_cassa", True)}}
        For Each s As SectionReportModel.Section In rpt.Sections
            For Each k As String In testi.Keys
                If s.Controls(k) IsNot Nothing Then CType(s.Controls(k), SectionReportModel.Label).Text = testi(k)
            Next
        Next
        ' Movements and the balances list have no name: the card's code stands under Nominativo.
        For Each c As SectionReportModel.TextBox In rpt.Sections("Detail1").Controls
            If c.DataField = "nominativo" AndAlso Not _dt_aggiuntiva.Columns.Contains(c.DataField) Then c.DataField = "codice"
            If Not _dt_aggiuntiva.Columns.Contains(c.DataField) Then c.Text = ""
        Next
        mostra(rpt, _dt_aggiuntiva)
    End Sub

    ''' <summary>
    ''' Sum of an amount column ("12,50") of the statement's movements, those spent on a field
    ''' (codice_operazione 2) left out when senza_speso; 0 where the statement has no such column.
    ''' Blank for the device and discipline reports (no codice), whose rows carry their own totals.
    ''' </summary>
    Private Function totale_chip(ByVal colonna As String, ByVal senza_speso As Boolean) As String
        If Not _dt_aggiuntiva.Columns.Contains("codice") Then Return ""
        Dim totale As Double = 0
        If _dt_aggiuntiva.Columns.Contains(colonna) Then
            For Each r As DataRow In _dt_aggiuntiva.Rows
                If senza_speso AndAlso _dt_aggiuntiva.Columns.Contains("codice_operazione") AndAlso r("codice_operazione").ToString = "2" Then Continue For
                totale += CsvUtil.conv_stringa_double(r(colonna).ToString)
            Next
        End If
        Return CsvUtil.conv_double_stringa_2dec(totale)
    End Function

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        SaveFileDialog1.Title = "Save as ..."
        SaveFileDialog1.Filter = "PDF Files | *.pdf | Excel Files| *.xls | HTML Files | *.html  "
        SaveFileDialog1.RestoreDirectory = True
        SaveFileDialog1.CheckPathExists = True
        SaveFileDialog1.FileName = "Export"
        SaveFileDialog1.DefaultExt = "pdf"
        SaveFileDialog1.ShowDialog()
    End Sub

    ''' <summary>
    ''' Exports the document shown by the ending of the name typed: .xls, .html or .pdf.
    ''' </summary>
    Private Sub SaveFileDialog1_FileOk(sender As Object, e As System.ComponentModel.CancelEventArgs) Handles SaveFileDialog1.FileOk
        If String.IsNullOrEmpty(SaveFileDialog1.FileName) Then Exit Sub
        Me.Cursor = Cursors.WaitCursor
        Dim nome_report As String = Trim(SaveFileDialog1.FileName)
        If nome_report.EndsWith(".xls", StringComparison.OrdinalIgnoreCase) Then
            Dim export As New GrapeCity.ActiveReports.Export.Excel.Section.XlsExport
            export.Export(Viewer1.Document, nome_report)
        End If
        If nome_report.EndsWith(".html", StringComparison.OrdinalIgnoreCase) Then
            Dim export As New GrapeCity.ActiveReports.Export.Html.Section.HtmlExport
            export.Export(Viewer1.Document, nome_report)
        End If
        If nome_report.EndsWith(".pdf", StringComparison.OrdinalIgnoreCase) Then
            Dim export As New GrapeCity.ActiveReports.Export.Pdf.Section.PdfExport
            export.Version = CType(0, GrapeCity.ActiveReports.Export.Pdf.Section.PdfVersion)
            export.Export(Viewer1.Document, nome_report)
        End If
        Me.Cursor = Cursors.Arrow
    End Sub
End Class
