''' <summary>
''' Fills a GrapeCity ActiveReports section report's header and footer from program-wide values when
''' the report starts, then lays out each detail row by a format code. ReportStart looks up controls
''' by section and control name, sets the header title and competition name, and loads logos from
''' file paths. Most pictures are hidden when their file is absent. A sponsor flag chooses between
''' one stretched sponsor image and eight separate footer slots. Detail1_Format runs per detail row
''' and reads txtformat1 to show either TextBox1 or txtnome1, plain or indented, resetting state
''' because the same controls are reused for every row.
''' </summary>
Public Class EntryNations


    ''' <summary>
    ''' Runs once before any section is rendered, so every image and text set here applies to the
    ''' whole report; the vg_ values it reads must already hold their final values when the report
    ''' starts.
    ''' </summary>
    Private Sub EntryNations_ReportStart(sender As Object, e As EventArgs) Handles Me.ReportStart
        Dim currLogoStampa As New GrapeCity.ActiveReports.SectionReportModel.Picture
        ' The Picture created on the previous line is replaced by the control found in
        ' ReportHeader1; CType throws InvalidCastException if the named control is not a Picture.
        currLogoStampa = CType(Me.Sections("ReportHeader1").Controls("Picture8"), GrapeCity.ActiveReports.SectionReportModel.Picture)
        Dim currIntestazioneStampa As New GrapeCity.ActiveReports.SectionReportModel.Label
        currIntestazioneStampa = CType(Me.Sections("ReportHeader1").Controls("Label3"), GrapeCity.ActiveReports.SectionReportModel.Label)
        'stampo logo della manifestazione corrispondente allo sport dell'arbitro
        Dim pathLogoStampa As String = scelta_logo_stampa(vg_discipline_atene)
        ' Only the empty string hides this logo; any other value goes straight to Bitmap without a
        ' File.Exists check, so a path to a missing file raises an exception here instead of
        ' hiding the picture.
        If pathLogoStampa = "" Then
            currLogoStampa.Visible = False
        Else
            currLogoStampa.Image = New System.Drawing.Bitmap(pathLogoStampa)
        End If
        '
        'stampo la scritta di intestazione corrispondente allo sport dell'arbitro)
        Dim testoIntestazione As String = scelta_intestazione_stampa()
        currIntestazioneStampa.Text = testoIntestazione

        'stampo logo della manifestazione corrispondente alla manifestazione scelta)
        Dim currLogoFed As New GrapeCity.ActiveReports.SectionReportModel.Picture
        currLogoFed = CType(Me.Sections("ReportHeader1").Controls("Picture14"), GrapeCity.ActiveReports.SectionReportModel.Picture)

        Dim pathLogoFed As String = vg_club_logo_fed
        ' File.Exists returns False for an empty or null path as well as for a missing file, so an
        ' unset vg_club_logo_fed just hides the federation logo; Visible is set in both branches
        ' so the result never depends on the designer default.
        If System.IO.File.Exists(pathLogoFed) Then
            currLogoFed.Visible = True
            currLogoFed.Image = New System.Drawing.Bitmap(pathLogoFed)
        Else
            currLogoFed.Visible = False
        End If
        Dim currLblnomegara As New GrapeCity.ActiveReports.SectionReportModel.Label
        currLblnomegara = CType(Me.Sections("ReportHeader1").Controls("Label4"), GrapeCity.ActiveReports.SectionReportModel.Label)
        ' The competition name is shown in the header exactly as vg_desgara holds it, with no
        ' trimming or fallback text.
        currLblnomegara.Text = vg_desgara

        'stampo logo della società dell'istruttore
        Dim currLogoClub As New GrapeCity.ActiveReports.SectionReportModel.Picture

        ' The club logo sits in PageFooter1, so it prints at the bottom of every page, unlike the
        ' header images, which appear once.
        currLogoClub = CType(Me.Sections("PageFooter1").Controls("Picture3"), GrapeCity.ActiveReports.SectionReportModel.Picture)

        Dim pathLogoClub As String = vg_club_logo
        If System.IO.File.Exists(pathLogoClub) Then
            currLogoClub.Visible = True
            currLogoClub.Image = New System.Drawing.Bitmap(pathLogoClub)
        Else
            currLogoClub.Visible = False
        End If

        'Carica il logo Sponsor della Federazione
        If vg_sponsor_all_InOne = 1 Then
            Picture4.Visible = False
            Picture5.Visible = False
            Picture6.Visible = False
            Picture7.Visible = False
            Picture9.Visible = False
            Picture10.Visible = False
            Picture11.Visible = False
            Picture12.Visible = False
            Dim pathLogoClubSponsor1 As String = vg_club_sponsor1
            If System.IO.File.Exists(pathLogoClubSponsor1) Then
                SponsorUnico.Visible = True
                SponsorUnico.Image = New System.Drawing.Bitmap(pathLogoClubSponsor1)
                ' Stretch fits the single sponsor image to the control's bounds, without keeping
                ' the image's aspect ratio.
                SponsorUnico.SizeMode = GrapeCity.ActiveReports.SectionReportModel.SizeModes.Stretch
            Else
                SponsorUnico.Visible = False
            End If

        Else
            'Carica il logo Sponsor 1 della società, poi ok Sponsor 2, Sponsor 3, Sponsor 4, Sponsor 5
            Dim currLogoClubSponsor1 As New GrapeCity.ActiveReports.SectionReportModel.Picture
            ' Sponsors 1 to 4 go to Picture4 to Picture7 and sponsors 5 to 8 to Picture9 to
            ' Picture12; Picture8 is not in this sequence, as that name is the header logo looked
            ' up above.
            currLogoClubSponsor1 = CType(Me.Sections("PageFooter1").Controls("Picture4"), GrapeCity.ActiveReports.SectionReportModel.Picture)
            Dim pathLogoClubSponsor1 As String = vg_club_sponsor1
            If System.IO.File.Exists(pathLogoClubSponsor1) Then
                currLogoClubSponsor1.Visible = True
                currLogoClubSponsor1.Image = New System.Drawing.Bitmap(pathLogoClubSponsor1)
            Else
                currLogoClubSponsor1.Visible = False
            End If

            Dim currLogoClubSponsor2 As New GrapeCity.ActiveReports.SectionReportModel.Picture
            currLogoClubSponsor2 = CType(Me.Sections("PageFooter1").Controls("Picture5"), GrapeCity.ActiveReports.SectionReportModel.Picture)
            Dim pathLogoClubSponsor2 As String = vg_club_sponsor2
            If System.IO.File.Exists(pathLogoClubSponsor2) Then
                currLogoClubSponsor2.Visible = True
                currLogoClubSponsor2.Image = New System.Drawing.Bitmap(pathLogoClubSponsor2)
            Else
                currLogoClubSponsor2.Visible = False
            End If

            Dim currLogoClubSponsor3 As New GrapeCity.ActiveReports.SectionReportModel.Picture
            currLogoClubSponsor3 = CType(Me.Sections("PageFooter1").Controls("Picture6"), GrapeCity.ActiveReports.SectionReportModel.Picture)
            Dim pathLogoClubSponsor3 As String = vg_club_sponsor3
            If System.IO.File.Exists(pathLogoClubSponsor3) Then
                currLogoClubSponsor3.Visible = True
                currLogoClubSponsor3.Image = New System.Drawing.Bitmap(pathLogoClubSponsor3)
            Else
                currLogoClubSponsor3.Visible = False
            End If

            Dim currLogoClubSponsor4 As New GrapeCity.ActiveReports.SectionReportModel.Picture
            currLogoClubSponsor4 = CType(Me.Sections("PageFooter1").Controls("Picture7"), GrapeCity.ActiveReports.SectionReportModel.Picture)
            Dim pathLogoClubSponsor4 As String = vg_club_sponsor4
            If System.IO.File.Exists(pathLogoClubSponsor4) Then
                currLogoClubSponsor4.Visible = True
                currLogoClubSponsor4.Image = New System.Drawing.Bitmap(pathLogoClubSponsor4)
            Else
                currLogoClubSponsor4.Visible = False
            End If
            ' Each slot is handled on its own, so a missing sponsor file leaves an empty gap in
            ' the footer rather than moving later sponsors left.
            Dim currLogoClubSponsor5 As New GrapeCity.ActiveReports.SectionReportModel.Picture
            currLogoClubSponsor5 = CType(Me.Sections("PageFooter1").Controls("Picture9"), GrapeCity.ActiveReports.SectionReportModel.Picture)
            Dim pathLogoClubSponsor5 As String = vg_club_sponsor5
            If System.IO.File.Exists(pathLogoClubSponsor5) Then
                currLogoClubSponsor5.Visible = True
                currLogoClubSponsor5.Image = New System.Drawing.Bitmap(pathLogoClubSponsor5)
            Else
                currLogoClubSponsor5.Visible = False
            End If
            Dim currLogoClubSponsor6 As New GrapeCity.ActiveReports.SectionReportModel.Picture
            currLogoClubSponsor6 = CType(Me.Sections("PageFooter1").Controls("Picture10"), GrapeCity.ActiveReports.SectionReportModel.Picture)
            Dim pathLogoClubSponsor6 As String = vg_club_sponsor6
            If System.IO.File.Exists(pathLogoClubSponsor6) Then
                currLogoClubSponsor6.Visible = True
                currLogoClubSponsor6.Image = New System.Drawing.Bitmap(pathLogoClubSponsor6)
            Else
                currLogoClubSponsor6.Visible = False
            End If
            Dim currLogoClubSponsor7 As New GrapeCity.ActiveReports.SectionReportModel.Picture
            currLogoClubSponsor7 = CType(Me.Sections("PageFooter1").Controls("Picture11"), GrapeCity.ActiveReports.SectionReportModel.Picture)
            Dim pathLogoClubSponsor7 As String = vg_club_sponsor7
            If System.IO.File.Exists(pathLogoClubSponsor7) Then
                currLogoClubSponsor7.Visible = True
                currLogoClubSponsor7.Image = New System.Drawing.Bitmap(pathLogoClubSponsor7)
            Else
                currLogoClubSponsor7.Visible = False
            End If
            Dim currLogoClubSponsor8 As New GrapeCity.ActiveReports.SectionReportModel.Picture
            currLogoClubSponsor8 = CType(Me.Sections("PageFooter1").Controls("Picture12"), GrapeCity.ActiveReports.SectionReportModel.Picture)
            Dim pathLogoClubSponsor8 As String = vg_club_sponsor8
            If System.IO.File.Exists(pathLogoClubSponsor8) Then
                currLogoClubSponsor8.Visible = True
                currLogoClubSponsor8.Image = New System.Drawing.Bitmap(pathLogoClubSponsor8)
            Else
                currLogoClubSponsor8.Visible = False
            End If
        End If

        Dim currLogoApp As New GrapeCity.ActiveReports.SectionReportModel.Picture
        currLogoApp = CType(Me.Sections("PageFooter1").Controls("Picture2"), GrapeCity.ActiveReports.SectionReportModel.Picture)
        Dim pathLogoApp As String

        ' The file name is concatenated onto BaseDirectory before Path.Combine, which with a
        ' single argument returns it unchanged; the result is only correct when BaseDirectory ends
        ' in a path separator.
        pathLogoApp = System.IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory & "Miscellaneus/LanvoMex1.png")

        If System.IO.File.Exists(pathLogoApp) Then
            currLogoApp.Visible = True
            currLogoApp.Image = New System.Drawing.Bitmap(pathLogoApp)
        Else
            currLogoApp.Visible = False
        End If

    End Sub


    ''' <summary>
    ''' Fires for each detail row after its fields are bound, so txtformat1 holds that row's code; a
    ''' value other than "0", "1" or "2" matches no branch and leaves the visibility, color and
    ''' position from the previous row.
    ''' </summary>
    Private Sub Detail1_Format(sender As Object, eArgs As EventArgs) Handles Detail1.Format
        '1 sta benissimo
        '0 sta benissimo
        '2 sta benissimo
        If txtformat1.Text = "1" Then
            ' Code "1" shows TextBox1 in place of the name, and the name stays hidden for that
            ' row.
            TextBox1.Visible = True
            txtnome1.Visible = False
            ' Resets a blue color left by an earlier "2" row, even though the name is hidden on
            ' this row.
            txtnome1.ForeColor = System.Drawing.Color.Black

        End If
        If txtformat1.Text = "0" Then
            TextBox1.Visible = False
            txtnome1.Visible = True
            txtnome1.ForeColor = System.Drawing.Color.Black
            ' The same control serves every row, so the indent set by a "2" row must be reset here.
            txtnome1.Location = New System.Drawing.PointF(0.64F, txtnome1.Location.Y)
        End If
        If txtformat1.Text = "2" Then
            TextBox1.Visible = False
            txtnome1.Visible = True
            ' Moves the name to 1 inch from the left, past its 0.64 inch column start, to indent
            ' it. The "0" branch moves it back to 0.64 inch.
            txtnome1.Location = New System.Drawing.Point(1, 0)
            ' Blue marks the indented rows; the "0" and "1" branches both set the color back to
            ' black.
            txtnome1.ForeColor = System.Drawing.Color.Blue

        End If


    End Sub


End Class
