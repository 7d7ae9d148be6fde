Public Class StatisticaPiattelli

    ' Istanza degli oggetti SubReport
    Dim _StatisticaPiattelliSubReport As StatisticaPiattelliSub = Nothing
    ''' <summary>
    ''' Field number of the next detail record, matched against n_campo. Fields start at 1, and
    ''' ReportStart sets it back to 1 for every run.
    ''' </summary>
    Dim contatore As Integer = 1

    Public Sub New()
        InitializeComponent()
    End Sub

    Private Sub StatisticaPiattelli_ReportsStart(sender As Object, e As EventArgs) Handles Me.ReportStart
        ' Istanzia l'oggetto SubReport
        If _StatisticaPiattelliSubReport Is Nothing Then
            _StatisticaPiattelliSubReport = New Multi_Pull.StatisticaPiattelliSub()
            SubReport1.Report = _StatisticaPiattelliSubReport
        End If
        contatore = 1


        ' -------------------------------------------------------------
        ' Impostazioni di stampa logo a sinistra del titolo del report
        ' -------------------------------------------------------------
        Dim LogotipoLeft As New GrapeCity.ActiveReports.SectionReportModel.Picture
        ' Controls are looked up by their designer names, so renaming a control in the designer
        ' breaks this lookup. The Picture created on the line above is discarded.
        LogotipoLeft = Me.Sections("ReportHeader1").Controls("Picture1")

        Dim TitoloReport As New GrapeCity.ActiveReports.SectionReportModel.Label
        TitoloReport = Me.Sections("ReportHeader1").Controls("Label2")
        Dim NomeFileLeft As String
        NomeFileLeft = scelta_logo_stampa(vg_discipline_atene)
        ' An empty name hides the logo. No existence check is made here, so any non-empty name
        ' must point to a readable image file.
        If NomeFileLeft = "" Then
            LogotipoLeft.Visible = False
        Else
            LogotipoLeft.Image = New System.Drawing.Bitmap(NomeFileLeft)
        End If
        Dim TestoIntestazione As String = scelta_intestazione_stampa()
        TitoloReport.Text = TestoIntestazione
        ' -------------------------------------------------------------
        ' Impostazioni di stampa logo a destra del titolo del report
        ' -------------------------------------------------------------
        Dim LogotipoRight As New GrapeCity.ActiveReports.SectionReportModel.Picture
        LogotipoRight = Me.Sections("ReportHeader1").Controls("Picture8")
        Dim NomeFileRightFED As String
        NomeFileRightFED = vg_club_logo_fed
        If System.IO.File.Exists(NomeFileRightFED) Then
            LogotipoRight.Visible = True
            LogotipoRight.Image = New System.Drawing.Bitmap(NomeFileRightFED)
        Else
            LogotipoRight.Visible = False
        End If

        ' -------------------------------------------------------------
        ' Impostazioni di stampa titolo del report
        ' -------------------------------------------------------------
        Dim nome_gara As New GrapeCity.ActiveReports.SectionReportModel.Label
        nome_gara = Me.Sections("ReportHeader1").Controls("Label1")
        nome_gara.Text = vg_desgara

        ' -------------------------------------------------------------
        ' Impostazioni di stampa logo a destra del page footer
        ' -------------------------------------------------------------
        Dim LogotipoPF As New GrapeCity.ActiveReports.SectionReportModel.Picture
        LogotipoPF = Me.Sections("PageFooter1").Controls("Picture3")
        Dim NomeFilePF As String = vg_club_logo
        If System.IO.File.Exists(NomeFilePF) Then
            LogotipoPF.Visible = True
            LogotipoPF.Image = New System.Drawing.Bitmap(NomeFilePF)
        Else
            LogotipoPF.Visible = False
        End If

        ' -------------------------------------------------------------
        ' Impostazioni di stampa loghi sponsor del page footer
        ' -------------------------------------------------------------
        If vg_sponsor_all_InOne = 1 Then
            ' nascondo i loghi dei singoli sponsor e inserisco l'immagine unica.
            Picture4.Visible = False
            Picture5.Visible = False
            Picture6.Visible = False
            Picture7.Visible = False
            Picture9.Visible = False
            Picture10.Visible = False
            Picture11.Visible = False
            Picture12.Visible = False

            ' The combined banner reuses the first sponsor's path. It sits over the strip used by
            ' Picture4 to Picture12.
            Dim NomeFileSponsor As String = vg_club_sponsor1
            If System.IO.File.Exists(NomeFileSponsor) Then
                SponsorUnico.Visible = True
                SponsorUnico.Image = New System.Drawing.Bitmap(NomeFileSponsor)
                ' Stretch overrides the designer's Zoom so the banner fills the whole strip,
                ' without keeping its aspect ratio.
                SponsorUnico.SizeMode = GrapeCity.ActiveReports.SectionReportModel.SizeModes.Stretch
            Else
                SponsorUnico.Visible = False
            End If
            'Gestione utilizzo dei singoli loghi degli sponsor
        Else
            ' Primo sponsor
            Dim LogotipoSp1 As New GrapeCity.ActiveReports.SectionReportModel.Picture
            ' In this branch SponsorUnico keeps its designer default Visible = False.
            LogotipoSp1 = Me.Sections("PageFooter1").Controls("Picture4")
            Dim NomeFileSp1 As String = vg_club_sponsor1
            If System.IO.File.Exists(NomeFileSp1) Then
                LogotipoSp1.Visible = True
                LogotipoSp1.Image = New System.Drawing.Bitmap(NomeFileSp1)
            Else
                LogotipoSp1.Visible = False
            End If
            ' Secondo sponsor
            Dim LogotipoSp2 As New GrapeCity.ActiveReports.SectionReportModel.Picture
            LogotipoSp2 = Me.Sections("PageFooter1").Controls("Picture5")
            Dim NomeFileSp2 As String = vg_club_sponsor2
            If System.IO.File.Exists(NomeFileSp2) Then
                LogotipoSp2.Visible = True
                LogotipoSp2.Image = New System.Drawing.Bitmap(NomeFileSp2)
            Else
                LogotipoSp2.Visible = False
            End If
            ' Terzo sponsor
            Dim LogotipoSp3 As New GrapeCity.ActiveReports.SectionReportModel.Picture
            LogotipoSp3 = Me.Sections("PageFooter1").Controls("Picture6")
            Dim NomeFileSp3 As String = vg_club_sponsor3
            If System.IO.File.Exists(NomeFileSp3) Then
                LogotipoSp3.Visible = True
                LogotipoSp3.Image = New System.Drawing.Bitmap(NomeFileSp3)
            Else
                LogotipoSp3.Visible = False
            End If
            ' Quarto sponsor
            Dim LogotipoSp4 As New GrapeCity.ActiveReports.SectionReportModel.Picture
            LogotipoSp4 = Me.Sections("PageFooter1").Controls("Picture7")
            Dim NomeFileSp4 As String = vg_club_sponsor4
            If System.IO.File.Exists(NomeFileSp4) Then
                LogotipoSp4.Visible = True
                LogotipoSp4.Image = New System.Drawing.Bitmap(NomeFileSp4)
            Else
                LogotipoSp4.Visible = False
            End If
            ' Quinto sponsor
            Dim LogotipoSp5 As New GrapeCity.ActiveReports.SectionReportModel.Picture
            LogotipoSp5 = Me.Sections("PageFooter1").Controls("Picture9")
            Dim NomeFileSp5 As String = vg_club_sponsor5
            If System.IO.File.Exists(NomeFileSp5) Then
                LogotipoSp5.Visible = True
                LogotipoSp5.Image = New System.Drawing.Bitmap(NomeFileSp5)
            Else
                LogotipoSp5.Visible = False
            End If
            ' Sesto sponsor
            Dim LogotipoSp6 As New GrapeCity.ActiveReports.SectionReportModel.Picture
            LogotipoSp6 = Me.Sections("PageFooter1").Controls("Picture10")
            Dim NomeFileSp6 As String = vg_club_sponsor6
            If System.IO.File.Exists(NomeFileSp6) Then
                LogotipoSp6.Visible = True
                LogotipoSp6.Image = New System.Drawing.Bitmap(NomeFileSp6)
            Else
                LogotipoSp6.Visible = False
            End If
            ' Settimo sponsor
            Dim LogotipoSp7 As New GrapeCity.ActiveReports.SectionReportModel.Picture
            LogotipoSp7 = Me.Sections("PageFooter1").Controls("Picture11")
            Dim NomeFileSp7 As String = vg_club_sponsor7
            If System.IO.File.Exists(NomeFileSp7) Then
                LogotipoSp7.Visible = True
                LogotipoSp7.Image = New System.Drawing.Bitmap(NomeFileSp7)
            Else
                LogotipoSp7.Visible = False
            End If
            ' Ottavo sponsor
            Dim LogotipoSp8 As New GrapeCity.ActiveReports.SectionReportModel.Picture
            LogotipoSp8 = Me.Sections("PageFooter1").Controls("Picture12")
            Dim NomeFileSp8 As String = vg_club_sponsor8
            If System.IO.File.Exists(NomeFileSp8) Then
                LogotipoSp8.Visible = True
                LogotipoSp8.Image = New System.Drawing.Bitmap(NomeFileSp8)
            Else
                LogotipoSp8.Visible = False
            End If
        End If ' Fine impostazioni loghi

        ' ---------------------------------------------------------------
        ' Impostazioni di stampa logo a sinistra della banda fondo pagina
        ' ---------------------------------------------------------------
        Dim MpLogotipoR As New GrapeCity.ActiveReports.SectionReportModel.Picture
        MpLogotipoR = Me.Sections("PageFooter1").Controls("Picture2")
        Dim MpNomeFileR As String = IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory & "Miscellaneus/MultiPullbyEP1.png")
        If System.IO.File.Exists(MpNomeFileR) Then
            MpLogotipoR.Visible = True
            MpLogotipoR.Image = New System.Drawing.Bitmap(MpNomeFileR)
        Else
            MpLogotipoR.Visible = False
        End If

    End Sub

    ''' <summary>
    ''' Runs once per detail record and feeds the child report with that field's rows only.
    ''' </summary>
    Private Sub Detail1_Format(ByVal sender As Object, ByVal eArgs As EventArgs) Handles Detail1.Format
        '--------------------------------------------------------
        ' Formatta il contenuto da stampare nel Report Principale
        '--------------------------------------------------------
        Detail1.NewPage = GrapeCity.ActiveReports.SectionReportModel.NewPage.None 'decidere sempre se andare a capo pagina oppure no
        'creo un datatable di appoggio per recuperare solo la riga della tabella che mi interessa in relazione al numero di campo mostrato.
        Dim rows() As System.Data.DataRow = dt_appoggio_report.Select("n_campo=" & contatore)

        ' When no row matches, the counter does not advance, so the next record looks up the same
        ' field number again.
        If rows.Length > 0 Then
            ' Converte gli oggetti Data Rows nell'oggetto Data Table
            Dim dtrpt As DataTable = rows.CopyToDataTable()

            ' calcolo le percentuali dei piattelli rotti per disciplina
            For i As Integer = 0 To dtrpt.Rows.Count() - 1
                If dtrpt.Rows(i).Item("risultati_fatti") > 0 Then
                    ' Each result counts as 25 targets. Example: 180 broken over 8 results gives
                    ' 180 / 200 * 100 = 90, shown as "% 90".
                    dtrpt.Rows(i).Item("percentuale") = "% " & ((dtrpt.Rows(i).Item("risultati_fatti") / (dtrpt.Rows(i).Item("numero_risultati") * 25))) * 100
                    If Len(dtrpt.Rows(i).Item("percentuale")) > 7 Then
                        ' Truncates rather than rounds, keeping "% " plus five characters.
                        ' Example: 50 over 3 results gives 66.666…, printed as "% 66.66" with the
                        ' current culture's decimal separator.
                        dtrpt.Rows(i).Item("percentuale") = Mid(dtrpt.Rows(i).Item("percentuale"), 1, 7)
                    End If
                Else
                    ' Nothing shot yet shows "% 0", and the division is skipped.
                    dtrpt.Rows(i).Item("percentuale") = "% 0"
                End If

            Next


            ' Ordino il data table per ordine alfabetico prima di assegnarlo al report
            Dim dv As DataView = dtrpt.DefaultView
            ' ToTable below copies the rows in this sort order. The child report is bound to that
            ' copy, not to the view.
            dv.Sort = "categoria ASC"

            ' Chiamo la funzione al report figlio e gli passo il parametro
            Dim dt As DataTable = dv.ToTable  'andiamo a formattare il report figlio passandogli il data table passato dalla funzione al report principale.
            ' This is the instance assigned in ReportStart. Its data must be set here, before the
            ' detail section renders it.
            Me.SubReport1.Report.DataSource = dt  'questa è la chiamata al report figlio.
            ' Imposta l'interruzione di pagina
            If contatore Mod 3 = 0 Then
                ' Fields 3, 6, 9 and so on break the page after printing, which gives at most
                ' three fields per page.
                Detail1.NewPage = GrapeCity.ActiveReports.SectionReportModel.NewPage.After    'imposta il A capo pagina dopo aver stampato il corrente recordset.
            End If
            ' Incremented after the page-break check, so that check uses the number of the field
            ' just printed.
            contatore += 1

        End If
    End Sub

    ''' <summary>
    ''' Assumes ReportStart created the child report during this run.
    ''' </summary>
    Private Sub StatisticaPiattelli_ReportEnd(sender As Object, eArgs As EventArgs) Handles Me.ReportEnd
        ' Dealloca le risorse utilizzate per la creazione del report
        _StatisticaPiattelliSubReport.Document.Dispose()
        ' Rilascia le risorse usate per l'oggetto SubReport
        _StatisticaPiattelliSubReport.Dispose()
        ' Imposta ad Nothing tutti gli oggetti SubReport
        _StatisticaPiattelliSubReport = Nothing
    End Sub
End Class
