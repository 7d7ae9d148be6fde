' Fills the fixed header of an ActiveReports section report when the report starts, then fills one
' label each time a detail record is formatted. At report start, global settings decide which
' controls in the Detail1 section show text and which show images. The images are a discipline
' logo, the federation and club logos, sponsor images and a software-name image. Each picture is
' hidden when its file is absent. Sponsors appear either as one combined image or in up to eight
' separate slots. The global values are only read here, so they must be set before the report
' runs.
Imports System.IO
Imports GrapeCity.ActiveReports
Imports GrapeCity.ActiveReports.Document
Public Class BibA5
    Private Sub BibA5_ReportStart(sender As Object, e As EventArgs) Handles Me.ReportStart
        Dim myCtrl0 As New GrapeCity.ActiveReports.SectionReportModel.Picture()
        ' The control actually used is the designer's Picture1, found by name in Detail1; the
        ' instance created on the line above is replaced at once.
        myCtrl0 = CType(Me.Sections("Detail1").Controls("Picture1"), GrapeCity.ActiveReports.SectionReportModel.Picture)

        Dim myCtrl As New GrapeCity.ActiveReports.SectionReportModel.Label()
        myCtrl = CType(Me.Sections("Detail1").Controls("Label1"), GrapeCity.ActiveReports.SectionReportModel.Label)

        ' The logo path comes from GenericStampe.scelta_logo_stampa, chosen by
        ' vg_discipline_atene. Only an empty result hides Picture1. There is no File.Exists check
        ' here, so any non-empty result must name a readable image file, or the Bitmap constructor
        ' throws and the report start fails.
        Dim vl_file_logo As String = CStr(GenericStampe.scelta_logo_stampa(vg_discipline_atene))
        If vl_file_logo = "" Then
            myCtrl0.Visible = False
        Else
            myCtrl0.Image = New Bitmap(vl_file_logo)
        End If

        ' Label1 gets the header text built by GenericStampe.scelta_intestazione_stampa, converted
        ' with CStr.
        Dim myText As String = CStr(GenericStampe.scelta_intestazione_stampa())
        myCtrl.Text = myText

        Dim myCtrl_FEDERALE As New GrapeCity.ActiveReports.SectionReportModel.Picture()
        myCtrl_FEDERALE = CType(Me.Sections("Detail1").Controls("Picture8"), GrapeCity.ActiveReports.SectionReportModel.Picture)
        Dim vl_file_logo_federazione_spara As String = vg_club_logo_fed
        ' File.Exists returns False for an empty or missing path, so an unset federation logo
        ' simply hides Picture8 rather than raising an error.
        If File.Exists((vl_file_logo_federazione_spara)) Then
            myCtrl_FEDERALE.Visible = True
            myCtrl_FEDERALE.Image = New Bitmap(vl_file_logo_federazione_spara)
        Else
            myCtrl_FEDERALE.Visible = False
        End If

        Dim myCtrl1 As New GrapeCity.ActiveReports.SectionReportModel.Label()
        myCtrl1 = CType(Me.Sections("Detail1").Controls("Label2"), GrapeCity.ActiveReports.SectionReportModel.Label)

        ' Label2 shows the competition description held in vg_desgara.
        myCtrl1.Text = vg_desgara

        'Stampa Logo della Società
        Dim myCtrl_LOGO_SOCIETA As New GrapeCity.ActiveReports.SectionReportModel.Picture()
        myCtrl_LOGO_SOCIETA = CType(Me.Sections("Detail1").Controls("Picture14"), GrapeCity.ActiveReports.SectionReportModel.Picture)
        'se non è prevista l'eliminazione logo allora stampa quello del club
        Dim vl_file_logo_societa_spara As String = vg_club_logo
        ' The club logo follows the same rule as the federation logo: Picture14 is shown only when
        ' the file in vg_club_logo exists.
        If File.Exists((vl_file_logo_societa_spara)) Then
            myCtrl_LOGO_SOCIETA.Visible = True
            myCtrl_LOGO_SOCIETA.Image = New Bitmap(vl_file_logo_societa_spara)
        Else
            myCtrl_LOGO_SOCIETA.Visible = False
        End If

        ' A value of exactly 1 selects the combined mode, where SponsorUnico shows the single
        ' image in vg_club_sponsor1 and the eight slot pictures are hidden. Any other value uses
        ' the eight slots, and SponsorUnico keeps whatever visibility the designer gave it.
        If vg_sponsor_all_InOne = 1 Then
            ' se carica il logo su cui ci deve essere la foto di tutti gli sponsor
            Picture15.Visible = False
            Picture16.Visible = False
            Picture17.Visible = False
            Picture18.Visible = False
            Picture19.Visible = False
            Picture20.Visible = False
            Picture21.Visible = False
            Picture22.Visible = False
            'Carica Logo/Sponsor dell'Unica foto
            Dim vl_file_sponsor_unico As String = vg_club_sponsor1
            ' If the combined image is missing, both SponsorUnico and all eight slots end up
            ' hidden, so no sponsor appears.
            If File.Exists(vl_file_sponsor_unico) Then
                SponsorUnico.Visible = True
                SponsorUnico.Image = New Bitmap(vl_file_sponsor_unico)
                ' Stretch resizes the image to the full bounds of SponsorUnico, so one composite
                ' picture fills the whole sponsor band whatever its pixel size.
                SponsorUnico.SizeMode = GrapeCity.ActiveReports.SectionReportModel.SizeModes.Stretch
            Else
                SponsorUnico.Visible = False
            End If
        Else
            'se carica il singolo logo
            'stampa lo Sponsor1
            Dim myCtrl_SPONSOR_1 As New GrapeCity.ActiveReports.SectionReportModel.Picture()
            ' Sponsor n maps to Picture(14+n): sponsor 1 to Picture15, sponsor 3 to Picture17,
            ' sponsor 8 to Picture22. A missing file hides only its own slot. The remaining slots
            ' keep their designed positions, so a missing sponsor 3 leaves a gap between sponsors
            ' 2 and 4.
            myCtrl_SPONSOR_1 = CType(Me.Sections("Detail1").Controls("Picture15"), GrapeCity.ActiveReports.SectionReportModel.Picture)
            Dim vl_file_sponsor_1 As String = vg_club_sponsor1
            If File.Exists(vl_file_sponsor_1) Then
                myCtrl_SPONSOR_1.Visible = True
                myCtrl_SPONSOR_1.Image = New Bitmap(vl_file_sponsor_1)
            Else
                myCtrl_SPONSOR_1.Visible = False
            End If
            'stampa lo Sponsor2
            Dim myCtrl_SPONSOR_2 As New GrapeCity.ActiveReports.SectionReportModel.Picture()
            myCtrl_SPONSOR_2 = CType(Me.Sections("Detail1").Controls("Picture16"), GrapeCity.ActiveReports.SectionReportModel.Picture)
            Dim vl_file_sponsor_2 As String = vg_club_sponsor2
            If File.Exists(vl_file_sponsor_2) Then
                myCtrl_SPONSOR_2.Visible = True
                myCtrl_SPONSOR_2.Image = New Bitmap(vl_file_sponsor_2)
            Else
                myCtrl_SPONSOR_2.Visible = False
            End If
            'stampa lo Sponsor3
            Dim myCtrl_SPONSOR_3 As New GrapeCity.ActiveReports.SectionReportModel.Picture()
            myCtrl_SPONSOR_3 = CType(Me.Sections("Detail1").Controls("Picture17"), GrapeCity.ActiveReports.SectionReportModel.Picture)
            Dim vl_file_sponsor_3 As String = vg_club_sponsor3
            If File.Exists(vl_file_sponsor_3) Then
                myCtrl_SPONSOR_3.Visible = True
                myCtrl_SPONSOR_3.Image = New Bitmap(vl_file_sponsor_3)
            Else
                myCtrl_SPONSOR_3.Visible = False
            End If
            'stampa lo Sponsor4
            Dim myCtrl_SPONSOR_4 As New GrapeCity.ActiveReports.SectionReportModel.Picture()
            myCtrl_SPONSOR_4 = CType(Me.Sections("Detail1").Controls("Picture18"), GrapeCity.ActiveReports.SectionReportModel.Picture)
            Dim vl_file_sponsor_4 As String = vg_club_sponsor4
            If File.Exists(vl_file_sponsor_4) Then
                myCtrl_SPONSOR_4.Visible = True
                myCtrl_SPONSOR_4.Image = New Bitmap(vl_file_sponsor_4)
            Else
                myCtrl_SPONSOR_4.Visible = False
            End If
            'stampa lo Sponsor5
            Dim myCtrl_SPONSOR_5 As New GrapeCity.ActiveReports.SectionReportModel.Picture()
            myCtrl_SPONSOR_5 = CType(Me.Sections("Detail1").Controls("Picture19"), GrapeCity.ActiveReports.SectionReportModel.Picture)
            Dim vl_file_sponsor_5 As String = vg_club_sponsor5
            If File.Exists(vl_file_sponsor_5) Then
                myCtrl_SPONSOR_5.Visible = True
                myCtrl_SPONSOR_5.Image = New Bitmap(vl_file_sponsor_5)
            Else
                myCtrl_SPONSOR_5.Visible = False
            End If
            'stampa lo Sponsor6
            Dim myCtrl_SPONSOR_6 As New GrapeCity.ActiveReports.SectionReportModel.Picture()
            myCtrl_SPONSOR_6 = CType(Me.Sections("Detail1").Controls("Picture20"), GrapeCity.ActiveReports.SectionReportModel.Picture)
            Dim vl_file_sponsor_6 As String = vg_club_sponsor6
            If File.Exists(vl_file_sponsor_6) Then
                myCtrl_SPONSOR_6.Visible = True
                myCtrl_SPONSOR_6.Image = New Bitmap(vl_file_sponsor_6)
            Else
                myCtrl_SPONSOR_6.Visible = False
            End If
            'stampa lo Sponsor7
            Dim myCtrl_SPONSOR_7 As New GrapeCity.ActiveReports.SectionReportModel.Picture()
            myCtrl_SPONSOR_7 = CType(Me.Sections("Detail1").Controls("Picture21"), GrapeCity.ActiveReports.SectionReportModel.Picture)
            Dim vl_file_sponsor_7 As String = vg_club_sponsor7
            If File.Exists(vl_file_sponsor_7) Then
                myCtrl_SPONSOR_7.Visible = True
                myCtrl_SPONSOR_7.Image = New Bitmap(vl_file_sponsor_7)
            Else
                myCtrl_SPONSOR_7.Visible = False
            End If
            'stampa lo Sponsor8
            Dim myCtrl_SPONSOR_8 As New GrapeCity.ActiveReports.SectionReportModel.Picture()
            myCtrl_SPONSOR_8 = CType(Me.Sections("Detail1").Controls("Picture22"), GrapeCity.ActiveReports.SectionReportModel.Picture)
            Dim vl_file_sponsor_8 As String = vg_club_sponsor8
            If File.Exists(vl_file_sponsor_8) Then
                myCtrl_SPONSOR_8.Visible = True
                myCtrl_SPONSOR_8.Image = New Bitmap(vl_file_sponsor_8)
            Else
                myCtrl_SPONSOR_8.Visible = False
            End If

        End If


        'Stampa l'immagine con il nome del software
        Dim myPictureCytarix As New GrapeCity.ActiveReports.SectionReportModel.Picture()
        myPictureCytarix = CType(Me.Sections("Detail1").Controls("Picture2"), GrapeCity.ActiveReports.SectionReportModel.Picture)

        ' The relative file name is joined to the application base directory by string
        ' concatenation. Path.Combine with a single argument returns that string unchanged, so the
        ' lookup is relative to the executable's folder and not the working directory.
        Dim myfileDJ = Path.Combine(AppDomain.CurrentDomain.BaseDirectory & "Miscellaneus/MultiPullbyEP1.png")
        If File.Exists(myfileDJ) Then
            myPictureCytarix.Visible = True
            myPictureCytarix.Image = New Bitmap(myfileDJ)
        Else
            myPictureCytarix.Visible = False
        End If
    End Sub

    ''' <summary>
    ''' Runs once per detail record, after the bound fields are filled and before the section is
    ''' rendered, so Label3 always reflects the current record's txtnome1.
    ''' </summary>
    Private Sub Detail1_Format(ByVal sender As Object, ByVal eArgs As System.EventArgs) Handles Detail1.Format
        ' Mid keeps at most the first 20 characters, and the replacement is applied afterwards, so
        ' the result never exceeds 20 characters. For example, a 25-character name is cut to 20,
        ' and each "?" in that part becomes an apostrophe, as in "L?ALPHA" becoming "L'ALPHA".
        Label3.Text = Replace(Mid(txtnome1.Text, 1, 20), "?", "'")
    End Sub
End Class
