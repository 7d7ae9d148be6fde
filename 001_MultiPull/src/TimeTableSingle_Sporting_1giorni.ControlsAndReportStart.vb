' Prepares a section report's page header, detail and page footer before it renders, by setting
' images, texts and visibility on controls made in the designer. The ReportStart handler looks up
' most controls by name through the Sections collection, reads paths and texts from vg_ values and
' helper functions that this class does not set, and fills them in. Logo and sponsor pictures are
' loaded only when their file exists, otherwise hidden. Captions come from the stringhe resource
' class, and the value of appo decides how many field and time column pairs stay visible. The vg_
' values and appo must be set before the report runs.
Imports System.IO
Imports GrapeCity.ActiveReports

Partial Public Class TimeTableSingle_Sporting_1giorni
    Inherits GrapeCity.ActiveReports.SectionReport

    ''' <summary>
    ''' Control fields declared WithEvents; of these, the ReportStart handler below uses only
    ''' SponsorUnico.
    ''' </summary>
    Private WithEvents TextBox29 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents TextBox30 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents TextBox31 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents TextBox32 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents TextBox33 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents TextBox34 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents TextBox35 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents Shape4 As GrapeCity.ActiveReports.SectionReportModel.Shape
    Private WithEvents Shape5 As GrapeCity.ActiveReports.SectionReportModel.Shape
    Private WithEvents Shape6 As GrapeCity.ActiveReports.SectionReportModel.Shape
    Private WithEvents Shape7 As GrapeCity.ActiveReports.SectionReportModel.Shape
    Private WithEvents Shape8 As GrapeCity.ActiveReports.SectionReportModel.Shape
    Private WithEvents Shape9 As GrapeCity.ActiveReports.SectionReportModel.Shape
    Private WithEvents TextBox36 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents Shape10 As GrapeCity.ActiveReports.SectionReportModel.Shape
    Private WithEvents Shape21 As GrapeCity.ActiveReports.SectionReportModel.Shape
    Private WithEvents Shape22 As GrapeCity.ActiveReports.SectionReportModel.Shape
    Private WithEvents Shape23 As GrapeCity.ActiveReports.SectionReportModel.Shape
    Private WithEvents Shape24 As GrapeCity.ActiveReports.SectionReportModel.Shape
    Private WithEvents Shape25 As GrapeCity.ActiveReports.SectionReportModel.Shape
    Private WithEvents Shape26 As GrapeCity.ActiveReports.SectionReportModel.Shape
    Private WithEvents Shape27 As GrapeCity.ActiveReports.SectionReportModel.Shape
    Private WithEvents Shape28 As GrapeCity.ActiveReports.SectionReportModel.Shape
    Private WithEvents Shape29 As GrapeCity.ActiveReports.SectionReportModel.Shape
    Private WithEvents Shape30 As GrapeCity.ActiveReports.SectionReportModel.Shape
    Private WithEvents Shape31 As GrapeCity.ActiveReports.SectionReportModel.Shape
    Private WithEvents Shape32 As GrapeCity.ActiveReports.SectionReportModel.Shape
    Private WithEvents Line3 As GrapeCity.ActiveReports.SectionReportModel.Line
    ''' <summary>
    ''' The footer picture used in place of the eight separate sponsor pictures when
    ''' vg_sponsor_all_InOne is 1.
    ''' </summary>
    Private WithEvents SponsorUnico As GrapeCity.ActiveReports.SectionReportModel.Picture

    ''' <summary>
    ''' Runs once when the report starts, before any section is formatted, so each change made here
    ''' shows on every page.
    ''' </summary>
    Private Sub TimeTableSingle_Sporting_1giorni_ReportStart(sender As Object, e As EventArgs) Handles Me.ReportStart
        ' The new Picture is discarded at once: the lookup returns the designer's own control, so
        ' the changes below reach the rendered header. The name strings here and below must match
        ' the control names in the designer.
        Dim firmaSegId As New SectionReportModel.Picture
        firmaSegId = Me.Sections("PageHeader1").Controls.Item("Picture1")

        Dim intest As New SectionReportModel.Label
        intest = Me.Sections("PageHeader1").Controls.Item("Label13")

        ' The helper's result is used as a file path. An empty result hides the logo; any other
        ' value is loaded directly as a Bitmap, with no File.Exists check as the later logos have.
        Dim fed As String = scelta_logo_stampa(vg_discipline_atene)

        If fed = "" Then

            firmaSegId.Visible = False
        Else
            firmaSegId.Image = New System.Drawing.Bitmap(fed)
        End If
        ' The header title text comes entirely from scelta_intestazione_stampa and fills Label13.
        Dim risint As String = scelta_intestazione_stampa()

        intest.Text = risint

        'Loghi sociali----------------------------------------------------------------------------
        Dim logofed As New SectionReportModel.Picture
        logofed = Me.Sections("PageHeader1").Controls.Item("Picture13")

        ' File.Exists returns False for an empty or missing path, so an unset vg_club_logo_fed
        ' simply hides Picture13 and nothing is loaded.
        Dim logosoc As String = vg_club_logo_fed
        If System.IO.File.Exists(logosoc) Then
            logofed.Visible = True
            logofed.Image = New System.Drawing.Bitmap(logosoc)
        Else
            logofed.Visible = False
        End If

        Dim nomegara As New SectionReportModel.Label

        nomegara = Me.Sections("PageHeader1").Controls.Item("Label14")

        ' Label14 in the header shows the event name taken from vg_desgara.
        nomegara.Text = vg_desgara


        'Loghi sociali----------------------------------------------------------------------------
        Dim logosoc1 As New SectionReportModel.Picture
        logosoc1 = Me.Sections("PageFooter1").Controls.Item("Picture3")

        ' Same show-or-hide pattern as the header logo, here for Picture3 in the page footer using
        ' vg_club_logo.
        Dim logosocStr As String = vg_club_logo
        If System.IO.File.Exists(logosocStr) Then
            logosoc1.Visible = True
            logosoc1.Image = New System.Drawing.Bitmap(logosocStr)
        Else
            logosoc1.Visible = False
        End If

        'sponsor----------------------------------------------------------------------------
        '----------------------------------------------------------------------------
        '#### GESTIONE PER UN'UNICA IMMAGINE
        If vg_sponsor_all_InOne = 1 Then
            ' The eight separate sponsor pictures are hidden first, so only SponsorUnico can
            ' appear in the footer.
            Picture4.Visible = False
            Picture5.Visible = False
            Picture6.Visible = False
            Picture7.Visible = False
            Picture9.Visible = False
            Picture10.Visible = False
            Picture11.Visible = False
            Picture12.Visible = False

            ' The single image reuses vg_club_sponsor1, the same path the first of the eight
            ' pictures would use.
            Dim sponsor4Str As String = vg_club_sponsor1
            If System.IO.File.Exists(sponsor4Str) Then
                SponsorUnico.Visible = True
                SponsorUnico.Image = New System.Drawing.Bitmap(sponsor4Str)
                ' Stretch scales the image to fill the control's box exactly, so its proportions
                ' can change.
                SponsorUnico.SizeMode = SectionReportModel.SizeModes.Stretch
            Else
                SponsorUnico.Visible = False
            End If
        Else
            ' ######## CASO DEFAULT 8 IMMAGINI PER I LOGHI SPONSOR 
            Dim sponsor As New SectionReportModel.Picture
            ' Sponsor values map to pictures in order, skipping Picture8: sponsor1 to sponsor4 go
            ' to Picture4 to Picture7, and sponsor5 to sponsor8 go to Picture9 to Picture12. Each
            ' is shown or hidden on its own, so a missing third file hides only Picture6.
            sponsor = Me.Sections("PageFooter1").Controls.Item("Picture4")
            Dim sponsor1 As String = vg_club_sponsor1

            If System.IO.File.Exists(sponsor1) Then
                sponsor.Visible = True
                sponsor.Image = New System.Drawing.Bitmap(sponsor1)
            Else
                sponsor.Visible = False
            End If

            ' Second sponsor slot: vg_club_sponsor2 into Picture5.
            Dim sponsor2 As New SectionReportModel.Picture
            sponsor2 = Me.Sections("PageFooter1").Controls.Item("Picture5")
            Dim sponsor2Str As String = vg_club_sponsor2
            If System.IO.File.Exists(sponsor2Str) Then
                sponsor2.Visible = True
                sponsor2.Image = New System.Drawing.Bitmap(sponsor2Str)
            Else
                sponsor2.Visible = False
            End If

            ' Third sponsor slot: vg_club_sponsor3 into Picture6.
            Dim sponsor3 As New SectionReportModel.Picture
            sponsor3 = Me.Sections("PageFooter1").Controls.Item("Picture6")
            Dim sponsor3Str As String = vg_club_sponsor3
            If System.IO.File.Exists(sponsor3Str) Then
                sponsor3.Visible = True
                sponsor3.Image = New System.Drawing.Bitmap(sponsor3Str)
            Else
                sponsor3.Visible = False
            End If

            Dim sponsor4b As New SectionReportModel.Picture

            ' Fourth sponsor slot: vg_club_sponsor4 into Picture7.
            sponsor4b = Me.Sections("PageFooter1").Controls.Item("Picture7")
            Dim sponsor4Strb As String = vg_club_sponsor4
            If System.IO.File.Exists(sponsor4Strb) Then
                sponsor4b.Visible = True
                sponsor4b.Image = New System.Drawing.Bitmap(sponsor4Strb)
            Else
                sponsor4b.Visible = False
            End If

            Dim sponsor5 As New SectionReportModel.Picture

            ' Fifth sponsor slot: vg_club_sponsor5 into Picture9.
            sponsor5 = Me.Sections("PageFooter1").Controls.Item("Picture9")
            Dim sponsor5Str As String = vg_club_sponsor5

            If System.IO.File.Exists(sponsor5Str) Then
                sponsor5.Visible = True
                sponsor5.Image = New System.Drawing.Bitmap(sponsor5Str)
            Else
                sponsor5.Visible = False
            End If

            Dim sponsor6 As New SectionReportModel.Picture
            ' Sixth sponsor slot: vg_club_sponsor6 into Picture10.
            sponsor6 = Me.Sections("PageFooter1").Controls.Item("Picture10")
            Dim sponsor6Str As String = vg_club_sponsor6

            If System.IO.File.Exists(sponsor6Str) Then
                sponsor6.Visible = True
                sponsor6.Image = New System.Drawing.Bitmap(sponsor6Str)
            Else
                sponsor6.Visible = False
            End If

            Dim sponsor7 As New SectionReportModel.Picture
            ' Seventh sponsor slot: vg_club_sponsor7 into Picture11.
            sponsor7 = Me.Sections("PageFooter1").Controls.Item("Picture11")
            Dim sponsor7Str As String = vg_club_sponsor7

            If System.IO.File.Exists(sponsor7Str) Then
                sponsor7.Visible = True
                sponsor7.Image = New System.Drawing.Bitmap(sponsor7Str)
            Else
                sponsor7.Visible = False
            End If

            Dim sponsor8 As New SectionReportModel.Picture
            ' Eighth sponsor slot: vg_club_sponsor8 into Picture12.
            sponsor8 = Me.Sections("PageFooter1").Controls.Item("Picture12")
            Dim sponsor8Str As String = vg_club_sponsor8

            If System.IO.File.Exists(sponsor8Str) Then
                sponsor8.Visible = True
                sponsor8.Image = New System.Drawing.Bitmap(sponsor8Str)
            Else
                sponsor8.Visible = False
            End If
        End If


        Dim pullFoot As New GrapeCity.ActiveReports.SectionReportModel.Picture
        ' Picture2 in the footer shows a fixed image shipped under the application folder,
        ' whatever the sponsor settings are.
        pullFoot = Me.Sections("PageFooter1").Controls.Item("Picture2")

        ' The path is built by string concatenation, and Path.Combine with a single argument
        ' returns it unchanged. It relies on BaseDirectory ending with a separator, which it
        ' normally does.
        Dim logoImage As String = Path.Combine(AppDomain.CurrentDomain.BaseDirectory & "Miscellaneus/MultiPullbyEP1.png")
        ' If the image file is not deployed, Picture2 is hidden and the report still renders.
        If System.IO.File.Exists(logoImage) Then
            pullFoot.Visible = True
            pullFoot.Image = New System.Drawing.Bitmap(logoImage)
        Else
            pullFoot.Visible = False
        End If


        ' Caption labels are looked up like the pictures. Their texts come from the stringhe
        ' resources, so wording changes belong in the resources, not here.
        Dim pettlabel As New SectionReportModel.Label
        Dim nomelabel As New SectionReportModel.Label
        Dim pettlabel1 As New SectionReportModel.Label
        Dim catlabel As New SectionReportModel.Label
        Dim naz As New SectionReportModel.Label
        Dim campolabel As New SectionReportModel.Label
        Dim orariolabel As New SectionReportModel.Label
        Dim orario0 As New SectionReportModel.Label
        Dim giorno As New SectionReportModel.Label
        Dim note As New SectionReportModel.Label
        Dim squadra As New SectionReportModel.Label
        pettlabel = Me.Sections("PageHeader1").Controls.Item("Label12")
        nomelabel = Me.Sections("PageHeader1").Controls.Item("Label5")
        ' Label12 and Label16 both get the bib caption, for two header columns that show the same
        ' field.
        pettlabel1 = Me.Sections("PageHeader1").Controls.Item("Label16")
        catlabel = Me.Sections("PageHeader1").Controls.Item("Label6")
        naz = Me.Sections("PageHeader1").Controls.Item("Label15")
        campolabel = Me.Sections("PageHeader1").Controls.Item("Label10")
        orariolabel = Me.Sections("PageHeader1").Controls.Item("Label11")
        orario0 = Me.Sections("PageHeader1").Controls.Item("Label8")
        ' Unlike the other captions, Label9 sits in the Detail1 section, so it repeats with each
        ' detail record rather than once per page.
        giorno = Me.Sections("Detail1").Controls.Item("Label9")
        ' The footer note Label4 takes its text from the F_C_Report71 resource.
        note = Me.Sections("PageFooter1").Controls.Item("Label4")
        squadra = Me.Sections("PageHeader1").Controls.Item("Label21")
        pettlabel.Text = Resources.Master.Resources.stringhe.Generic_Pettorale
        pettlabel1.Text = Resources.Master.Resources.stringhe.Generic_Pettorale
        nomelabel.Text = Resources.Master.Resources.stringhe.Generic_Nome
        catlabel.Text = Resources.Master.Resources.stringhe.intest_cat
        naz.Text = Resources.Master.Resources.stringhe.intest_naz
        campolabel.Text = Resources.Master.Resources.stringhe.Generic_Campo
        orariolabel.Text = Resources.Master.Resources.stringhe.Generic_Orario
        orario0.Text = Resources.Master.Resources.stringhe.Report_orario0
        ' The day label always reads day 1, because this layout covers a single day.
        giorno.Text = Resources.Master.Resources.stringhe.Generic_Giorno & " 1:"
        note.Text = Resources.Master.Resources.stringhe.F_C_Report71
        ' A colon and space are appended to the day and team captions so the value printed after
        ' them reads as a label-value pair.
        squadra.Text = Resources.Master.Resources.stringhe.Generic_Squadra & ": "

        ' appo holds the number of field and time pairs to keep as a string. A value N hides pairs
        ' N+1 through 8; for example "5" hides txtcampo6 to txtcampo8 and txtora6 to txtora8,
        ' leaving five pairs. Any other value, including "8", "1" or an empty string, matches no
        ' case and hides nothing.
        Select Case appo
            Case "7"
                ' With seven pairs, only the eighth field and time boxes are hidden.
                txtcampo8.Visible = False
                txtora8.Visible = False
            Case "6"
                txtcampo7.Visible = False
                txtora7.Visible = False
                txtcampo8.Visible = False
                txtora8.Visible = False
            Case "5"
                txtcampo6.Visible = False
                txtora6.Visible = False
                txtcampo7.Visible = False
                txtora7.Visible = False
                txtcampo8.Visible = False
                txtora8.Visible = False
            Case "4"
                txtcampo5.Visible = False
                txtora5.Visible = False
                txtcampo6.Visible = False
                txtora6.Visible = False
                txtcampo7.Visible = False
                txtora7.Visible = False
                txtcampo8.Visible = False
                txtora8.Visible = False
            Case "3"
                txtcampo4.Visible = False
                txtora4.Visible = False
                txtcampo5.Visible = False
                txtora5.Visible = False
                txtcampo6.Visible = False
                txtora6.Visible = False
                txtcampo7.Visible = False
                txtora7.Visible = False
                txtcampo8.Visible = False
                txtora8.Visible = False
            Case "2"
                ' "2" is the narrowest case handled: pairs 3 to 8 are all hidden, leaving the
                ' first two.
                txtcampo3.Visible = False
                txtora3.Visible = False
                txtcampo4.Visible = False
                txtora4.Visible = False
                txtcampo5.Visible = False
                txtora5.Visible = False
                txtcampo6.Visible = False
                txtora6.Visible = False
                txtcampo7.Visible = False
                txtora7.Visible = False
                txtcampo8.Visible = False
                txtora8.Visible = False

        End Select
    End Sub

End Class
