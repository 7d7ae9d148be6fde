''' <summary>
''' Fills the report header and page footer once when the report starts, then chooses a team field
''' for each detail row. A logo and heading come from helper calls, and the event text and image
''' paths come from variables the class does not declare. Each picture is loaded only when its path
''' passes a check; otherwise the control is hidden. The sponsor area shows either one combined
''' image or up to eight separate slots, depending on a global switch. During detail formatting, a
''' display flag decides which of two team text boxes appears.
''' </summary>
Public Class EntryList

    Private Sub EntryList_ReportStart(sender As Object, e As EventArgs) Handles Me.ReportStart
        Dim picture1 As New GrapeCity.ActiveReports.SectionReportModel.Picture
        Dim label1 As New GrapeCity.ActiveReports.SectionReportModel.Label

        ' Controls are found by their designer name inside a named section, so renaming a control
        ' or section in the designer leaves these casts with nothing to set.
        picture1 = CType(Me.Sections("ReportHeader1").Controls("Picture1"), GrapeCity.ActiveReports.SectionReportModel.Picture)
        label1 = CType(Me.Sections("ReportHeader1").Controls("Label1"), GrapeCity.ActiveReports.SectionReportModel.Label)
        Dim vl_logo_federale As String
        vl_logo_federale = scelta_logo_stampa(vg_discipline_atene)
        ' An empty string from the helper means no logo, so the picture is hidden. Any other value
        ' is used directly as an image path with no existence check, so it must name a readable
        ' image file.
        If vl_logo_federale = "" Then
            picture1.Visible = False
        Else
            picture1.Image = New Bitmap(vl_logo_federale)
        End If

        Dim vl_intestazione As String
        ' The helper's returned text replaces the header label's design-time text on every run.
        vl_intestazione = scelta_intestazione_stampa()
        label1.Text = vl_intestazione


        Dim picture13 As New GrapeCity.ActiveReports.SectionReportModel.Picture
        picture13 = CType(Me.Sections("ReportHeader1").Controls("Picture13"), GrapeCity.ActiveReports.SectionReportModel.Picture)
        Dim vl_logo_club_fed As String
        vl_logo_club_fed = vg_club_logo_fed



        ' File.Exists returns False for an empty or Nothing path, so an unset logo variable hides
        ' this picture instead of failing in the Bitmap constructor.
        If IO.File.Exists(vl_logo_club_fed) Then
            picture13.Visible = True
            picture13.Image = New Bitmap(vl_logo_club_fed)
        Else
            picture13.Visible = False
        End If


        Dim label2 As New GrapeCity.ActiveReports.SectionReportModel.Label
        label2 = CType(Me.Sections("ReportHeader1").Controls("Label2"), GrapeCity.ActiveReports.SectionReportModel.Label)
        ' The description variable is copied as is, with no empty check, so an empty value leaves
        ' the label blank.
        label2.Text = vg_desgara

        Dim picture3 As New GrapeCity.ActiveReports.SectionReportModel.Picture
        picture3 = CType(Me.Sections("PageFooter1").Controls("Picture3"), GrapeCity.ActiveReports.SectionReportModel.Picture)
        Dim vl_logo_club As String
        vl_logo_club = vg_club_logo


        If IO.File.Exists(vl_logo_club) Then
            picture3.Visible = True
            picture3.Image = New Bitmap(vl_logo_club)
        Else
            picture3.Visible = False
        End If

        ' A value of exactly 1 selects the combined sponsor mode, and any other value falls to the
        ' eight-slot branch. In combined mode only the first sponsor path is used, and the eight
        ' slot pictures are hidden so they do not show alongside it.
        If vg_sponsor_all_InOne = 1 Then
            Me.Picture4.Visible = False
            Me.Picture5.Visible = False
            Me.Picture6.Visible = False
            Me.Picture7.Visible = False
            Me.Picture9.Visible = False
            Me.Picture10.Visible = False
            Me.Picture11.Visible = False
            Me.Picture12.Visible = False

            Dim vl_logo_club1 As String
            vl_logo_club1 = vg_club_sponsor1
            If IO.File.Exists(vl_logo_club1) Then
                Me.SponsorUnico.Visible = True
                Me.SponsorUnico.Image = New Bitmap(vl_logo_club1)
                ' Stretch fills the whole control area with the single sponsor image, whatever its
                ' aspect ratio.
                Me.SponsorUnico.SizeMode = GrapeCity.ActiveReports.SectionReportModel.SizeModes.Stretch
            Else
                Me.SponsorUnico.Visible = False
            End If
        Else
            ' In slot mode, sponsor variables 1 to 8 map in order to Picture4, 5, 6, 7, 9, 10, 11
            ' and 12. For example, the fifth sponsor path goes to Picture9. Each slot is shown or
            ' hidden on its own, so gaps can appear where a path is missing.
            Dim picture4 As New GrapeCity.ActiveReports.SectionReportModel.Picture
            picture4 = CType(Me.Sections("PageFooter1").Controls("Picture4"), GrapeCity.ActiveReports.SectionReportModel.Picture)
            Dim vl_logo_club1 As String
            vl_logo_club1 = vg_club_sponsor1


            If IO.File.Exists(vl_logo_club1) Then
                picture4.Visible = True
                picture4.Image = New Bitmap(vl_logo_club1)
            Else
                picture4.Visible = False
            End If

            Dim picture5 As New GrapeCity.ActiveReports.SectionReportModel.Picture
            picture5 = CType(Me.Sections("PageFooter1").Controls("Picture5"), GrapeCity.ActiveReports.SectionReportModel.Picture)
            Dim vl_logo_club2 As String
            vl_logo_club2 = vg_club_sponsor2


            If IO.File.Exists(vl_logo_club2) Then
                picture5.Visible = True
                picture5.Image = New Bitmap(vl_logo_club2)
            Else
                picture5.Visible = False
            End If

            Dim picture6 As New GrapeCity.ActiveReports.SectionReportModel.Picture
            picture6 = CType(Me.Sections("PageFooter1").Controls("Picture6"), GrapeCity.ActiveReports.SectionReportModel.Picture)
            Dim vl_logo_club3 As String
            vl_logo_club3 = vg_club_sponsor3

            If IO.File.Exists(vl_logo_club3) Then
                picture6.Visible = True
                picture6.Image = New Bitmap(vl_logo_club3)
            Else
                picture6.Visible = False
            End If

            Dim picture7 As New GrapeCity.ActiveReports.SectionReportModel.Picture
            picture7 = CType(Me.Sections("PageFooter1").Controls("Picture7"), GrapeCity.ActiveReports.SectionReportModel.Picture)
            Dim vl_logo_club4 As String
            vl_logo_club4 = vg_club_sponsor4


            ' This follows the same pattern as the slots above: the picture is visible only when
            ' the fourth sponsor file exists.
            If IO.File.Exists(vl_logo_club4) Then
                picture7.Visible = True
                picture7.Image = New Bitmap(vl_logo_club4)
            Else
                picture7.Visible = False
            End If

            Dim picture9 As New GrapeCity.ActiveReports.SectionReportModel.Picture
            picture9 = CType(Me.Sections("PageFooter1").Controls("Picture9"), GrapeCity.ActiveReports.SectionReportModel.Picture)
            Dim vl_logo_club5 As String
            vl_logo_club5 = vg_club_sponsor5


            If IO.File.Exists(vl_logo_club5) Then
                picture9.Visible = True
                picture9.Image = New Bitmap(vl_logo_club5)
            Else
                picture9.Visible = False
            End If

            Dim picture10 As New GrapeCity.ActiveReports.SectionReportModel.Picture
            picture10 = CType(Me.Sections("PageFooter1").Controls("Picture10"), GrapeCity.ActiveReports.SectionReportModel.Picture)
            Dim vl_logo_club6 As String
            vl_logo_club6 = vg_club_sponsor6


            ' The sixth sponsor path feeds Picture10, following the index shift that skips
            ' Picture8.
            If IO.File.Exists(vl_logo_club6) Then
                picture10.Visible = True
                picture10.Image = New Bitmap(vl_logo_club6)
            Else
                picture10.Visible = False
            End If

            Dim picture11 As New GrapeCity.ActiveReports.SectionReportModel.Picture
            picture11 = CType(Me.Sections("PageFooter1").Controls("Picture11"), GrapeCity.ActiveReports.SectionReportModel.Picture)
            Dim vl_logo_club7 As String
            vl_logo_club7 = vg_club_sponsor7

            If IO.File.Exists(vl_logo_club7) Then
                picture11.Visible = True
                picture11.Image = New Bitmap(vl_logo_club7)
            Else
                picture11.Visible = False
            End If

            Dim picture12 As New GrapeCity.ActiveReports.SectionReportModel.Picture
            picture12 = CType(Me.Sections("PageFooter1").Controls("Picture12"), GrapeCity.ActiveReports.SectionReportModel.Picture)
            Dim vl_logo_club8 As String
            vl_logo_club8 = vg_club_sponsor8

            ' The last slot, Picture12, takes the eighth sponsor path.
            If IO.File.Exists(vl_logo_club8) Then
                picture12.Visible = True
                picture12.Image = New Bitmap(vl_logo_club8)
            Else
                picture12.Visible = False
            End If
        End If


        Dim picture2 As New GrapeCity.ActiveReports.SectionReportModel.Picture
        picture2 = CType(Me.Sections("PageFooter1").Controls("Picture2"), GrapeCity.ActiveReports.SectionReportModel.Picture)


        Dim percorsoDelLogo As String
        ' The path is built by plain concatenation of the base directory and a relative name
        ' before Path.Combine sees it, so it relies on BaseDirectory ending with a separator.
        ' Given a single argument, Path.Combine returns it unchanged.
        percorsoDelLogo = IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory & "Miscellaneus/MultiPullbyEP1.png")

        ' A missing bundled image only hides Picture2, and the report still renders.
        If IO.File.Exists(percorsoDelLogo) Then
            picture2.Visible = True
            picture2.Image = New Bitmap(percorsoDelLogo)
        Else
            picture2.Visible = False
        End If
    End Sub

    ''' <summary>
    ''' This runs for every detail row, but it reads only the global flag, so all rows in one run
    ''' get the same choice.
    ''' </summary>
    Private Sub Detail1_Format(sender As Object, eArgs As EventArgs) Handles Detail1.Format
        ' Flag values 0, 1, 2, 10, 11 and 12 show the special team field, and any other value,
        ' such as 3, shows the standard one. Exactly one of the two fields is visible in either
        ' case.
        If vg_flag_vis = 0 Or vg_flag_vis = 10 Or vg_flag_vis = 1 Or vg_flag_vis = 11 Or vg_flag_vis = 2 Or vg_flag_vis = 12 Then
            txtteam1.Visible = False
            txtteam_speciale1.Visible = True
        Else
            txtteam1.Visible = True
            txtteam_speciale1.Visible = False

        End If
    End Sub
End Class
