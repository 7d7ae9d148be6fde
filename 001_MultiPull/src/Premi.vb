' Sets up a section report that prints the header and page footer once, from global settings, and
' then adjusts each detail row as it is formatted. The ReportStart handler runs before any row. It
' fills the header logos, the heading and the title, and the footer's logo and sponsor pictures.
' Any optional picture whose file is missing is hidden. The row handler then chooses field
' contents and layout from vg_flag_vis. It also keeps three counters in class fields that persist
' between rows and are never reset.
Imports System
Imports GrapeCity.ActiveReports
Imports GrapeCity.ActiveReports.SectionReportModel
Public Class Premi
    'variabili per dire alla stampa come comportarsi
    Dim contatore As Integer = 0
    ''' <summary>
    ''' Counts only the rows whose txtrank1 text is not empty.
    ''' </summary>
    Dim contatore_team As Integer = 0
    ''' <summary>
    ''' Stays 0 until the second ranked row arrives, when Detail1_Format sets it once from
    ''' contatore.
    ''' </summary>
    Dim n_righe_team As Integer = 0

    Private Sub Premi_ReportStart(sender As Object, e As EventArgs) Handles MyBase.ReportStart
        Dim pic_logo_loma As New GrapeCity.ActiveReports.SectionReportModel.Picture
        Dim scelta_logo_finale As String
        Dim label_intestazione As New GrapeCity.ActiveReports.SectionReportModel.Label
        Dim scelta_intestazione_finale As String
        Dim pic_logo_fed As New GrapeCity.ActiveReports.SectionReportModel.Picture
        Dim titolo_report As New GrapeCity.ActiveReports.SectionReportModel.Label
        Dim pic_logo_discipline As New GrapeCity.ActiveReports.SectionReportModel.Picture
        Dim s_percorso As String
        'carico campi sulla testata
        pic_logo_loma = CType(Sections("ReportHeader1").Controls("Picture1"), GrapeCity.ActiveReports.SectionReportModel.Picture)
        label_intestazione = CType(Sections("ReportHeader1").Controls("Label1"), GrapeCity.ActiveReports.SectionReportModel.Label)
        scelta_logo_finale = scelta_logo_stampa(vg_discipline_atene)
        ' An empty result from scelta_logo_stampa hides the logo. Unlike the other pictures, a
        ' non-empty path is loaded with no File.Exists check.
        If scelta_logo_finale = "" Then
            pic_logo_loma.Visible = False
        Else
            pic_logo_loma.Image = New Bitmap(scelta_logo_finale)
        End If
        scelta_intestazione_finale = scelta_intestazione_stampa()
        label_intestazione.Text = scelta_intestazione_finale

        'carico dati testata personalizzati
        'logo della federazione
        pic_logo_fed = CType(Sections("ReportHeader1").Controls("Picture13"), GrapeCity.ActiveReports.SectionReportModel.Picture)
        s_percorso = vg_club_logo_fed
        ' Each optional image here follows the same rule: it is shown and loaded only if its file
        ' exists, and hidden otherwise so no empty frame prints.
        If System.IO.File.Exists(s_percorso) Then
            pic_logo_fed.Visible = True
            pic_logo_fed.Image = New Bitmap(s_percorso)
        Else
            pic_logo_fed.Visible = False
        End If
        titolo_report = CType(Sections("ReportHeader1").Controls("Label2"), GrapeCity.ActiveReports.SectionReportModel.Label)
        titolo_report.Text = vg_desgara
        'carico dati dei piè di pagina
        pic_logo_discipline = CType(Sections("PageFooter1").Controls("Picture3"), GrapeCity.ActiveReports.SectionReportModel.Picture)
        s_percorso = vg_club_logo
        If System.IO.File.Exists(s_percorso) Then
            pic_logo_discipline.Visible = True
            pic_logo_discipline.Image = New Bitmap(s_percorso)
        Else
            pic_logo_discipline.Visible = False
        End If
        ' When the flag is 1, all eight separate sponsor slots are hidden. Only the first
        ' sponsor's path is used, stretched across the single SponsorUnico picture. Any other
        ' value fills the separate slots instead.
        If vg_sponsor_all_InOne = 1 Then
            Picture4.Visible = False
            Picture5.Visible = False
            Picture6.Visible = False
            Picture7.Visible = False
            Picture9.Visible = False
            Picture10.Visible = False
            Picture11.Visible = False
            Picture12.Visible = False
            Dim sponsor_all_one As String
            sponsor_all_one = vg_club_sponsor1
            If System.IO.File.Exists(sponsor_all_one) Then
                SponsorUnico.Visible = True
                SponsorUnico.Image = New Bitmap(sponsor_all_one)
                SponsorUnico.SizeMode = SizeModes.Stretch
            Else
                SponsorUnico.Visible = False
            End If
        Else
            ' Sponsors 1 to 8 map in order to Picture4 through Picture7, then Picture9 through
            ' Picture12.
            Dim imgFoot1 As New GrapeCity.ActiveReports.SectionReportModel.Picture
            imgFoot1 = CType(Sections("PageFooter1").Controls("Picture4"), GrapeCity.ActiveReports.SectionReportModel.Picture)
            s_percorso = vg_club_sponsor1
            If System.IO.File.Exists(s_percorso) Then
                imgFoot1.Visible = True
                imgFoot1.Image = New Bitmap(s_percorso)
            Else
                imgFoot1.Visible = False
            End If
            Dim imgFoot2 As New GrapeCity.ActiveReports.SectionReportModel.Picture
            imgFoot2 = CType(Sections("PageFooter1").Controls("Picture5"), GrapeCity.ActiveReports.SectionReportModel.Picture)
            s_percorso = vg_club_sponsor2
            If System.IO.File.Exists(s_percorso) Then
                imgFoot2.Visible = True
                imgFoot2.Image = New Bitmap(s_percorso)
            Else
                imgFoot2.Visible = False
            End If
            Dim imgFoot3 As New GrapeCity.ActiveReports.SectionReportModel.Picture
            imgFoot3 = CType(Sections("PageFooter1").Controls("Picture6"), GrapeCity.ActiveReports.SectionReportModel.Picture)
            s_percorso = vg_club_sponsor3
            If System.IO.File.Exists(s_percorso) Then
                imgFoot3.Visible = True
                imgFoot3.Image = New Bitmap(s_percorso)
            Else
                imgFoot3.Visible = False
            End If
            Dim imgFoot4 As New GrapeCity.ActiveReports.SectionReportModel.Picture
            imgFoot4 = CType(Sections("PageFooter1").Controls("Picture7"), GrapeCity.ActiveReports.SectionReportModel.Picture)
            s_percorso = vg_club_sponsor4
            If System.IO.File.Exists(s_percorso) Then
                imgFoot4.Visible = True
                imgFoot4.Image = New Bitmap(s_percorso)
            Else
                imgFoot4.Visible = False
            End If
            Dim imgFoot5 As New GrapeCity.ActiveReports.SectionReportModel.Picture
            imgFoot5 = CType(Sections("PageFooter1").Controls("Picture9"), GrapeCity.ActiveReports.SectionReportModel.Picture)
            s_percorso = vg_club_sponsor5
            If System.IO.File.Exists(s_percorso) Then
                imgFoot5.Visible = True
                imgFoot5.Image = New Bitmap(s_percorso)
            Else
                imgFoot5.Visible = False
            End If
            Dim imgFoot6 As New GrapeCity.ActiveReports.SectionReportModel.Picture
            imgFoot6 = CType(Sections("PageFooter1").Controls("Picture10"), GrapeCity.ActiveReports.SectionReportModel.Picture)
            s_percorso = vg_club_sponsor6
            If System.IO.File.Exists(s_percorso) Then
                imgFoot6.Visible = True
                imgFoot6.Image = New Bitmap(s_percorso)
            Else
                imgFoot6.Visible = False
            End If
            Dim imgFoot7 As New GrapeCity.ActiveReports.SectionReportModel.Picture
            imgFoot7 = CType(Sections("PageFooter1").Controls("Picture11"), GrapeCity.ActiveReports.SectionReportModel.Picture)
            s_percorso = vg_club_sponsor7
            If System.IO.File.Exists(s_percorso) Then
                imgFoot7.Visible = True
                imgFoot7.Image = New Bitmap(s_percorso)
            Else
                imgFoot7.Visible = False
            End If
            Dim imgFoot8 As New GrapeCity.ActiveReports.SectionReportModel.Picture
            imgFoot8 = CType(Sections("PageFooter1").Controls("Picture12"), GrapeCity.ActiveReports.SectionReportModel.Picture)
            s_percorso = vg_club_sponsor8
            If System.IO.File.Exists(s_percorso) Then
                imgFoot8.Visible = True
                imgFoot8.Image = New Bitmap(s_percorso)
            Else
                imgFoot8.Visible = False
            End If
        End If

        Dim pic_ftr_mp1 As New GrapeCity.ActiveReports.SectionReportModel.Picture
        pic_ftr_mp1 = CType(Sections("PageFooter1").Controls("Picture2"), GrapeCity.ActiveReports.SectionReportModel.Picture)
        ' Path.Combine receives one string that is already joined, so the result is simply
        ' BaseDirectory followed by the relative path.
        s_percorso = System.IO.Path.Combine(System.AppDomain.CurrentDomain.BaseDirectory + "Miscellaneus/MultiPullbyEP1.png")
        If System.IO.File.Exists(s_percorso) Then
            pic_ftr_mp1.Visible = True
            pic_ftr_mp1.Image = New Bitmap(s_percorso)
        Else
            pic_ftr_mp1.Visible = False
        End If
    End Sub

    ''' <summary>
    ''' Runs once per data row. It relies on the field values for that row already being bound when
    ''' it is called.
    ''' </summary>
    Private Sub Detail1_Format(sender As Object, eArgs As EventArgs) Handles Detail1.Format
        ' Clears any page break on every row so that rows flow on without forced breaks.
        Detail1.NewPage = NewPage.None
        ' In every mode the first two name fields are hidden and only txtnome3 prints.
        txtnome1.Visible = False
        txtnome2.Visible = False
        txtnome3.Visible = True
        ' Modes 0/10, 1/11 and 2/12 all copy the characteristic into the criterion field. Only the
        ' team mode also moves txtnome3 to x = 1.328 in report units. Any other value leaves both
        ' fields as bound.
        Select Case vg_flag_vis
            Case 0, 10 'æææææææææææææææææææææææææææææææææææææææææææææææææææææææææææææææææææææææææææææææææææææææææææææææ
                '              COMPETITIVA / QUALIFICA
                '             @@@@@@@@@@@@@@@@@@@@@@@
                txtcriterio1.Text = txtcaratteristica1.Text
            Case 1, 11 'æææææææææææææææææææææææææææææææææææææææææææææææææææææææææææææææææææææææææææææææææææææææææææææææ
                '                AMATORI
                '               @@@@@@@@
                txtcriterio1.Text = txtcaratteristica1.Text
            Case 2, 12 'æææææææææææææææææææææææææææææææææææææææææææææææææææææææææææææææææææææææææææææææææææææææææææææææ
                '              TEAM
                '             @@@@@@
                txtcriterio1.Text = txtcaratteristica1.Text
                txtnome3.Location = New PointF(1.328F, 0)
        End Select


        ' Example with ranks on rows 1 and 4 only: after row 1 the counters are 1 and 1, after row
        ' 3 they are 3 and 1, and after row 4 they are 4 and 2. So n_righe_team becomes 4 − 2 = 2,
        ' the unranked rows between the first two ranked rows, counting the first row as ranked.
        contatore += 1
        If txtrank1.Text <> "" Then contatore_team += 1
        ' The test needs contatore_team to be exactly 2, so the value is set on the second ranked
        ' row only. It stays 0 if the first two rows are both ranked.
        If contatore_team = 2 And n_righe_team = 0 Then
            n_righe_team = contatore - 2
        End If
    End Sub


End Class
