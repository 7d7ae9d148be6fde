' Fills a section report's header and footer with logos, a title and sponsor images, then feeds an
' embedded subreport one row per detail pass. ReportStart runs first. It attaches a single
' MenuCampoSub instance to the subreport control, resets the counter, and sets pictures and labels
' from globally held file paths and texts. Each Detail1 format event then rebuilds the shared
' table as one row taken from the first row of dt_appoggio_report. It picks the columns by the
' counter, labels the row with a throw-type text and binds the table to the subreport. The counter
' and the table are the only state carried between events, so detail output depends on ReportStart
' having run before the first format.
Imports System.Data.SqlClient
Imports GrapeCity.ActiveReports
Imports GrapeCity.ActiveReports.Document
Imports GrapeCity.ActiveReports.Export.Pdf
Imports GrapeCity.ActiveReports.Export
Imports System.Data.OleDb
Imports System.Drawing
Imports GrapeCity.ActiveReports.SectionReportModel
Public Class MenuCampo

    ''' <summary>
    ''' Created lazily in ReportStart and kept for the life of this report instance, so repeated
    ''' runs reuse the same subreport object instead of building a new one.
    ''' </summary>
    Private _MenuCampoSubReport As MenuCampoSub = Nothing

    ''' <summary>
    ''' Row counter for the detail band, 1 on the first detail pass; it selects which group of five
    ''' piattello columns is read and is also written out as the tiro value.
    ''' </summary>
    Dim contatore As Integer = 1
    ''' <summary>
    ''' Shared one-row table handed to the subreport; it is cleared on every detail pass but keeps
    ''' its columns, which are only added the first time.
    ''' </summary>
    Public dt_MenuCamposubreport As New DataTable
    ''' <summary>
    ''' Runs at report start, before any detail formatting, and touches only header, page header and
    ''' page footer controls looked up by section and control name.
    ''' </summary>
    Private Sub Menu_Campo_ReportStart(sender As Object, e As EventArgs) Handles Me.ReportStart
        ' The Nothing check keeps a later run of the same instance from replacing the subreport
        ' already attached.
        If _MenuCampoSubReport Is Nothing Then
            _MenuCampoSubReport = New MenuCampoSub
            ' Me.MenuCampoSub here is the subreport control on this report, not the class of the
            ' same name; its Report property receives the cached instance.
            Me.MenuCampoSub.Report = _MenuCampoSubReport
        End If
        ' Restarting at 1 makes the first detail pass read piattello1, 6, 11, 16 and 21.
        contatore = 1
        Dim piclogo As New Picture
        piclogo = Me.Sections("ReportHeader1").Controls("Picture1")
        Dim titoloreport As New Label
        titoloreport = Me.Sections("ReportHeader1").Controls("Label1")
        Dim filelogo As String
        ' An empty returned path hides the header logo; any other returned value is opened
        ' directly as a bitmap file.
        filelogo = scelta_logo_stampa(vg_discipline_atene)
        If filelogo = "" Then
            piclogo.Visible = False
        Else
            Dim imglogo = New System.Drawing.Bitmap(filelogo)
            piclogo.Image = imglogo
        End If
        Dim titolo_report As String
        ' Title text comes from a helper and overwrites the header label on every start.
        titolo_report = scelta_intestazione_stampa()
        titoloreport.Text = titolo_report

        Dim pic_logofed As New Picture
        pic_logofed = Me.Sections("ReportHeader1").Controls("Picture8")
        Dim file_logo As String
        ' This slot and every footer picture below use the same pattern: the picture is shown only
        ' when the file exists, otherwise hidden, so a missing or empty path just leaves that area
        ' blank.
        file_logo = vg_Club_logo_fed
        If System.IO.File.Exists(file_logo) Then
            pic_logofed.Visible = True
            Dim imglogo = New System.Drawing.Bitmap(file_logo)
            pic_logofed.Image = imglogo
        Else
            pic_logofed.Visible = False
        End If

        Dim desgara As New Label
        desgara = Me.Sections("ReportHeader1").Controls("Label2")

        desgara.Text = vg_desgara

        Dim piclogoclub As New Picture
        piclogoclub = Me.Sections("PageFooter1").Controls("Picture3")
        Dim fileclub_logo As String
        fileclub_logo = vg_Club_logo
        If System.IO.File.Exists(fileclub_logo) Then
            piclogoclub.Visible = True
            Dim imglogo = New System.Drawing.Bitmap(fileclub_logo)
            piclogoclub.Image = imglogo
        Else
            piclogoclub.Visible = False
        End If
        ' When the single-sponsor option equals 1, all eight separate sponsor slots are hidden and
        ' one stretched picture shows the first sponsor file; any other value fills the eight
        ' slots one by one and leaves SponsorUnico as set in the designer.
        If vg_sponsor_all_InOne = 1 Then

            Picture4.Visible = False
            Picture5.Visible = False
            Picture6.Visible = False
            Picture7.Visible = False
            Picture9.Visible = False
            Picture10.Visible = False
            Picture11.Visible = False
            Picture12.Visible = False

            Dim fileclub_sponsor As String
            fileclub_sponsor = vg_Club_sponsor1
            If System.IO.File.Exists(fileclub_sponsor) Then
                SponsorUnico.Visible = True
                Dim imglogo = New System.Drawing.Bitmap(fileclub_sponsor)
                SponsorUnico.Image = imglogo
                ' Stretch makes the single image fill the whole control area regardless of its own
                ' proportions.
                SponsorUnico.SizeMode = SizeModes.Stretch
            Else
                SponsorUnico.Visible = False
            End If

        Else


            ' Slot order does not follow the numbers in the control names: sponsors 1 to 4 go to
            ' Picture4 to Picture7, sponsors 5 to 7 go to Picture10 to Picture12, and sponsor 8
            ' goes to Picture9.
            Dim piclogosponsor1 As New Picture
            piclogosponsor1 = Me.Sections("PageFooter1").Controls("Picture4")
            Dim fileclub_sponsor1 As String
            fileclub_sponsor1 = vg_Club_sponsor1
            If System.IO.File.Exists(fileclub_sponsor1) Then
                piclogosponsor1.Visible = True
                Dim imglogo = New System.Drawing.Bitmap(fileclub_sponsor1)
                piclogosponsor1.Image = imglogo
            Else
                piclogosponsor1.Visible = False
            End If

            Dim piclogosponsor2 As New Picture
            piclogosponsor2 = Me.Sections("PageFooter1").Controls("Picture5")
            Dim fileclub_sponsor2 As String
            fileclub_sponsor2 = vg_Club_sponsor2
            If System.IO.File.Exists(fileclub_sponsor2) Then
                piclogosponsor2.Visible = True
                Dim imglogo = New System.Drawing.Bitmap(fileclub_sponsor2)
                piclogosponsor2.Image = imglogo
            Else
                piclogosponsor2.Visible = False
            End If
            Dim piclogosponsor3 As New Picture
            piclogosponsor3 = Me.Sections("PageFooter1").Controls("Picture6")
            Dim fileclub_sponsor3 As String
            fileclub_sponsor3 = vg_Club_sponsor3
            If System.IO.File.Exists(fileclub_sponsor3) Then
                piclogosponsor3.Visible = True
                Dim imglogo = New System.Drawing.Bitmap(fileclub_sponsor3)
                piclogosponsor3.Image = imglogo
            Else
                piclogosponsor3.Visible = False
            End If
            Dim piclogosponsor4 As New Picture
            piclogosponsor4 = Me.Sections("PageFooter1").Controls("Picture7")
            Dim fileclub_sponsor4 As String
            fileclub_sponsor4 = vg_Club_sponsor4
            If System.IO.File.Exists(fileclub_sponsor4) Then
                piclogosponsor4.Visible = True
                Dim imglogo = New System.Drawing.Bitmap(fileclub_sponsor4)
                piclogosponsor4.Image = imglogo
            Else
                piclogosponsor4.Visible = False
            End If
            Dim piclogosponsor5 As New Picture
            piclogosponsor5 = Me.Sections("PageFooter1").Controls("Picture10")
            Dim fileclub_sponsor5 As String
            fileclub_sponsor5 = vg_Club_sponsor5
            If System.IO.File.Exists(fileclub_sponsor5) Then
                piclogosponsor5.Visible = True
                Dim imglogo = New System.Drawing.Bitmap(fileclub_sponsor5)
                piclogosponsor5.Image = imglogo
            Else
                piclogosponsor5.Visible = False
            End If
            Dim piclogosponsor6 As New Picture
            piclogosponsor6 = Me.Sections("PageFooter1").Controls("Picture11")
            Dim fileclub_sponsor6 As String
            fileclub_sponsor6 = vg_Club_sponsor6
            If System.IO.File.Exists(fileclub_sponsor6) Then
                piclogosponsor6.Visible = True
                Dim imglogo = New System.Drawing.Bitmap(fileclub_sponsor6)
                piclogosponsor6.Image = imglogo
            Else
                piclogosponsor6.Visible = False
            End If
            Dim piclogosponsor7 As New Picture
            piclogosponsor7 = Me.Sections("PageFooter1").Controls("Picture12")
            Dim fileclub_sponsor7 As String
            fileclub_sponsor7 = vg_Club_sponsor7
            If System.IO.File.Exists(fileclub_sponsor7) Then
                piclogosponsor7.Visible = True
                Dim imglogo = New System.Drawing.Bitmap(fileclub_sponsor7)
                piclogosponsor7.Image = imglogo
            Else
                piclogosponsor7.Visible = False
            End If
            Dim piclogosponsor8 As New Picture
            piclogosponsor8 = Me.Sections("PageFooter1").Controls("Picture9")
            Dim fileclub_sponsor8 As String
            fileclub_sponsor8 = vg_Club_sponsor8
            If System.IO.File.Exists(fileclub_sponsor8) Then
                piclogosponsor8.Visible = True
                Dim imglogo = New System.Drawing.Bitmap(fileclub_sponsor8)
                piclogosponsor8.Image = imglogo
            Else
                piclogosponsor8.Visible = False
            End If

        End If

        Dim piclogodatiman As New Picture
        piclogodatiman = Me.Sections("PageFooter1").Controls("Picture2")
        Dim filelogodatiman As String
        ' Fixed image under the application's base directory; the path is a plain string
        ' concatenation passed to Path.Combine as its only argument, so Combine adds no separator
        ' of its own.
        filelogodatiman = System.IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory & "Miscellaneus/LanvoMex1.png")
        If System.IO.File.Exists(filelogodatiman) Then
            piclogodatiman.Visible = True
            Dim imglogo = New System.Drawing.Bitmap(filelogodatiman)
            piclogodatiman.Image = imglogo
        Else
            piclogodatiman.Visible = False
        End If


        ' The five page-header labels are fetched by name, so these names must match the designer
        ' controls.
        Dim labtitolopiazzola1 As New Label
        labtitolopiazzola1 = Me.Sections("PageHeader1").Controls("Label4")

        Dim labtitolopiazzola2 As New Label
        labtitolopiazzola2 = Me.Sections("PageHeader1").Controls("Label5")
        Dim labtitolopiazzola3 As New Label
        labtitolopiazzola3 = Me.Sections("PageHeader1").Controls("Label6")
        Dim labtitolopiazzola4 As New Label
        labtitolopiazzola4 = Me.Sections("PageHeader1").Controls("Label7")
        Dim labtitolopiazzola5 As New Label
        labtitolopiazzola5 = Me.Sections("PageHeader1").Controls("Label8")

        ' The five column headings share one resource string and differ only by the number 1 to 5,
        ' matching the piazzola1 to piazzola5 columns filled in Detail1_Format.
        labtitolopiazzola1.Text = Resources.Master.Resources.stringhe.Generic_Piazzola & " 1"
        labtitolopiazzola2.Text = Resources.Master.Resources.stringhe.Generic_Piazzola & " 2"
        labtitolopiazzola3.Text = Resources.Master.Resources.stringhe.Generic_Piazzola & " 3"
        labtitolopiazzola4.Text = Resources.Master.Resources.stringhe.Generic_Piazzola & " 4"
        labtitolopiazzola5.Text = Resources.Master.Resources.stringhe.Generic_Piazzola & " 5"

    End Sub

    ''' <summary>
    ''' Called by the engine for each detail pass; each call produces exactly one row for the
    ''' subreport and advances contatore, so the n-th pass shows the n-th position of every
    ''' piazzola.
    ''' </summary>
    Private Sub Detail1_Format(sender As Object, eArgs As EventArgs) Handles Detail1.Format
        ' Clear drops the previous pass's row so the subreport never sees more than one row at a
        ' time.
        dt_MenuCamposubreport.Clear()
        ' Columns are added without a type, so they get the default string type; the Contains
        ' checks let the first pass build the schema and later passes skip it.
        If dt_MenuCamposubreport.Columns.Contains("piazzola1") = False Then dt_MenuCamposubreport.Columns.Add("piazzola1")
        If dt_MenuCamposubreport.Columns.Contains("piazzola2") = False Then dt_MenuCamposubreport.Columns.Add("piazzola2")
        If dt_MenuCamposubreport.Columns.Contains("piazzola3") = False Then dt_MenuCamposubreport.Columns.Add("piazzola3")
        If dt_MenuCamposubreport.Columns.Contains("piazzola4") = False Then dt_MenuCamposubreport.Columns.Add("piazzola4")
        If dt_MenuCamposubreport.Columns.Contains("piazzola5") = False Then dt_MenuCamposubreport.Columns.Add("piazzola5")
        If dt_MenuCamposubreport.Columns.Contains("piattello") = False Then dt_MenuCamposubreport.Columns.Add("piattello")
        If dt_MenuCamposubreport.Columns.Contains("tiro") = False Then dt_MenuCamposubreport.Columns.Add("tiro")
        Dim dr_MenuCamposubreport As DataRow
        dr_MenuCamposubreport = dt_MenuCamposubreport.NewRow
        ' 0 stands for the mixed case; the checks below raise it to 1 or 2, and the descrizione
        ' step may turn 2 into 3 or 4.
        Dim typelancio As Integer = 0


        ' For counter k, piazzola n reads piattello(k + 5 × (n − 1)); with k = 3 that is
        ' piattello3, 8, 13, 18 and 23. Counter values above 5 match no case, so the piazzola
        ' cells stay empty and typelancio stays 0.
        Select Case contatore

            Case 1
                ' Only the first row of dt_appoggio_report is ever read, whatever the counter; an
                ' empty table makes Rows(0) throw.
                dr_MenuCamposubreport("piazzola1") = dt_appoggio_report.Rows(0).Item("piattello1")
                dr_MenuCamposubreport("piazzola2") = dt_appoggio_report.Rows(0).Item("piattello6")
                dr_MenuCamposubreport("piazzola3") = dt_appoggio_report.Rows(0).Item("piattello11")
                dr_MenuCamposubreport("piazzola4") = dt_appoggio_report.Rows(0).Item("piattello16")
                dr_MenuCamposubreport("piazzola5") = dt_appoggio_report.Rows(0).Item("piattello21")
                ' All five values of length 1 give type 1 and all five of length 2 give type 2;
                ' any mix of lengths leaves 0. And does not short-circuit, so every Len here is
                ' evaluated.
                If Len(dt_appoggio_report.Rows(0).Item("piattello1")) = 1 And Len(dt_appoggio_report.Rows(0).Item("piattello6")) = 1 And Len(dt_appoggio_report.Rows(0).Item("piattello11")) = 1 And Len(dt_appoggio_report.Rows(0).Item("piattello16")) = 1 And Len(dt_appoggio_report.Rows(0).Item("piattello21")) = 1 Then
                    typelancio = 1

                End If
                If Len(dt_appoggio_report.Rows(0).Item("piattello1")) = 2 And Len(dt_appoggio_report.Rows(0).Item("piattello6")) = 2 And Len(dt_appoggio_report.Rows(0).Item("piattello11")) = 2 And Len(dt_appoggio_report.Rows(0).Item("piattello16")) = 2 And Len(dt_appoggio_report.Rows(0).Item("piattello21")) = 2 Then
                    typelancio = 2
                End If
                ' If any tipo_lancio among the same five positions differs, the type is forced to
                ' the mixed value whatever the lengths gave; equal values keep the result of the
                ' length checks.
                If dt_appoggio_report.Rows(0).Item("tipo_lancio1") = dt_appoggio_report.Rows(0).Item("tipo_lancio6") And dt_appoggio_report.Rows(0).Item("tipo_lancio6") = dt_appoggio_report.Rows(0).Item("tipo_lancio11") And dt_appoggio_report.Rows(0).Item("tipo_lancio11") = dt_appoggio_report.Rows(0).Item("tipo_lancio16") And dt_appoggio_report.Rows(0).Item("tipo_lancio16") = dt_appoggio_report.Rows(0).Item("tipo_lancio21") Then
                    typelancio = typelancio
                Else
                    typelancio = 0
                End If

            ' Cases 2 to 5 repeat case 1 with every column index shifted up by one per case.
            Case 2
                dr_MenuCamposubreport("piazzola1") = dt_appoggio_report.Rows(0).Item("piattello2")
                dr_MenuCamposubreport("piazzola2") = dt_appoggio_report.Rows(0).Item("piattello7")
                dr_MenuCamposubreport("piazzola3") = dt_appoggio_report.Rows(0).Item("piattello12")
                dr_MenuCamposubreport("piazzola4") = dt_appoggio_report.Rows(0).Item("piattello17")
                dr_MenuCamposubreport("piazzola5") = dt_appoggio_report.Rows(0).Item("piattello22")
                If Len(dt_appoggio_report.Rows(0).Item("piattello2")) = 1 And Len(dt_appoggio_report.Rows(0).Item("piattello7")) = 1 And Len(dt_appoggio_report.Rows(0).Item("piattello12")) = 1 And Len(dt_appoggio_report.Rows(0).Item("piattello17")) = 1 And Len(dt_appoggio_report.Rows(0).Item("piattello22")) = 1 Then
                    typelancio = 1
                End If
                If Len(dt_appoggio_report.Rows(0).Item("piattello2")) = 2 And Len(dt_appoggio_report.Rows(0).Item("piattello7")) = 2 And Len(dt_appoggio_report.Rows(0).Item("piattello12")) = 2 And Len(dt_appoggio_report.Rows(0).Item("piattello17")) = 2 And Len(dt_appoggio_report.Rows(0).Item("piattello22")) = 2 Then
                    typelancio = 2
                End If
                If dt_appoggio_report.Rows(0).Item("tipo_lancio2") = dt_appoggio_report.Rows(0).Item("tipo_lancio7") And dt_appoggio_report.Rows(0).Item("tipo_lancio7") = dt_appoggio_report.Rows(0).Item("tipo_lancio12") And dt_appoggio_report.Rows(0).Item("tipo_lancio12") = dt_appoggio_report.Rows(0).Item("tipo_lancio17") And dt_appoggio_report.Rows(0).Item("tipo_lancio17") = dt_appoggio_report.Rows(0).Item("tipo_lancio22") Then
                    typelancio = typelancio
                Else
                    typelancio = 0
                End If

            Case 3
                dr_MenuCamposubreport("piazzola1") = dt_appoggio_report.Rows(0).Item("piattello3")
                dr_MenuCamposubreport("piazzola2") = dt_appoggio_report.Rows(0).Item("piattello8")
                dr_MenuCamposubreport("piazzola3") = dt_appoggio_report.Rows(0).Item("piattello13")
                dr_MenuCamposubreport("piazzola4") = dt_appoggio_report.Rows(0).Item("piattello18")
                dr_MenuCamposubreport("piazzola5") = dt_appoggio_report.Rows(0).Item("piattello23")
                If Len(dt_appoggio_report.Rows(0).Item("piattello3")) = 1 And Len(dt_appoggio_report.Rows(0).Item("piattello8")) = 1 And Len(dt_appoggio_report.Rows(0).Item("piattello13")) = 1 And Len(dt_appoggio_report.Rows(0).Item("piattello18")) = 1 And Len(dt_appoggio_report.Rows(0).Item("piattello23")) = 1 Then
                    typelancio = 1
                End If
                If Len(dt_appoggio_report.Rows(0).Item("piattello3")) = 2 And Len(dt_appoggio_report.Rows(0).Item("piattello8")) = 2 And Len(dt_appoggio_report.Rows(0).Item("piattello13")) = 2 And Len(dt_appoggio_report.Rows(0).Item("piattello18")) = 2 And Len(dt_appoggio_report.Rows(0).Item("piattello23")) = 2 Then
                    typelancio = 2
                End If
                If dt_appoggio_report.Rows(0).Item("tipo_lancio3") = dt_appoggio_report.Rows(0).Item("tipo_lancio8") And dt_appoggio_report.Rows(0).Item("tipo_lancio8") = dt_appoggio_report.Rows(0).Item("tipo_lancio13") And dt_appoggio_report.Rows(0).Item("tipo_lancio13") = dt_appoggio_report.Rows(0).Item("tipo_lancio18") And dt_appoggio_report.Rows(0).Item("tipo_lancio18") = dt_appoggio_report.Rows(0).Item("tipo_lancio23") Then
                    typelancio = typelancio
                Else
                    typelancio = 0
                End If

            Case 4
                dr_MenuCamposubreport("piazzola1") = dt_appoggio_report.Rows(0).Item("piattello4")
                dr_MenuCamposubreport("piazzola2") = dt_appoggio_report.Rows(0).Item("piattello9")
                dr_MenuCamposubreport("piazzola3") = dt_appoggio_report.Rows(0).Item("piattello14")
                dr_MenuCamposubreport("piazzola4") = dt_appoggio_report.Rows(0).Item("piattello19")
                dr_MenuCamposubreport("piazzola5") = dt_appoggio_report.Rows(0).Item("piattello24")
                If Len(dt_appoggio_report.Rows(0).Item("piattello4")) = 1 And Len(dt_appoggio_report.Rows(0).Item("piattello9")) = 1 And Len(dt_appoggio_report.Rows(0).Item("piattello14")) = 1 And Len(dt_appoggio_report.Rows(0).Item("piattello19")) = 1 And Len(dt_appoggio_report.Rows(0).Item("piattello24")) = 1 Then
                    typelancio = 1
                End If
                If Len(dt_appoggio_report.Rows(0).Item("piattello4")) = 2 And Len(dt_appoggio_report.Rows(0).Item("piattello9")) = 2 And Len(dt_appoggio_report.Rows(0).Item("piattello14")) = 2 And Len(dt_appoggio_report.Rows(0).Item("piattello19")) = 2 And Len(dt_appoggio_report.Rows(0).Item("piattello24")) = 2 Then
                    typelancio = 2
                End If
                If dt_appoggio_report.Rows(0).Item("tipo_lancio4") = dt_appoggio_report.Rows(0).Item("tipo_lancio9") And dt_appoggio_report.Rows(0).Item("tipo_lancio9") = dt_appoggio_report.Rows(0).Item("tipo_lancio14") And dt_appoggio_report.Rows(0).Item("tipo_lancio14") = dt_appoggio_report.Rows(0).Item("tipo_lancio19") And dt_appoggio_report.Rows(0).Item("tipo_lancio19") = dt_appoggio_report.Rows(0).Item("tipo_lancio24") Then
                    typelancio = typelancio
                Else
                    typelancio = 0
                End If

            Case 5
                dr_MenuCamposubreport("piazzola1") = dt_appoggio_report.Rows(0).Item("piattello5")
                dr_MenuCamposubreport("piazzola2") = dt_appoggio_report.Rows(0).Item("piattello10")
                dr_MenuCamposubreport("piazzola3") = dt_appoggio_report.Rows(0).Item("piattello15")
                dr_MenuCamposubreport("piazzola4") = dt_appoggio_report.Rows(0).Item("piattello20")
                dr_MenuCamposubreport("piazzola5") = dt_appoggio_report.Rows(0).Item("piattello25")
                If Len(dt_appoggio_report.Rows(0).Item("piattello5")) = 1 And Len(dt_appoggio_report.Rows(0).Item("piattello10")) = 1 And Len(dt_appoggio_report.Rows(0).Item("piattello15")) = 1 And Len(dt_appoggio_report.Rows(0).Item("piattello20")) = 1 And Len(dt_appoggio_report.Rows(0).Item("piattello25")) = 1 Then
                    typelancio = 1
                End If
                If Len(dt_appoggio_report.Rows(0).Item("piattello5")) = 2 And Len(dt_appoggio_report.Rows(0).Item("piattello10")) = 2 And Len(dt_appoggio_report.Rows(0).Item("piattello15")) = 2 And Len(dt_appoggio_report.Rows(0).Item("piattello20")) = 2 And Len(dt_appoggio_report.Rows(0).Item("piattello25")) = 2 Then
                    typelancio = 2
                End If
                If dt_appoggio_report.Rows(0).Item("tipo_lancio5") = dt_appoggio_report.Rows(0).Item("tipo_lancio10") And dt_appoggio_report.Rows(0).Item("tipo_lancio10") = dt_appoggio_report.Rows(0).Item("tipo_lancio15") And dt_appoggio_report.Rows(0).Item("tipo_lancio15") = dt_appoggio_report.Rows(0).Item("tipo_lancio20") And dt_appoggio_report.Rows(0).Item("tipo_lancio20") = dt_appoggio_report.Rows(0).Item("tipo_lancio25") Then
                    typelancio = typelancio
                Else
                    typelancio = 0
                End If

        End Select

        ' A result of type 2 is refined further using the number that follows the first seven
        ' characters of descrizione.
        If typelancio = 2 Then
            Dim stringa_lancio_a As String
            ' Mid starting at position 8 with length Len − 7 returns everything after the first
            ' seven characters; for a nine-character description it yields the last two
            ' characters.
            stringa_lancio_a = Mid(dt_appoggio_report.Rows(0).Item("descrizione"), 8, Len(dt_appoggio_report.Rows(0).Item("descrizione")) - 7)
            ' Comparing this string with integers converts it to Double, so a non-numeric
            ' remainder throws. Ranges 9–16 and 25–32 give 3, while 17–24 and 33–40 give 4. For
            ' example 20 gives 4 and 30 gives 3, while 5 or 41 leave type 2.
            If stringa_lancio_a >= 9 And stringa_lancio_a <= 16 Then typelancio = 3
            If stringa_lancio_a >= 17 And stringa_lancio_a <= 24 Then typelancio = 4
            If stringa_lancio_a >= 25 And stringa_lancio_a <= 32 Then typelancio = 3
            If stringa_lancio_a >= 33 And stringa_lancio_a <= 40 Then typelancio = 4
        End If

        ' Each type maps to one localized text in the piattello column: 1 and 2 to setup strings,
        ' 3 and 4 to the two double texts, and 0 to the mixed text.
        If typelancio = 1 Then
            dr_MenuCamposubreport("piattello") = Resources.Master.Resources.stringhe.F_Setup_load25
        End If
        If typelancio = 2 Then
            dr_MenuCamposubreport("piattello") = Resources.Master.Resources.stringhe.F_Setup_load26
        End If
        If typelancio = 3 Then
            dr_MenuCamposubreport("piattello") = Resources.Master.Resources.stringhe.Generic_DoppiaalloSparo
        End If
        If typelancio = 4 Then
            dr_MenuCamposubreport("piattello") = Resources.Master.Resources.stringhe.Generic_DoppiaSimultanea
        End If
        If typelancio = 0 Then
            dr_MenuCamposubreport("piattello") = Resources.Master.Resources.stringhe.Generic_Misto
        End If

        ' Stored as text, since the tiro column has the default string type.
        dr_MenuCamposubreport("tiro") = contatore


        ' AcceptChanges commits the added row, so the table has no pending changes when the
        ' subreport binds to it.
        dt_MenuCamposubreport.Rows.Add(dr_MenuCamposubreport)
        dt_MenuCamposubreport.AcceptChanges()
        ' contatore is reset in ReportStart, so a second run of the same instance starts again
        ' from 1.
        contatore += 1
        ' The same table object is assigned on every pass, after the counter has moved on, so the
        ' subreport reads the row just built.
        Me.MenuCampoSub.Report.DataSource = dt_MenuCamposubreport

    End Sub


End Class
