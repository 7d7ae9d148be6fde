''' <summary>
''' Builds a GrapeCity ActiveReports section report that summarises one field (appo_num) on one day
''' (appo_num1) of the selected competition, printing each squad's shooters in a subreport.
''' ReportStart creates the subreport once, resets the counters, and fills the header and footer
''' with logos, the competition name, sponsor images and a field/date caption. DataInitialize takes
''' the matching ds_odt rows, sorts them by batteria and binds them. For each detail row,
''' Detail1_Format finds the next batteria that exists, gathers that squad's shooters from
''' ds_squadre and ds_tiratori, pads them to six pedane and binds them to the subreport. contatore,
''' batteria_trovata and dt_squadre_report are shared across these events, and ReportEnd disposes
''' the subreport.
''' </summary>
Public Class Riassunto_Campi
    ''' <summary>
    ''' Created in ReportStart only when Nothing, and disposed and reset to Nothing in ReportEnd, so
    ''' each run of the report gets a fresh subreport instance.
    ''' </summary>
    Dim _aRiassunto_CampiSubRep As Riassunto_CampiSubRep = Nothing
    ''' <summary>
    ''' Holds this field's and day's rows sorted by batteria; DataInitialize fills it and
    ''' Detail1_Format searches it by batteria number. If DataInitialize finds no rows, it keeps
    ''' whatever it held before.
    ''' </summary>
    Dim dt_squadre_report As New DataTable
    ''' <summary>
    ''' One-based count of squads printed so far. Added to batteria_trovata, it gives the batteria
    ''' number searched next, and it also drives the page break after every fourth squad.
    ''' </summary>
    Dim contatore As Integer = 1
    ''' <summary>
    ''' Running offset for batteria numbers that have no rows. It only grows during a run, so gaps
    ''' add up: with batterie 1, 2 and 5, the third squad searches 3, then 4, then 5, leaving the
    ''' offset at 2, and the fourth squad then starts its search at 6.
    ''' </summary>
    Dim batteria_trovata As Integer = 0
    ''' <summary>
    ''' Rows of ds_squadre for the squad currently being formatted; Detail1_Format overwrites it on
    ''' every detail row.
    ''' </summary>
    Public dr_squadre_subreport() As DataRow
    Private Sub Riassunto_Campi_ReportStart(sender As Object, e As EventArgs) Handles Me.ReportStart
        ' The subreport is built only on the first start; later starts of the same instance reuse
        ' it until ReportEnd clears it.
        If _aRiassunto_CampiSubRep Is Nothing Then
            _aRiassunto_CampiSubRep = New Riassunto_CampiSubRep
            Riassunto_CampiSubRep.Report = _aRiassunto_CampiSubRep
        End If
        ' Resets the batteria search so that a rerun of the same report instance starts again from
        ' batteria 1.
        contatore = 1
        batteria_trovata = 0

        'personalizzo stampa con logo e intestazione
        Dim rptImage_elim As New GrapeCity.ActiveReports.SectionReportModel.Picture
        ' Controls are fetched by their designer names within named sections, so renaming a
        ' control or section in the layout breaks these lookups.
        rptImage_elim = CType(Me.Sections("ReportHeader1").Controls("Picture1"), GrapeCity.ActiveReports.SectionReportModel.Picture)
        Dim rptLabel As New GrapeCity.ActiveReports.SectionReportModel.Label
        rptLabel = CType(Me.Sections("ReportHeader1").Controls("Label1"), GrapeCity.ActiveReports.SectionReportModel.Label)

        'Logo Società in stampa
        Dim image1 As String = scelta_logo_stampa(vg_discipline_atene)
        ' An empty logo path hides the picture; any other value is loaded directly as a Bitmap.
        If image1 = "" Then
            rptImage_elim.Visible = False
        Else
            rptImage_elim.Image = New Bitmap(image1)
        End If

        'Intestazione società in stampa 
        Dim intestazione As String = scelta_intestazione_stampa()
        rptLabel.Text = intestazione

        'AGGIUNGO LOGO FEDERAZIONE A FIANCO DEL LOGO IN COPERTINA
        Dim rptImage_fed As New GrapeCity.ActiveReports.SectionReportModel.Picture
        rptImage_fed = Sections("ReportHeader1").Controls("Picture13")
        Dim rptImageFileName_fed As String = vg_club_logo_fed
        ' The federation logo is shown only when its file exists; otherwise the picture is hidden
        ' so no empty frame prints.
        If System.IO.File.Exists(rptImageFileName_fed) Then
            rptImage_fed.Visible = True
            rptImage_fed.Image = New Bitmap(rptImageFileName_fed)
        Else
            rptImage_fed.Visible = False
        End If


        'AGGIUNGO NOME DELLA GARA
        Dim rptgara As New GrapeCity.ActiveReports.SectionReportModel.Label
        rptgara = CType(Me.Sections("ReportHeader1").Controls("Label2"), GrapeCity.ActiveReports.SectionReportModel.Label)
        rptgara.Text = vg_desgara
        '-------------

        'Sponsor a fondo pagina
        Dim rptImage_pie As New GrapeCity.ActiveReports.SectionReportModel.Picture
        rptImage_pie = Me.Sections("PageFooter1").Controls("Picture3")
        ' The club logo in the page footer follows the same rule: it is shown only if the file
        ' exists.
        Dim rptImageFileName_pie As String = vg_club_logo
        If System.IO.File.Exists(rptImageFileName_pie) Then
            rptImage_pie.Visible = True
            rptImage_pie.Image = New Bitmap(rptImageFileName_pie)
        Else
            rptImage_pie.Visible = False
        End If

        ' With vg_sponsor_all_InOne = 1, the eight separate footer slots are hidden and
        ' SponsorUnico shows only sponsor 1, stretched to fill its box. Otherwise sponsors 1 to 8
        ' go to Picture4, 5, 6, 7, 9, 10, 11 and 12 in that order.
        If vg_sponsor_all_InOne = 1 Then
            Picture4.Visible = False
            Picture5.Visible = False
            Picture6.Visible = False
            Picture7.Visible = False
            Picture9.Visible = False
            Picture10.Visible = False
            Picture11.Visible = False
            Picture12.Visible = False
            Dim rptImageFileNameS1 As String = vg_club_sponsor1
            If System.IO.File.Exists(rptImageFileNameS1) Then
                SponsorUnico.Visible = True
                SponsorUnico.Image = New Bitmap(rptImageFileNameS1)
                SponsorUnico.SizeMode = GrapeCity.ActiveReports.SectionReportModel.SizeModes.Stretch
            Else
                SponsorUnico.Visible = False
            End If
        Else
            Dim rptImage_lS1_pie As New GrapeCity.ActiveReports.SectionReportModel.Picture
            ' Each sponsor slot is independent: a missing file hides only its own picture and
            ' leaves the others as they are.
            rptImage_lS1_pie = Me.Sections("PageFooter1").Controls("Picture4")
            Dim rptImageFileNameS1_pie As String = vg_club_sponsor1
            If System.IO.File.Exists(rptImageFileNameS1_pie) Then
                rptImage_lS1_pie.Visible = True
                rptImage_lS1_pie.Image = New Bitmap(rptImageFileNameS1_pie)
            Else
                rptImage_lS1_pie.Visible = False
            End If

            Dim rptImage_lS2_pie As New GrapeCity.ActiveReports.SectionReportModel.Picture
            rptImage_lS2_pie = Me.Sections("PageFooter1").Controls("Picture5")
            Dim rptImageFileNameS2_pie As String = vg_club_sponsor2
            If System.IO.File.Exists(rptImageFileNameS2_pie) Then
                rptImage_lS2_pie.Visible = True
                rptImage_lS2_pie.Image = New Bitmap(rptImageFileNameS2_pie)
            Else
                rptImage_lS2_pie.Visible = False
            End If

            Dim rptImage_lS3_pie As New GrapeCity.ActiveReports.SectionReportModel.Picture
            rptImage_lS3_pie = Me.Sections("PageFooter1").Controls("Picture6")
            Dim rptImageFileNameS3_pie As String = vg_club_sponsor3
            If System.IO.File.Exists(rptImageFileNameS3_pie) Then
                rptImage_lS3_pie.Visible = True
                rptImage_lS3_pie.Image = New Bitmap(rptImageFileNameS3_pie)
            Else
                rptImage_lS3_pie.Visible = False
            End If

            Dim rptImage_lS4_pie As New GrapeCity.ActiveReports.SectionReportModel.Picture
            rptImage_lS4_pie = Me.Sections("PageFooter1").Controls("Picture7")
            Dim rptImageFileNameS4_pie As String = vg_club_sponsor4
            If System.IO.File.Exists(rptImageFileNameS4_pie) Then
                rptImage_lS4_pie.Visible = True
                rptImage_lS4_pie.Image = New Bitmap(rptImageFileNameS4_pie)
            Else
                rptImage_lS4_pie.Visible = False
            End If

            Dim rptImage_lS5_pie As New GrapeCity.ActiveReports.SectionReportModel.Picture
            rptImage_lS5_pie = Me.Sections("PageFooter1").Controls("Picture9")
            Dim rptImageFileNameS5_pie As String = vg_club_sponsor5
            If System.IO.File.Exists(rptImageFileNameS5_pie) Then
                rptImage_lS5_pie.Visible = True
                rptImage_lS5_pie.Image = New Bitmap(rptImageFileNameS5_pie)
            Else
                rptImage_lS5_pie.Visible = False
            End If

            Dim rptImage_lS6_pie As New GrapeCity.ActiveReports.SectionReportModel.Picture
            rptImage_lS6_pie = Me.Sections("PageFooter1").Controls("Picture10")
            Dim rptImageFileNameS6_pie As String = vg_club_sponsor6
            If System.IO.File.Exists(rptImageFileNameS6_pie) Then
                rptImage_lS6_pie.Visible = True
                rptImage_lS6_pie.Image = New Bitmap(rptImageFileNameS6_pie)
            Else
                rptImage_lS6_pie.Visible = False
            End If

            Dim rptImage_lS7_pie As New GrapeCity.ActiveReports.SectionReportModel.Picture
            rptImage_lS7_pie = Me.Sections("PageFooter1").Controls("Picture11")
            Dim rptImageFileNameS7_pie As String = vg_club_sponsor7
            If System.IO.File.Exists(rptImageFileNameS7_pie) Then
                rptImage_lS7_pie.Visible = True
                rptImage_lS7_pie.Image = New Bitmap(rptImageFileNameS7_pie)
            Else
                rptImage_lS7_pie.Visible = False
            End If

            Dim rptImage_lS8_pie As New GrapeCity.ActiveReports.SectionReportModel.Picture
            rptImage_lS8_pie = Me.Sections("PageFooter1").Controls("Picture12")
            Dim rptImageFileNameS8_pie As String = vg_club_sponsor8
            If System.IO.File.Exists(rptImageFileNameS8_pie) Then
                rptImage_lS8_pie.Visible = True
                rptImage_lS8_pie.Image = New Bitmap(rptImageFileNameS8_pie)
            Else
                rptImage_lS8_pie.Visible = False
            End If
        End If
        'Logo Multipull in piè stampa
        Dim rptImage_lMP_pie As New GrapeCity.ActiveReports.SectionReportModel.Picture
        rptImage_lMP_pie = Me.Sections("PageFooter1").Controls("Picture2")
        ' The path is built by concatenating BaseDirectory with the relative path. Path.Combine
        ' with a single argument returns that string unchanged, so BaseDirectory must end with a
        ' separator.
        Dim rptImageFileName_MP As String = IO.Path.Combine(System.AppDomain.CurrentDomain.BaseDirectory & "Miscellaneus/MultiPullbyEP1.png")
        If System.IO.File.Exists(rptImageFileName_MP) Then
            rptImage_lMP_pie.Visible = True
            rptImage_lMP_pie.Image = New Bitmap(rptImageFileName_MP)
        Else
            rptImage_lMP_pie.Visible = False
        End If


        Dim rptlabel_campo As New GrapeCity.ActiveReports.SectionReportModel.Label
        rptlabel_campo = CType(Me.Sections("PageHeader1").Controls("Label3"), GrapeCity.ActiveReports.SectionReportModel.Label)
        ' The page-header caption is built in steps: the localized field word, then the field
        ' identifier, then the field name and date chosen below.
        rptlabel_campo.Text = Resources.Master.Resources.stringhe.Generic_Campo & ": "

        ' When vg_lett_num = 1, the field number is shown as a letter: Mid takes the character at
        ' position appo_num, so 3 gives "C". The twelve letters match the twelve field cases
        ' handled below.
        If vg_lett_num = 1 Then
            Dim stringa As String = "ABCDEFGHIJKL"
            rptlabel_campo.Text = rptlabel_campo.Text & Mid(stringa, appo_num, 1) & " - "
        Else
            rptlabel_campo.Text = rptlabel_campo.Text & appo_num & " - "
        End If

        ' Reads the date stored for this competition and day; both values are concatenated into
        ' the SQL text.
        Dim dt_data As DataTable = U_OpenDB.GetTable("SELECT data_num FROM tab_gare_giorni WHERE gara = " & vg_gara_sel & " AND giorno=" & appo_num1)
        Dim data_int As String = ""
        If dt_data.Rows.Count > 0 Then
            ' Only an eight-character data_num is reformatted, as characters 1-2, 3-4 and 5-8
            ' joined by slashes, so 12345678 becomes 12/34/5678. Any other length, or no row at
            ' all, leaves data_int empty and the caption ending in " - ".
            If Len(dt_data(0)("data_num")) = 8 Then
                data_int = Mid(dt_data(0)("data_num"), 1, 2) & "/" & Mid(dt_data(0)("data_num"), 3, 2) & "/" & Mid(dt_data(0)("data_num"), 5, 4)
            End If
        End If


        ' For field N, vg_sempreN = 0 means the field name depends on the day: vg_nome_campoN1 to
        ' N3 for days 1 to 3, and vg_nome_campoN4 for any other day. Any other value uses one
        ' fixed name. For example, field 2 on day 3 with vg_sempre2 = 0 appends vg_nome_campo23. A
        ' field number outside 1 to 12 gets no name or date.
        Select Case appo_num
            Case 1
                If vg_sempre1 = 0 Then
                    Select Case appo_num1
                        Case 1
                            rptlabel_campo.Text = rptlabel_campo.Text & vg_nome_campo11 & " - " & data_int
                        Case 2
                            rptlabel_campo.Text = rptlabel_campo.Text & vg_nome_campo12 & " - " & data_int
                        Case 3
                            rptlabel_campo.Text = rptlabel_campo.Text & vg_nome_campo13 & " - " & data_int
                        Case Else
                            rptlabel_campo.Text = rptlabel_campo.Text & vg_nome_campo14 & " - " & data_int
                    End Select
                Else
                    rptlabel_campo.Text = rptlabel_campo.Text & vg_nome_campo1 & " - " & data_int
                End If
            Case 2
                If vg_sempre2 = 0 Then
                    Select Case appo_num1
                        Case 1
                            rptlabel_campo.Text = rptlabel_campo.Text & vg_nome_campo21 & " - " & data_int
                        Case 2
                            rptlabel_campo.Text = rptlabel_campo.Text & vg_nome_campo22 & " - " & data_int
                        Case 3
                            rptlabel_campo.Text = rptlabel_campo.Text & vg_nome_campo23 & " - " & data_int
                        Case Else
                            rptlabel_campo.Text = rptlabel_campo.Text & vg_nome_campo24 & " - " & data_int
                    End Select
                Else
                    rptlabel_campo.Text = rptlabel_campo.Text & vg_nome_campo2 & " - " & data_int
                End If
            Case 3
                If vg_sempre3 = 0 Then
                    Select Case appo_num1
                        Case 1
                            rptlabel_campo.Text = rptlabel_campo.Text & vg_nome_campo31 & " - " & data_int
                        Case 2
                            rptlabel_campo.Text = rptlabel_campo.Text & vg_nome_campo32 & " - " & data_int
                        Case 3
                            rptlabel_campo.Text = rptlabel_campo.Text & vg_nome_campo33 & " - " & data_int
                        Case Else
                            rptlabel_campo.Text = rptlabel_campo.Text & vg_nome_campo34 & " - " & data_int
                    End Select
                Else
                    rptlabel_campo.Text = rptlabel_campo.Text & vg_nome_campo3 & " - " & data_int
                End If
            Case 4
                If vg_sempre4 = 0 Then
                    Select Case appo_num1
                        Case 1
                            rptlabel_campo.Text = rptlabel_campo.Text & vg_nome_campo41 & " - " & data_int
                        Case 2
                            rptlabel_campo.Text = rptlabel_campo.Text & vg_nome_campo42 & " - " & data_int
                        Case 3
                            rptlabel_campo.Text = rptlabel_campo.Text & vg_nome_campo43 & " - " & data_int
                        Case Else
                            rptlabel_campo.Text = rptlabel_campo.Text & vg_nome_campo44 & " - " & data_int
                    End Select
                Else
                    rptlabel_campo.Text = rptlabel_campo.Text & vg_nome_campo4 & " - " & data_int
                End If
            Case 5
                If vg_sempre5 = 0 Then
                    Select Case appo_num1
                        Case 1
                            rptlabel_campo.Text = rptlabel_campo.Text & vg_nome_campo51 & " - " & data_int
                        Case 2
                            rptlabel_campo.Text = rptlabel_campo.Text & vg_nome_campo52 & " - " & data_int
                        Case 3
                            rptlabel_campo.Text = rptlabel_campo.Text & vg_nome_campo53 & " - " & data_int
                        Case Else
                            rptlabel_campo.Text = rptlabel_campo.Text & vg_nome_campo54 & " - " & data_int
                    End Select
                Else
                    rptlabel_campo.Text = rptlabel_campo.Text & vg_nome_campo5 & " - " & data_int
                End If
            Case 6
                If vg_sempre6 = 0 Then
                    Select Case appo_num1
                        Case 1
                            rptlabel_campo.Text = rptlabel_campo.Text & vg_nome_campo61 & " - " & data_int
                        Case 2
                            rptlabel_campo.Text = rptlabel_campo.Text & vg_nome_campo62 & " - " & data_int
                        Case 3
                            rptlabel_campo.Text = rptlabel_campo.Text & vg_nome_campo63 & " - " & data_int
                        Case Else
                            rptlabel_campo.Text = rptlabel_campo.Text & vg_nome_campo64 & " - " & data_int
                    End Select
                Else
                    rptlabel_campo.Text = rptlabel_campo.Text & vg_nome_campo6 & " - " & data_int
                End If
            Case 7
                If vg_sempre7 = 0 Then
                    Select Case appo_num1
                        Case 1
                            rptlabel_campo.Text = rptlabel_campo.Text & vg_nome_campo71 & " - " & data_int
                        Case 2
                            rptlabel_campo.Text = rptlabel_campo.Text & vg_nome_campo72 & " - " & data_int
                        Case 3
                            rptlabel_campo.Text = rptlabel_campo.Text & vg_nome_campo73 & " - " & data_int
                        Case Else
                            rptlabel_campo.Text = rptlabel_campo.Text & vg_nome_campo74 & " - " & data_int
                    End Select
                Else
                    rptlabel_campo.Text = rptlabel_campo.Text & vg_nome_campo7 & " - " & data_int
                End If
            Case 8
                If vg_sempre8 = 0 Then
                    Select Case appo_num1
                        Case 1
                            rptlabel_campo.Text = rptlabel_campo.Text & vg_nome_campo81 & " - " & data_int
                        Case 2
                            rptlabel_campo.Text = rptlabel_campo.Text & vg_nome_campo82 & " - " & data_int
                        Case 3
                            rptlabel_campo.Text = rptlabel_campo.Text & vg_nome_campo83 & " - " & data_int
                        Case Else
                            rptlabel_campo.Text = rptlabel_campo.Text & vg_nome_campo84 & " - " & data_int
                    End Select
                Else
                    rptlabel_campo.Text = rptlabel_campo.Text & vg_nome_campo8 & " - " & data_int
                End If
            Case 9
                If vg_sempre9 = 0 Then
                    Select Case appo_num1
                        Case 1
                            rptlabel_campo.Text = rptlabel_campo.Text & vg_nome_campo91 & " - " & data_int
                        Case 2
                            rptlabel_campo.Text = rptlabel_campo.Text & vg_nome_campo92 & " - " & data_int
                        Case 3
                            rptlabel_campo.Text = rptlabel_campo.Text & vg_nome_campo93 & " - " & data_int
                        Case Else
                            rptlabel_campo.Text = rptlabel_campo.Text & vg_nome_campo94 & " - " & data_int
                    End Select
                Else
                    rptlabel_campo.Text = rptlabel_campo.Text & vg_nome_campo9 & " - " & data_int
                End If
            Case 10
                If vg_sempre10 = 0 Then
                    Select Case appo_num1
                        Case 1
                            rptlabel_campo.Text = rptlabel_campo.Text & vg_nome_campo101 & " - " & data_int
                        Case 2
                            rptlabel_campo.Text = rptlabel_campo.Text & vg_nome_campo102 & " - " & data_int
                        Case 3
                            rptlabel_campo.Text = rptlabel_campo.Text & vg_nome_campo103 & " - " & data_int
                        Case Else
                            rptlabel_campo.Text = rptlabel_campo.Text & vg_nome_campo104 & " - " & data_int
                    End Select
                Else
                    ' For fields 10 to 12, the fixed-name variables are vg_nome_campo100, 110 and
                    ' 120, not the bare field number.
                    rptlabel_campo.Text = rptlabel_campo.Text & vg_nome_campo100 & " - " & data_int
                End If
            Case 11
                If vg_sempre11 = 0 Then
                    Select Case appo_num1
                        Case 1
                            rptlabel_campo.Text = rptlabel_campo.Text & vg_nome_campo111 & " - " & data_int
                        Case 2
                            rptlabel_campo.Text = rptlabel_campo.Text & vg_nome_campo112 & " - " & data_int
                        Case 3
                            rptlabel_campo.Text = rptlabel_campo.Text & vg_nome_campo113 & " - " & data_int
                        Case Else
                            rptlabel_campo.Text = rptlabel_campo.Text & vg_nome_campo114 & " - " & data_int
                    End Select
                Else
                    rptlabel_campo.Text = rptlabel_campo.Text & vg_nome_campo110 & " - " & data_int
                End If
            Case 12
                If vg_sempre12 = 0 Then
                    Select Case appo_num1
                        Case 1
                            rptlabel_campo.Text = rptlabel_campo.Text & vg_nome_campo121 & " - " & data_int
                        Case 2
                            rptlabel_campo.Text = rptlabel_campo.Text & vg_nome_campo122 & " - " & data_int
                        Case 3
                            rptlabel_campo.Text = rptlabel_campo.Text & vg_nome_campo123 & " - " & data_int
                        Case Else
                            rptlabel_campo.Text = rptlabel_campo.Text & vg_nome_campo124 & " - " & data_int
                    End Select
                Else
                    rptlabel_campo.Text = rptlabel_campo.Text & vg_nome_campo120 & " - " & data_int
                End If
        End Select

    End Sub

    Private Sub Riassunto_Campi_DataInitialize(sender As Object, eArgs As EventArgs) Handles Me.DataInitialize

        Dim dr_squadre_report() As DataRow
        Dim dt_squadre As New DataTable
        ' Filters the in-memory ds_odt rows by competition, field and day, with all three values
        ' concatenated into the filter expression.
        dr_squadre_report = ds_odt.Select("gara=" & vg_gara_sel & " AND campo=" & appo_num & " AND giorno=" & appo_num1)

        ' CopyToDataTable raises an exception on an empty row array, so it is called only when
        ' rows were found.
        If dr_squadre_report.Length > 0 Then
            dt_squadre = dr_squadre_report.CopyToDataTable
        End If

        ' With no rows, DataSource is not set, and dt_squadre_report is not replaced either.
        If dt_squadre.Rows.Count > 0 Then
            Dim dv As DataView = dt_squadre.DefaultView
            dv.Sort = "batteria ASC"

            ' ToTable copies the rows in sorted order, so the detail section, which is formatted
            ' once per bound row, sees squads in ascending batteria order.
            dt_squadre_report = dv.ToTable

            Me.DataSource = dt_squadre_report
        End If

    End Sub

    Private Sub Detail1_Format(sender As Object, eArgs As EventArgs) Handles Detail1.Format
        Dim dr_squadre_report() As DataRow
        ' Resets the page-break setting on every row, because it is set to After below only on
        ' every fourth squad and would otherwise stay set for all the rows that follow.
        Detail1.NewPage = GrapeCity.ActiveReports.SectionReportModel.NewPage.None
        'cerco batteria
        Dim trovata As Integer = 0
        ' Steps batteria_trovata forward until a batteria with rows is found, starting from
        ' contatore plus the offset so far; numbers with no rows are skipped.
        While trovata <= 0
            '-------- cerco batteria solo x il giorno selezionato, atp_num1 è il giorno selezionato x avere un giorno alla volta
            Dim dr_com() As DataRow = dt_squadre_report.Select("batteria=" & contatore + batteria_trovata)
            If dr_com.Length > 0 Then
                trovata = 1
            Else
                batteria_trovata += 1
            End If

        End While

        ' Repeats the successful search; only the first matching row's squadra and serie are used
        ' for the subreport.
        dr_squadre_report = dt_squadre_report.Select("batteria=" & contatore + batteria_trovata)

        If dr_squadre_report.Length > 0 Then
            ' squadra is compared as a number and serie as a quoted string; both come from the ODT
            ' row found above.
            dr_squadre_subreport = ds_squadre.Select("gara=" & vg_gara_sel & " AND squadra=" & dr_squadre_report(0)("squadra") & " AND serie='" & dr_squadre_report(0)("serie") & "'")
            If dr_squadre_subreport.Length > 0 Then
                Dim tb_app_subreport As DataTable = dr_squadre_subreport.CopyToDataTable
                ' Adds four columns, filled for each shooter below, because the squad rows from
                ' ds_squadre do not carry the shooter's name, bib or display criteria.
                tb_app_subreport.Columns.Add("nome")
                tb_app_subreport.Columns.Add("bib")
                tb_app_subreport.Columns.Add("criterio1")
                tb_app_subreport.Columns.Add("criterio2")

                For cont_y As Integer = 0 To tb_app_subreport.Rows.Count - 1
                    ' Looks up the shooter by competition and pettorale; only the first match is
                    ' used.
                    Dim dr_gen() As DataRow = ds_tiratori.Select("gara=" & vg_gara_sel & " AND pettorale=" & tb_app_subreport.Rows(cont_y)("pettorale"))
                    'aggiungo al report nome e dati soli se trovati
                    If dr_gen.Length > 0 Then
                        tb_app_subreport.Rows(cont_y)("nome") = dr_gen(0)("nome")
                        tb_app_subreport.Rows(cont_y)("bib") = dr_gen(0)("bib")
                        ' vg_flag_vis chooses what the two criteria columns show: for 0, 1, 2, 10,
                        ' 11 and 12, category then qua; for 3 and 13, naz then category. Any other
                        ' value leaves both columns empty.
                        Select Case vg_flag_vis
                            Case 0, 1, 2, 10, 11, 12
                                tb_app_subreport.Rows(cont_y)("criterio1") = dr_gen(0)("cat")
                                tb_app_subreport.Rows(cont_y)("criterio2") = dr_gen(0)("qua")
                            Case 3, 13
                                tb_app_subreport.Rows(cont_y)("criterio1") = dr_gen(0)("naz")
                                tb_app_subreport.Rows(cont_y)("criterio2") = dr_gen(0)("cat")
                        End Select
                    Else
                        ' A pettorale with no shooter record still prints, with placeholder name,
                        ' criteria and bib 0.
                        tb_app_subreport.Rows(cont_y)("nome") = "---"
                        tb_app_subreport.Rows(cont_y)("bib") = 0
                        tb_app_subreport.Rows(cont_y)("criterio1") = "-"
                        tb_app_subreport.Rows(cont_y)("criterio2") = "-"
                    End If
                Next

                'aggiungo riga vuota se il tiro è a 6 piattelli cosi da colmare vuoto, questo x pedane non definite nel tav_tiri
                If tb_app_subreport.Rows.Count < 6 Then
                    ' Array slots 1 to 6 collect the pedana numbers that are missing; slot 0 is
                    ' never used. For example, with pedane 1, 2 and 4 present, slots 1 to 3
                    ' receive 3, 5 and 6.
                    Dim pedana_manc(6) As Integer
                    Dim x As Integer = 1
                    For cont_y As Integer = 1 To 6
                        Dim dr_com() As DataRow = tb_app_subreport.Select("pedana=" & cont_y)
                        If dr_com.Length = 0 Then
                            pedana_manc(x) = cont_y
                            x += 1
                        End If
                    Next
                    'qui aggiungo le righe
                    x = 1
                    ' Adds placeholder rows for the missing pedane, in order, until the table
                    ' holds exactly six rows, so every squad prints six lines.
                    Do
                        Dim dr_app_sub As DataRow = tb_app_subreport.NewRow
                        dr_app_sub("pedana") = pedana_manc(x)
                        dr_app_sub("nome") = "---"
                        dr_app_sub("bib") = 0
                        tb_app_subreport.Rows.Add(dr_app_sub)
                        tb_app_subreport.AcceptChanges()
                        x += 1
                    Loop Until tb_app_subreport.Rows.Count = 6
                End If

                Dim dv As DataView = tb_app_subreport.DefaultView
                ' Sorting by pedana puts the real and placeholder rows in pedana order before they
                ' are bound.
                dv.Sort = "pedana ASC"
                Dim dt_squadre_report_sub As DataTable = dv.ToTable

                Label1.Text = Resources.Master.Resources.stringhe.Generic_Squadra & ": "
                'aggiungdo datasource al sub-report
                Riassunto_CampiSubRep.Report.DataSource = dt_squadre_report_sub
            Else
                ' A squad with no ds_squadre rows gets an empty table, so the subreport does not
                ' print the previous squad's shooters again.
                Riassunto_CampiSubRep.Report.DataSource = New DataTable
            End If

            ' Forces a new page after the 4th, 8th, 12th and later squads, so each page holds four
            ' squads.
            If contatore Mod 4 = 0 Then
                Detail1.NewPage = GrapeCity.ActiveReports.SectionReportModel.NewPage.After
            End If

            ' contatore moves on after every squad placed.
            contatore += 1
        End If

    End Sub

    Private Sub Riassunto_Campi_ReportEnd(ByVal sender As Object, ByVal eArgs As System.EventArgs) Handles Me.ReportEnd
        ' Disposes the subreport's rendered document as well as the report itself, then clears the
        ' field so the next ReportStart creates a new subreport.
        _aRiassunto_CampiSubRep.Document.Dispose()
        _aRiassunto_CampiSubRep.Dispose()
        _aRiassunto_CampiSubRep = Nothing
    End Sub

End Class
