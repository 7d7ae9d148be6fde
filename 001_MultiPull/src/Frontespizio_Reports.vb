' Fills the report's page header and footer once, when the report starts: a header logo and
' caption from helper functions, the event name, federation and club logos, sponsor images, and a
' logo from the application folder. Every control is fetched by section and control name and then
' given an image or text from global variables. Most pictures load only when File.Exists finds
' their path, and are hidden otherwise, so a missing file leaves an empty slot. A global flag
' chooses between one stretched sponsor image and eight separate sponsor slots, and the detail
' section starts a new page after each record.
Imports GrapeCity.ActiveReports.SectionReportModel

Public Class Frontespizio_Reports

  ''' <summary>
  ''' Handles ReportStart, which runs before any section is rendered, so the visibility and images
  ''' set here apply to every page.
  ''' </summary>
  Private Sub Frontespizio_ReportsStart(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.ReportStart

    Dim vl_logo As New GrapeCity.ActiveReports.SectionReportModel.Picture
    ' The New Picture from the line above is replaced by the existing designer control; the names
    ' PageHeader1 and Picture14 must match the report layout, and the same holds for every later
    ' lookup.
    vl_logo = Me.Sections("PageHeader1").Controls("Picture14")

    Dim vl_font As New GrapeCity.ActiveReports.SectionReportModel.Label
    vl_font = Me.Sections("PageHeader1").Controls("Label6")

    ' An empty path from scelta_logo_stampa hides the header logo; any other value is opened
    ' directly with no existence check, so it must name a readable image file.
    Dim vl_image_path As String = scelta_logo_stampa(vg_discipline_atene)
    If vl_image_path = "" Then
      vl_logo.Visible = False
    Else
      vl_logo.Image = New Bitmap(vl_image_path)
    End If

    Dim vl_testo_intestazione As String
    vl_testo_intestazione = scelta_intestazione_stampa()
    vl_font.Text = vl_testo_intestazione

    '8/2/2019
    Dim vl_logo_fed As New GrapeCity.ActiveReports.SectionReportModel.Picture
    ' Visibility is set in both branches below, so the result does not depend on the control's
    ' designer default.
    vl_logo_fed = Me.Sections("PageHeader1").Controls("Picture15")
    Dim vl_image_path_fed As String = vg_club_logo_fed

    If System.IO.File.Exists(vl_image_path_fed) Then
      vl_logo_fed.Visible = True
      vl_logo_fed.Image = New Bitmap(vl_image_path_fed)
    Else
      vl_logo_fed.Visible = False
    End If

    Dim vl_name_gara As New GrapeCity.ActiveReports.SectionReportModel.Label
    vl_name_gara = Me.Sections("PageHeader1").Controls("Label5")
    vl_name_gara.Text = vg_desgara

    Dim vl_logo_centro As New GrapeCity.ActiveReports.SectionReportModel.Picture
    vl_logo_centro = Me.Sections("PageFooter1").Controls("Picture3")
    Dim vl_image_path_centro As String = vg_club_logo
    If System.IO.File.Exists(vl_image_path_centro) Then
      vl_logo_centro.Visible = True
      vl_logo_centro.Image = New Bitmap(vl_image_path_centro)
    Else
      vl_logo_centro.Visible = False
    End If

    ' A value of 1 hides the eight sponsor slots and shows only vg_club_sponsor1, stretched across
    ' SponsorUnico. Any other value maps sponsors 1 to 4 onto Picture4 to Picture7 and sponsors 5
    ' to 8 onto Picture9 to Picture12. That branch never touches SponsorUnico, so it keeps its
    ' designer visibility.
    If vg_sponsor_all_InOne = 1 Then

      Picture4.Visible = False
      Picture5.Visible = False
      Picture6.Visible = False
      Picture7.Visible = False
      Picture9.Visible = False
      Picture10.Visible = False
      Picture11.Visible = False
      Picture12.Visible = False

      Dim vl_image_path_sponsor As String = vg_club_sponsor1
      If System.IO.File.Exists(vl_image_path_sponsor) Then
        SponsorUnico.Visible = True
        SponsorUnico.Image = New Bitmap(vl_image_path_sponsor)
        ' Stretch scales the image to the control's bounds, without keeping its aspect ratio.
        SponsorUnico.SizeMode = GrapeCity.ActiveReports.SectionReportModel.SizeModes.Stretch
      Else
        SponsorUnico.Visible = False
      End If

    Else

      Dim vl_logo_sinistro1 As New GrapeCity.ActiveReports.SectionReportModel.Picture
      ' Each slot is checked on its own: if only vg_club_sponsor1's file is missing, Picture4 is
      ' hidden while the other seven still show their images.
      vl_logo_sinistro1 = Me.Sections("PageFooter1").Controls("Picture4")
      Dim vl_image_path1 As String = vg_club_sponsor1
      If System.IO.File.Exists(vl_image_path1) Then
        vl_logo_sinistro1.Visible = True
        vl_logo_sinistro1.Image = New Bitmap(vl_image_path1)
      Else
        vl_logo_sinistro1.Visible = False
      End If

      Dim vl_logo_sinistro2 As New GrapeCity.ActiveReports.SectionReportModel.Picture
      vl_logo_sinistro2 = Me.Sections("PageFooter1").Controls("Picture5")
      Dim vl_image_path2 As String = vg_club_sponsor2
      If System.IO.File.Exists(vl_image_path2) Then
        vl_logo_sinistro2.Visible = True
        vl_logo_sinistro2.Image = New Bitmap(vl_image_path2)
      Else
        vl_logo_sinistro2.Visible = False
      End If

      Dim vl_logo_sinistro3 As New GrapeCity.ActiveReports.SectionReportModel.Picture
      vl_logo_sinistro3 = Me.Sections("PageFooter1").Controls("Picture6")
      Dim vl_image_path3 As String = vg_club_sponsor3
      If System.IO.File.Exists(vl_image_path3) Then
        vl_logo_sinistro3.Visible = True
        vl_logo_sinistro3.Image = New Bitmap(vl_image_path3)
      Else
        vl_logo_sinistro3.Visible = False
      End If

      Dim vl_logo_sinistro4 As New GrapeCity.ActiveReports.SectionReportModel.Picture
      vl_logo_sinistro4 = Me.Sections("PageFooter1").Controls("Picture7")
      Dim vl_image_path4 As String = vg_club_sponsor4
      If System.IO.File.Exists(vl_image_path4) Then
        vl_logo_sinistro4.Visible = True
        vl_logo_sinistro4.Image = New Bitmap(vl_image_path4)
      Else
        vl_logo_sinistro4.Visible = False
      End If

      Dim vl_logo_destro1 As New GrapeCity.ActiveReports.SectionReportModel.Picture
      vl_logo_destro1 = Me.Sections("PageFooter1").Controls("Picture9")
      Dim vl_image_path5 As String = vg_club_sponsor5
      If System.IO.File.Exists(vl_image_path5) Then
        vl_logo_destro1.Visible = True
        vl_logo_destro1.Image = New Bitmap(vl_image_path5)
      Else
        vl_logo_destro1.Visible = False
      End If

      Dim vl_logo_destro2 As New GrapeCity.ActiveReports.SectionReportModel.Picture
      vl_logo_destro2 = Me.Sections("PageFooter1").Controls("Picture10")
      Dim vl_image_path6 As String = vg_club_sponsor6
      If System.IO.File.Exists(vl_image_path6) Then
        vl_logo_destro2.Visible = True
        vl_logo_destro2.Image = New Bitmap(vl_image_path6)
      Else
        vl_logo_destro2.Visible = False
      End If

      Dim vl_logo_destro3 As New GrapeCity.ActiveReports.SectionReportModel.Picture
      vl_logo_destro3 = Me.Sections("PageFooter1").Controls("Picture11")
      Dim vl_image_path7 As String = vg_club_sponsor7
      If System.IO.File.Exists(vl_image_path7) Then
        vl_logo_destro3.Visible = True
        vl_logo_destro3.Image = New Bitmap(vl_image_path7)
      Else
        vl_logo_destro3.Visible = False
      End If

      Dim vl_logo_destro4 As New GrapeCity.ActiveReports.SectionReportModel.Picture
      vl_logo_destro4 = Me.Sections("PageFooter1").Controls("Picture12")
      Dim vl_image_path8 As String = vg_club_sponsor8
      If System.IO.File.Exists(vl_image_path8) Then
        vl_logo_destro4.Visible = True
        vl_logo_destro4.Image = New Bitmap(vl_image_path8)
      Else
        vl_logo_destro4.Visible = False
      End If

    End If

    '9/10/2016
    Dim vl_logo_footer As New Picture
    vl_logo_footer = Me.Sections("PageFooter1").Controls("Picture2")
    Dim sAppPath As String = AppDomain.CurrentDomain.BaseDirectory  '7/2/2017  
    ' Path.Combine receives a single string that was already joined with &, so the result relies
    ' on BaseDirectory ending with a separator. For example, a folder ending in "\" plus
    ' "Miscellaneus/MultiPullbyEP1.png" gives a full file path.
    Dim vl_image_path_footer As String = System.IO.Path.Combine(sAppPath & "Miscellaneus/MultiPullbyEP1.png")
    If System.IO.File.Exists(vl_image_path_footer) Then
      vl_logo_footer.Visible = True
      vl_logo_footer.Image = New Bitmap(vl_image_path_footer)
    Else
      vl_logo_footer.Visible = False
    End If

  End Sub

  Private Sub Detail1_Format(ByVal sender As Object, ByVal eArgs As System.EventArgs) Handles Detail1.Format

    ' This is set on every format of Detail1, so each detail record ends its page and the next
    ' record starts on a fresh one.
    Me.Detail1.NewPage = GrapeCity.ActiveReports.SectionReportModel.NewPage.After

  End Sub

End Class
