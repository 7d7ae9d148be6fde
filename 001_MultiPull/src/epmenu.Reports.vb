Imports System.IO
Imports GrapeCity.ActiveReports

''' <summary>
''' The reports of the main menu: squads, target statistics, economic summary, entries per nation,
''' final flags, deposits, prizes, QR codes and privacy notice. Each report_* builds the data its
''' report reads for the competition selected (vg_gara_sel) and runs it; each stampa_* shows that run
''' in the report viewer, from which it prints and exports.
''' </summary>
Partial Public Class epmenu

    ''' <summary>
    ''' Shows a report already run in the report viewer.
    ''' </summary>
    Public Shared Sub mostra_report(ByVal rpt As SectionReport)
        ' A report of Nothing opens no viewer. ShowDialog is modal, so each stampa_* sub resumes
        ' only after the user closes the viewer.
        If rpt Is Nothing Then Exit Sub
        ' The viewer is built with blank, zero and Nothing arguments. Only its Viewer1 control is
        ' used, and it gets the Document whose pages Run has already laid out.
        Dim viewer As New ReportViewer("", 0, "", "", "", "", "", "", "", "", Nothing, Nothing)
        viewer.Viewer1.Document = rpt.Document
        viewer.ShowDialog()
    End Sub

    ''' <summary>
    ''' Every report_* function ends here. Passing Nothing keeps whatever DataSource the report
    ''' itself sets, as Squadre and QRCode rely on. The report object passed in is returned after
    ''' Run, so callers can add pages to its Document or show it directly.
    ''' </summary>
    Private Shared Function esegui(ByVal rpt As SectionReport, ByVal dati As Object) As SectionReport
        If dati IsNot Nothing Then rpt.DataSource = dati
        ' The printer name is cleared before Run, so the pages are produced with no named printer
        ' selected. Printing is left to the viewer.
        rpt.Document.Printer.PrinterName = ""
        rpt.Run()
        Return rpt
    End Function

    ''' <summary>
    ''' Flag image of a nation (Flags\NAZ.jpg) as the report pictures bind it; Nothing when missing.
    ''' </summary>
    Private Shared Function bandiera(ByVal naz As String) As Byte()
        ' The nation code goes into the file name as given. For example, "ITA" becomes
        ' Flags\ITA.jpg under the application's base folder.
        Dim file_bandiera As String = Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "Flags", naz & ".jpg")
        ' An empty code returns Nothing without looking for a file called ".jpg". The whole file
        ' is returned as bytes because the report pictures bind Byte() columns.
        If naz <> "" AndAlso File.Exists(file_bandiera) Then Return File.ReadAllBytes(file_bandiera)
        Return Nothing
    End Function

    ''' <summary>
    ''' Sets the text of the label of that name, in whichever section it stands.
    ''' </summary>
    Private Shared Sub testo_label(ByVal rpt As SectionReport, ByVal nome As String, ByVal testo As String)
        ' Every section is searched, and a label of that name is set in each section where it
        ' exists. A name found in no section changes nothing and raises no error. A control of
        ' that name that is not a Label makes the CType cast throw.
        For Each s As SectionReportModel.Section In rpt.Sections
            If s.Controls(nome) IsNot Nothing Then CType(s.Controls(nome), SectionReportModel.Label).Text = testo
        Next
    End Sub

    ''' <summary>
    ''' Squads of series 1, horizontal (Squadre) or vertical (SquadreVertical); both read ds_squadre.
    ''' </summary>
    Public Shared Function report_squadre(ByVal verticale As Boolean) As SectionReport
        ' No data is passed, so both layouts read the DataSource they set themselves.
        If verticale Then Return esegui(New SquadreVertical, Nothing)
        Return esegui(New Squadre, Nothing)
    End Function

    Public Shared Sub stampa_squadre()
        Dim msg As New U_MsgBox_sino(Resources.Master.Resources.stringhe.epmenu_msgrichiesta, 1, Resources.Master.Resources.stringhe.F_Report_vert_orizz, "", "Vertical", "Horizontal")
        msg.ShowDialog()
        ' appo_num is read after the dialog closes. A value of 0 gives the vertical layout and any
        ' other value the horizontal one.
        mostra_report(report_squadre(appo_num = 0))
    End Sub

    ''' <summary>
    ''' Targets broken per field and category: every counted numeric series of the competition is put on
    ''' the field of its squad's schedule. The fields with results are numbered 1..n in dt_appoggio_report
    ''' (n_campo, categoria, risultati_fatti, numero_risultati, percentuale, punteggio_pieno), one row of
    ''' the report per field.
    ''' </summary>
    Public Shared Function report_statistica_piattelli() As SectionReport
        ' The outer key is the field number, and SortedDictionary returns the fields in ascending
        ' order. The inner dictionary maps each category to {targets broken, series counted, full
        ' scores}.
        Dim per_campo As New SortedDictionary(Of Integer, Dictionary(Of String, Integer()))
        ' Only results of the selected competition with flag=1 are counted.
        For Each ris As DataRow In ds_risultati.Select("gara=" & vg_gara_sel & " AND flag=1")
            Dim serie As String = ris("serie").ToString
            ' A series that is not numeric is skipped, so it adds to no field.
            If Not IsNumeric(serie) Then Continue For
            ' The squad is found by bib and series, then its field comes from the first matching
            ' ds_odt row. A result with no squad or no schedule row is dropped.
            Dim sq() As DataRow = ds_squadre.Select("gara=" & vg_gara_sel & " AND pettorale=" & ris("pettorale") & " AND serie='" & serie & "'")
            If sq.Length = 0 Then Continue For
            Dim odt() As DataRow = ds_odt.Select("gara=" & vg_gara_sel & " AND squadra=" & sq(0)("squadra") & " AND serie='" & serie & "'")
            If odt.Length = 0 Then Continue For
            Dim tir() As DataRow = ds_tiratori.Select("gara=" & vg_gara_sel & " AND pettorale=" & ris("pettorale"))
            ' A shooter missing from ds_tiratori is still counted, under the empty category "".
            Dim categoria As String = IIf(tir.Length > 0, tir(0)("cat").ToString, "")
            Dim campo As Integer = odt(0)("campo")
            If Not per_campo.ContainsKey(campo) Then per_campo(campo) = New Dictionary(Of String, Integer())
            If Not per_campo(campo).ContainsKey(categoria) Then per_campo(campo)(categoria) = {0, 0, 0}
            ' Val turns an empty or non-numeric total into 0. That result still counts as a
            ' series.
            Dim colpiti As Integer = Val(ris("totale").ToString)
            per_campo(campo)(categoria)(0) += colpiti
            per_campo(campo)(categoria)(1) += 1
            ' A full score is any total of at least vg_n_piatt_ind. With 25, a total of 25 counts
            ' and 24 does not.
            If colpiti >= vg_n_piatt_ind Then per_campo(campo)(categoria)(2) += 1
        Next

        ' The shared dt_appoggio_report is replaced, so whatever an earlier report left there is
        ' lost. Its percentuale column is filled with "" on every row.
        dt_appoggio_report = New DataTable
        dt_appoggio_report.Columns.Add("n_campo", GetType(Integer))
        dt_appoggio_report.Columns.Add("categoria")
        dt_appoggio_report.Columns.Add("risultati_fatti", GetType(Integer))
        dt_appoggio_report.Columns.Add("numero_risultati", GetType(Integer))
        dt_appoggio_report.Columns.Add("percentuale")
        dt_appoggio_report.Columns.Add("punteggio_pieno", GetType(Integer))
        Dim campi As New DataTable
        campi.Columns.Add("campo")
        campi.Columns.Add("percentuale")
        campi.Columns.Add("punteggio_pieno", GetType(Integer))
        Dim n As Integer = 0
        ' n numbers the fields in key order, not by field number. Fields 3 and 7 become rows 1 and
        ' 2.
        For Each campo In per_campo.Keys
            n += 1
            Dim fatti, serie, pieni As Integer
            For Each cat In per_campo(campo).Keys
                Dim v() As Integer = per_campo(campo)(cat)
                dt_appoggio_report.Rows.Add(n, cat, v(0), v(1), "", v(2))
                fatti += v(0) : serie += v(1) : pieni += v(2)
            Next
            ' The field is shown as its number, or as lettera_campo's text when vg_lett_num is not
            ' 0. The percentage assumes 25 targets per series: 460 broken over 20 series gives
            ' 460/500*100, shown as "% 92.00". serie is at least 1 here, because a field only gets
            ' an entry when a result is counted.
            campi.Rows.Add(Resources.Master.Resources.stringhe.Generic_Campo & " " & IIf(vg_lett_num = 0, campo, lettera_campo(campo)),
                           "% " & Format(fatti / (serie * 25) * 100, "0.00"), pieni)
        Next
        Dim rpt As New StatisticaPiattelli
        testo_label(rpt, "Label3", Resources.Master.Resources.stringhe.epmenu_StatisticaPiattelli)
        testo_label(rpt, "Label5", Resources.Master.Resources.stringhe.Generic_Campo & " / " & Resources.Master.Resources.stringhe.Generic_Categoria)
        testo_label(rpt, "Label6", "%")
        ' This is the full-score column header. With vg_n_piatt_ind = 25 it reads "25/25".
        testo_label(rpt, "Label7", vg_n_piatt_ind & "/" & vg_n_piatt_ind)
        ' The report's rows come from campi, one per field, not from dt_appoggio_report.
        Return esegui(rpt, campi)
    End Function

    Public Shared Sub stampa_statistica_piattelli()
        mostra_report(report_statistica_piattelli())
    End Sub

    ''' <summary>
    ''' Economic summary: entries and entry fees paid per fee type (attributo); the fees due from the
    ''' competition's price list (vg_eco_iscrizione: entry, field service, finals) and their total,
    ''' collected (entry and field service paid) and still to collect; the teams that paid; the prizes
    ''' of the rankings plus the re-entries paid (the gross prize, as on the prize receipt) and the
    ''' balance (collected less prizes). A box with nothing to sum (no price list, no prizes) is blank.
    ''' </summary>
    Public Shared Function report_resoconto_economico() As SectionReport
        ' These are the price-list rows for vg_eco_iscrizione, passed as parameter @p0. An empty
        ' result makes listino False below, which blanks the due figures.
        Dim prezzi As DataTable = leggo("SELECT * FROM tab_gare_iscrizioni WHERE cod_iscriz=@p0", vg_eco_iscrizione)
        Dim righe As New DataTable
        righe.Columns.Add("attributo")
        righe.Columns.Add("numero", GetType(Integer))
        righe.Columns.Add("importo")
        Dim pagato_tipo As New Dictionary(Of String, Double)
        Dim iscrizioni, servizio, finali, incassato, reintegri As Double
        ' Sorting by attributo makes the summary rows appear in fee-type order. Each type's row is
        ' created when its first shooter is met.
        Dim tiratori() As DataRow = ds_tiratori.Select("gara=" & vg_gara_sel, "attributo")
        For Each t As DataRow In tiratori
            Dim attributo As String = t("attributo").ToString
            ' A paid field that is not numeric counts as 0. Numeric text is converted by
            ' CsvUtil.conv_stringa_double.
            Dim pagato As Double = If(IsNumeric(t("pagato_iscriz")), CsvUtil.conv_stringa_double(t("pagato_iscriz").ToString), 0)
            If Not pagato_tipo.ContainsKey(attributo) Then
                pagato_tipo(attributo) = 0
                righe.Rows.Add(attributo, 0, "")
            End If
            ' Apostrophes are doubled so that a fee type containing one still matches in the
            ' DataTable Select expression.
            Dim r As DataRow = righe.Select("attributo='" & Replace(attributo, "'", "''") & "'")(0)
            r("numero") += 1
            pagato_tipo(attributo) += pagato
            ' Collected is the entry fee paid plus the field service paid. Re-entries are summed
            ' separately.
            incassato += pagato + If(IsNumeric(t("pagato_serviziocampo")), CsvUtil.conv_stringa_double(t("pagato_serviziocampo").ToString), 0)
            reintegri += If(IsNumeric(t("pagato_reintegro")), CsvUtil.conv_stringa_double(t("pagato_reintegro").ToString), 0)
            ' Each shooter adds the fees of only the first price row for their fee type, because
            ' of Exit For. Ten shooters of a type priced at 100 add 1000 to iscrizioni. A type
            ' with no price row adds nothing to the amount due.
            For Each p As DataRow In prezzi.Select("attributo='" & Replace(attributo, "'", "''") & "'")
                iscrizioni += CsvUtil.conv_stringa_double(p("iscrizione").ToString)
                servizio += CsvUtil.conv_stringa_double(p("serviziocampo").ToString)
                finali += CsvUtil.conv_stringa_double(p("finali").ToString)
                Exit For
            Next
        Next
        For Each r As DataRow In righe.Rows
            ' Amounts are formatted only after every shooter is summed, using the current
            ' culture's n2 format.
            r("importo") = String.Format("{0:n2}", pagato_tipo(r("attributo").ToString))
        Next
        ' Only teams whose pagato_iscrizione is greater than 0 are counted. Val makes empty or
        ' non-numeric values 0.
        Dim team_paganti As Integer = leggo("SELECT pagato_iscrizione FROM tab_iscriz_team WHERE gara=@p0", vg_gara_sel).Rows.Cast(Of DataRow).Count(Function(t) Val(t("pagato_iscrizione").ToString) > 0)
        Dim premi_classifiche As DataTable = leggo("SELECT premio FROM tab_gare_classifiche_premi WHERE cod_class IN (SELECT cod_class FROM tab_gare_classifica WHERE gara=@p0)", vg_gara_sel)
        ' The prizes of every ranking saved for the competition are summed. Non-numeric prizes
        ' count as 0.
        Dim premi As Double = premi_classifiche.Rows.Cast(Of DataRow).Sum(Function(p) Val(p("premio").ToString))
        Dim previsto As Double = iscrizioni + servizio + finali
        Dim listino As Boolean = prezzi.Rows.Count > 0
        ' cifra returns "" when its flag is False, which is what leaves a box blank instead of
        ' showing 0.00.
        Dim cifra = Function(valore As Double, c As Boolean) IIf(c, String.Format("{0:n2}", valore), "")
        Dim rpt As New ResocontoEconomico
        testo_label(rpt, "Label3", Resources.Master.Resources.stringhe.epmenu_ResocontoGara)
        testo_label(rpt, "Label5", Resources.Master.Resources.stringhe.Generic_Tipologia)
        testo_label(rpt, "Label6", Resources.Master.Resources.stringhe.Generic_Numero)
        testo_label(rpt, "Label7", Resources.Master.Resources.stringhe.Generic_Importo & " " & vg_valuta)
        testo_label(rpt, "Label4", Resources.Master.Resources.stringhe.Generic_Tiratoriiscritti & ": " & tiratori.Length)
        testo_label(rpt, "Label8", Resources.Master.Resources.stringhe.Generic_Importo)
        testo_label(rpt, "Label25", cifra(previsto, listino))
        testo_label(rpt, "Label34", Resources.Master.Resources.stringhe.Generic_Iscrizione)
        testo_label(rpt, "Label12", cifra(iscrizioni, listino))
        testo_label(rpt, "Label36", Resources.Master.Resources.stringhe.Generic_ServCampo)
        testo_label(rpt, "Label23", cifra(servizio, listino))
        testo_label(rpt, "Label37", Resources.Master.Resources.stringhe.Generic_Finale)
        testo_label(rpt, "Label24", cifra(finali, listino))
        testo_label(rpt, "Label9", Resources.Master.Resources.stringhe.chip_incasso)
        ' Collected is always shown, even when no price list exists.
        testo_label(rpt, "Label13", cifra(incassato, True))
        testo_label(rpt, "Label10", Resources.Master.Resources.stringhe.chip_differenza)
        ' Still to collect is due less collected. For example, 1500 due and 1200 collected shows
        ' 300.00, and overpayment shows a negative figure.
        testo_label(rpt, "Label14", cifra(previsto - incassato, listino))
        testo_label(rpt, "Label11", vg_valuta)
        testo_label(rpt, "Label17", Resources.Master.Resources.stringhe.F_G_Tiratori_load23 & " (" & Resources.Master.Resources.stringhe.F_G_Tiratori_load12 & ")")
        testo_label(rpt, "Label16", team_paganti)
        testo_label(rpt, "Label18", Resources.Master.Resources.stringhe.F_G_Gare_Class_load1)
        ' The gross prize is ranking prizes plus re-entries paid, shown even when both are 0.
        testo_label(rpt, "Label32", cifra(premi + reintegri, True))
        testo_label(rpt, "Label26", Resources.Master.Resources.stringhe.Generic_Premi)
        testo_label(rpt, "Label30", cifra(premi, premi_classifiche.Rows.Count > 0))
        testo_label(rpt, "Label27", Resources.Master.Resources.stringhe.Generic_Reintegro)
        ' Re-entries stay blank when their sum is exactly 0.
        testo_label(rpt, "Label19", cifra(reintegri, reintegri <> 0))
        testo_label(rpt, "Label20", Resources.Master.Resources.stringhe.chip_pareggio)
        ' The balance subtracts both prizes and re-entries from collected. For example, 1200 - 500
        ' - 100 shows 600.00.
        testo_label(rpt, "Label21", cifra(incassato - premi - reintegri, True))
        Return esegui(rpt, righe)
    End Function

    Public Shared Sub stampa_resoconto_economico()
        mostra_report(report_resoconto_economico())
    End Sub

    ''' <summary>
    ''' Entries per nation: a row per nation (formatta 1: flag, entries, share of the total) followed by
    ''' its shooters (formatta 0), most represented nation first, and the total (formatta 2).
    ''' </summary>
    Public Shared Function report_iscritti_nazioni() As SectionReport
        Dim righe As New DataTable
        righe.Columns.Add("numero")
        righe.Columns.Add("nome")
        righe.Columns.Add("percentuale")
        righe.Columns.Add("bandiera", GetType(Byte()))
        righe.Columns.Add("formatta")
        righe.Columns.Add("naz")
        ' Shooters are sorted by nation and then name. GroupBy keeps that order inside each group,
        ' and the stable OrderByDescending leaves nations with equal counts in alphabetical order.
        Dim tiratori() As DataRow = ds_tiratori.Select("gara=" & vg_gara_sel, "naz, nome")
        Dim nazioni = tiratori.GroupBy(Function(t) t("naz").ToString).OrderByDescending(Function(g) g.Count())
        For Each g In nazioni
            ' The share is entries over all shooters. 10 of 40 gives "25.00 %". The naz column
            ' repeats the key on every row of the group.
            righe.Rows.Add(g.Count(), g.Key, Format(g.Count() / tiratori.Length * 100, "0.00") & " %", bandiera(g.Key), "1", g.Key)
            For Each t In g
                ' A "?" in a stored name is shown as an apostrophe. Shooter rows carry no number,
                ' share or flag.
                righe.Rows.Add("", Replace(t("nome").ToString, "?", "'"), "", Nothing, "0", g.Key)
            Next
        Next
        ' The total row always reads "100 %". It is added even when the competition has no
        ' shooters, and in that case no nation rows precede it.
        righe.Rows.Add(tiratori.Length, Resources.Master.Resources.stringhe.Generic_Totale, "100 %", Nothing, "2", "")
        Dim rpt As New EntryNations
        testo_label(rpt, "Label1", Resources.Master.Resources.stringhe.F_C_Report4)
        testo_label(rpt, "Label5", Resources.Master.Resources.stringhe.Generic_Numero)
        testo_label(rpt, "Label6", Resources.Master.Resources.stringhe.Generic_Nazione & " / " & Resources.Master.Resources.stringhe.Generic_Nome)
        testo_label(rpt, "Label7", "%")
        Return esegui(rpt, righe)
    End Function

    Public Shared Sub stampa_iscritti_nazioni()
        mostra_report(report_iscritti_nazioni())
    End Sub

    ''' <summary>
    ''' Final flags: for each ranking saved for the competition the nations ranked 1, 2 and 3 with their
    ''' flags, in dt_appoggio_report (ordine, gruppo, descrizione1..3, bandiera1..3).
    ''' </summary>
    Public Shared Function report_bandiere_finali() As SectionReport
        dt_appoggio_report = New DataTable
        dt_appoggio_report.Columns.Add("ordine", GetType(Integer))
        dt_appoggio_report.Columns.Add("gruppo")
        For i As Integer = 1 To 3
            dt_appoggio_report.Columns.Add("descrizione" & i)
            dt_appoggio_report.Columns.Add("bandiera" & i, GetType(Byte()))
        Next
        ' Only places 1 to 3 are read, ordered by cod_gruppo and then rank, so each ranking's
        ' podium rows arrive together.
        Dim podi As DataTable = leggo("SELECT * FROM tab_classifiche WHERE gara=@p0 AND rank>=1 AND rank<=3 ORDER BY cod_gruppo, rank", vg_gara_sel)
        Dim ordine As Integer = 0
        ' A group is keyed on cod_gruppo and gruppo together. ordine numbers the rankings 1, 2, 3
        ' in that order.
        For Each g In podi.Rows.Cast(Of DataRow).GroupBy(Function(r) r("cod_gruppo").ToString & ";" & r("gruppo").ToString)
            ordine += 1
            Dim r As DataRow = dt_appoggio_report.NewRow
            r("ordine") = ordine
            r("gruppo") = g.First()("gruppo")
            For Each p In g
                Dim naz As String = p("caratteristica").ToString
                ' The rank picks the column, so rank 2 fills descrizione2 and bandiera2. A place
                ' with no saved row leaves its columns DBNull, and two rows with the same rank
                ' leave the later one.
                r("descrizione" & p("rank")) = naz
                r("bandiera" & p("rank")) = bandiera(naz)
            Next
            dt_appoggio_report.Rows.Add(r)
        Next
        ' The table just built is passed as the data source, and it also stays in the shared
        ' dt_appoggio_report.
        Return esegui(New Bandiere_finali, dt_appoggio_report)
    End Function

    Public Shared Sub stampa_bandiere_finali()
        mostra_report(report_bandiere_finali())
    End Sub

    ''' <summary>
    ''' Deposits: the competition's shooters by bib with the deposit each has paid.
    ''' </summary>
    Public Shared Function report_cauzioni() As SectionReport
        ' Clone copies only the shooters' columns, not their rows, so the bandiera and nome
        ' columns exist for the copy below.
        Dim righe As DataTable = ds_tiratori.Clone()
        For Each t As DataRow In ds_tiratori.Select("gara=" & vg_gara_sel, "bib")
            Dim r As DataRow = righe.NewRow
            ' All values are copied first. Then the flag bytes and the name, with "?" shown as an
            ' apostrophe, overwrite the copied ones.
            r.ItemArray = t.ItemArray
            r("bandiera") = bandiera(t("naz").ToString)
            r("nome") = Replace(t("nome").ToString, "?", "'")
            righe.Rows.Add(r)
        Next
        Dim rpt As New Cauzioni
        testo_label(rpt, "Label3", Resources.Master.Resources.stringhe.Generic_Cauzione & " - " & Resources.Master.Resources.stringhe.epmenu_PerDorsale)
        testo_label(rpt, "Label5", Resources.Master.Resources.stringhe.intest_dor)
        testo_label(rpt, "Label6", Resources.Master.Resources.stringhe.Generic_Nome)
        testo_label(rpt, "Label7", Resources.Master.Resources.stringhe.intest_cat)
        testo_label(rpt, "Label8", Resources.Master.Resources.stringhe.intest_qua)
        testo_label(rpt, "Label9", Resources.Master.Resources.stringhe.intest_naz)
        testo_label(rpt, "Label4", Resources.Master.Resources.stringhe.Generic_Cauzione & " " & vg_valuta)
        testo_label(rpt, "Label10", Resources.Master.Resources.stringhe.Generic_Firma)
        Return esegui(rpt, righe)
    End Function

    Public Shared Sub stampa_cauzioni()
        mostra_report(report_cauzioni())
    End Sub

    ''' <summary>
    ''' Prizes: the prize winners of the rankings saved for the competition (premiato set), by ranking
    ''' and place.
    ''' </summary>
    Public Shared Function report_premi() As SectionReport
        ' premiato<>'' keeps only rows with a prize text. Under SQL comparison rules, rows where
        ' premiato is NULL are excluded as well.
        Dim righe As DataTable = leggo("SELECT * FROM tab_classifiche WHERE gara=@p0 AND premiato<>'' ORDER BY cod_gruppo, rank", vg_gara_sel)
        ' The flag column is added to the query's own table, so each row can carry the bytes of
        ' its nation's flag.
        righe.Columns.Add("bandiera", GetType(Byte()))
        For Each r As DataRow In righe.Rows
            r("bandiera") = bandiera(r("naz").ToString)
        Next
        Dim rpt As New Premi
        testo_label(rpt, "Label3", Resources.Master.Resources.stringhe.F_C_Report22)
        testo_label(rpt, "Label4", Resources.Master.Resources.stringhe.intest_pos)
        testo_label(rpt, "Label5", Resources.Master.Resources.stringhe.intest_dor)
        testo_label(rpt, "Label8", Resources.Master.Resources.stringhe.intest_cat)
        testo_label(rpt, "Label6", Resources.Master.Resources.stringhe.Generic_Nome)
        testo_label(rpt, "Label7", Resources.Master.Resources.stringhe.intest_naz)
        testo_label(rpt, "Label10", Resources.Master.Resources.stringhe.Generic_Premio)
        testo_label(rpt, "Label11", Resources.Master.Resources.stringhe.Generic_Firma)
        testo_label(rpt, "Label9", vg_valuta)
        Return esegui(rpt, righe)
    End Function

    Public Shared Sub stampa_premi()
        mostra_report(report_premi())
    End Sub

    ''' <summary>
    ''' QR codes page of the club and the competition, with the club's name and logos.
    ''' </summary>
    Public Shared Function report_qrcode() As SectionReport
        Dim rpt As New QRCode
        ' Both titles join fixed text to the competition's description and the club's name held in
        ' the shared settings.
        testo_label(rpt, "Label3", "QR Code - " & vg_desgara)
        testo_label(rpt, "Label4", "QR Code - " & vg_club_name)
        Return esegui(rpt, Nothing)
    End Function

    Public Shared Sub stampa_qrcode()
        mostra_report(report_qrcode())
    End Sub

    ''' <summary>
    ''' Privacy notice, pages 1 and 2 in one document.
    ''' </summary>
    Public Shared Function report_privacy() As SectionReport
        ' Each page is run as a separate report, so each lays out its own pages before they are
        ' merged.
        Dim pagina1 As SectionReport = esegui(New Italy_Privacy, Nothing)
        Dim pagina2 As SectionReport = esegui(New Italy_Privacy1, Nothing)
        ' The second document's pages are appended to the first in order. The first report, now
        ' holding both, is what the viewer shows.
        For i As Integer = 0 To pagina2.Document.Pages.Count - 1
            pagina1.Document.Pages.Add(pagina2.Document.Pages(i))
        Next
        Return pagina1
    End Function

    Public Shared Sub stampa_privacy()
        mostra_report(report_privacy())
    End Sub
End Class
