' Builds two ActiveReports outputs for the viewer form: a prize receipt for one competitor and a
' ranking printout. The receipt fills designer labels of Italy_ricevuta1 from form-level values,
' the competitor row found in ds_tiratori, and amounts computed from the premio and reintegro
' strings, then binds it to the given viewer and runs it. The ranking converts model through
' RankingModelConverter, sets its title label, runs it and loads the result into Viewer1.
Imports System.ComponentModel
Imports GrapeCity.ActiveReports
Imports System.Data
Imports Multi_Pull.RankingModelUWP.generic

Imports log4net

Partial Public Class ReportViewer
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Labels are found by section and control name, so renaming a control in the Italy_ricevuta1
    ''' designer breaks the lookup at run time; rpt is declared Object, so these calls are late
    ''' bound.
    ''' </summary>
    Private Sub stampa_ricevuta(ByVal pettorale As String, ByVal premio As String, ByVal reintegro As String, viewer_usato As GrapeCity.ActiveReports.Viewer.Win.Viewer)
        Dim rpt As Object = New Italy_ricevuta1()

        Dim label_se As New SectionReportModel.Label

        label_se = rpt.Sections("ReportHeader1").Controls("Label4")
        label_se.Text = vg_club_name
        label_se = New SectionReportModel.Label

        label_se = rpt.Sections("ReportHeader1").Controls("Label5")
        label_se.Text = vg_club_address

        Dim righe_tiratore() As DataRow
        ' The filter matches the competitor by pettorale within the selected gara. Only the first
        ' matching row is read. When no row matches, the name, birth, fiscal code and email labels
        ' keep their designer text.
        righe_tiratore = ds_tiratori.Select("pettorale=" & pettorale & " AND gara=" & vg_gara_sel)
        If righe_tiratore.Length > 0 Then


            Dim label_se3 As New SectionReportModel.Label
            label_se3 = rpt.Sections("PageHeader").Controls("Label8")
            label_se3.Text = CStr(righe_tiratore(0).Item("nome"))

            Dim label_se4 As New SectionReportModel.Label
            label_se4 = rpt.Sections("PageHeader").Controls("Label10")
            ' The DBNull test comes first so the empty-string comparison only sees a real value; a
            ' null or an empty field both print the dotted placeholder line.
            If Not IsDBNull(righe_tiratore(0).Item("data_nascita")) Then
                If righe_tiratore(0).Item("data_nascita") <> "" Then
                    label_se4.Text = ("Data e luogo di nascita:    " & righe_tiratore(0).Item("data_nascita")) & "    .........................................................."

                Else
                    label_se4.Text = "Data e luogo di nascita: .............................................................................................."
                End If
            Else
                label_se4.Text = "Data e luogo di nascita: .............................................................................................."
            End If

            Dim label_se6 As New SectionReportModel.Label
            label_se6 = rpt.Sections("PageHeader").Controls("Label13")
            If Not IsDBNull(righe_tiratore(0).Item("cod_fis")) Then
                If righe_tiratore(0).Item("cod_fis") <> "" Then
                    label_se6.Text = ("Codice Fiscale:    " & righe_tiratore(0).Item("cod_fis")) & "    .........................................................."
                Else
                    label_se6.Text = "Codice Fiscale: .............................................................................................."
                End If
            Else
                label_se6.Text = "Codice Fiscale: .............................................................................................."
            End If

            Dim label_se5 As New SectionReportModel.Label
            label_se5 = rpt.Sections("PageHeader").Controls("Label12")
            If Not IsDBNull(righe_tiratore(0).Item("email")) Then
                ' Besides null and empty, the value "---" also counts as no email and gets the
                ' placeholder line.
                If righe_tiratore(0).Item("email") <> "" And righe_tiratore(0).Item("email") <> "---" Then
                    label_se5.Text = "email pec: " & righe_tiratore(0).Item("email")
                Else
                    label_se5.Text = "email pec: ..................................................................................................................."
                End If
            Else
                label_se5.Text = "email pec: ..................................................................................................................."
            End If


        End If


        Dim label_se2 As New SectionReportModel.Label
        label_se2 = rpt.Sections("PageHeader").Controls("Label15")
        label_se2.Text = vg_desgara

        Dim label_se8 As New SectionReportModel.Label
        label_se8 = rpt.Sections("PageHeader").Controls("Label21")
        ' Day and month are not zero padded, so day 5 of month 3 prints as "Li: 5/3/" followed by
        ' the year.
        label_se8.Text = "Li: " & CStr(System.DateTime.Now.Day) & "/" & CStr(System.DateTime.Now.Month) & "/" & CStr(System.DateTime.Now.Year)

        Dim label_se9 As New SectionReportModel.Label, label_se10 As New SectionReportModel.Label, label_se11 As New SectionReportModel.Label, label_se12 As New SectionReportModel.Label, label_se13 As New SectionReportModel.Label
        label_se9 = rpt.Sections("PageHeader").Controls("Label6")
        label_se10 = rpt.Sections("PageHeader").Controls("Label17")
        label_se11 = rpt.Sections("PageHeader").Controls("Label19")
        label_se12 = rpt.Sections("PageHeader").Controls("Label23")
        label_se13 = rpt.Sections("PageHeader").Controls("Label25")

        Dim premio_lordo As Double
        Dim reintegro_dbl As Double
        Dim premio_IVA As Double
        Dim premio_lordo_prima_IVA_str As String
        Dim premio_netto As Double
        Dim premio_netto_str As String
        ' Gross is premio plus reintegro and IVA is 20% of that gross. Label19 shows gross minus
        ' IVA, and Label25 also subtracts reintegro. With premio 100 and reintegro 10: gross 110,
        ' IVA 22, Label19 88, Label25 78.
        premio_lordo = CDbl(CsvUtil.conv_stringa_double(premio))
        reintegro_dbl = CsvUtil.conv_stringa_double(reintegro)
        premio_lordo = premio_lordo + reintegro_dbl

        label_se9.Text = CsvUtil.conv_double_stringa_2dec(premio_lordo)
        premio_IVA = premio_lordo * (0.2)
        label_se10.Text = CsvUtil.conv_double_stringa_2dec(premio_IVA)
        premio_netto = premio_lordo - premio_IVA
        premio_lordo_prima_IVA_str = CsvUtil.conv_double_stringa_2dec(premio_netto)

        label_se11.Text = premio_lordo_prima_IVA_str

        ' Label23 shows the reintegro string exactly as received, not reformatted to two decimals
        ' like the other amounts.
        label_se12.Text = reintegro

        premio_netto = premio_lordo - premio_IVA - reintegro_dbl
        premio_netto_str = CsvUtil.conv_double_stringa_2dec(premio_netto)

        label_se13.Text = premio_netto_str

        ' The caller's viewer gets the document before Run fills it.
        viewer_usato.Document = rpt.Document
        rpt.Document.Printer.PrinterName = ""
        rpt.Run()


    End Sub

    ''' <summary>
    ''' The converter is fed from form-level state. The team layout is chosen when
    ''' controlloClassificheNomiCampiIntestazione returns True for the selected gara. The extra flag
    ''' is True only when _stringa_aggiuntiva2 equals 1.
    ''' </summary>
    Private Sub stampa_classifica(codice_class As Integer, nome_class As String, approvata As String, dt As DataTable)

        Dim per_squadre As Boolean = False
        If GestioneClassifiche.controlloClassificheNomiCampiIntestazione(vg_gara_sel) Then per_squadre = True
        Dim stampo As GenericRankingReport = RankingModelConverter.toGenericRankingARReport(model, vg_gara_sel, CStr(vg_n_piatt_ind), per_squadre, vedo_premi, IIf(_stringa_aggiuntiva2 = 1, True, False), vg_use_bw_printer, UniqueList)

        Dim label_se27 As New SectionReportModel.Label
        Try
            label_se27 = stampo.Sections("PageHeader1").Controls.Item("Label3")
        Catch ex As Exception
            log.Error(ex)
        End Try

        ' When approvata is 0, the title is the ranking word, nome_class and the discipline. Any
        ' other value appends the approved suffix.
        If approvata = 0 Then
            label_se27.Text = Resources.Master.Resources.stringhe.Generic_Classifica + ": " + nome_class + " - " + vg_discipline_atene
        Else
            label_se27.Text = Resources.Master.Resources.stringhe.Generic_Classifica + ": " + nome_class + " - " + vg_discipline_atene + " - " + Resources.Master.Resources.stringhe.epmenu_Approvata
        End If

        stampo.Document.Printer.PrinterName = ""
        ' Unlike the receipt, the ranking runs to completion first, and the finished document is
        ' then loaded into Viewer1.
        stampo.Run()

        Me.Viewer1.LoadDocument(stampo.Document)


    End Sub


    ''' <summary>
    ''' Turns the epmenu timer back on before disposing the form.
    ''' </summary>
    Sub ReportViewer_FormClosing(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        My.Forms.epmenu.Timer1.Enabled = True
        MyBase.Dispose()
    End Sub

End Class
