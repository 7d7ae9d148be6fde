' Builds a flag-listing section report that shows three countries and flags per detail row,
' grouped by a "gruppo" value. ReportStart fills the header and footer once per run with the event
' logo, the printed heading, the event name, and the federation, club, sponsor and MultiPull
' logos, hiding each picture that has no file. Each Detail1 format pass then copies the
' dt_appoggio_report row whose "ordine" equals the running counter into a one-row table and binds
' it to the subreport's Report. The counter, that table and the subreport instance are shared
' between the two handlers, so ReportStart must run before the first detail pass.
Imports GrapeCity.ActiveReports
Imports GrapeCity.ActiveReports.SectionReportModel
Imports System.Drawing.Printing
Imports System.IO


Public Class Bandiere_finali
    ''' <summary>
    ''' Created lazily on the first ReportStart and then kept, so a second run of the same report
    ''' reuses this subreport instead of building a new one.
    ''' </summary>
    Dim _Bandiere_finaliSubReport As Bandiere_finali_sub = Nothing
    ''' <summary>
    ''' Holds at most one row at a time: the row for the detail currently being formatted. Its
    ''' columns are added on the first format pass and kept afterwards.
    ''' </summary>
    Public dt_MenuCamposubreport As New DataTable
    ''' <summary>
    ''' Running 1-based "ordine" value looked up in dt_appoggio_report. It is reset at report start
    ''' and advanced once per detail pass.
    ''' </summary>
    Dim contatore As Integer = 1
    Private Sub Bandiere_finali_ReportStart(sender As Object, e As EventArgs) Handles Me.ReportStart
        If _Bandiere_finaliSubReport Is Nothing Then
            _Bandiere_finaliSubReport = New Bandiere_finali_sub()
            Bandiere_finali_sub.Report = _Bandiere_finaliSubReport

        End If
        ' Resetting here makes a rerun start again from ordine=1 rather than continuing from the
        ' last value reached.
        contatore = 1
        Dim logo_gara As New Picture
        logo_gara = Me.Sections("ReportHeader1").Controls("Picture1")
        Dim testata As New Label
        testata = Me.Sections("ReportHeader1").Controls("Label1")


        ' An empty path hides the event logo. A non-empty path is loaded as given, without the
        ' File.Exists check used for the other pictures below.
        Dim PathLogo As String = GenericStampe.scelta_logo_stampa(vg_discipline_atene)
        If PathLogo = "" Then
            logo_gara.Visible = False

        Else
            logo_gara.Image = New Bitmap(PathLogo)
        End If


        'carica testata 
        Dim titolo As String = GenericStampe.scelta_intestazione_stampa()
        testata.Text = titolo


        Dim Logo_fed As New Picture
        Logo_fed = Me.Sections("ReportHeader1").Controls("Picture13")
        Dim Path_logo_fed As String = vg_club_logo_fed

        ' Each optional image follows the same rule: it is shown only when its file exists, and
        ' otherwise hidden, so an unset or missing path leaves a blank slot.
        If System.IO.File.Exists(Path_logo_fed) Then
            Logo_fed.Visible = True
            Logo_fed.Image = New Bitmap(Path_logo_fed)
        Else
            Logo_fed.Visible = False
        End If

        Dim nome_gara As New Label
        nome_gara = Me.Sections("ReportHeader1").Controls("Label2")
        nome_gara.Text = vg_desgara


        Dim Logo_club As New Picture
        Logo_club = Me.Sections("PageFooter1").Controls("Picture3")
        Dim PathLogoClub As String = vg_club_logo
        If System.IO.File.Exists(PathLogoClub) Then
            Logo_club.Visible = True
            Logo_club.Image = New Bitmap(PathLogoClub)
        Else
            Logo_club.Visible = False
        End If

        ' lista logo sponsor 
        '------------------------------------------------------------------------------------------------------------------------------------------
        If vg_sponsor_all_InOne = 1 Then  ' inserimento spondor come una sola grande immagine -----------------------------------------------------
            Picture4.Visible = False
            Picture5.Visible = False
            Picture6.Visible = False
            Picture7.Visible = False
            Picture9.Visible = False
            Picture10.Visible = False
            Picture11.Visible = False
            Picture12.Visible = False
            Dim Logo_sponsor0 As String = vg_club_sponsor1
            If System.IO.File.Exists(Logo_sponsor0) Then
                SponsorUnico.Visible = True
                SponsorUnico.Image = New Bitmap(Logo_sponsor0)
                SponsorUnico.SizeMode = SizeModes.Stretch
            Else
                SponsorUnico.Visible = False
            End If
        Else   'inserimento di immagini separate ---------------------------------------------------------------------------------------------------
            ' Picture8 is not part of the sponsor set, so sponsor 5 goes into Picture9.
            Dim Logo_sponsor1 As New Picture
            Logo_sponsor1 = Me.Sections("PageFooter1").Controls("Picture4")
            Dim nuovonomeLogoSponsor1 As String = vg_club_sponsor1
            If System.IO.File.Exists(nuovonomeLogoSponsor1) Then
                Logo_sponsor1.Visible = True
                Logo_sponsor1.Image = New Bitmap(nuovonomeLogoSponsor1)
            Else
                Logo_sponsor1.Visible = False
            End If

            Dim Logo_sponsor2 As New Picture
            Logo_sponsor2 = Me.Sections("PageFooter1").Controls("Picture5")
            Dim nuovonomeLogoSponsor2 As String = vg_club_sponsor2
            If System.IO.File.Exists(nuovonomeLogoSponsor2) Then
                Logo_sponsor2.Visible = True
                Logo_sponsor2.Image = New Bitmap(nuovonomeLogoSponsor2)
            Else
                Logo_sponsor2.Visible = False
            End If

            Dim Logo_sponsor3 As New Picture
            Logo_sponsor3 = Me.Sections("PageFooter1").Controls("Picture6")
            Dim nuovonomeLogoSponsor3 As String = vg_club_sponsor3
            If System.IO.File.Exists(nuovonomeLogoSponsor3) Then
                Logo_sponsor3.Visible = True
                Logo_sponsor3.Image = New Bitmap(nuovonomeLogoSponsor3)
            Else
                Logo_sponsor3.Visible = False
            End If

            Dim Logo_sponsor4 As New Picture
            Logo_sponsor4 = Me.Sections("PageFooter1").Controls("Picture7")
            Dim nuovonomeLogoSponsor4 As String = vg_club_sponsor4
            If System.IO.File.Exists(nuovonomeLogoSponsor4) Then
                Logo_sponsor4.Visible = True
                Logo_sponsor4.Image = New Bitmap(nuovonomeLogoSponsor4)
            Else
                Logo_sponsor4.Visible = False
            End If

            Dim Logo_sponsor5 As New Picture
            Logo_sponsor5 = Me.Sections("PageFooter1").Controls("Picture9")
            Dim nuovonomeLogoSponsor5 As String = vg_club_sponsor5
            If System.IO.File.Exists(nuovonomeLogoSponsor5) Then
                Logo_sponsor5.Visible = True
                Logo_sponsor5.Image = New Bitmap(nuovonomeLogoSponsor5)
            Else
                Logo_sponsor5.Visible = False
            End If

            Dim Logo_sponsor6 As New Picture
            Logo_sponsor6 = Me.Sections("PageFooter1").Controls("Picture10")
            Dim nuovonomeLogoSponsor6 As String = vg_club_sponsor6
            If System.IO.File.Exists(nuovonomeLogoSponsor6) Then
                Logo_sponsor6.Visible = True
                Logo_sponsor6.Image = New Bitmap(nuovonomeLogoSponsor6)
            Else
                Logo_sponsor6.Visible = False
            End If

            Dim Logo_sponsor7 As New Picture
            Logo_sponsor7 = Me.Sections("PageFooter1").Controls("Picture11")
            Dim nuovonomeLogoSponsor7 As String = vg_club_sponsor7
            If System.IO.File.Exists(nuovonomeLogoSponsor7) Then
                Logo_sponsor7.Visible = True
                Logo_sponsor7.Image = New Bitmap(nuovonomeLogoSponsor7)
            Else
                Logo_sponsor7.Visible = False
            End If

            Dim Logo_sponsor8 As New Picture
            Logo_sponsor8 = Me.Sections("PageFooter1").Controls("Picture12")
            Dim nuovonomeLogoSponsor8 As String = vg_club_sponsor8
            If System.IO.File.Exists(nuovonomeLogoSponsor8) Then
                Logo_sponsor8.Visible = True
                Logo_sponsor8.Image = New Bitmap(nuovonomeLogoSponsor8)
            Else
                Logo_sponsor8.Visible = False
            End If
        End If


        ' logo MultiPull --------------------------------------------------------------------------------------------------------------------------

        Dim Logo_multipull As New Picture
        Logo_multipull = Me.Sections("PageFooter1").Controls("Picture2")
        ' The path is built from the application's base directory, so the image has to be shipped
        ' in a Miscellaneus folder beside the executable.
        Dim Logo_Path As String = System.IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory + "Miscellaneus/MultiPullbyEP1.png")
        If System.IO.File.Exists(Logo_Path) Then
            Logo_multipull.Visible = True
            Logo_multipull.Image = New Bitmap(Logo_Path)
        Else
            Logo_multipull.Visible = False
        End If
    End Sub
    ''' <summary>
    ''' Runs once per detail row. The row's data comes from the counter, not from the report's own
    ''' data source.
    ''' </summary>
    Private Sub Detail1_Format(sender As Object, eArgs As EventArgs) Handles Detail1.Format

        ' NewPage keeps its value between passes, so it is cleared first. Otherwise a break set
        ' after row 4 would repeat after every later row.
        Detail1.NewPage = NewPage.None
        ' Clear drops the rows but keeps the columns. Because of this, the Contains checks below
        ' add the columns only on the first pass.
        dt_MenuCamposubreport.Clear()
        If Not dt_MenuCamposubreport.Columns.Contains("gruppo") Then
            dt_MenuCamposubreport.Columns.Add("gruppo")
        End If
        If Not dt_MenuCamposubreport.Columns.Contains("nazione1") Then
            dt_MenuCamposubreport.Columns.Add("nazione1")
        End If
        If Not dt_MenuCamposubreport.Columns.Contains("nazione2") Then
            dt_MenuCamposubreport.Columns.Add("nazione2")
        End If
        If Not dt_MenuCamposubreport.Columns.Contains("nazione3") Then
            dt_MenuCamposubreport.Columns.Add("nazione3")
        End If
        If Not dt_MenuCamposubreport.Columns.Contains("bandiera1") Then
            ' Flag columns are typed as byte arrays so the image bytes from dt_appoggio_report can
            ' be copied into them unchanged.
            dt_MenuCamposubreport.Columns.Add("bandiera1", GetType(Byte()))
        End If
        If Not dt_MenuCamposubreport.Columns.Contains("bandiera2") Then
            dt_MenuCamposubreport.Columns.Add("bandiera2", GetType(Byte()))
        End If
        If Not dt_MenuCamposubreport.Columns.Contains("bandiera3") Then
            dt_MenuCamposubreport.Columns.Add("bandiera3", GetType(Byte()))
        End If
        Dim dr_menu_Titolo As DataRow
        Dim drl_menu_Titolo() As DataRow

        ' For example, on the third pass the filter is "ordine=3". When no row matches, the table
        ' stays empty and the subreport is bound with no rows. When several rows match, only the
        ' first is used.
        drl_menu_Titolo = dt_appoggio_report.Select("ordine=" & contatore)
        If drl_menu_Titolo.Length > 0 Then
            dr_menu_Titolo = dt_MenuCamposubreport.NewRow
            dr_menu_Titolo("gruppo") = drl_menu_Titolo(0)("gruppo")
            dr_menu_Titolo("nazione1") = drl_menu_Titolo(0)("descrizione1")
            dr_menu_Titolo("bandiera1") = drl_menu_Titolo(0)("bandiera1")

            dr_menu_Titolo("nazione2") = drl_menu_Titolo(0)("descrizione2")
            dr_menu_Titolo("bandiera2") = drl_menu_Titolo(0)("bandiera2")

            dr_menu_Titolo("nazione3") = drl_menu_Titolo(0)("descrizione3")
            dr_menu_Titolo("bandiera3") = drl_menu_Titolo(0)("bandiera3")

            dt_MenuCamposubreport.Rows.Add(dr_menu_Titolo)
            ' Commits the new row so the subreport sees it as an unchanged row.
            dt_MenuCamposubreport.AcceptChanges()
        End If

        ' The subreport is rebound on every pass, so it renders only the row prepared just above.
        Bandiere_finali_sub.Report.DataSource = dt_MenuCamposubreport

        ' A page break after this detail is forced only on multiples of four and only past the
        ' first page. For example, counter 4 on page 1 forces no break, while counter 8 on page 2
        ' sets NewPage.After.
        If contatore Mod 4 = 0 Then
            If PageNumber > 1 Then
                Detail1.NewPage = NewPage.After
            End If
        End If
        ' The counter is advanced after the break check, so the check uses the row just laid out
        ' and the next pass looks up the following ordine.
        contatore += 1
    End Sub

End Class
